Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Globalization

''' <summary>
''' The shared connection to the database, and the look-ups and loaders the forms call.
''' </summary>
Public Module Conexiones
    Private cnnServer As SqlConnection

    ''' <summary>
    ''' The program's connection, open at each access. Callers Dispose it and use it again, so a
    ''' connection that is no longer open is replaced by a new one.
    ''' </summary>
    Public Function Glb_cnnServer() As SqlConnection
        If cnnServer Is Nothing OrElse cnnServer.State <> ConnectionState.Open Then
            cnnServer = New SqlConnection(ConfigurationManager.ConnectionStrings("Taller").ConnectionString)
            cnnServer.Open()
        End If
        Return cnnServer
    End Function

    ''' <summary>
    ''' Reads the user named in App.config into the user's globals. False when no such user exists.
    ''' </summary>
    Public Function IniciaSesion() As Boolean
        Dim Cmd As New SqlCommand("SELECT Id, Usuario, Nombre, Grupo, Coalesce(Mail,'') AS Mail FROM Gob_Usuarios WHERE Usuario = @Usuario", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", ConfigurationManager.AppSettings("Usuario"))
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        IniciaSesion = Lector.Read
        If IniciaSesion Then
            Glb_Id_Usuario = Lector("Id")
            Glb_Usuario = Lector("Usuario")
            Glb_NombreUsuario = Lector("Nombre")
            Glb_GrupoUsuario = Lector("Grupo")
            Glb_MailUsuario = Lector("Mail")
        End If
        Lector.Close()
        GlbRutaAccesoReportes = ConfigurationManager.AppSettings("RutaReportes")
    End Function

    ' Look-ups and combo loaders that many forms share.
    ''' <summary>
    ''' Runs a command and returns its rows in a DataTable.
    ''' </summary>
    Friend Function LeeTablaParam(ByVal Sql As String, ParamArray Valores() As Object) As DataTable
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        For i As Integer = 0 To Valores.Length - 1
            Cmd.Parameters.AddWithValue("@p" & i, Valores(i))
        Next
        Dim Dt As New DataTable
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        Dt.Load(Lector)
        Lector.Close()
        Return Dt
    End Function

    ''' <summary>
    ''' Binds the rows to the combo (Display shown, Value as SelectedValue). With Todos not empty,
    ''' the first item is that text with value 0.
    ''' </summary>
    Private Sub LigaCombo(ByVal Cbo As ComboBox, ByVal Dt As DataTable, ByVal Display As String, ByVal Valor As String, ByVal Todos As String)
        If Todos <> "" Then
            Dim Renglon As DataRow = Dt.NewRow
            Renglon(Display) = Todos
            Renglon(Valor) = 0
            Dt.Rows.InsertAt(Renglon, 0)
        End If
        Cbo.DataSource = Nothing
        Cbo.Items.Clear()
        Cbo.DisplayMember = Dt.Columns(Display).ColumnName
        Cbo.ValueMember = Dt.Columns(Valor).ColumnName
        Cbo.DataSource = Dt
    End Sub

    ''' <summary>
    ''' The client's name ("" when there is none); also leaves its status in Glb_EstatusCliente.
    ''' </summary>
    Public Function TraeCliente(ByVal IdCliente As String) As String
        Dim Dt As DataTable = LeeTablaParam("SELECT Nombre, Estatus FROM Clientes WHERE Id_Cliente = @p0", Trim(IdCliente))
        If Dt.Rows.Count = 0 Then
            Glb_EstatusCliente = ""
            Return ""
        End If
        Glb_EstatusCliente = Trim(Dt.Rows(0)("Estatus"))
        Return Trim(Dt.Rows(0)("Nombre"))
    End Function

    ''' <summary>
    ''' The employee's name ("" when there is none).
    ''' </summary>
    Public Function TraeEmpleado(ByVal IdEmpleado As String) As String
        Dim Dt As DataTable = LeeTablaParam("SELECT Nombre FROM Nom_Empleados WHERE Id_Empleado = @p0", CInt(Val(IdEmpleado)))
        If Dt.Rows.Count = 0 Then Return ""
        Return Trim(Dt.Rows(0)("Nombre"))
    End Function

    ''' <summary>
    ''' Companies by code (value Id); with Todos the first item is TODAS.
    ''' </summary>
    Public Sub CargaEmpresas(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id, Id_Empresa FROM Gob_Empresas ORDER BY Id_Empresa"), "Id_Empresa", "Id", IIf(Todos, "TODAS", ""))
    End Sub

    Public Sub pubRellenarCboEmpresas(ByVal Cbo As ComboBox, ByVal Todas As Boolean)
        CargaEmpresas(Cbo, Todas)
    End Sub

    ''' <summary>
    ''' Users by login name; the value column is named as the caller asks ("Id"/"id").
    ''' </summary>
    Public Sub CargaUsuarios(ByVal Cbo As ComboBox, ByVal Todos As Boolean, Optional ByVal ValueMember As String = "Id")
        LigaCombo(Cbo, LeeTablaParam("SELECT Id, Usuario FROM Gob_Usuarios ORDER BY Usuario"), "Usuario", ValueMember, IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Users by full name (value Id), the name DameCorreo looks up.
    ''' </summary>
    Public Sub pubRellenarCboUsuarios(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id, Nombre FROM Gob_Usuarios ORDER BY Nombre"), "Nombre", "Id", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Employees by name (value Id_Empleado), optionally only those whose name holds Filtro and
    ''' those of one Puesto.
    ''' </summary>
    Public Sub CargaEmpleados(ByVal Cbo As ComboBox, ByVal Todos As Boolean, Optional ByVal Filtro As String = "", Optional ByVal Puesto As String = "")
        Dim Sql As String = "SELECT Id_Empleado, Nombre FROM Nom_Empleados WHERE Nombre LIKE @p0"
        If Trim(Puesto) <> "" Then Sql &= " AND Puesto = @p1"
        Dim Dt As DataTable = LeeTablaParam(Sql & " ORDER BY Nombre", "%" & Trim(Filtro) & "%", Trim(Puesto))
        LigaCombo(Cbo, Dt, "Nombre", "Id_Empleado", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Branches by code (value Id). Callers pass it in several shapes:
    ''' (cbo, company or Boolean, {group, all, x}), (cbo, False, branch type) and
    ''' (cbo, company, group, all). A company code limits the list to that company's branches; a
    ''' Boolean in its place means every branch.
    ''' </summary>
    Public Sub pubRellenarCboSucursales(ByVal Cbo As ComboBox, ByVal Empresa As Object, Optional ByVal Opciones As Object = Nothing, Optional ByVal Todas As Object = Nothing)
        Dim sEmpresa As String = ""
        Dim sTipo As String = ""
        Dim bTodas As Boolean = False
        If TypeOf Empresa Is String AndAlso UCase(Trim(Empresa)) <> "TODAS" Then sEmpresa = Trim(Empresa)
        If Todas IsNot Nothing Then
            bTodas = CBool(Todas)
        ElseIf TypeOf Opciones Is Array Then
            bTodas = CBool(Opciones(1))
        ElseIf TypeOf Opciones Is String Then
            sTipo = Trim(Opciones)
        End If
        Dim Sql As String = "SELECT S.Id, S.Id_Sucursal FROM Gob_Sucursales S WHERE S.Id_Sucursal <> ''"
        If sTipo <> "" Then Sql &= " AND S.Tipo = @p0"
        If sEmpresa <> "" Then Sql &= " AND S.Id_Sucursal IN (SELECT R.Id_Sucursal FROM Gob_Rel_DirEmpSuc R WHERE R.Id_Empresa = @p1)"
        Dim Dt As DataTable = LeeTablaParam(Sql & " ORDER BY S.Id_Sucursal", sTipo, sEmpresa)
        LigaCombo(Cbo, Dt, "Id_Sucursal", "Id", IIf(bTodas, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' True when the user (login name) holds the permission key.
    ''' </summary>
    Public Function ChecaPermisoDeUsuario(ByVal Usuario As String, ByVal Permiso As String) As Boolean
        Dim Dt As DataTable = LeeTablaParam("SELECT P.Permiso FROM Gob_PermisosUsuarios P INNER JOIN Gob_Usuarios U ON U.Id = P.Id_Usuario" &
                                        " WHERE U.Usuario = @p0 AND P.Permiso = @p1", Trim(Usuario), Trim(Permiso))
        Return Dt.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Fills the company globals the reports print, from the company's code.
    ''' </summary>
    Public Sub DatosEmpresa(ByVal Empresa As String)
        Dim Dt As DataTable = LeeTablaParam("SELECT Nombre, CiudadEdoPais, Domicilio, RFC, Telefono FROM Gob_Empresas WHERE Id_Empresa = @p0", Trim(Empresa))
        GLb_NombreEmpresa = "" : Glb_CiudadEdoPaisEmpresa = "" : Glb_DomicilioEmpresa = "" : Glb_Rfc_Empresa = "" : Glb_TelefonoEmpresa = ""
        If Dt.Rows.Count = 0 Then Exit Sub
        With Dt.Rows(0)
            GLb_NombreEmpresa = Trim(.Item("Nombre"))
            Glb_CiudadEdoPaisEmpresa = Trim(.Item("CiudadEdoPais"))
            Glb_DomicilioEmpresa = Trim(.Item("Domicilio"))
            Glb_Rfc_Empresa = Trim(.Item("RFC"))
            Glb_TelefonoEmpresa = Trim(.Item("Telefono"))
        End With
    End Sub

    ''' <summary>
    ''' A date (Date or its text) as "yyyy-MM-dd HH:mm:ss" for SQL: Modo 0 the day at the current
    ''' time, 1 the day's start (00:00:00), 2 the day's end (23:59:59).
    ''' </summary>
    Public Function Pub_FechayHora_Str(ByVal Fecha As Object, Optional ByVal Modo As Integer = 0) As String
        Dim Dia As Date = CDate(Fecha).Date
        Select Case Modo
            Case 1
                Return Format(Dia, "yyyy-MM-dd") & " 00:00:00"
            Case 2
                Return Format(Dia, "yyyy-MM-dd") & " 23:59:59"
            Case Else
                Return Format(Dia, "yyyy-MM-dd") & " " & Format(Date.Now, "HH:mm:ss")
        End Select
    End Function

    ' Picture columns: an Image to the bytes stored in the database, and back.
    ''' <summary>
    ''' The image as JPEG bytes (Nothing when there is no image).
    ''' </summary>
    Public Function ImageToByteArray(ByVal Imagen As Image) As Byte()
        If Imagen Is Nothing Then Return Nothing
        Dim ms As New MemoryStream
        Imagen.Save(ms, Imaging.ImageFormat.Jpeg)
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' The image held in the bytes read from the database (Nothing for no bytes, as a picture
    ''' column read through COALESCE(Imagen, '') gives).
    ''' </summary>
    Public Function ByteArrayToImage(ByVal Bytes As Byte()) As Image
        If Bytes Is Nothing OrElse Bytes.Length = 0 Then Return Nothing
        Return Image.FromStream(New MemoryStream(Bytes))
    End Function

    ' Look-ups of the mechanics' logbook and the tool assignment.
    ''' <summary>
    ''' The logbook classifications (value Id_ClasificacionBitacora); with Todos the first item is
    ''' TODAS with value 0, which FrmBitacora reads as no classification filter.
    ''' </summary>
    Public Sub CargaClasificacionBitacora(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_ClasificacionBitacora, Descripcion FROM ClasificacionBitacora ORDER BY Id_ClasificacionBitacora"),
                  "Descripcion", "Id_ClasificacionBitacora", IIf(Todos, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' The tool's stock in the branch (code) and what of it is not assigned to that branch's
    ''' employees: (0) existencia, (1) disponible.
    ''' </summary>
    Public Function traeExistenciaHerramienta(ByVal Articulo As String, ByVal Sucursal As String) As String()
        Dim Dt As DataTable = LeeTablaParam("SELECT Coalesce((SELECT Existencia FROM alm.ExistenciasHerramienta WHERE Articulo = @p0 AND Id_Sucursal = @p1), 0) AS Existencia," &
                                            " Coalesce((SELECT SUM(A.Cantidad) FROM AsigHerramienta A INNER JOIN Nom_Empleados E ON E.Id_Empleado = A.Id_Empleado" &
                                            " WHERE A.Id_Articulo = @p0 AND E.Id_Sucursal = @p1 AND A.Estatus = 1), 0) AS Asignada", Trim(Articulo), Trim(Sucursal))
        Dim Existencia As Double = CDbl(Dt.Rows(0)("Existencia"))
        Return New String() {CStr(Existencia), CStr(Existencia - CDbl(Dt.Rows(0)("Asignada")))}
    End Function

    ' Machinery catalogues (brands, types, models) for the combos, and the machinery type's tax rate.
    ''' <summary>
    ''' Brands (Id_Marca / Marca); with Todos the first row is 0 "TODAS".
    ''' </summary>
    Public Sub CargaMarcasMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_Marca, Marca FROM Marcas ORDER BY Marca"), "Marca", "Id_Marca", IIf(Todos, "TODAS", ""))
    End Sub

    ''' <summary>
    ''' Machinery types (Id_TipoMaquinaria / TipoMaquinaria); with Todos the first row is 0 "TODOS".
    ''' </summary>
    Public Sub CargaTiposMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_TipoMaquinaria, TipoMaquinaria FROM TipoMaquinaria ORDER BY TipoMaquinaria"), "TipoMaquinaria", "Id_TipoMaquinaria", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' Models (Id_Modelo / Modelo) of the type and brand given; an empty or 0 type or brand does not
    ''' filter. With Todos the first row is 0 "TODOS".
    ''' </summary>
    Public Sub CargaModelosMaquinaria(ByVal Cbo As ComboBox, ByVal Tipo As Object, ByVal Marca As Object, ByVal Todos As Boolean)
        Dim iTipo As Integer = Val(Convert.ToString(Tipo))
        Dim iMarca As Integer = Val(Convert.ToString(Marca))
        Dim Sql As String = "SELECT Id_Modelo, Modelo FROM ModeloMaquinaria WHERE 1 = 1"
        If iTipo > 0 Then Sql += " AND Id_TipoMaquinaria = @p0"
        If iMarca > 0 Then Sql += " AND Id_Marca = @p1"
        LigaCombo(Cbo, LeeTablaParam(Sql & " ORDER BY Modelo", iTipo, iMarca), "Modelo", "Id_Modelo", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' The tax rate (as text) of the machinery type; "0" when the type does not exist.
    ''' </summary>
    Public Function TraerIVA_TipoMaquinaria(ByVal Id_TipoMaquinaria As Integer) As String
        Dim Dt As DataTable = LeeTablaParam("SELECT IVA FROM TipoMaquinaria WHERE Id_TipoMaquinaria = @p0", Id_TipoMaquinaria)
        If Dt.Rows.Count = 0 Then Return "0"
        Return Trim(CStr(Dt.Rows(0)("IVA")))
    End Function

    ' Machinery movements (FrmMovimientosMaquinaria) and daily inspections by contract
    ' (FrmInspeccionDiaria): the movement types loader, a movement's status and the wrappers of
    ' the procedures that did their work in the server.
    ''' <summary>
    ''' Fills the combo with the active machinery movement types (value Id_TipoMovimiento, text
    ''' TipoMovimiento). With Todos, "TODOS" with value 0 comes first.
    ''' </summary>
    Public Sub CargaTiposMovimientoMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_TipoMovimiento, TipoMovimiento FROM TiposMovimientoMaquinaria WHERE Estatus = 1 ORDER BY Id_TipoMovimiento"), "TipoMovimiento", "Id_TipoMovimiento", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' The movement's current status (CAPTURA, ACTUALIZADO, CANCELADO); "" when it does not exist.
    ''' </summary>
    Public Function DameEstatusMovtosMaquinaria(ByVal Movimiento As String) As String
        Dim Cmd As New SqlCommand("SELECT Estatus FROM MovimientosMaquinaria WHERE Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & Movimiento))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(Valor.ToString)
    End Function

    ''' <summary>
    ''' Adds a movement in CAPTURA with the next number (6 digits). P: 0 company, 1 client,
    ''' 2 machine id, 3 E/S, 4 type, 5 solicita, 6 autoriza, 7 concept, 8 entrego, 9 date dd/MM/yyyy,
    ''' 10 checklist serie, 11 checklist folio, 12 reference, 13 comments. Returns {"0", movement}.
    ''' </summary>
    Public Function SP_InsertaMovtosMaquinaria(ByVal P() As String) As String()
        Dim Cmd As New SqlCommand("SELECT MAX(Movimiento) FROM MovimientosMaquinaria", Glb_cnnServer)
        Dim Ultimo As Object = Cmd.ExecuteScalar
        Dim Movimiento As String = Format(Val("" & If(IsDBNull(Ultimo), "", Ultimo)) + 1, "000000")

        Dim Sql As String = "INSERT INTO MovimientosMaquinaria (Movimiento, ID_EMPRESA, Id_Cliente, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Solicita, Autoriza, Concepto, Entrego, Fecha, SerieCheckList, FolioCheckList, Referencia, Comentarios, Estatus, Id_Usuario, Fum)" &
            " VALUES (@Movimiento, @Id_Empresa, @Id_Cliente, @Id_Maquinaria, @Entrada_Salida, @TipoMovimiento, @Solicita, @Autoriza, @Concepto, @Entrego, @Fecha, @SerieCheckList, @FolioCheckList, @Referencia, @Comentarios, 'CAPTURA', @Id_Usuario, @Fum)"
        Cmd = New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
        Cmd.Parameters.AddWithValue("@Id_Empresa", P(0))
        Cmd.Parameters.AddWithValue("@Id_Cliente", P(1))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", P(2))
        Cmd.Parameters.AddWithValue("@Entrada_Salida", P(3))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", P(4))
        Cmd.Parameters.AddWithValue("@Solicita", P(5))
        Cmd.Parameters.AddWithValue("@Autoriza", P(6))
        Cmd.Parameters.AddWithValue("@Concepto", P(7))
        Cmd.Parameters.AddWithValue("@Entrego", P(8))
        Cmd.Parameters.AddWithValue("@Fecha", FechaMovtoMaquinaria(P(9)))
        Cmd.Parameters.AddWithValue("@SerieCheckList", P(10))
        Cmd.Parameters.AddWithValue("@FolioCheckList", P(11))
        Cmd.Parameters.AddWithValue("@Referencia", "" & P(12))
        Cmd.Parameters.AddWithValue("@Comentarios", P(13))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()
        Return New String() {"0", Movimiento}
    End Function

    ''' <summary>
    ''' Modifies a movement still in CAPTURA. P: 0 company, 1 client, 2 machine id, 3 E/S, 4 type,
    ''' 5 solicita, 6 autoriza, 7 concept, 8 entrego, 9 date dd/MM/yyyy, 10 comments, 11 movement.
    ''' Returns {"0", movement}, or {"1", …} when there is no such movement in CAPTURA.
    ''' </summary>
    Public Function SP_ModificaraMovtosMaquinaria(ByVal P() As String) As String()
        Dim Sql As String = "UPDATE MovimientosMaquinaria SET Id_Cliente = @Id_Cliente, Id_Maquinaria = @Id_Maquinaria, Entrada_Salida = @Entrada_Salida, TipoMovimiento = @TipoMovimiento," &
            " Solicita = @Solicita, Autoriza = @Autoriza, Concepto = @Concepto, Entrego = @Entrego, Fecha = @Fecha, Comentarios = @Comentarios, Id_Usuario = @Id_Usuario, Fum = @Fum" &
            " WHERE Movimiento = @Movimiento AND ID_EMPRESA = @Id_Empresa AND Estatus = 'CAPTURA'"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", P(0))
        Cmd.Parameters.AddWithValue("@Id_Cliente", P(1))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", P(2))
        Cmd.Parameters.AddWithValue("@Entrada_Salida", P(3))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", P(4))
        Cmd.Parameters.AddWithValue("@Solicita", P(5))
        Cmd.Parameters.AddWithValue("@Autoriza", P(6))
        Cmd.Parameters.AddWithValue("@Concepto", P(7))
        Cmd.Parameters.AddWithValue("@Entrego", P(8))
        Cmd.Parameters.AddWithValue("@Fecha", FechaMovtoMaquinaria(P(9)))
        Cmd.Parameters.AddWithValue("@Comentarios", P(10))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(P(11)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0", Trim(P(11))}
        Return New String() {"1", "El movimiento " & Trim(P(11)) & " no esta en CAPTURA"}
    End Function

    ''' <summary>
    ''' Confirms a movement in CAPTURA: it becomes ACTUALIZADO. P(0) = movement (P(1) is not used).
    ''' Returns {"0", "ACTUALIZADO"}, or {"1", …} when the movement was not in CAPTURA.
    ''' </summary>
    Public Function SP_ModificarMovtosMaquinariaEstatus(ByVal P() As String) As String()
        Dim Cmd As New SqlCommand("UPDATE MovimientosMaquinaria SET Estatus = 'ACTUALIZADO', Id_Usuario = @Id_Usuario, Fum = @Fum WHERE Movimiento = @Movimiento AND Estatus = 'CAPTURA'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & P(0)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0", "ACTUALIZADO"}
        Return New String() {"1", "El movimiento " & Trim("" & P(0)) & " no esta en CAPTURA"}
    End Function

    ''' <summary>
    ''' The movement's data for rptMovtosMaquinaria: movement, company, client, machine and the
    ''' checklist with its origin, destination and transport.
    ''' </summary>
    Public Function SP_RptMovtosMaquinaria(ByVal Movimiento As String) As SqlDataReader
        Dim Sql As String = "SELECT Mov.Movimiento, Mov.ID_EMPRESA AS Id_Empresa, E.Nombre AS NombreEmpresa, E.Domicilio AS DireccionEmpresa, E.CiudadEdoPais AS CiudadEmpresa, E.RFC AS RFCEmpresa, E.Telefono AS TelefonoEmpresa," &
            " CASE WHEN Mov.Entrada_Salida = 'E' THEN 'ENTRADA' ELSE 'SALIDA' END AS E_S, Mov.TipoMovimiento, Mov.Referencia, Mov.Estatus, Mov.Fecha, Mov.Concepto," &
            " Coalesce(Mov.Solicita, '') AS Solicita, Coalesce(Mov.Autoriza, '') AS Autoriza, Coalesce(Mov.Entrego, '') AS Entrego, Coalesce(Mov.Comentarios, '') AS Comentarios," &
            " Maq.Id_Cliente, C.Nombre AS Cliente, Mov.Id_Maquinaria, T.TipoMaquinaria, Mar.Marca, Mo.Modelo, Maq.Serie, Coalesce(Maq.SerieMotor, '') AS SerieMotor, Coalesce(Maq.SerieTransmision, '') AS SerieTransmision," &
            " Coalesce(Mov.SerieCheckList, '') AS SerieCheckList, Mov.FolioCheckList, I.Fecha AS FechaCheckList, Coalesce(NE.Nombre, '') AS Responsable," &
            " Coalesce(I.DeDir, '') AS DeDir, Coalesce(I.DeCiudad, '') AS DeCiudad, Coalesce(I.DeEdo, '') AS DeEdo, Coalesce(I.DePais, '') AS DePais," &
            " Coalesce(I.ADir, '') AS ADir, Coalesce(I.ACiudad, '') AS ACiudad, Coalesce(I.AEdo, '') AS AEdo, Coalesce(I.APais, '') AS APais," &
            " Coalesce(I.TipoTransporte, '') AS TipoTransporte, Coalesce(I.Transporte, '') AS Transporte, Coalesce(I.Placas, '') AS Placas, Coalesce(I.Chofer, '') AS Chofer, Coalesce(I.Horas, 0) AS Horas" &
            " FROM MovimientosMaquinaria Mov" &
            " INNER JOIN Maquinaria Maq ON Maq.Id_Maquinaria = Mov.Id_Maquinaria" &
            " INNER JOIN Marcas Mar ON Mar.Id_Marca = Maq.Id_Marca" &
            " INNER JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = Maq.Id_Modelo" &
            " INNER JOIN TipoMaquinaria T ON T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria" &
            " INNER JOIN Clientes C ON C.Id_Cliente = Maq.Id_Cliente" &
            " LEFT JOIN Gob_Empresas E ON E.Id_Empresa = Mov.ID_EMPRESA" &
            " LEFT JOIN InspeccionMaq I ON I.Serie = Mov.SerieCheckList AND I.Folio = Mov.FolioCheckList" &
            " LEFT JOIN Folios_InspeccionMAQ F ON F.Serie = I.Serie AND F.Folio = I.Folio" &
            " LEFT JOIN Nom_Empleados NE ON NE.Id_Empleado = F.Id_Empleado" &
            " WHERE Mov.Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim("" & Movimiento))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' The dd/MM/yyyy date the form sends, in the year/month/day order the server reads without
    ''' ambiguity.
    ''' </summary>
    Private Function FechaMovtoMaquinaria(ByVal Fecha As String) As String
        Return Format(Date.ParseExact(Trim(Fecha), "dd/MM/yyyy", CultureInfo.CurrentCulture), "yyyy/MM/dd")
    End Function

    ''' <summary>
    ''' Columns of ServiciosContratoInspeccion in the order of positions 0 to 34 that
    ''' FrmInspeccionDiaria's Insertar and Actualizar send (9 to 31 are "True"/"False").
    ''' </summary>
    Private ReadOnly ColumnasInspeccionDiaria() As String = {"Contrato", "Id_Maquinaria", "Fecha", "Id_Empleado", "HoraEnrada", "HoraSalida",
        "HorasExtraInicio", "HorasExtraFin", "TotalHorasExtra", "NivelesAceite", "Anticongelante", "SistemaHidraulico", "ArranqueMotor",
        "SopleteoFiltrosAire", "SopleteoRadiador", "Engrasado", "Motor_Filtro", "Motor_Aceite", "Hidraulico_Filtro", "Hidraulico_Aceite",
        "Diferencial_Aceite", "Transmision_Filtro", "Transmision_Aceite", "AC_Filtro", "Mandos_Aceite", "SistElectrico", "SistHidraulico",
        "PuentesTransmision", "Frenos", "Motor", "Carroceria", "MandosDireccion", "MtoCorrectivo", "Id_Usuario", "Fum"}

    ''' <summary>
    ''' Adds a daily inspection. V: 0 to 34 as ColumnasInspeccionDiaria, 35 hours.
    ''' Returns {id} (the inspection's folio).
    ''' </summary>
    Public Function SP_InsertaInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand
        For i As Integer = 0 To ColumnasInspeccionDiaria.Length - 1
            Cmd.Parameters.AddWithValue("@" & ColumnasInspeccionDiaria(i), "" & V(i))
        Next
        Cmd.Parameters.AddWithValue("@Horas", "" & V(35))
        Cmd.CommandText = "INSERT INTO ServiciosContratoInspeccion (" & String.Join(", ", ColumnasInspeccionDiaria) & ", Horas)" &
            " VALUES (@" & String.Join(", @", ColumnasInspeccionDiaria) & ", @Horas)"
        Cmd.Connection = Glb_cnnServer
        Cmd.Transaction = Cmd.Connection.BeginTransaction
        Try
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "SELECT max(Id) FROM ServiciosContratoInspeccion"
            Dim Id As String = Cmd.ExecuteScalar.ToString
            Cmd.Transaction.Commit()
            Return New String() {Id}
        Catch
            Cmd.Transaction.Rollback()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Modifies a daily inspection. V: 0 to 34 as ColumnasInspeccionDiaria, 35 id, 36 hours.
    ''' Returns {id}.
    ''' </summary>
    Public Function SP_ModificarInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand
        Dim Asignaciones As New List(Of String)
        For i As Integer = 0 To ColumnasInspeccionDiaria.Length - 1
            Asignaciones.Add(ColumnasInspeccionDiaria(i) & " = @" & ColumnasInspeccionDiaria(i))
            Cmd.Parameters.AddWithValue("@" & ColumnasInspeccionDiaria(i), "" & V(i))
        Next
        Cmd.Parameters.AddWithValue("@Horas", "" & V(36))
        Cmd.Parameters.AddWithValue("@Id", V(35))
        Cmd.CommandText = "UPDATE ServiciosContratoInspeccion SET " & String.Join(", ", Asignaciones) & ", Horas = @Horas WHERE Id = @Id"
        Cmd.Connection = Glb_cnnServer
        Cmd.ExecuteNonQuery()
        Return New String() {V(35)}
    End Function

    ''' <summary>
    ''' Cancels a daily inspection (Estatus CANCELADO). V(0) = id. Returns {id}.
    ''' </summary>
    Public Function SP_CancelarInspeccionesDiarias(ByVal V() As String) As String()
        Dim Cmd As New SqlCommand("UPDATE ServiciosContratoInspeccion SET Estatus = 'CANCELADO', Id_Usuario = @Id_Usuario, Fum = @Fum WHERE Id = @Id", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id", V(0))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.ExecuteNonQuery()
        Return New String() {V(0)}
    End Function

    ''' <summary>
    ''' A daily inspection with its contract, client, machine, employee and company, for
    ''' rptInspeccionDiaria.
    ''' </summary>
    Public Function SP_ConsultarInspeccionesDiarias(ByVal Id As Integer) As SqlDataReader
        Dim Sql As String = "SELECT S.*, C.Id_Cliente, C.Nombre AS Cliente, T.TipoMaquinaria, Mar.Marca, Mo.Modelo, Maq.Serie, NE.Nombre AS Empleado," &
            " E.Nombre AS NombreEmpresa, E.Domicilio AS DireccionEmpresa, E.CiudadEdoPais AS CiudadEmpresa, E.RFC AS RFCEmpresa, E.Telefono AS TelefonoEmpresa" &
            " FROM ServiciosContratoInspeccion S" &
            " INNER JOIN Maquinaria Maq ON Maq.Id_Maquinaria = S.Id_Maquinaria" &
            " INNER JOIN Clientes C ON C.Id_Cliente = Maq.Id_Cliente" &
            " INNER JOIN Marcas Mar ON Mar.Id_Marca = Maq.Id_Marca" &
            " INNER JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = Maq.Id_Modelo" &
            " INNER JOIN TipoMaquinaria T ON T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria" &
            " INNER JOIN Nom_Empleados NE ON NE.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas E ON E.Id_Empresa = @Id_Empresa" &
            " WHERE S.Id = @Id"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id", Id)
        Cmd.Parameters.AddWithValue("@Id_Empresa", "" & Glb_Id_Empresa)
        Return Cmd.ExecuteReader
    End Function

    ' The cases' look-ups and writes: case status, client check, new case, CRM activity types.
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

    ' Workshop services: the look-ups FrmServicioTaller reads and the work of the stored
    ' procedures it calls.
#Region "Servicios de Taller"

    ''' <summary>
    ''' Leaves the client's status (NORMAL, SUSPENDIDO, ...) in Glb_EstatusCliente; "" when the
    ''' client does not exist.
    ''' </summary>
    Public Sub TraerEstatusCliente(ByVal IdCliente As String)
        Dim Cmd As New SqlCommand("Select Estatus From Clientes Where Id_Cliente = @Cliente", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Cliente", Trim(IdCliente))
        Glb_EstatusCliente = Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Sub

    ''' <summary>
    ''' The status of the workshop service (SERVICIO, DETENIDO, PINTURA, CANCELADO, TERMINADO); ""
    ''' when the movement does not exist.
    ''' </summary>
    Public Function DameEstatusServicioTaller(ByVal Movimiento As String) As String
        Dim Cmd As New SqlCommand("Select Estatus From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' The value of one column (by name, e.g. "AutorizaFactura") of the workshop service, as text;
    ''' "" when the movement does not exist.
    ''' </summary>
    Public Function DameValorServicioTaller(ByVal Movimiento As String, ByVal Campo As String) As String
        Dim Cmd As New SqlCommand("Select " & Trim(Campo) & " From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' The movements of a workshop service for its report: the service's header with each line of
    ''' its parts orders (one row with empty order fields when it has none).
    ''' </summary>
    Public Function SP_RptMovtosTaller(ByVal Movimiento As String) As SqlDataReader
        Dim Sql As String = ""
        Sql &= " Select E.Id_Empresa as Empresa, ST.Id_Sucursal as Sucursal_Taller, SP.Id_Sucursal as Sucursal_Proveedor,"
        Sql &= " R.Movimiento, R.Folio, R.TipoServicio, R.Caso, R.Estatus as EstatusServicio, R.FechaRecepcion,"
        Sql &= " R.Id_Maquinaria, T.TipoMaquinaria, M2.Marca, M3.Modelo, M.Serie, C.Id_Cliente, C.Nombre as Cliente,"
        Sql &= " Coalesce(Em.Nombre,'No Especificado') as Mecanico, R.Concepto, Coalesce(U.Nombre,'') as Recibio,"
        Sql &= " Coalesce(P.Tipo,'') as TipoPedido, P.Fecha as FechaPedido, Coalesce(P.Estatus,'') as Estatus, Coalesce(P.Pedido,'') as Pedido,"
        Sql &= " Coalesce(PD.Articulo,'') as Articulo, Coalesce(PD.Descripcion,'') as Descripcion, Coalesce(PD.Pedida,0) as Cantidad,"
        Sql &= " Coalesce(PD.Costo,0) as Costo, Coalesce(PD.ImporteCosto,0) as ImporteCosto, Coalesce(PD.ImpIvaCosto,0) as ImpIvaCosto,"
        Sql &= " Coalesce(PD.PrecioVenta,0) as PrecioVenta, Coalesce(PD.ImportePrecioVenta,0) as ImportePrecioVenta,"
        Sql &= " Coalesce(PD.ImpIvaPrecioVenta,0) as ImpIvaPrecioVenta, Coalesce(PD.SubtotalCosto,0) as SubtotalCosto,"
        Sql &= " Coalesce(PD.SubtotalPrecioVenta,0) as SubtotalPrecioVenta, PD.Cotizacion, PD.Factura"
        Sql &= " From RecepcionMaquinaria R"
        Sql &= " inner join Gob_Empresas E on E.Id = R.Id_Empresa"
        Sql &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria"
        Sql &= " inner join Clientes C on C.Id_Cliente = M.Id_Cliente"
        Sql &= " inner join Marcas M2 on M2.Id_Marca = M.Id_Marca"
        Sql &= " inner join ModeloMaquinaria M3 on M3.Id_Modelo = M.Id_Modelo"
        Sql &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        Sql &= " left join Gob_Sucursales ST on ST.Id = R.Id_Sucursal_Taller"
        Sql &= " left join Gob_Sucursales SP on SP.Id = R.Id_Sucursal_Proveedor"
        Sql &= " left join Nom_Empleados Em on Em.Id_Empleado = R.Id_Empleado"
        Sql &= " left join Nom_Empleados U on U.Id_Empleado = R.Id_Usuario_Recibio"
        Sql &= " left join PedidosTaller P on P.Movimiento = R.Movimiento"
        Sql &= " left join PedidosTallerDet PD on PD.Pedido = P.Pedido"
        Sql &= " Where R.Movimiento = @Movimiento"
        Sql &= " Order By P.Pedido, PD.Renglon"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Registers the reception of a machine: a new workshop service (movement "ST" + company id +
    ''' folio), the SERVICIO TALLER case that follows it, and the link of its inspection checklist.
    ''' Pars: 0 company id, 1 workshop branch id, 2 supplier branch id, 3 machine id, 4 concept,
    ''' 5 client, 6 reception date, 7 promised date, 8 receiver (employee id), 9 mechanic (employee
    ''' id), 10 service type, 11 service hours, 12 checklist serie, 13 checklist folio,
    ''' 14 classification. Returns (0) movement, (1) folio, (2) case, (3) "0" when it was saved, or
    ''' (3) "1" and (4) the error.
    ''' </summary>
    Public Function SP_InsertaRecepcionMaquinaria(ByVal Pars() As String) As String()
        Dim Datos() As String = {"", "", "", "1", ""}
        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Cmd As SqlCommand = ComandoRecepcion("Select Coalesce(Max(Folio),0) + 1 From RecepcionMaquinaria", Trans)
            Dim Folio As Integer = CInt(Cmd.ExecuteScalar())
            Dim Movimiento As String = "ST" & Format(CInt(Pars(0)), "00") & Format(Folio, "00000000")

            Cmd = ComandoRecepcion("Select E.Id_Empresa From Gob_Empresas E Where E.Id = @Empresa", Trans)
            Cmd.Parameters.AddWithValue("@Empresa", Pars(0))
            Dim Empresa As String = Trim(Convert.ToString(Cmd.ExecuteScalar()))
            Cmd = ComandoRecepcion("Select S.Id_Sucursal From Gob_Sucursales S Where S.Id = @Taller", Trans)
            Cmd.Parameters.AddWithValue("@Taller", Pars(1))
            Dim Sucursal As String = Trim(Convert.ToString(Cmd.ExecuteScalar()))

            Dim Sql As String = ""
            Sql &= " Insert Into Casos (FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso,"
            Sql &= " id_FolioServicio, Descripcion, Genera, AsignadoA, Id_MecanicoResponsable, Fum, id_Usuario)"
            Sql &= " Values (@Fecha, @Empresa, @Sucursal, @Cliente, @Movimiento, 'SERVICIO TALLER', 'ACTIVO', @Folio, @Concepto,"
            Sql &= " @Genera, @Genera, @Mecanico, @Fum, @Usuario)"
            Cmd = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Fecha", Pars(6))
            Cmd.Parameters.AddWithValue("@Empresa", Empresa)
            Cmd.Parameters.AddWithValue("@Sucursal", Sucursal)
            Cmd.Parameters.AddWithValue("@Cliente", Trim(Pars(5)))
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Folio", CStr(Folio))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(4)))
            Cmd.Parameters.AddWithValue("@Genera", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(9))
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()
            Cmd = ComandoRecepcion("Select Max(Caso) From Casos Where ServicioTaller = @Movimiento", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Dim Caso As Integer = CInt(Cmd.ExecuteScalar())

            Sql = ""
            Sql &= " Insert Into RecepcionMaquinaria (Folio, Movimiento, Caso, Estatus, TipoServicio, Clasificacion, FechaRecepcion,"
            Sql &= " FechaCompromiso, Id_Maquinaria, Concepto, id_Empleado, id_usuario_Recibio, Id_Usuario, Id_Empresa,"
            Sql &= " Id_sucursal_Taller, Id_sucursal_Proveedor, NumPedidos, CantidadArticulos, TotalHorasReales,"
            Sql &= " TotalHorasFacturables, CostoNeto, PrecioVentaNeto, AutorizaFactura, Accion, HorasServicio, Fum)"
            Sql &= " Values (@Folio, @Movimiento, @Caso, 'SERVICIO', @TipoServicio, @Clasificacion, @FechaRecepcion,"
            Sql &= " @FechaCompromiso, @Maquinaria, @Concepto, @Mecanico, @Recibio, @Usuario, @Empresa,"
            Sql &= " @Taller, @Proveedor, 0, 0, 0, 0, 0, 0, 0, @Accion, @Horas, @Fum)"
            Cmd = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Folio", Folio)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Caso", Caso)
            Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@Clasificacion", Trim(Pars(14)))
            Cmd.Parameters.AddWithValue("@FechaRecepcion", Pars(6))
            Cmd.Parameters.AddWithValue("@FechaCompromiso", Pars(7))
            Cmd.Parameters.AddWithValue("@Maquinaria", Pars(3))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(4)))
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(9))
            Cmd.Parameters.AddWithValue("@Recibio", Pars(8))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Empresa", Pars(0))
            Cmd.Parameters.AddWithValue("@Taller", Pars(1))
            Cmd.Parameters.AddWithValue("@Proveedor", Pars(2))
            ' billable services are pre-invoiced first; the others are only finalized
            Cmd.Parameters.AddWithValue("@Accion", IIf(UCase(Trim(Pars(10))) = "FACTURABLE", "PRE-FACTURAR", "FINALIZAR"))
            Cmd.Parameters.AddWithValue("@Horas", Pars(11))
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.ExecuteNonQuery()

            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = @Movimiento, Tipo = 'SERVICIO' Where Serie = @Serie And Folio = @FolioCheck", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(12)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Pars(13))
            Cmd.ExecuteNonQuery()

            Trans.Commit()
            Datos = New String() {Movimiento, CStr(Folio), CStr(Caso), "0", ""}
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            Datos(4) = ex.Message
        End Try
        Return Datos
    End Function

    ''' <summary>
    ''' Changes the general data of a reception. Pars: 0 company code, 1 movement, 2 machine id,
    ''' 3 reception date, 4 promised date, 5 concept, 6 receiver, 7 mechanic, 8 service type,
    ''' 9 service hours, 10 checklist serie, 11 checklist folio. Returns (0) "0" when it was saved,
    ''' or "1" and (1) the error.
    ''' </summary>
    Public Function SP_ModificarRecepcionMaquinaria(ByVal Pars() As String) As String()
        Dim Trans As SqlTransaction = Nothing
        Try
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            Dim Sql As String = ""
            Sql &= " Update RecepcionMaquinaria Set Id_Maquinaria = @Maquinaria, FechaRecepcion = @FechaRecepcion,"
            Sql &= " FechaCompromiso = @FechaCompromiso, Concepto = @Concepto, id_usuario_Recibio = @Recibio,"
            Sql &= " id_Empleado = @Mecanico, TipoServicio = @TipoServicio, HorasServicio = @Horas, Accion = @Accion,"
            Sql &= " Id_Usuario = @Usuario, Fum = @Fum"
            Sql &= " Where Movimiento = @Movimiento And Id_Empresa = (Select E.Id From Gob_Empresas E Where E.Id_Empresa = @Empresa)"
            Dim Cmd As SqlCommand = ComandoRecepcion(Sql, Trans)
            Cmd.Parameters.AddWithValue("@Maquinaria", Pars(2))
            Cmd.Parameters.AddWithValue("@FechaRecepcion", Pars(3))
            Cmd.Parameters.AddWithValue("@FechaCompromiso", Pars(4))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Pars(5)))
            Cmd.Parameters.AddWithValue("@Recibio", Pars(6))
            Cmd.Parameters.AddWithValue("@Mecanico", Pars(7))
            Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Pars(8)))
            Cmd.Parameters.AddWithValue("@Horas", Pars(9))
            Cmd.Parameters.AddWithValue("@Accion", IIf(UCase(Trim(Pars(8))) = "FACTURABLE", "PRE-FACTURAR", "FINALIZAR"))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Empresa", Trim(Pars(0)))
            If Cmd.ExecuteNonQuery() <= 0 Then
                Trans.Rollback()
                Return New String() {"1", "No existe el servicio " & Pars(1)}
            End If

            ' the service keeps one checklist: the one it had is let go, the one given is linked
            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = Null Where Movimiento = @Movimiento And Tipo = 'SERVICIO' And Not (Serie = @Serie And Folio = @FolioCheck)", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Val(Pars(11)))
            Cmd.ExecuteNonQuery()
            Cmd = ComandoRecepcion("Update InspeccionMaq Set Movimiento = @Movimiento, Tipo = 'SERVICIO' Where Serie = @Serie And Folio = @FolioCheck", Trans)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Pars(1)))
            Cmd.Parameters.AddWithValue("@Serie", Trim(Pars(10)))
            Cmd.Parameters.AddWithValue("@FolioCheck", Val(Pars(11)))
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Return New String() {"0", ""}
        Catch ex As Exception
            If Trans IsNot Nothing Then Trans.Rollback()
            Return New String() {"1", ex.Message}
        End Try
    End Function

    ''' <summary>
    ''' Sends the workshop service (by folio) to invoicing: it is marked AutorizaFactura = 1 and its
    ''' next action becomes FINALIZAR. False when it was already sent or does not exist.
    ''' </summary>
    Public Function TAL_SP_InsertPrefacturaTallerClientes(ByVal Folio As Integer) As Boolean
        Dim Sql As String = "Update RecepcionMaquinaria Set AutorizaFactura = 1, Accion = 'FINALIZAR', Fum = @Fum Where Folio = @Folio And AutorizaFactura = 0"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy-MM-dd HH:mm:ss"))
        Cmd.Parameters.AddWithValue("@Folio", Folio)
        Return Cmd.ExecuteNonQuery() > 0
    End Function

    ''' <summary>
    ''' A command on the shared connection that runs inside the given transaction.
    ''' </summary>
    Private Function ComandoRecepcion(ByVal Sql As String, ByVal Trans As SqlTransaction) As SqlCommand
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Transaction = Trans
        Return Cmd
    End Function

#End Region

    ' The parts orders of a workshop service: the look-ups InsertaPedido and the order actions read,
    ' the purchase departments, the operation series whose folios number the orders, and the
    ' purchase limit groups of frmBuscarPedido.
#Region "Pedidos de Taller"

    ''' <summary>
    ''' The value of one column (by name: ESTATUS, CONFIRMO, ...) of the parts order, as text; ""
    ''' when the order does not exist.
    ''' </summary>
    Public Function DameValorPedidoTaller(ByVal Pedido As String, ByVal Campo As String) As String
        Dim Cmd As New SqlCommand("Select " & Trim(Campo) & " From PedidosTaller Where Pedido = @Pedido", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Return Trim(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' The numeric key of the company (by code) that goes into the order keys.
    ''' </summary>
    Public Function PubTraerClaveEmpresa(ByVal Empresa As String) As Integer
        Dim Cmd As New SqlCommand("Select Id From Gob_Empresas Where Id_Empresa = @Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Return Val(Convert.ToString(Cmd.ExecuteScalar()))
    End Function

    ''' <summary>
    ''' How many companies have that code (0 when it does not exist).
    ''' </summary>
    Public Function ExisteEmpresaCtrl(ByVal Empresa As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From Gob_Empresas Where Id_Empresa = @Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' How many branches with that code the company has (0 when it has none).
    ''' </summary>
    Public Function ExisteSucursal(ByVal Empresa As String, ByVal Sucursal As String) As Integer
        Dim Cmd As New SqlCommand("Select Count(*) From Gob_Rel_DirEmpSuc Where Id_Empresa = @Empresa And Id_Sucursal = @Sucursal", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        Return CInt(Cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' True when a line of the order is already invoiced (its Factura holds FACT).
    ''' </summary>
    Public Function RevizarSiHayArtFacturados(ByVal Pedido As String) As Boolean
        Dim Cmd As New SqlCommand("Select Count(*) From PedidosTallerDet Where Pedido = @Pedido And Factura Like '%FACT%'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Return CInt(Cmd.ExecuteScalar()) > 0
    End Function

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

    ' Service orders (frmOrdenServicio) and their labour lines (PedidosTallerMO): the combo loaders,
    ' the look-up and the work of the TAL_SP_/SP_ procedures.
    ''' <summary>
    ''' The order types (value Id_OS); with Todos the first item is TODOS.
    ''' </summary>
    Public Sub Tipo_OrdenesServicio(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_OS, Clasificacion FROM Tipo_OrdenesServicio ORDER BY Id_OS"), "Clasificacion", "Id_OS", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' The labour types (value Id_TipoMO); with Todos the first item is TODOS.
    ''' </summary>
    Public Sub CargaTipoMO(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        LigaCombo(Cbo, LeeTablaParam("SELECT Id_TipoMO, TipoMO FROM TiposMO ORDER BY TipoMO"), "TipoMO", "Id_TipoMO", IIf(Todos, "TODOS", ""))
    End Sub

    ''' <summary>
    ''' One column (Estatus, PedidoTaller, ...) of an order, as text; "" when the order does not exist.
    ''' </summary>
    Public Function DameValorOrdenServicio(ByVal Orden As String, ByVal Campo As String) As String
        Dim Cmd As New SqlCommand("SELECT " & Campo & " FROM OrdenesServicio WHERE Orden = @Orden", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(CStr(Valor))
    End Function

    ''' <summary>
    ''' The labour order (PedidosTaller of type MO) of a workshop service; "" when it has none.
    ''' </summary>
    Private Function PedidoMOServicio(ByVal Movimiento As String, ByVal Trans As SqlTransaction) As String
        Dim Cmd As New SqlCommand("SELECT Max(Pedido) FROM PedidosTaller WHERE Movimiento = @Movimiento AND Tipo = 'MO' AND Estatus <> 'CANCELADO'", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Trim(CStr(Valor))
    End Function

    ''' <summary>
    ''' Creates an order in CAPTURA. c: 0 empresa, 1 fecha, 2 tipo, 3 id_empleado, 4 concepto,
    ''' 5 servicio taller, 6 caso, 7 pedido MO ("" = the service's). Its labour lines go to the
    ''' service's MO order, or to the order's own folio when the service has none.
    ''' Returns (0) the new order, (1) "0" when done, else "1" and (2) the error.
    ''' </summary>
    Public Function TAL_SP_GeneraOrdenServicio(ByVal c As String()) As String()
        Dim Resultado() As String = {"", "1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Max(Folio), 0) + 1 FROM OrdenesServicio", Glb_cnnServer)
            Cmd.Transaction = Trans
            Dim iFolio As Integer = Cmd.ExecuteScalar
            Dim sOrden As String = "OS" & Format(iFolio, "00000000")
            Dim sPedido As String = Trim(c(7) & "")
            If sPedido = "" Then sPedido = PedidoMOServicio(c(5) & "", Trans)
            If sPedido = "" Then sPedido = sOrden

            Cmd = New SqlCommand("INSERT INTO OrdenesServicio (Orden, Folio, Id_Empresa, Fecha, Tipo, Id_Empleado, Concepto, MovimientoTaller, FolioCaso, PedidoTaller, Estatus, tempAccion, Renglones, Horas, Fum, Id_Usuario)" &
                                 " VALUES (@Orden, @Folio, @Empresa, @Fecha, @Tipo, @Empleado, @Concepto, @Servicio, @Caso, @Pedido, 'CAPTURA', 'EJECUTAR', 0, 0, GETDATE(), @Usuario)", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Orden", sOrden)
            Cmd.Parameters.AddWithValue("@Folio", iFolio)
            Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
            Cmd.Parameters.AddWithValue("@Fecha", c(1))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(c(2)))
            Cmd.Parameters.AddWithValue("@Empleado", CInt(c(3)))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(c(4)))
            Cmd.Parameters.AddWithValue("@Servicio", Trim(c(5) & ""))
            Cmd.Parameters.AddWithValue("@Caso", CInt(Val(c(6))))
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Resultado(0) = sOrden
            Resultado(1) = "0"
        Catch ex As Exception
            Trans.Rollback()
            Resultado(2) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Changes the header of an order in CAPTURA or COMPROBACION. c: 0 empresa, 1 orden, 2 fecha,
    ''' 3 tipo, 4 id_empleado, 5 concepto, 6 servicio taller, 7 caso. Returns (0) the order, (1) "0"
    ''' when done, else "1" and (2) the error.
    ''' </summary>
    Public Function TAL_SP_ModificaOrdenServicio(ByVal c As String()) As String()
        Dim Resultado() As String = {Trim(c(1)), "1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim sPedido As String = PedidoMOServicio(c(6) & "", Trans)
            If sPedido = "" Then sPedido = Trim(c(1))
            Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Fecha = @Fecha, Tipo = @Tipo, Id_Empleado = @Empleado, Concepto = @Concepto," &
                                      " MovimientoTaller = @Servicio, FolioCaso = @Caso, PedidoTaller = @Pedido, Fum = GETDATE(), Id_Usuario = @Usuario" &
                                      " WHERE Orden = @Orden AND Id_Empresa = @Empresa AND Estatus IN ('CAPTURA', 'COMPROBACION')", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Fecha", c(2))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(c(3)))
            Cmd.Parameters.AddWithValue("@Empleado", CInt(c(4)))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(c(5)))
            Cmd.Parameters.AddWithValue("@Servicio", Trim(c(6) & ""))
            Cmd.Parameters.AddWithValue("@Caso", CInt(Val(c(7))))
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.Parameters.AddWithValue("@Orden", Trim(c(1)))
            Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
            If Cmd.ExecuteNonQuery() = 1 Then
                Trans.Commit()
                Resultado(1) = "0"
            Else
                Trans.Rollback()
                Resultado(2) = "La orden no existe o no esta en CAPTURA/COMPROBACION"
            End If
        Catch ex As Exception
            Trans.Rollback()
            Resultado(2) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Cancels an order. False when it does not exist or is already cancelled.
    ''' </summary>
    Public Function TAL_SP_CancelarOrdenServicio(ByVal Orden As String) As Boolean
        Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Estatus = 'CANCELADO', tempAccion = '', Fum = GETDATE(), Id_Usuario = @Usuario" &
                                  " WHERE Orden = @Orden AND Estatus <> 'CANCELADO'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteNonQuery() = 1
    End Function

    ''' <summary>
    ''' Takes an order one step on with the action its row shows (tempAccion): EJECUTAR
    ''' (CAPTURA → EJECUCION), COMPROBAR (EJECUCION → COMPROBACION), FINALIZAR (COMPROBACION →
    ''' FINALIZADO). c: 0 empresa, 1 orden, 2 accion. Returns (0) "0" when done, else "1".
    ''' </summary>
    Public Function Tal_SP_ActualizaEstausOSTaller(ByVal c As String()) As String()
        Dim sDe, sA, sSiguiente As String
        Select Case UCase(Trim(c(2) & ""))
            Case "EJECUTAR" : sDe = "CAPTURA" : sA = "EJECUCION" : sSiguiente = "COMPROBAR"
            Case "COMPROBAR" : sDe = "EJECUCION" : sA = "COMPROBACION" : sSiguiente = "FINALIZAR"
            Case "FINALIZAR" : sDe = "COMPROBACION" : sA = "FINALIZADO" : sSiguiente = ""
            Case Else : Return New String() {"1"}
        End Select
        Dim Cmd As New SqlCommand("UPDATE OrdenesServicio SET Estatus = @Estatus, tempAccion = @Accion, Fum = GETDATE(), Id_Usuario = @Usuario" &
                                  " WHERE Orden = @Orden AND Id_Empresa = @Empresa AND Estatus = @EstatusActual", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Estatus", sA)
        Cmd.Parameters.AddWithValue("@Accion", sSiguiente)
        Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Orden", Trim(c(1)))
        Cmd.Parameters.AddWithValue("@Empresa", Trim(c(0)))
        Cmd.Parameters.AddWithValue("@EstatusActual", sDe)
        If Cmd.ExecuteNonQuery() = 1 Then Return New String() {"0"}
        Return New String() {"1"}
    End Function

    ''' <summary>
    ''' The printed order: one row per active labour line (one row with empty line columns when
    ''' it has none), with the header, employee, service, machine, client and company.
    ''' </summary>
    Public Function TAL_SP_RptOrdenServicio(ByVal Orden As String) As SqlDataReader
        Dim Sql As String = "SELECT S.Orden, S.Tipo, S.Fecha, S.Estatus, S.Concepto, S.Id_Empleado, E.Nombre AS Empleado," &
            " Coalesce(S.FolioCaso, 0) AS Caso, Coalesce(S.MovimientoTaller, '') AS MovimientoTaller, S.PedidoTaller," &
            " Coalesce(M.Id_Cliente, '') AS Id_Cliente, Coalesce(C.Nombre, '') AS Cliente, Coalesce(Ma.Marca, '') AS Marca," &
            " Coalesce(Mo.Modelo, '') AS Modelo, Coalesce(M.Serie, '') AS Serie, S.Renglones, S.Horas AS TotalHoras," &
            " Coalesce(G.Nombre, '') AS NombreEmpresa, Coalesce(G.Domicilio, '') AS DomicilioEmpresa, Coalesce(G.RFC, '') AS RFCEmpresa," &
            " L.Renglon, L.Fecha AS FechaMO, L.Clasificacion, L.Tipo AS TipoMO, L.HrInicio, L.HrFin, L.Horas, L.HorasFacturables," &
            " L.Descripcion, L.PrecioVenta, L.ImportePrecioVenta, L.Iva, L.ImpIvaPrecioVenta, L.SubtotalPrecioVenta" &
            " FROM OrdenesServicio S" &
            " INNER JOIN Nom_Empleados E ON E.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas G ON G.Id_Empresa = S.Id_Empresa" &
            " LEFT JOIN RecepcionMaquinaria R ON R.Movimiento = S.MovimientoTaller" &
            " LEFT JOIN Maquinaria M ON M.Id_Maquinaria = R.Id_Maquinaria" &
            " LEFT JOIN Clientes C ON C.Id_Cliente = M.Id_Cliente" &
            " LEFT JOIN Marcas Ma ON Ma.Id_Marca = M.Id_Marca" &
            " LEFT JOIN ModeloMaquinaria Mo ON Mo.Id_Modelo = M.Id_Modelo" &
            " LEFT JOIN PedidosTallerMO L ON L.Orden = S.Orden AND L.Estatus = 'Activo'" &
            " WHERE S.Orden = @Orden" &
            " ORDER BY L.Fecha, L.HrInicio"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' The order laid out as a sales document (company, client, seller = the order's employee, one
    ''' row per labour line as an article), the columns EnviarCotizacion reads.
    ''' </summary>
    Public Function SP_ReporteVentas(ByVal Orden As String) As SqlDataReader
        Dim Sql As String = "SELECT Coalesce(G.Nombre, '') AS NombreEmpresa, Coalesce(G.Domicilio, '') AS Detalle1, Coalesce(G.CiudadEdoPais, '') AS Detalle2," &
            " Coalesce(G.RFC, '') AS RFCEmpresa, Coalesce(G.Telefono, '') AS TelefonoEmpresa, 'ORDEN DE SERVICIO' AS tipodocto, S.Orden AS folio, S.Fecha AS fecha," &
            " Coalesce(S.MovimientoTaller, '') AS movimiento, Coalesce(C.Id_Cliente, '') AS id_cliente, Coalesce(C.Direccion, '') AS direccion, '' AS entrecalles," &
            " '' AS colonia, Coalesce(C.Ciudad, '') AS ciudad, '' AS edo, '' AS pais, '' AS cp, Coalesce(C.RFC, '') AS rfc, 'Pesos' AS moneda, 1 AS tcambio," &
            " '' AS tipocredito, 0 AS PLAZO, S.Fecha AS fechavence, S.Concepto AS concepto, S.Id_Empleado AS ID_VENDEDOR, E.Nombre AS NombreVendedor," &
            " '' AS emailvendedor, Coalesce(L.Tipo, '') AS articulo, Coalesce(L.Descripcion, '') AS Descripcion, 'HR' AS unidadvta," &
            " Coalesce(L.HorasFacturables, 0) AS cantidad, Coalesce(L.PrecioVenta, 0) AS precioventa, Coalesce(L.ImportePrecioVenta, 0) AS importeart," &
            " Coalesce(L.Iva, 0) AS ivaart, Coalesce(L.ImpIvaPrecioVenta, 0) AS impuestoart, 0 AS descuentoart, Coalesce(L.SubtotalPrecioVenta, 0) AS subtotalart," &
            " (SELECT Coalesce(Sum(T.ImportePrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS subtotal," &
            " (SELECT Coalesce(Sum(T.ImpIvaPrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS impuesto," &
            " (SELECT Coalesce(Sum(T.SubtotalPrecioVenta), 0) FROM PedidosTallerMO T WHERE T.Orden = S.Orden AND T.Estatus = 'Activo') AS total" &
            " FROM OrdenesServicio S" &
            " INNER JOIN Nom_Empleados E ON E.Id_Empleado = S.Id_Empleado" &
            " LEFT JOIN Gob_Empresas G ON G.Id_Empresa = S.Id_Empresa" &
            " LEFT JOIN RecepcionMaquinaria R ON R.Movimiento = S.MovimientoTaller" &
            " LEFT JOIN Maquinaria M ON M.Id_Maquinaria = R.Id_Maquinaria" &
            " LEFT JOIN Clientes C ON C.Id_Cliente = M.Id_Cliente" &
            " LEFT JOIN PedidosTallerMO L ON L.Orden = S.Orden AND L.Estatus = 'Activo'" &
            " WHERE S.Orden = @Orden" &
            " ORDER BY L.Renglon"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Recounts, from the active labour lines, the totals of the MO order, of the service and of
    ''' the service order the lines belong to.
    ''' </summary>
    Private Sub ActualizaTotalesMO(ByVal Pedido As String, ByVal Movimiento As String, ByVal Orden As String, ByVal Trans As SqlTransaction)
        Dim Cmd As New SqlCommand("UPDATE PedidosTaller SET" &
            " Renglones = (SELECT Count(*) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " SubtotalPrecioVenta = (SELECT Coalesce(Sum(M.ImportePrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " ImpuestosVenta = (SELECT Coalesce(Sum(M.ImpIvaPrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')," &
            " TotalPrecioVenta = (SELECT Coalesce(Sum(M.SubtotalPrecioVenta), 0) FROM PedidosTallerMO M WHERE M.Pedido = @Pedido AND M.Estatus = 'Activo')" &
            " WHERE Pedido = @Pedido", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("UPDATE RecepcionMaquinaria SET" &
            " TotalHorasReales = (SELECT Coalesce(Sum(M.Horas), 0) FROM PedidosTallerMO M WHERE M.Movimiento = @Movimiento AND M.Estatus = 'Activo')," &
            " TotalHorasFacturables = (SELECT Coalesce(Sum(M.HorasFacturables), 0) FROM PedidosTallerMO M WHERE M.Movimiento = @Movimiento AND M.Estatus = 'Activo')" &
            " WHERE Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("UPDATE OrdenesServicio SET" &
            " Renglones = (SELECT Count(*) FROM PedidosTallerMO M WHERE M.Orden = @Orden AND M.Estatus = 'Activo')," &
            " Horas = (SELECT Coalesce(Sum(M.Horas), 0) FROM PedidosTallerMO M WHERE M.Orden = @Orden AND M.Estatus = 'Activo')" &
            " WHERE Orden = @Orden", Glb_cnnServer)
        Cmd.Transaction = Trans
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Adds a labour line. p: 0 service, 1 MO order, 2 date, 3 classification, 4 MO type,
    ''' 5 MO type id, 6 description, 7 price per hour, 8 amount, 9 start time, 10 end time,
    ''' 11 real hours, 12 billable hours, 13 id_empleado, 14 service order (optional).
    ''' The tax is the labour type's rate. Returns (0) "0" and (1) the line's renglon when done,
    ''' else (0) "1" and (1) the error.
    ''' </summary>
    Public Function SP_InsertaPedidosTallerMO(ByVal p As String()) As String()
        Dim Resultado() As String = {"1", ""}
        Dim sOrden As String = ""
        If p.Length > 14 Then sOrden = Trim(p(14) & "")
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Max(Renglon), 0) + 1 FROM PedidosTallerMO WHERE Pedido = @Pedido", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Dim iRenglon As Integer = Cmd.ExecuteScalar

            Cmd = New SqlCommand("SELECT Coalesce(Max(Iva), 0) FROM TiposMO WHERE Id_TipoMO = @Id_TipoMO", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(p(5) & "")))
            Dim dIva As Decimal = Cmd.ExecuteScalar
            Dim dImporte As Decimal = Math.Round(CDec(Val(p(8))), 2)
            Dim dImpuesto As Decimal = Math.Round(dImporte * dIva / 100, 2)

            Cmd = New SqlCommand("INSERT INTO PedidosTallerMO (Pedido, Renglon, Movimiento, Orden, Fecha, Clasificacion, Tipo, Id_TipoMO, Descripcion, HrInicio, HrFin," &
                                 " Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Id_Empleado, Estatus, Fum, Id_Usuario)" &
                                 " VALUES (@Pedido, @Renglon, @Movimiento, @Orden, @Fecha, @Clasificacion, @Tipo, @Id_TipoMO, @Descripcion, @HrInicio, @HrFin," &
                                 " @Horas, @HorasFacturables, @Precio, @Importe, @Iva, @Impuesto, @Subtotal, @Empleado, 'Activo', GETDATE(), @Usuario)", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", iRenglon)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(p(0) & ""))
            Cmd.Parameters.AddWithValue("@Orden", IIf(sOrden = "", DBNull.Value, sOrden))
            Cmd.Parameters.AddWithValue("@Fecha", Format(CDate(p(2)), "yyyy-MM-dd"))
            Cmd.Parameters.AddWithValue("@Clasificacion", Trim(p(3)))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(p(4)))
            Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(p(5) & "")))
            Cmd.Parameters.AddWithValue("@Descripcion", Trim(p(6)))
            Cmd.Parameters.AddWithValue("@HrInicio", Trim(p(9)))
            Cmd.Parameters.AddWithValue("@HrFin", Trim(p(10)))
            Cmd.Parameters.AddWithValue("@Horas", CDec(Val(p(11))))
            Cmd.Parameters.AddWithValue("@HorasFacturables", CDec(Val(p(12))))
            Cmd.Parameters.AddWithValue("@Precio", CDec(Val(p(7))))
            Cmd.Parameters.AddWithValue("@Importe", dImporte)
            Cmd.Parameters.AddWithValue("@Iva", dIva)
            Cmd.Parameters.AddWithValue("@Impuesto", dImpuesto)
            Cmd.Parameters.AddWithValue("@Subtotal", dImporte + dImpuesto)
            Cmd.Parameters.AddWithValue("@Empleado", CInt(p(13)))
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.ExecuteNonQuery()

            ActualizaTotalesMO(p(1), p(0) & "", sOrden, Trans)
            Trans.Commit()
            Resultado(0) = "0"
            Resultado(1) = CStr(iRenglon)
        Catch ex As Exception
            Trans.Rollback()
            Resultado(1) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Takes a labour line out (Estatus Eliminado). p: 0 servicio, 1 pedido MO, 2 renglon.
    ''' Returns (0) "0" when done, else (0) "1" and (1) the error.
    ''' </summary>
    Public Function SP_EliminaPedidosTallerMO(ByVal p As String()) As String()
        Dim Resultado() As String = {"1", ""}
        Dim Trans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Try
            Dim Cmd As New SqlCommand("SELECT Coalesce(Movimiento, ''), Coalesce(Orden, '') FROM PedidosTallerMO WHERE Pedido = @Pedido AND Renglon = @Renglon AND Estatus = 'Activo'", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(p(2))))
            Dim Lector As SqlDataReader = Cmd.ExecuteReader
            If Not Lector.Read Then
                Lector.Close()
                Trans.Rollback()
                Resultado(1) = "El renglon no existe"
                Return Resultado
            End If
            Dim sMovimiento As String = Lector(0)
            Dim sOrden As String = Lector(1)
            Lector.Close()

            Cmd = New SqlCommand("UPDATE PedidosTallerMO SET Estatus = 'Eliminado', Fum = GETDATE(), Id_Usuario = @Usuario WHERE Pedido = @Pedido AND Renglon = @Renglon", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Usuario", Glb_Usuario)
            Cmd.Parameters.AddWithValue("@Pedido", Trim(p(1)))
            Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(p(2))))
            Cmd.ExecuteNonQuery()

            ActualizaTotalesMO(p(1), sMovimiento, sOrden, Trans)
            Trans.Commit()
            Resultado(0) = "0"
        Catch ex As Exception
            Trans.Rollback()
            Resultado(1) = ex.Message
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Name of the supplier (of that Tipo, e.g. "PROVEEDOR"), or "" when there is none. Its status
    ''' is left in Glb_EstatusProveedor.
    ''' </summary>
    Public Function TraeProveedor(ByVal Proveedor As String, ByVal Sucursal As String, ByVal Tipo As String) As String
        Dim Cmd As New SqlCommand("SELECT Nombre, Estatus FROM Proveedores WHERE Proveedor = @Proveedor AND Tipo = @Tipo", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Proveedor", Val(Proveedor))
        Cmd.Parameters.AddWithValue("@Tipo", Tipo)
        Dim Lector As SqlDataReader = Cmd.ExecuteReader
        TraeProveedor = ""
        Glb_EstatusProveedor = ""
        If Lector.Read Then
            TraeProveedor = Lector("Nombre")
            Glb_EstatusProveedor = Lector("Estatus")
        End If
        Lector.Close()
    End Function

    ''' <summary>
    ''' Links each requisition line of the table (Requisicion, Articulo, Renglon) to its purchase-order
    ''' line (Pedido, ArticuloOC, RenglonOC) for what is still unlinked on both lines. True when every
    ''' link is stored; otherwise nothing is stored.
    ''' </summary>
    Public Function SP_RelacionarRequisicion_OC(ByVal dtDetalle As DataTable) As Boolean
        Dim Cnn As SqlConnection = Glb_cnnServer()
        Dim Trans As SqlTransaction = Cnn.BeginTransaction
        Try
            For Each Renglon As DataRow In dtDetalle.Rows
                ' only a link with a quantity still unlinked on both lines is stored
                Dim Cmd As New SqlCommand("INSERT INTO RelOC_Requisicion (Requisicion, ArticuloReq, RenglonReq, Pedido, ArticuloOC, RenglonOC, Cantidad)" & _
                    " SELECT Movimiento, Articulo, Renglon, Pedido, ArticuloOC, RenglonOC, CASE WHEN PendienteReq < PendienteOC THEN PendienteReq ELSE PendienteOC END" & _
                    " FROM (SELECT D.Movimiento, D.Articulo, D.Renglon, P.Pedido, P.Articulo AS ArticuloOC, P.Renglon AS RenglonOC," & _
                    " D.Pedida - (SELECT Coalesce(Sum(Cantidad), 0) FROM RelOC_Requisicion WHERE Requisicion = D.Movimiento AND RenglonReq = D.Renglon) AS PendienteReq," & _
                    " P.Pedida - (SELECT Coalesce(Sum(Cantidad), 0) FROM RelOC_Requisicion WHERE Pedido = P.Pedido AND RenglonOC = P.Renglon) AS PendienteOC" & _
                    " FROM RequisicionesDet D, PedidosDet P" & _
                    " WHERE D.Movimiento = @Requisicion AND D.Articulo = @Articulo AND D.Renglon = @Renglon" & _
                    " AND P.Pedido = @Pedido AND P.Articulo = @ArticuloOC AND P.Renglon = @RenglonOC) A" & _
                    " WHERE PendienteReq > 0 AND PendienteOC > 0", Cnn)
                Cmd.Transaction = Trans
                For Each Columna As DataColumn In dtDetalle.Columns
                    Cmd.Parameters.AddWithValue("@" & Columna.ColumnName, Renglon(Columna))
                Next
                If Cmd.ExecuteNonQuery <> 1 Then Throw New ApplicationException("Renglon sin vincular")
            Next
            Trans.Commit()
            Return True
        Catch ex As Exception
            Trans.Rollback()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Labour lines of the employee in the company's finished services, dated within the range,
    ''' priced in that currency, with what was invoiced and the commission of the labour type's rate.
    ''' </summary>
    Public Function sp_ComisionesMO(ByVal Empresa As String, ByVal Id_Empleado As String, ByVal FechaIni As String, ByVal FechaFin As String, ByVal Moneda As String) As SqlDataReader
        Dim sSql As String
        sSql = "SELECT R.TipoServicio, CAST(R.Caso AS varchar) AS Caso, R.Movimiento, M.Renglon AS Id_MO, M.Fecha, M.Tipo AS Articulo, M.Descripcion," & _
               " M.Horas AS HorasReales, M.HorasFacturables, M.PrecioVenta AS PrecioMOServicio, M.ImportePrecioVenta AS ImporteMOServicio," & _
               " M.SubtotalPrecioVenta AS TotalMOServicio, Coalesce(F.Facturas, '') AS Facturas, M.Clasificacion, M.Tipo," & _
               " Coalesce(F.FacturaActual, '') AS FacturaActual, Coalesce((SELECT max(A.Movimiento) FROM Facturas A WHERE A.MovimientoTaller = R.Movimiento" & _
               " AND A.Estatus = 'NORMAL' AND A.TipoDocto = 'FACTURA' AND A.Movimiento < F.FacturaActual), '') AS FacturaAnterior," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.HorasFacturables END AS HorasFacturadas, M.PrecioVenta AS PrecioUnitario," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.ImportePrecioVenta END AS ImporteMOFactura," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE M.SubtotalPrecioVenta END AS TotalMOFactura," & _
               " CASE WHEN F.Facturas IS NULL THEN 0 ELSE round(M.ImportePrecioVenta * Coalesce(C.Porcentaje, 0) / 100, 2) END AS Comision" & _
               " FROM PedidosTallerMO M" & _
               " INNER JOIN PedidosTaller P ON P.Pedido = M.Pedido" & _
               " INNER JOIN RecepcionMaquinaria R ON R.Movimiento = P.Movimiento" & _
               " INNER JOIN Gob_Empresas E ON E.Id = R.Id_Empresa" & _
               " LEFT JOIN ComisionesMO C ON C.Tipo = M.Tipo" & _
               " LEFT JOIN (SELECT MovimientoTaller, string_agg(Movimiento, ',') AS Facturas, max(Movimiento) AS FacturaActual" & _
               " FROM Facturas WHERE Estatus = 'NORMAL' AND TipoDocto = 'FACTURA' GROUP BY MovimientoTaller) F ON F.MovimientoTaller = R.Movimiento" & _
               " WHERE M.Estatus = 'Activo' AND R.Estatus = 'TERMINADO' AND E.Id_Empresa = @Empresa AND P.Moneda = @Moneda" & _
               " AND M.Fecha >= @FechaIni AND M.Fecha <= @FechaFin"
        If Trim(Id_Empleado) <> "" Then sSql = sSql & " AND M.Id_Empleado = @Id_Empleado"
        Dim Cmd As New SqlCommand(sSql & " ORDER BY M.Fecha, R.Movimiento, M.Renglon", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Empresa)
        Cmd.Parameters.AddWithValue("@Moneda", Moneda)
        Cmd.Parameters.AddWithValue("@FechaIni", FechaIni)
        Cmd.Parameters.AddWithValue("@FechaFin", FechaFin)
        Cmd.Parameters.AddWithValue("@Id_Empleado", Val(Id_Empleado))
        Return Cmd.ExecuteReader
    End Function
End Module
