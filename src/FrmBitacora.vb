' Keeps a log of employee time entries in the Bitacora table on SQL Server: it lists them in a
' grid with filters, and it adds, changes and deletes them. Each toolbar button first sets the
' shared Accion mode and then switches the layout between the query panel and the data panel.
' CmdAceptar then acts on that mode. New entries are saved one at a time by BtnAgregar, after
' validation and a check for overlapping times. Every query runs on the shared Glb_cnnServer
' connection. After each change, RellenaGrid reloads the grid, and cell 0 of the selected row
' gives the Id_Registro used for modify and delete.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Public Class FrmBitacora
    ''' <summary>
    ''' Current mode of the form. CmdNuevo sets 1, CmdModificar sets 2 and CmdEliminar sets 4, while
    ''' Load, CmdSalir, CmdCancela and a completed CmdAceptar set 0. ActivaOpciones, RellenaGrid,
    ''' CmdAceptar and CmdCancela branch on it. Because it is Shared, every instance of this form
    ''' reads the same value.
    ''' </summary>
    Private Shared Accion As Integer
    ''' <summary>
    ''' Id of the grid row chosen for modify or delete. Actualizar and Eliminar build their WHERE
    ''' clause from this field, so it must be set from the grid before either one runs.
    ''' </summary>
    Private Shared Id_Registro As Integer
    ''' <summary>
    ''' Held at 0 while Load fills the combos, and set to 1 once they are filled.
    ''' </summary>
    Private Shared iChange As Integer
    ''' <summary>
    ''' Turns the toolbar back on once an action has finished or been cancelled. DesActivaAcciones
    ''' is its counterpart, so only one action can be in progress at a time.
    ''' </summary>
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub
    ''' <summary>
    ''' Switches to the edit layout: the grid docks at the bottom, the data panel shows and the
    ''' query panel hides. BtnAgregar is visible only in new mode, because new entries are saved
    ''' through it and not through CmdAceptar. For that reason Accion must be set before this is
    ''' called.
    ''' </summary>
    Private Sub ActivaOpciones()
        Grid.Dock = DockStyle.Bottom
        FrmDatos.Visible = True
        FrmConsultas.Visible = False

        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
        If Accion <> 1 Then
            BtnAgregar.Visible = False
        Else
            BtnAgregar.Visible = True
        End If
    End Sub
    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns to the query layout. CmdSalir is left as it is, and the callers switch it back on
    ''' when needed.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Grid.Dock = DockStyle.Top
        FrmDatos.Visible = False
        FrmConsultas.Visible = True
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Clears the data panel. CboClasificacion and CmbPermisos are not touched, so they keep their
    ''' last selection.
    ''' </summary>
    Private Sub Reset()
        TxtId_Registro.Text = ""
        TxtId_Empleado.Text = ""
        TxtNomEmpleado.Text = ""
        ' Today's date, with no time of day.
        DpFecha.Value = Date.Today
        TxtInicio.Text = ""
        TxtFin.Text = ""
        TxtServicio.Text = ""
        TxtCodigo.Text = ""
        TxtDescripcion.Text = ""
    End Sub
    ''' <summary>
    ''' Unlocks the inputs of an entry. TxtServicio and TxtCodigo are not among them, so the service
    ''' is filled only through the search button.
    ''' </summary>
    Private Sub ActivaControles()
        DpFecha.Enabled = True
        TxtInicio.Enabled = True
        TxtFin.Enabled = True
        TxtId_Empleado.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        TxtDescripcion.Enabled = True
        BtnBuscaServicioTaller.Enabled = True
    End Sub
    Private Sub DesActivaControles()
        DpFecha.Enabled = False
        TxtInicio.Enabled = False
        TxtFin.Enabled = False
        TxtId_Empleado.Enabled = False
        BtnBuscaEmpleado.Enabled = False
        TxtDescripcion.Enabled = False
        BtnBuscaServicioTaller.Enabled = False
    End Sub
    ''' <summary>
    ''' Fills both classification combos and the company combo before the mode is set to idle. The
    ''' filter combo is loaded with True and the data combo with False. RellenaGrid skips the
    ''' classification condition when the filter combo's selected value is 0.
    ''' </summary>
    Private Sub FrmBitacora_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        iChange = 0
        CargaClasificacionBitacora(CboClasificacionFiltro, True)
        CargaClasificacionBitacora(CboClasificacion, False)
        CargaEmpresas(CboEmpresa, False)

        iChange = 1
        Accion = 0
        ' The service controls start out visible. CboClasificacion_SelectedIndexChanged hides them
        ' whenever the classification is anything other than "SERVICIO DE TALLER".
        TxtServicio.Visible = True
        BtnBuscaServicioTaller.Visible = True
        txtDescripcionServicio.Visible = True
        LblTaller.Visible = True
    End Sub
    ''' <summary>
    ''' Stretches the tab and the grid to fill the form. For example, a form 600 high with a 50-high
    ''' options frame gives a tab of 510, and with a 100-high query panel the grid becomes 350.
    ''' Because of Resume Next, an error on one assignment does not stop the lines after it.
    ''' </summary>
    Private Sub FrmBitacora_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameOpciones.Height - 40
        Grid.Height = SSTab.Height - FrmConsultas.Height - 60
        FrmDatos.Height = 140
    End Sub
    ''' <summary>
    ''' Writes the data panel back to the row whose id is in the shared Id_Registro. Date, user,
    ''' classification id and timestamp go into the SQL text, and the free text fields go in as
    ''' parameters. It returns True only when at least one row was changed. Zero rows shows a
    ''' message and returns False, and an exception shows its description and returns False.
    ''' </summary>
    Private Function Actualizar(ByVal Id As Integer) As Boolean
        Try
            Actualizar = False
            Dim Sql As String = ""
            Sql = "UPDATE Bitacora Set "
            ' Only the date part is written, so any time of day held by DpFecha is dropped.
            Sql = Sql & " Fecha ='" & Format(DpFecha.Value, "yyyy/MM/dd ") & "'"
            Sql = Sql & " , Hrinicio = @HrInicio"
            Sql = Sql & " , HrFin = @HrFin"
            Sql = Sql & " , Descripcion = @Descripcion"
            Sql = Sql & " , Servicio = @Servicio"
            Sql = Sql & " , Codigo = @Codigo"
            Sql = Sql & " , Id_usuario=" & Glb_Id_Usuario
            ' Both the id and the visible text of the classification are stored. RellenaGrid and
            ' TraerDatos show the stored text, not the current name of the classification.
            Sql = Sql & " , Id_Clasificacion=" & CboClasificacion.SelectedValue
            Sql = Sql & " , Clasificacion = @Clasificacion"
            ' The Subclasificacion column is updated only while CmbPermisos is visible, that is,
            ' when the classification is "PERMISOS". Otherwise the column keeps its old value. The
            ' @Subclasificacion parameter is added further down in either case, but the SQL uses
            ' it only when this clause is present.
            If CmbPermisos.Visible = True Then
                Sql = Sql & " , Subclasificacion = @Subclasificacion"
            End If

            ' Fum is stamped with the client machine's clock, to the second.
            Sql = Sql & " , Fum= '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "'   "
            Sql = Sql & "WHERE Id_registro=" & Id_Registro

            Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text)
            Cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", TxtDescripcion.Text)
            Cmd.Parameters.AddWithValue("@Servicio", TxtServicio.Text)
            Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Clasificacion", CboClasificacion.Text)
            Cmd.Parameters.AddWithValue("@Subclasificacion", CmbPermisos.Text)
            ' ExecuteNonQuery returns the number of rows affected, so 0 means no row had that id.
            If Cmd.ExecuteNonQuery <= 0 Then
                MsgBox("Ocurrió Un Error Al Actualizar los Datos", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                Exit Function
            End If
            Actualizar = True
        Catch ex As Exception
            Actualizar = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaRegistroBitacora)")
        End Try
    End Function
    ''' <summary>
    ''' Deletes the row whose id is in the shared Id_Registro. It returns True only when the server
    ''' reports at least one deleted row. "Delete Bitacora" without FROM is valid T-SQL.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        Try
            Dim Sql As String = "Delete  Bitacora "
            Sql = Sql & " WHERE Id_Registro=" & Id_Registro
            Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)

            If Cmd.ExecuteNonQuery <= 0 Then
                MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina RegistroBitacora")
                Eliminar = False
                Exit Function
            End If

            Eliminar = True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaRegistroBitacora )")
            Eliminar = False
        End Try
    End Function
    ''' <summary>
    ''' Builds the list query and adds a WHERE clause that depends on the mode and the filters. It
    ''' then fills the grid row by row and puts the row count in the form title. Errors jump to L0,
    ''' which closes the reader and shows the message.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Sql As String = " Select B.Id_Registro,B.Fecha,B.Id_Empleado,E.Nombre as Empleado,B.HrInicio,B.HrFin,Coalesce(B.Clasificacion,'') as Clasificacion,Coalesce(B.Subclasificacion,'') Subclasificacion ,Coalesce(B.Servicio,'') as Servicio,B.Descripcion,"
        ' Cotizacion column. When the linked service has at most one quotation that is not
        ' cancelled, its movement number is shown, or '' when there is none. When it has two or
        ' more, '...' is shown. For example, 0 quotations gives '', 1 gives that number and 3
        ' gives '...'.
        Sql += " Case When"
        Sql += " (select count(movimiento) From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus<>'CANCELADO' AND F.tipodocto='COTIZACION')<=1"
        Sql += " THEN cOALESCE((select movimiento From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus<>'CANCELADO' AND F.tipodocto='COTIZACION'),'')"
        Sql += " ELSE '...' END  Cotizacion,"
        ' Factura column, built the same way but counting only invoices with status NORMAL.
        Sql += " Case When"
        Sql += " (select count(movimiento) From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus='NORMAL' AND F.tipodocto='FACTURA')<=1"
        Sql += " THEN cOALESCE((select movimiento From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus='NORMAL' AND F.tipodocto='FACTURA'),'')"
        Sql += " ELSE '...' END  Factura,"
        Sql += " D.Descripcion as Depto,  P.Descripcion Puesto,  Coalesce(r.TipoServicio,'')as TipoServicio,Coalesce(s.id_sucursal,'') as Taller,U.usuario,B.Fum "
        Sql += " From Bitacora B  "
        ' Because these are inner joins, a Bitacora row whose classification, employee,
        ' department, position or user has no match is left out of the grid.
        Sql += " inner join ClasificacionBitacora C on B.Id_Clasificacion = C.Id_ClasificacionBitacora  "
        Sql += " inner join Nom_Empleados E on E.Id_Empleado = B.Id_Empleado            "
        Sql += " inner join Nom_Departamentos  D on E.CVE_DEPTO =D.cve_depto      "
        Sql += " inner join Nom_Puestos P on P.Id_Puesto = E.Id_Puesto                  "
        Sql += " inner join Gob_Usuarios  U on U.id = b.id_usuario             "
        ' This is a left join, so entries without a service still appear. Their null movement
        ' counts 0 documents, and Cotizacion and Factura come out as ''.
        Sql += " left join Recepcionmaquinaria R on   R.Movimiento=B.Servicio "
        ' Derived table that maps each branch relation to its branch code. It is joined on the
        ' service's workshop id to produce the Taller column.
        Sql += " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        Sql += " From Gob_Rel_DirEmpSuc R "
        Sql += " Inner Join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal) S ON R.Id_Sucursal_taller =S.ID"


        ' In new mode, which is used after BtnAgregar saves, only the typed employee's entries for
        ' the chosen date are listed. With no employee typed, no WHERE is added and all entries
        ' are listed.
        If Accion = 1 Then
            If TxtId_Empleado.Text.Trim.Length > 0 Then
                Sql = Sql & " Where  B.Id_Empleado = @Id_Empleado"
                Sql = Sql & " And B.fecha ='" & Format(DpFecha.Value, "yyyy/MM/dd") & "'"
            End If
        Else
            ' A movement filter overrides every other filter. It matches anywhere inside Servicio,
            ' so "123" would match "A-1234".
            If Len(Trim(txtMovFiltro.Text)) > 0 Then
                Sql = Sql & " Where  B.Servicio like '%' + @Movimiento + '%'"
            Else

                ' The date range includes both ends. Only the date part of the pickers is sent.
                Sql = Sql & " Where B.fecha >='" & Format(dpInicio.Value, "yyyy/MM/dd") & "'"
                Sql = Sql & " And B.fecha <='" & Format(dpFin.Value, "yyyy/MM/dd") & "'"
                If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then
                    Sql = Sql & " And B.Id_Empleado = @Id_EmpleadoFiltro"
                End If
                ' SelectedValue.ToString is compared with the number 0 through VB's implicit
                ' conversion. A value of 0 leaves classification out of the filter.
                If CboClasificacionFiltro.SelectedValue.ToString <> 0 Then
                    Sql = Sql & " And C.Id_ClasificacionBitacora = " & CboClasificacionFiltro.SelectedValue.ToString
                End If
                If CboTipoServicio.Text.ToString <> "TODOS" Then
                    Sql = Sql & " And  r.TipoServicio = @TipoServicio"
                End If
            End If
        End If

        Sql += " Order By B.Fecha "


        ' All four parameters are added on every run, including ones the chosen WHERE branch does
        ' not reference.
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Cmd.Parameters.AddWithValue("@Movimiento", txtMovFiltro.Text)
        Cmd.Parameters.AddWithValue("@Id_EmpleadoFiltro", txtId_EmpleadoFiltro.Text)
        Cmd.Parameters.AddWithValue("@TipoServicio", CboTipoServicio.Text)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader

        ' n only counts rows for the title. Barra is reset here and moved to its maximum only on
        ' the error path.
        Dim n As Integer = 0
        Barra.Value = 0
        Me.Cursor = Cursors.WaitCursor
        ' The grid is cleared first, so each refresh replaces the list instead of adding to it.
        Grid.Rows.Clear()

        If Dr.HasRows Then

            While Dr.Read

                ' Values are added by position, so they must follow the designer's column order.
                ' Cell 0 holds Id_Registro, which CmdModificar and CmdEliminar read back.
                ' Id_Empleado, Depto and Puesto are selected but not shown.
                Grid.Rows.Add(Dr.Item("Id_Registro"),
                              Format(Dr.Item("Fecha"), "dd/MM/yyyy"),
                              Trim(Dr.Item("Empleado")),
                              Dr.Item("HrInicio"),
                              Dr.Item("HrFin"),
                              Trim(Dr.Item("Clasificacion")),
                              Trim(Dr.Item("Subclasificacion")),
                             Trim(Dr.Item("Taller")),
                             Trim(Dr.Item("TipoServicio")),
                              Trim(Dr.Item("Servicio")),
                              Trim(Dr.Item("Cotizacion")),
                              Trim(Dr.Item("Factura")),
                              Trim(Dr.Item("Descripcion")),
                              Format(Dr.Item("fum"), "dd/MM/yyyy HH:mm:ss"),
                              Trim(Dr.Item("Usuario")))
                n += 1
            End While

        End If
        ' With 12 rows, for example, the title ends in "(12) Registros Encontrados".
        Me.Text = My.Application.Info.ProductName & " (" & n & ") " & "Registros Encontrados "
        Me.Cursor = Cursors.Default
        Dr.Close() : Dr = Nothing
        Exit Sub
' The reader is closed on failure too, so that the next command on the shared connection is not
' blocked by a reader still open.
L0:
        If Not Dr Is Nothing Then Dr.Close()
        Dr = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub
    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub
    ''' <summary>
    ''' Accion is set before ActivaOpciones so that BtnAgregar appears. Reset puts today's date into
    ''' DpFecha, and it is then overwritten with Date.Now. The time part is dropped when the date is
    ''' sent to SQL.
    ''' </summary>
    Private Sub CmdNuevo_Click(sender As Object, e As EventArgs) Handles CmdNuevo.Click
        Accion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        TxtId_Empleado.Focus()
        DpFecha.Value = Date.Now
        Text = My.Application.Info.ProductName & " ( Nuevo Registro de Bitacora )"
    End Sub
    ''' <summary>
    ''' Loads one entry into the data panel and returns True when the query returned a row. Because
    ''' of the inner joins, an entry whose employee has no department, position or user match also
    ''' returns False. If several rows came back, the last one would stay in the controls.
    ''' </summary>
    Private Function TraerDatos(ByVal Id As Integer) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = " select B.Fecha,b.hrInicio,b.hrFin,b.Descripcion,Coalesce(b.Servicio,'') as Servicio,Coalesce(B.Codigo,'') as Codigo,B.id_Empleado,B.Id_Registro,E.Nombre  as Empleado,"
        Sql += " COALESCE(B.Clasificacion,'') as Clasificacion,"
        Sql += " COALESCE(B.Subclasificacion,'') as Subclasificacion,"
        Sql += " P.descripcion Puesto,U.USUARIO"
        Sql += " from Bitacora B"
        Sql += " inner join Nom_Empleados E on E.Id_Empleado = B.Id_Empleado "
        Sql += " inner join Nom_Departamentos A on E.Cve_Depto =A.cve_depto "
        Sql += " inner Join Nom_Puestos P on P.Id_Puesto = E.Id_Puesto  "
        Sql += " inner join Gob_Usuarios  U on U.id = b.id_usuario "
        Sql += " Where B.Id_Registro = " & Id

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader

        Dim n As Integer = 0

        If Dr.HasRows Then
            Do While Dr.Read
                n += 1
                DpFecha.Value = CDate(Dr.Item("Fecha")).Date
                ' Setting the combo text selects the matching item and runs
                ' CboClasificacion_SelectedIndexChanged. That handler clears TxtServicio unless
                ' the classification is the workshop one, so this line must stay before the
                ' assignment of TxtServicio.
                CboClasificacion.Text = Trim(Dr.Item("Clasificacion"))
                If Not IsDBNull(Dr.Item("Subclasificacion")) Then CmbPermisos.Text = Trim(Dr.Item("Subclasificacion"))

                ' Convert.ToString gives an empty string for DBNull instead of raising an error.
                TxtInicio.Text = Convert.ToString(Dr.Item("hrInicio"))
                TxtFin.Text = Convert.ToString(Dr.Item("hrFin"))
                ' Assigned directly, so a NULL description raises an error and ends at L0.
                TxtDescripcion.Text = Dr.Item("Descripcion")
                TxtServicio.Text = IIf(IsDBNull(Dr.Item("Servicio")), "", Dr.Item("Servicio"))
                TxtCodigo.Text = IIf(IsDBNull(Dr.Item("Codigo")), "", Dr.Item("Codigo"))
                TxtId_Empleado.Text = Trim(Dr.Item("Id_Empleado"))
                TxtNomEmpleado.Text = Trim(Dr.Item("Empleado"))
                TxtId_Registro.Text = Dr.Item("Id_Registro")
            Loop
            TraerDatos = True
        Else
            TraerDatos = False
        End If

        Dr.Close() : Dr = Nothing
        Exit Function
L0:
        If Not Dr Is Nothing Then Dr.Close()
        Dr = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function
    ''' <summary>
    ''' Inserts the data panel as a new entry. The column list and the VALUES list must grow in
    ''' step, which is why the same CmbPermisos.Visible test appears in both. Id_Registro is not
    ''' supplied. It returns True whenever ExecuteNonQuery does not throw. The row count is not
    ''' checked here, unlike in Actualizar.
    ''' </summary>
    Private Function Insertar() As Boolean
        Try
            Insertar = False
            Dim Sql As String = "Insert into Bitacora (id_Empleado, "
            Sql += " Id_Clasificacion, "
            Sql += " Fecha, "
            Sql += " Hrinicio, "
            Sql += " HrFin, "
            Sql += " Descripcion, "
            Sql += " Servicio, "
            Sql += " Codigo, "
            Sql += " Id_Usuario, "
            Sql += " Fum, "
            If CmbPermisos.Visible = True Then
                Sql += " Subclasificacion, "
            End If


            Sql += " Clasificacion) "
            Sql += " values ("
            Sql = Sql & "@Id_Empleado,"
            ' Classification id, date, user id and timestamp are put inline in the text. Employee,
            ' times and text fields go in as parameters.
            Sql = Sql & CboClasificacion.SelectedValue & ","
            Sql = Sql & "'" & Format(DpFecha.Value, "yyyy/MM/dd") & "',"
            Sql = Sql & "@HrInicio,"
            Sql = Sql & "@HrFin,"
            Sql = Sql & "@Descripcion,"
            Sql = Sql & "@Servicio,"
            Sql = Sql & "@Codigo,"
            Sql = Sql & Glb_Id_Usuario & ","
            Sql = Sql & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"

            If CmbPermisos.Visible = True Then
                Sql = Sql & "@Subclasificacion,"
            End If

            Sql = Sql & "@Clasificacion)"

            Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
            Cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text)
            Cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", TxtDescripcion.Text)
            Cmd.Parameters.AddWithValue("@Servicio", TxtServicio.Text)
            Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Subclasificacion", CmbPermisos.Text)
            Cmd.Parameters.AddWithValue("@Clasificacion", CboClasificacion.Text)
            Cmd.ExecuteNonQuery()
            Insertar = True
        Catch ex As Exception
            Insertar = False
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRegistroBitacora )")
        End Try
    End Function
    ''' <summary>
    ''' Takes the id from cell 0 of the current row. Accion is set to 2 before ActivaOpciones so
    ''' that BtnAgregar is hidden. The panel opens only if TraerDatos finds the entry.
    ''' </summary>
    Private Sub CmdModificar_Click(sender As Object, e As EventArgs) Handles CmdModificar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

        If TraerDatos(Id_Registro) Then
            ActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Text = My.Application.Info.ProductName & "( Modificar Registro Bitacora : " & Id_Registro & " )"
        Else
            MsgBox("El Registro de Bitacora: " & Id_Registro & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' frmSelEmpleado returns the selected employee through the globals iId_EmpleadoSel and
    ''' sNombreEmpleadoSel, which are read after the modal dialog closes.
    ''' </summary>
    Private Sub cmdBuscaEmpleadoFiltro_Click(sender As Object, e As EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()
    End Sub
    ''' <summary>
    ''' Completes the current mode. Accion goes back to 0 only when a Case runs to the end.
    ''' Answering No or failing validation leaves the mode as it is, so the user stays in the data
    ''' panel. A failed Eliminar still reaches the reset to 0.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        On Error GoTo L0
        Select Case Accion
            ' New entries were already saved one by one through BtnAgregar, so accepting only
            ' closes edit mode and reloads the grid.
            Case 1
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                SSTab.SelectedTab = TabIndice
                RellenaGrid()

            Case 2
                ' Actualizar
                If MsgBox("Deseas Modificar Registro de Bitacora con ID: " & TxtId_Registro.Text & " ?", _
                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmar") = MsgBoxResult.No Then Exit Sub

                ' Classification value 1 requires a workshop service movement. BtnAgregar applies
                ' the same rule to new entries.
                If CboClasificacion.SelectedValue = 1 And TxtServicio.Text.Trim.Length <= 0 Then
                    MsgBox("Debe Seleccionar un Pedido de Servicio de Taller Para Esta Clasificacion de Registro de Bitacora ", MsgBoxStyle.Information, "Pedido de Servicio de Taller incorrecto")
                    Exit Sub
                End If

                ' The text id is passed in, but the row updated is the one held in Id_Registro.
                If Actualizar(TxtId_Registro.Text) Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabIndice
                    RellenaGrid()
                End If

            Case 3
                Reset()
                SSTab.SelectedTab = TabIndice
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                RellenaGrid()

            Case 4

                ' Reset before the permission check, so that an "SI" left over from an earlier
                ' authorization cannot carry over to this delete.
                Supervisor = "NO"
                ' This is the second confirmation, since CmdEliminar already asked once.
                If MsgBox("Deseas Eliminar el Registro de  Bitacora: " & TxtId_Registro.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Eliminar Registro Bitacora") = MsgBoxResult.No Then Exit Sub

                ' A user without the ELIMINA_REG_BITACORA permission is sent to frmSupervisor. The
                ' delete goes ahead only if that dialog leaves Supervisor set to "SI".
                If Not ChecaPermisoDeUsuario(Glb_Usuario, "ELIMINA_REG_BITACORA") Then
                    frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINA_REG_BITACORA"
                    frmSupervisor.ShowDialog()
                    If Supervisor <> "SI" Then
                        MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro Bitacora) ", MsgBoxStyle.Critical, "Permiso Denegado")
                        Exit Sub
                    End If
                End If

                If Eliminar(Id_Registro) Then
                    MsgBox("El Registro de Bitacora con ID : " & Id_Registro & " Ha Sido Eliminado Correctamente", MsgBoxStyle.Information, "Registro de Bitacora Eliminado")
                    Reset()
                    SSTab.SelectedTab = TabIndice
                    DesActivaControles()
                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()
                End If

        End Select
        Accion = 0
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al Ejecutar la Accion ")
    End Sub
    ''' <summary>
    ''' Accion is Shared, so it is reset before the form is disposed. Otherwise the next instance
    ''' would start in the old mode.
    ''' </summary>
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Accion = 0
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clears the filter employee when the id is not numeric. The name lookup runs only while
    ''' TxtNomEmpleado in the data panel is empty.
    ''' </summary>
    Private Sub txtId_EmpleadoFiltro_LostFocus(sender As Object, e As EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
            Exit Sub
        End If

        If Len(TxtNomEmpleado.Text.Trim) <= 0 Then
            txtEmpleadoFiltro.Text = TraeEmpleado(Trim(txtId_EmpleadoFiltro.Text))
        End If
    End Sub
    Private Sub CmdConsultar_Click(sender As Object, e As EventArgs) Handles CmdConsultar.Click

    End Sub
    ''' <summary>
    ''' Deletes without opening the data panel. It sets mode 4 and the shared id, asks for
    ''' confirmation, then calls CmdAceptar_Click directly, which runs the Case 4 path with its own
    ''' confirmation and permission check.
    ''' </summary>
    Private Sub CmdEliminar_Click(sender As Object, e As EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        If MsgBox("Desea Eliminar el Registro de Bitacora ID: " & Id_Registro & "?", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Eliminar el Registro '" & Trim(Id_Registro) & "'") = MsgBoxResult.No Then Exit Sub
        Text = My.Application.Info.ProductName & "( Eliminar Registro de Bitacora ID : " & Trim(Id_Registro) & " )"
        CmdAceptar_Click(sender, e)
    End Sub
    Private Sub CmdReporte_Click(sender As Object, e As EventArgs) Handles CmdReporte.Click
        GenerarReporte()
    End Sub
    Private Sub GenerarReporte()
        Dim Rows As Integer = Grid.Rows.Count
    End Sub
    Private Function EstableceSqlReporte() As String
        Dim Sql As String = ""

        Return Sql
    End Function
    ''' <summary>
    ''' Drops the current mode without saving and goes back to the query layout. Case 3 leaves the
    ''' inputs enabled. The grid is not reloaded, so it keeps whatever list it last showed.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case Accion
            Case 1, 2, 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True ' siempre prendido
            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True ' siempre prendido
        End Select
        Accion = 0
        SSTab.SelectedTab = TabIndice
    End Sub
    ''' <summary>
    ''' Fills the data panel employee from the globals set by frmSelEmpleado. Resume Next lets the
    ''' focus line run even if an assignment fails.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()
    End Sub
    ''' <summary>
    ''' Passes the current employee id into the dialog before showing it. The selection comes back
    ''' through sPedidoServicioTaller and sInfoServicioTaller.
    ''' </summary>
    Private Sub BtnBuscaServicioTaller_Click(sender As Object, e As EventArgs) Handles BtnBuscaServicioTaller.Click
        frmSelServicioTaller.txtId_Empleado.Text = TxtId_Empleado.Text
        frmSelServicioTaller.ShowDialog()
        TxtServicio.Text = sPedidoServicioTaller
        txtDescripcionServicio.Text = sInfoServicioTaller

        DpFecha.Focus()
    End Sub
    ''' <summary>
    ''' Saves one new entry while in new mode. Validation stops at the first missing value and keeps
    ''' what the user typed. Next comes the overlap check, then Insertar. On success the grid shows
    ''' this employee's entries for the date, and the fields stay filled for the next entry. On
    ''' failure the entry fields are cleared and the classification goes back to the first item.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        On Error GoTo L0
        Dim Sql As String

        If Len(Trim(TxtId_Empleado.Text)) <= 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If

        ' Colons are removed before the length test, so a time box holding only separators counts
        ' as empty. For example, "  :  " trims to ":", which becomes "", which has length 0.
        If Len(Replace(TxtInicio.Text.Trim, ":", "")) <= 0 Then
            MsgBox("La hora de inicio es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Hora de Inicio Incorrecta")
            Exit Sub
        End If

        If Len(Replace(TxtFin.Text.Trim, ":", "")) <= 0 Then
            MsgBox("La hora fin es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Hora Fin Incorrecta")
            Exit Sub
        End If

        If Len(CboClasificacion.Text) <= 0 Then
            MsgBox("La Clasificacion  es obligatoria Para Realizar el alta, verifica la informacion", MsgBoxStyle.Information, "Clasificacion Incorrecta")
            Exit Sub
        End If

        ' This value is not trimmed, so a description made only of spaces passes.
        If Len(TxtDescripcion.Text) <= 0 Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            Exit Sub
        End If

        ' UCase turns the selected value into the string "1", which VB compares to the number 1,
        ' so this is the same rule as in CmdAceptar.
        If UCase(CboClasificacion.SelectedValue) = 1 And TxtServicio.Text.Trim.Length <= 0 Then
            MsgBox("Debe Seleccionar un Pedido de Servicio de Taller Para Esta Clasificacion de Registro de Bitacora ", MsgBoxStyle.Information, "Pedido de Servicio de Taller incorrecto")
            Exit Sub
        End If


        '  verifica que no exista otro servicio en el mismo periodo de tiempo

        Sql = ""
        ' Overlap check for the same employee and day: two ranges overlap when each one starts
        ' before the other ends. With an existing entry from 08:00 to 10:00, 07:00 to 09:00 is
        ' rejected, while 10:00 to 11:00 passes.
        Sql += " Select COUNT(*) from Bitacora  B "
        Sql = Sql & " Where  B.Id_Empleado = @Id_Empleado"
        ' The date is matched by year, month and day parts, so any time stored in Fecha does not
        ' affect the match.
        Sql = Sql & " And YEAR(B.FECHA)=" & DpFecha.Value.Year
        Sql = Sql & " And MONTH(B.FECHA)=" & DpFecha.Value.Month
        Sql = Sql & " And DAY(B.FECHA)=" & DpFecha.Value.Day
        Sql = Sql & " And @HrInicio < B.HrFin And  @HrFin > B.HrInicio "

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text.Trim)
        Cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text.Trim)
        ' ExecuteScalar returns the COUNT as an Object, which is converted to Integer here.
        Dim iResp As Integer = Cmd.ExecuteScalar

        If iResp > 0 Then
            MsgBox("Ya existe un Registro de Bitacora con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion", MsgBoxStyle.Information, "Periodo de Tiempo Incorrecto")
            Exit Sub
        End If

        If Insertar() Then
            MsgBox("El Registro de Bitacora Ha Sido Dado De Alta Satisfactoriamente", MsgBoxStyle.Information, "Alta de Registro de Bitacora")
            RellenaGrid()
        Else
            CboClasificacion.SelectedIndex = 0
            DpFecha.Value = Date.Today
            TxtInicio.Text = ""
            TxtFin.Text = ""
            TxtServicio.Text = ""
            TxtCodigo.Text = ""
            TxtDescripcion.Text = ""
            CmbPermisos.Visible = False
            LblPermisos.Visible = False
        End If
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Agregar Registro de Bitacora")
    End Sub
    ''' <summary>
    ''' A non-numeric id clears both the id and the name. The name is looked up only when it is
    ''' empty, so a name already shown is kept as it is.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(sender As Object, e As EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
            Exit Sub
        End If

        If Len(TxtNomEmpleado.Text.Trim) <= 0 Then
            TxtNomEmpleado.Text = TraeEmpleado(Trim(TxtId_Empleado.Text))
        End If
    End Sub
    Private Sub TxtId_Empleado_TextChanged(sender As Object, e As EventArgs) Handles TxtId_Empleado.TextChanged

    End Sub

    ''' <summary>
    ''' Asks first, then shows the wait cursor while ExportaraExcel copies the grid as it is
    ''' currently displayed.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Exportar a Excel") <> MsgBoxResult.Yes Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ExportaraExcel(Grid, Me, "")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both tests compare the upper-cased text, so letter case does not matter. Showing CmbPermisos
    ''' only for "PERMISOS" also decides whether Insertar and Actualizar write Subclasificacion.
    ''' Leaving the workshop classification clears the service fields, so a service movement is not
    ''' saved under another classification.
    ''' </summary>
    Private Sub CboClasificacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClasificacion.SelectedIndexChanged

        If UCase(CboClasificacion.Text) = "PERMISOS" Then

            LblPermisos.Visible = True
            CmbPermisos.Visible = True
        Else
            LblPermisos.Visible = False
            CmbPermisos.Visible = False
        End If

        If UCase(CboClasificacion.Text) = "SERVICIO DE TALLER" Then
            TxtServicio.Visible = True
            BtnBuscaServicioTaller.Visible = True
            txtDescripcionServicio.Visible = True
            LblTaller.Visible = True
        Else
            TxtServicio.Visible = False
            TxtServicio.Text = ""
            BtnBuscaServicioTaller.Visible = False
            txtDescripcionServicio.Visible = False
            txtDescripcionServicio.Text = ""
            LblTaller.Visible = False
        End If
    End Sub
End Class
