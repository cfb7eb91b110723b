Imports System.Data.SqlClient

''' <summary>
''' The office system's folio counters (the stored procedures of VOficina), over the operation
''' series of table Operaciones.
''' </summary>
Public Module VOficina

    ''' <summary>
    ''' Reserves the next folio of the operation for the company and branch and returns it; the
    ''' series starts at 1 when the company and branch have none yet. 0 when it could not be
    ''' reserved.
    ''' </summary>
    Public Function sp_IncOperacion(ByVal Operacion As String, ByVal Empresa As String, ByVal Sucursal As String) As Integer
        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As New SqlCommand("Update Operaciones Set Folio = Folio + 1, Fum = GETDATE() Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal And Operacion = @Operacion", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
            Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
            Cmd.Parameters.AddWithValue("@Operacion", Trim(Operacion))
            If Cmd.ExecuteNonQuery() <= 0 Then
                Cmd.CommandText = "Insert Into Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) Values (@Empresa, @Sucursal, @Operacion, @Operacion, 1)"
                Cmd.ExecuteNonQuery()
            End If
            Cmd.CommandText = "Select Folio From Operaciones Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal And Operacion = @Operacion"
            Dim Folio As Integer = CInt(Cmd.ExecuteScalar())
            Trans.Commit()
            Return Folio
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            Return 0
        End Try
    End Function
End Module
