Imports System.Data.SqlClient

''' <summary>
''' Look-ups and combo loaders that many forms share.
''' </summary>
Partial Module Conexiones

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
    ''' (cbo, empresa or Boolean, {grupo, todas, x}), (cbo, False, tipo de sucursal) and
    ''' (cbo, empresa, grupo, todas). A company code limits the list to that company's branches; a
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
End Module
