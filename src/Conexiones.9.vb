Imports System.Data.SqlClient

''' <summary>
''' The parts orders of a workshop service: the purchase departments, the operation
''' series whose folios number the orders, and the purchase limit groups of frmBuscarPedido.
''' </summary>
Partial Module Conexiones

#Region "Pedidos de Taller"

    ''' <summary>
    ''' How many purchase departments have that name (0 when it does not exist).
    ''' </summary>
    Public Function ExisteDeptoCompra(ByVal Depto As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From DeptosCompra Where Depto = @Depto", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Depto", Trim(Depto))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' How many series the operation has for the company and branch (codes); 0 when it has none.
    ''' </summary>
    Public Function ExisteOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From Operaciones Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal And Operacion = @Operacion", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Operacion", Trim(Operacion))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Creates the operation's automatic series (named as the operation, no folio used yet) for
    ''' the company and branch. True when it was created.
    ''' </summary>
    Public Function InsertaOperacionOfi(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Boolean
        Try
            Dim Cmd As New SqlCommand("Insert Into Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) Values (@Empresa, @Sucursal, @Operacion, @Operacion, 0)", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
            Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
            Cmd.Parameters.AddWithValue("@Operacion", Trim(UCase(Operacion)))
            Return Cmd.ExecuteNonQuery() > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The next folio of the operation for the company and branch: the last one used plus 1 (1
    ''' when the operation has no series there yet).
    ''' </summary>
    Public Function DameFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Double
        Dim Cmd As New SqlCommand("Select Coalesce(Max(Folio), 0) + 1 From Operaciones Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal And Operacion = @Operacion", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Operacion", Trim(Operacion))
        Return CDbl(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Stores Folio as the last folio used by the operation for the company and branch (the
    ''' series is created when it does not exist). True when it was stored.
    ''' </summary>
    Public Function ActualizaFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String, ByVal Folio As Double) As Boolean
        Try
            Dim Cmd As New SqlCommand("Update Operaciones Set Folio = @Folio, Fum = GETDATE() Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal And Operacion = @Operacion", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Folio", CInt(Folio))
            Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
            Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
            Cmd.Parameters.AddWithValue("@Operacion", Trim(Operacion))
            If Cmd.ExecuteNonQuery() > 0 Then Return True
            Cmd.CommandText = "Insert Into Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) Values (@Empresa, @Sucursal, @Operacion, @Operacion, @Folio)"
            Return Cmd.ExecuteNonQuery() > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The purchase limit groups of the company and branch (codes; TODAS/TODOS or "" is every
    ''' one), each once, with TODAS first.
    ''' </summary>
    Public Sub CargaGruposLimites(ByVal Cbo As ComboBox, ByVal Empresa As String, ByVal Sucursal As String)
        Dim Sql As String = "Select Min(G.Id) As Id, G.Grupo From GruposLimites G Where G.Grupo <> ''"
        If Trim(Empresa) <> "" And UCase(Trim(Empresa)) <> "TODAS" Then Sql &= " And G.Id_Empresa = @p0"
        If Trim(Sucursal) <> "" And UCase(Trim(Sucursal)) <> "TODAS" And UCase(Trim(Sucursal)) <> "TODOS" Then Sql &= " And G.Id_Sucursal = @p1"
        LigaCombo(Cbo, LeeTablaParam(Sql & " Group By G.Grupo Order By G.Grupo", Trim(Empresa), Trim(Sucursal)), "Grupo", "Id", "TODAS")
    End Sub

#End Region

End Module
