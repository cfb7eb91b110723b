''' <summary>
''' Records which tools (articles) are assigned to which employees in the AsigHerramienta table. It
''' lists, adds, edits and soft-deletes these rows over the global Glb_cnnServer connection. The
''' shared field Accion holds the current mode: 1 is set by CmdNuevo, 2 by CmdModificar and 4 by
''' CmdEliminar. ActivaOpciones, CmdAceptar_Click and CmdCancela_Click read it, and Id_Registro
''' carries the chosen grid row's ID into the update and delete paths. The Activa/DesActiva helper
''' pairs switch the screen between browse mode and edit mode: browse mode has the toolbar on, the
''' query frame visible and the grid docked at the top, while edit mode shows the data frame, docks
''' the grid at the bottom and enables accept/cancel. New rows are written only by BtnAgregar_Click
''' through Insertar, after checking against the available stock that traeExistenciaHerramienta
''' returns, and RellenaGrid reloads the grid after every write.
''' </summary>
Public Class FrmAsigHerramienta
    ''' <summary>
    ''' Mode flag shared by every instance of the form, so it is reset to 0 on load, after accept,
    ''' after cancel and on exit, and must be set before ActivaOpciones runs because that method
    ''' reads it.
    ''' </summary>
    Private Shared Accion As Integer
    ''' <summary>
    ''' ID of the grid row picked for modify or delete, read from column 0 of the current row;
    ''' Actualizar uses it in its WHERE clause.
    ''' </summary>
    Private Shared Id_Registro As Integer
    Private Shared iChange As Integer

    ''' <summary>
    ''' Re-enables the toolbar; DesActivaAcciones turns it off while a record is being edited, so a
    ''' second action cannot start mid-edit.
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
    ''' Switches to the edit layout, with the grid docked at the bottom under the data frame.
    ''' </summary>
    Private Sub ActivaOpciones()
        Grid.Dock = DockStyle.Bottom
        FrmDatos.Visible = True
        FrmConsultas.Visible = False
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
        ' The add button is offered only in new mode (Accion 1), because only that mode saves
        ' through Insertar; modify mode saves through CmdAceptar instead.
        If Accion <> 1 Then

            BtnAgregar.Visible = False
        Else
            BtnAgregar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Disables the whole toolbar while the data frame is in use.
    ''' </summary>
    Private Sub DesActivaAcciones()
        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns to the browse layout with the grid at the top and the query frame visible; CmdSalir
    ''' is left in whatever state it had.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Grid.Dock = DockStyle.Top
        FrmDatos.Visible = False
        FrmConsultas.Visible = True
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Clears the ID, employee, article and available-stock fields and resets the date. Quantity,
    ''' comments, article description, existence and branch fields are not touched here.
    ''' </summary>
    Private Sub Reset()
        TxtId_Registro.Text = ""
        TxtId_Empleado.Text = ""
        TxtNomEmpleado.Text = ""
        ' New mode overwrites this with Date.Now straight after calling Reset.
        DpFecha.Value = Date.Today
        TxtArticulo.Text = ""
        TxtCodigo.Text = ""
        txtDisponible.Text = ""

    End Sub
    ''' <summary>
    ''' Enables the inputs the user can type in. TxtArticulo is not among them, so an article only
    ''' comes in through the picker button.
    ''' </summary>
    Private Sub ActivaControles()
        DpFecha.Enabled = True
        TxtId_Empleado.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        txtCantidad.Enabled = True
        BtnBuscaServicioTaller.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the same inputs that ActivaControles unlocks; the two lists must stay in step.
    ''' </summary>
    Private Sub DesActivaControles()
        DpFecha.Enabled = False
        TxtId_Empleado.Enabled = False
        BtnBuscaEmpleado.Enabled = False
        txtCantidad.Enabled = False
        BtnBuscaServicioTaller.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts in idle mode and shows the article controls. It then picks the status filter entry
    ''' that RellenaGrid reads and fills the CboEmpresa list.
    ''' </summary>
    Private Sub FrmAsigHerramienta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        iChange = 1

        Accion = 0

        TxtArticulo.Visible = True
        BtnBuscaServicioTaller.Visible = True
        txtNomArticulo.Visible = True
        LblTaller.Visible = True
        ' Index 1 is the second combo entry; RellenaGrid compares its text with ACTIVOS and
        ' INACTIVOS to choose the estatus filter.
        CboTipoServicio.SelectedIndex = 1
        CargaCmbPerfiles()
    End Sub

    ''' <summary>
    ''' Stretches the tab control and grid to the form. For example, a form 600 high with an options
    ''' frame 80 high gives a tab height of 480; with a query frame 100 high the grid becomes 320.
    ''' </summary>
    Private Sub FrmAsigHerramienta_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any error while sizing, such as during a minimize, is skipped and the remaining lines
        ' still run.
        On Error Resume Next

        SSTab.Height = Me.Height - FrameOpciones.Height - 40
        Grid.Height = SSTab.Height - FrmConsultas.Height - 60
        FrmDatos.Height = 140
    End Sub

    ''' <summary>
    ''' Writes the edited fields back to row Id_Registro with a parameterized UPDATE. It returns
    ''' True whenever ExecuteNonQuery does not throw, even if no row matched, and False with a
    ''' message box otherwise.
    ''' </summary>
    Private Function Actualizar() As Boolean
        Try
            Actualizar = False
            Dim Cmd As SqlClient.SqlCommand
            Dim Comando As String = ""

            Comando = Comando + " UPDATE AsigHerramienta SET"
            Comando = Comando + " id_empleado = @id_empleado,"
            Comando = Comando + " nom_empleado = @nom_empleado,"
            Comando = Comando + " id_articulo = @id_articulo,"
            Comando = Comando + " descripcion = @descripcion,"
            Comando = Comando + " cantidad = @cantidad,"
            Comando = Comando + " comentarios = @comentarios,"
            ' The modification stamp is the client clock, embedded as a yyyy/MM/dd HH:mm:ss
            ' literal rather than passed as a parameter.
            Comando = Comando + " fum = '" + Format(Date.Now, "yyyy/MM/dd HH:mm:ss") + "',"
            Comando = Comando + " usuario = @usuario "
            Comando = Comando + " WHERE ID = @id"

            Cmd = New SqlClient.SqlCommand(Comando, Glb_cnnServer)
            ' CInt and CDbl throw on empty or non-numeric text; that exception lands in the Catch
            ' and makes the function return False.
            Cmd.Parameters.AddWithValue("@id_empleado", CInt(TxtId_Empleado.Text))
            Cmd.Parameters.AddWithValue("@nom_empleado", Trim(TxtNomEmpleado.Text))
            Cmd.Parameters.AddWithValue("@id_articulo", Trim(TxtArticulo.Text))
            Cmd.Parameters.AddWithValue("@descripcion", Trim(txtNomArticulo.Text))
            Cmd.Parameters.AddWithValue("@cantidad", CDbl(txtCantidad.Text))
            Cmd.Parameters.AddWithValue("@comentarios", Trim(txtComentarios.Text))
            Cmd.Parameters.AddWithValue("@usuario", Trim(Glb_Usuario))
            Cmd.Parameters.AddWithValue("@id", Id_Registro)
            Cmd.ExecuteNonQuery()

            Actualizar = True
        Catch ex As Exception
            Actualizar = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaRegistroBitacora)")
        End Try
    End Function

    ''' <summary>
    ''' Fills CboEmpresa with the clave values of tablas rows whose tabla is 'tipoherramienta'. Rows
    ''' whose campo1 has no matching depto are dropped by the inner join.
    ''' </summary>
    Public Sub CargaCmbPerfiles()
        Dim Consulta As String = " select t.clave from tablas t "
        Consulta &= " inner join deptos d on d.depto=t.campo1 "
        Consulta &= " where tabla='tipoherramienta' "
        Dim Adaptador As New SqlClient.SqlDataAdapter(Consulta, Glb_cnnServer)
        Dim Ds As New DataSet("ds")
        Adaptador.Fill(Ds)
        ' A blank row is appended at the end, so index 0 still selects the first real key. If the
        ' query returns nothing, the blank row is the only item.
        Ds.Tables(0).Rows.Add("")
        CboEmpresa.DataSource = Ds.Tables(0)
        ' Shows the first (and only) selected column, clave.
        CboEmpresa.DisplayMember = Ds.Tables(0).Columns(0).Caption.ToString
        CboEmpresa.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Soft delete: sets estatus to 0 so the row stays in the table and shows in pink when inactive
    ''' rows are listed. The row targeted is the grid's current row (column 0), the same row
    ''' CmdEliminar_Click took Id_Registro from.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        Try
            Dim Comando As String = ""
            Dim Cmd As SqlClient.SqlCommand

            Comando = ""
            Comando = Comando + " UPDATE AsigHerramienta SET "
            Comando = Comando + " estatus = 0 "
            Comando = Comando + " WHERE ID = @id"

            Cmd = New SqlClient.SqlCommand(Comando, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@id", Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
            ' Zero affected rows means no row with that ID exists any more, for example after
            ' another user's change; this is reported as a failure.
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
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim command As SqlClient.SqlCommand
        Dim Rs As SqlClient.SqlDataReader
        Dim sConsulta As String = " select ID,  " _
                                  & " id_empleado, " _
                                  & " nom_empleado, " _
                                  & " id_articulo, " _
                                  & " descripcion, " _
                                  & " cantidad, " _
                                  & " fum, " _
                                  & " usuario, " _
                                  & " Coalesce(comentarios,'') as comentarios, " _
                                  & " Estatus From AsigHerramienta  " _
                                  & " Where  estatus <> -1"

        If CboTipoServicio.Text = "ACTIVOS" Then
            sConsulta += " and estatus = 1 "
        ElseIf CboTipoServicio.Text = "INACTIVOS" Then
            sConsulta += " and estatus = 0 "
        End If

        ' The filter conditions here and where the parameters are added must stay identical;
        ' otherwise the SQL would name a placeholder with no value, or a value with no
        ' placeholder.
        If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then
            sConsulta &= " And id_empleado = @id_empleado"
        End If

        If Not txtFiltroArticulo.Text = "" Then
            sConsulta &= " And id_articulo = @id_articulo "
        End If

        sConsulta &= " Order By fum "

        command = New SqlClient.SqlCommand(sConsulta, Glb_cnnServer)
        If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then
            command.Parameters.AddWithValue("@id_empleado", txtId_EmpleadoFiltro.Text)
        End If
        If Not txtFiltroArticulo.Text = "" Then
            command.Parameters.AddWithValue("@id_articulo", txtFiltroArticulo.Text)
        End If
        Rs = command.ExecuteReader()
        Dim iReg As Integer = 0
        Barra.Value = 0
        Cursor = Cursors.WaitCursor
        ' The grid is cleared only after the query has run; if ExecuteReader fails, control jumps
        ' to L0 and the earlier rows stay visible.
        Grid.Rows.Clear()
        With Rs
            If .HasRows Then

                While .Read
                    ' Grid columns must follow this order: ID, employee, name, article,
                    ' description, quantity, stamp, comments, user. Comments come before user
                    ' here, unlike the SELECT list.
                    Grid.Rows.Add(Convert.ToInt32(Rs("ID")),
                                    Trim(Rs("id_empleado")),
                                    Trim(Rs("nom_empleado")),
                                    Trim(Rs("id_articulo")),
                                    Trim(Rs("descripcion")),
                                    Trim(Rs("cantidad")),
                                    Format(Rs("fum"), "dd/MM/yyyy HH:mm:ss"),
                                    Trim(Rs("comentarios")),
                                    Trim(Rs("usuario")))

                    ' CBool of the status text makes 0 False, so soft-deleted rows are painted
                    ' pink and any non-zero status keeps the default colour.
                    If Not CBool(Trim(Rs("Estatus"))) Then
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Pink
                    End If
                    iReg = iReg + 1
                End While

            End If
        End With
        ' The title shows the count of rows read, for example "(12) Registros Encontrados".
        Me.Text = My.Application.Info.ProductName & " (" & iReg & ") Registros Encontrados "
        Cursor = Cursors.Default
        Rs.Close()
        Rs = Nothing
        Exit Sub
' Error path: closes the reader if it was opened, restores the cursor, fills the progress bar and
' shows the error text.
L0:
        If Not Rs Is Nothing Then Rs.Close()
        Rs = Nothing
        Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()

    End Sub

    ''' <summary>
    ''' Accion is set to 1 before ActivaOpciones so that the add button appears. The date is set to
    ''' the current time after Reset sets it to today.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        TxtId_Empleado.Focus()
        DpFecha.Value = Date.Now
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Registro de Bitacora )"
    End Sub
    ''' <summary>
    ''' Loads the row with the given ID into the edit fields and returns True if the query returned
    ''' any row. It returns False when there is none (including estatus -1 rows) or when an error
    ''' occurs. The Integer ID is appended as plain digits.
    ''' </summary>
    Private Function TraerDatos(ByVal Id As Integer) As Boolean
        On Error GoTo L0
        Dim rs As SqlClient.SqlDataReader
        Dim CMd As SqlClient.SqlCommand
        Dim Existencias(2) As String
        Dim Consulta As String = ""
        Consulta = " select ID,  " _
                                  & " id_empleado, " _
                                  & " nom_empleado, " _
                                  & " id_articulo, " _
                                  & " descripcion, " _
                                  & " cantidad, " _
                                  & " fum, " _
                                  & " usuario, " _
                                  & " Coalesce(comentarios,'') as comentarios, " _
                                  & " Estatus From AsigHerramienta  " _
                                  & " Where  estatus <> -1"


        Consulta &= " and ID = " & Id
        CMd = New SqlClient.SqlCommand(Consulta, Glb_cnnServer)
        rs = CMd.ExecuteReader
        Dim limitador As Integer = 0
        With rs
            If .HasRows Then
                While .Read()
                    limitador += 1

                    txtNomArticulo.Text = Trim(rs("Descripcion"))
                    TxtArticulo.Text = Trim(rs("Id_articulo"))
                    TxtId_Empleado.Text = Trim(rs("Id_Empleado"))
                    TxtNomEmpleado.Text = Trim(rs("nom_empleado"))
                    txtCantidad.Text = Trim(rs("cantidad"))
                    txtComentarios.Text = Trim(rs("comentarios"))
                    ' This must run before the stock lookup: it reads the employee ID just loaded
                    ' and fills txt_Id_Sucursal, which the next call passes as the branch.
                    TraeSucEmpleado()
                    ' The returned array holds existence at index 0 and available quantity at
                    ' index 1.
                    Existencias = traeExistenciaHerramienta(TxtArticulo.Text, txt_Id_Sucursal.Text)
                    txtExistencia.Text = Existencias(0)
                    txtDisponible.Text = Existencias(1)
                    ' The date picker shows the row's last-modified stamp, not a separate
                    ' assignment date.
                    DpFecha.Value = rs("fum")

                End While
                TraerDatos = True
            Else
                TraerDatos = False
            End If
        End With
        rs.Close()
        rs = Nothing
        Exit Function
L0:
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function
    ''' <summary>
    ''' Inserts one active row (estatus 1) from the edit fields, stamped with the client clock. It
    ''' returns True when no exception is thrown and shows its own message on failure.
    ''' </summary>
    Private Function Insertar() As Boolean
        Try
            Insertar = False
            Dim Cmd As SqlClient.SqlCommand
            Dim Consulta As String = ""

            Consulta = ""
            Consulta += " INSERT into AsigHerramienta "
            Consulta += " ( "
            Consulta += " id_empleado, "
            Consulta += " nom_empleado, "
            Consulta += " id_articulo, "
            Consulta += " descripcion, "
            Consulta += " cantidad, "
            Consulta += " comentarios, "
            Consulta += " fum, "
            Consulta += " usuario, "
            Consulta += " estatus "
            Consulta += " ) "
            Consulta += " VALUES "
            Consulta += " ( "
            Consulta += "@id_empleado,"
            Consulta += "@nom_empleado,"
            Consulta += "@id_articulo,"
            Consulta += "@descripcion,"
            Consulta += "@cantidad,"
            Consulta += "@comentarios,"
            Consulta += "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
            Consulta += "@usuario,"
            ' The expression 1 & " ) " becomes the text "1 ) ", which closes the VALUES list with
            ' estatus 1.
            Consulta += 1 & " ) "


            Cmd = New SqlClient.SqlCommand(Consulta, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@id_empleado", CInt(TxtId_Empleado.Text))
            Cmd.Parameters.AddWithValue("@nom_empleado", Trim(TxtNomEmpleado.Text))
            Cmd.Parameters.AddWithValue("@id_articulo", Trim(TxtArticulo.Text))
            Cmd.Parameters.AddWithValue("@descripcion", Trim(txtNomArticulo.Text))
            Cmd.Parameters.AddWithValue("@cantidad", CDbl(txtCantidad.Text))
            Cmd.Parameters.AddWithValue("@comentarios", Trim(txtComentarios.Text))
            Cmd.Parameters.AddWithValue("@usuario", Trim(Glb_Usuario))
            Cmd.ExecuteNonQuery()

            Insertar = True

        Catch ex As Exception
            Insertar = False
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRegistroBitacora )")
        End Try
    End Function
    ''' <summary>
    ''' Requires at least one grid row. It loads the current row through TraerDatos and enters edit
    ''' mode only if that row is still found.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        ' Column 0 holds the Int32 that RellenaGrid stored, so CInt of its text gives back the ID.
        Id_Registro = CInt(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If TraerDatos(Id_Registro) Then
            ActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "( Modificar Registro Bitacora : " & Id_Registro & " )"
        Else
            MsgBox("El Registro de Bitacora: " & Id_Registro & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If

    End Sub

    ''' <summary>
    ''' The employee picker is modal; its selection is read back from the globals iId_EmpleadoSel
    ''' and sNombreEmpleadoSel after it closes. Errors on any line are skipped.
    ''' </summary>
    Private Sub cmdBuscaEmpleadoFiltro_Click(sender As Object, e As EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()
        txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' Finishes the current mode. Mode 1 writes nothing, because rows were already saved by the add
    ''' button, and just returns to browse. Mode 2 confirms and updates, and mode 4 confirms, checks
    ''' supervisor permission and soft-deletes. Declining a confirmation exits before Accion is
    ''' reset, so the mode stays active.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        On Error GoTo L0
        Select Case Accion
            Case 1 'alta
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                SSTab.SelectedTab = TabIndice
                RellenaGrid()
            Case 2 'modificar
                If MsgBox("Deseas Modificar Registro de Bitacora con ID: " & TxtId_Registro.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then
                    Exit Sub
                End If
                If Actualizar() Then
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
            Case 4 ' Eliminar
                ' The global flag is set to "NO" first, so only the supervisor dialog can turn it
                ' into "SI".
                Supervisor = "NO"
                If MsgBox("Deseas Eliminar el Registro de  Bitacora: " & TxtId_Registro.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Registro Bitacora") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' The dialog receives the permission key to check through its
                ' txtPermisoAutorizacion field before it is shown.
                frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINA_ASIGHERAMIENTA"
                frmSupervisor.ShowDialog()
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                    Exit Sub
                End If

                ' Eliminar acts on the grid's current row, which is the row whose ID was stored in
                ' Id_Registro.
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
' On error only a message is shown, and the line that resets Accion is skipped.
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al Ejecutar la Accion ")
    End Sub

    ''' <summary>
    ''' Accion is shared, so it is cleared here; otherwise the next instance of the form would start
    ''' in a stale mode.
    ''' </summary>
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Accion = 0
        Me.Dispose()
    End Sub

    Private Sub txtId_EmpleadoFiltro_LostFocus(sender As Object, e As EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        ' Non-numeric filter text clears both the filter ID and its name.
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
            Exit Sub
        End If
        If Len(TxtNomEmpleado.Text.Trim) > 0 Then
            Exit Sub
        End If
        ' Looks up the employee name for the filter ID through TraeEmpleado.
        txtEmpleadoFiltro.Text = TraeEmpleado(Trim(txtId_EmpleadoFiltro.Text))
    End Sub

    Private Sub CmdConsultar_Click(sender As Object, e As EventArgs) Handles CmdConsultar.Click

    End Sub

    ''' <summary>
    ''' Sets mode 4 and the ID, asks once, then runs the accept handler directly. That handler asks
    ''' again and requires supervisor approval, without ever opening the data frame.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        Id_Registro = CInt(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        ' Trim turns the integer into text so that the + concatenation in the dialog title works.
        If MsgBox("Desea Eliminar el Registro de Bitacora ID: " & Id_Registro & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro '" + Trim(Id_Registro) + "'") = MsgBoxResult.No Then
            Exit Sub
        Else
            Me.Text = My.Application.Info.ProductName & "( Eliminar Registro de Bitacora ID : " & Trim(Id_Registro) & " )"
            CmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        GenerarReporte()
    End Sub
    Private Sub GenerarReporte()
        Dim iReg As Integer = Grid.Rows.Count
    End Sub
    Private Function EstableceSqlReporte() As String
        Dim Consulta As String = ""

        Return Consulta
    End Function
    ''' <summary>
    ''' Cancels the current mode. Modes 1, 2 and 4 show a message and restore the full browse state.
    ''' Mode 3 skips the message and leaves the input controls' enabled state alone. Every path
    ''' clears Accion and returns to the index tab.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case Accion
            Case 1, 2, 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True
            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True
        End Select
        Accion = 0
        SSTab.SelectedTab = TabIndice
    End Sub

    ''' <summary>
    ''' The employee ID is set before TraeSucEmpleado because that method reads it to find the
    ''' branch; errors from the picker or the lookup are skipped.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TraeSucEmpleado()
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()
    End Sub
    ''' <summary>
    ''' Copies the employee's Id_sucursal into txt_Id_Sucursal. If several rows match, the last one
    ''' wins. If none match, the field keeps its previous value, so stock lookups would use the old
    ''' branch.
    ''' </summary>
    Public Sub TraeSucEmpleado()
        Dim sConsulta As String = ""

        Dim COmmand As SqlClient.SqlCommand
        Dim rs As SqlClient.SqlDataReader

        sConsulta = ""
        sConsulta += " SELECT Id_sucursal "
        sConsulta += " FROM Nom_Empleados "
        sConsulta += " WHERE Id_Empleado = @id_empleado"
        COmmand = New SqlClient.SqlCommand(sConsulta, Glb_cnnServer)
        COmmand.Parameters.AddWithValue("@id_empleado", Trim(Me.TxtId_Empleado.Text))
        rs = COmmand.ExecuteReader()

        With rs
            If .HasRows Then
                While .Read()
                    ' The column value is converted implicitly to text for the textbox.
                    Me.txt_Id_Sucursal.Text = rs(0)
                End While
            End If
        End With
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Picks a tool from the article picker, then looks up its stock at the branch in
    ''' txt_Id_Sucursal. That branch is only current if an employee was chosen first.
    ''' </summary>
    Private Sub BtnBuscaServicioTaller_Click(sender As Object, e As EventArgs) Handles BtnBuscaServicioTaller.Click
        On Error Resume Next
        Dim Existencias(2) As String

        ' The flag is set before ShowDialog so the value is in place when the picker opens.
        FrmSelArtTaldedex.txtBandera.Text = "HER"
        FrmSelArtTaldedex.ShowDialog()
        TxtArticulo.Text = Glb_Articulo
        txtNomArticulo.Text = Glb_NombreArticulo
        Existencias = traeExistenciaHerramienta(TxtArticulo.Text, Me.txt_Id_Sucursal.Text)
        txtExistencia.Text = Existencias(0)
        txtDisponible.Text = Existencias(1)
        TxtArticulo.Focus()
    End Sub

    ''' <summary>
    ''' Warns when the requested quantity exceeds the available quantity. Integer.Parse throws
    ''' FormatException on empty text or text with a decimal point, such as "5.00".
    ''' </summary>
    Public Sub CalcularExist()
        Dim Cantidad As Integer = Integer.Parse(txtCantidad.Text)
        Dim CantDis As Integer = Integer.Parse(txtDisponible.Text)
        Dim Total As Integer = CantDis - Cantidad
        If Cantidad > CantDis Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
        End If
    End Sub

    ''' <summary>
    ''' Validates and then inserts one assignment. The employee and article must be present, the
    ''' quantity must be a whole number, and the available quantity must be non-zero and at least
    ''' the quantity. For example, with available "5.00" a quantity of 7 is refused and 3 is
    ''' inserted.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        If Len(Trim(TxtId_Empleado.Text)) <= 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If
        If TxtId_Empleado.Text = "" Then
            MsgBox("Por favor ingrese un empleado.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If

        If TxtArticulo.Text = "" Then
            MsgBox("Por favor ingrese un articulo.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If

        Dim Cantidad As Integer
        ' TryParse rejects empty text, "2.5" and non-numbers without throwing.
        If Not Integer.TryParse(txtCantidad.Text, Cantidad) Then
            MsgBox("Por favor ingrese una cantidad entera.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If
        ' Double.Parse accepts decimal stock text using the current culture; CInt then rounds half
        ' to even, so "4.5" becomes 4 and "5.5" becomes 6.
        Dim CantDis As Integer = CInt(Double.Parse(txtDisponible.Text))
        Dim Total As Integer = CantDis - Cantidad

        If CantDis = 0 Then
            MsgBox("No hay articulos disponibles (Cantidad disponible = 0).", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If

        If Cantidad > CantDis Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If
        ' On success the form stays in new mode with the fields filled, so more assignments can be
        ' added; only the grid is reloaded.
        If Insertar() Then
            MsgBox("La herramienta se asigno satisfactoriamente", MsgBoxStyle.Information, "Asignacion de herramienta")
            RellenaGrid()
        Else
            ' Insertar has already shown its own error, so this second box repeats the error text.
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al asignar herramienta")
        End If

    End Sub

    ''' <summary>
    ''' Non-numeric IDs clear both fields. An existing name, from the picker or an earlier lookup,
    ''' is kept rather than looked up again.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(sender As Object, e As EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
            Exit Sub
        End If
        If Len(TxtNomEmpleado.Text.Trim) > 0 Then
            Exit Sub
        End If
        TxtNomEmpleado.Text = TraeEmpleado(Trim(TxtId_Empleado.Text))

    End Sub

    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        ' An empty or non-whole quantity, or no article yet, is left for the add button to report.
        Dim Cantidad As Integer
        ' Or evaluates both tests; the IsNumeric check keeps Double.Parse below from throwing when
        ' no stock has been loaded.
        If Not Integer.TryParse(txtCantidad.Text, Cantidad) Or Not IsNumeric(txtDisponible.Text) Then Exit Sub
        ' Same rounding as in the add button, so both checks agree on the available amount.
        Dim CantDis As Integer = CInt(Double.Parse(txtDisponible.Text))
        Dim Total As Integer = CantDis - Cantidad

        If CantDis = 0 Then
            MsgBox("No hay articulos disponibles (Cantidad disponible = 0).", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If
        If Cantidad > CantDis Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If
    End Sub

    Private Sub TxtId_Empleado_TextChanged(sender As Object, e As EventArgs) Handles TxtId_Empleado.TextChanged

    End Sub

    ''' <summary>
    ''' Asks first, then passes the grid as currently filtered to ExportaraExcel with a wait cursor
    ''' shown during the export.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor
            ExportaraExcel(Grid, Me, "")
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CboClasificacion_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub FrmDatos_Enter(sender As Object, e As EventArgs) Handles FrmDatos.Enter

    End Sub

    Private Sub FrameOpciones_Enter(sender As Object, e As EventArgs) Handles FrameOpciones.Enter

    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub

    Private Sub LblTaller_Click(sender As Object, e As EventArgs) Handles LblTaller.Click

    End Sub

    Private Sub txtCantidad_TextChanged(sender As Object, e As EventArgs) Handles txtCantidad.TextChanged


    End Sub

    ''' <summary>
    ''' Same article picker as the edit panel, but the choice goes into the filter fields; the next
    ''' RellenaGrid then adds the id_articulo condition.
    ''' </summary>
    Private Sub BtnFiltroArticulo_Click(sender As Object, e As EventArgs) Handles BtnFiltroArticulo.Click
        On Error Resume Next


        FrmSelArtTaldedex.txtBandera.Text = "HER"
        FrmSelArtTaldedex.ShowDialog()
        txtFiltroArticulo.Text = Glb_Articulo
        txtFiltroDescripcion.Text = Glb_NombreArticulo
        TxtArticulo.Focus()


    End Sub
End Class
