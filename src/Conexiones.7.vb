Imports System.Data.SqlClient

''' <summary>
''' The cases' look-ups and writes: case status, client check, new case, CRM activity types.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' The status of case Folio (ACTIVO, DETENIDO, CANCELADO, FINALIZADO, RECHAZADO); "" when there is no such case.
    ''' </summary>
    Public Function DameEstatusCaso(ByVal Folio As String) As String
        Dim Cmd As New SqlCommand("SELECT EstatusCaso FROM Casos WHERE CAST(Caso AS varchar(10)) = @Caso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Caso", Trim(Folio & ""))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(Valor)
    End Function

    ''' <summary>
    ''' How many clients have the id IdCliente (0 when none). The callers pass "" for Nombre and RFC.
    ''' </summary>
    Public Function ExisteCliente(ByVal IdCliente As String, ByVal Nombre As String, ByVal RFC As String) As Integer
        Dim Cmd As New SqlCommand("SELECT COUNT(*) FROM Clientes WHERE Id_Cliente = @Id_Cliente", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(IdCliente))
        Return CInt(Cmd.ExecuteScalar)
    End Function

    ''' <summary>
    ''' Registers a new case. The creator (Genera) is the user Usuario. True when the row was written.
    ''' </summary>
    Public Function InsertaCaso(ByVal FechaCreacion As String, ByVal Empresa As String, ByVal Sucursal As String, ByVal IdCliente As String,
                                ByVal ServicioTaller As String, ByVal TipoCaso As String, ByVal EstatusCaso As String, ByVal FolioServicio As Integer,
                                ByVal Origen As String, ByVal Prioridad As String, ByVal ChecaVence As String, ByVal FechaVence As String,
                                ByVal Descripcion As String, ByVal AsignadoA As String, ByVal IdMecanico As Integer,
                                ByVal Fum As String, ByVal Usuario As String) As Boolean
        On Error GoTo Falla
        Dim sSql As String
        sSql = "INSERT INTO Casos (FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso, id_FolioServicio,"
        sSql &= " Origen, Prioridad, ChecaVence, FechaVence, Descripcion, AsignadoA, Id_MecanicoResponsable, Fum, id_Usuario, Genera)"
        sSql &= " VALUES (@FechaCreacion, @Empresa, @Sucursal, @IdCliente, @ServicioTaller, @TipoCaso, @EstatusCaso, @FolioServicio,"
        sSql &= " @Origen, @Prioridad, @ChecaVence, @FechaVence, @Descripcion, @AsignadoA, @IdMecanico, @Fum, @Usuario,"
        sSql &= " COALESCE((SELECT Id FROM Gob_Usuarios WHERE Usuario = @Usuario), 0))"
        Dim Cmd As New SqlCommand(sSql, Glb_cnnServer)
        With Cmd.Parameters
            .AddWithValue("@FechaCreacion", FechaCreacion)
            .AddWithValue("@Empresa", Empresa)
            .AddWithValue("@Sucursal", Sucursal)
            .AddWithValue("@IdCliente", IdCliente)
            .AddWithValue("@ServicioTaller", ServicioTaller)
            .AddWithValue("@TipoCaso", TipoCaso)
            .AddWithValue("@EstatusCaso", EstatusCaso)
            .AddWithValue("@FolioServicio", CStr(FolioServicio))
            .AddWithValue("@Origen", Origen)
            .AddWithValue("@Prioridad", Prioridad)
            .AddWithValue("@ChecaVence", ChecaVence)
            .AddWithValue("@FechaVence", FechaVence)
            .AddWithValue("@Descripcion", Descripcion)
            .AddWithValue("@AsignadoA", AsignadoA)
            .AddWithValue("@IdMecanico", IdMecanico)
            .AddWithValue("@Fum", Fum)
            .AddWithValue("@Usuario", Usuario)
        End With
        InsertaCaso = Cmd.ExecuteNonQuery() = 1
        Exit Function
Falla:
        InsertaCaso = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaCaso )")
    End Function

    ''' <summary>
    ''' Fills Lista with the CRM activity types (DisplayMember Descripcion, ValueMember Id_TipoActividad).
    ''' </summary>
    Public Sub CargaTiposActividadesCRM(ByVal Lista As ListBox)
        Dim Da As New SqlDataAdapter("SELECT Id_TipoActividad, Descripcion FROM CRM_TiposActividades ORDER BY Id_TipoActividad", Glb_cnnServer)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Lista.DisplayMember = "Descripcion"
        Lista.ValueMember = "Id_TipoActividad"
        Lista.DataSource = Dt
    End Sub
End Module
