' Handles tab navigation and the actions of the workshop service form. These actions are moving
' between the services, orders, articles and data tabs, picking and checking a client, opening a
' reception for change, and creating material orders or mechanic transfer orders for the selected
' service movement. The order handlers check client status, movement, company, branch, department
' and operation series through shared lookup functions. They then call InsertaPedido and pass
' control to CmdAgregaArticulos_Click. ResetTABS is the common step that picks the tab and swaps
' the CmdSalir/CmdRegresar pair. Accion and AccionPedidos tell the enabling routines whether a
' record is new or being changed.
Imports System.Data.SqlClient

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region "Sub de Tabs"

    ''' <summary>
    ''' Moves the tab control by mode: 0 returns to the services tab and disables actions, 1 steps
    ''' forward (services to orders, orders to articles), 2 steps back one level or closes the form
    ''' from the services tab, and 3 opens the data tab for editing. iSelectTab ends at 1 for every
    ''' mode except 0.
    ''' </summary>
    Public Sub ResetTABS(iOpc As Integer)
        iSelectTab = 1
        If iOpc = 0 Then 'INICIO
            SSTab.SelectedTab = TabServicios
            iSelectTab = 0
            DesActivaAcciones()
        ElseIf iOpc = 1 Then
            ' The forward step depends on the current tab name, compared trimmed and upper-cased;
            ' on any tab not listed the call changes nothing.
            Select Case SSTab.SelectedTab.Name.Trim.ToUpper
                Case "TABSERVICIOS"
                    SSTab.SelectedTab = TabPedidos
                    ActivaAcciones()
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True

                    Exit Sub
                Case "TABPEDIDOS"
                    SSTab.SelectedTab = TabArticulos
                    DesActivaAcciones()
                    ActivaOpciones_1()
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
                    Exit Sub
                ' Already on the data tab there is no next tab, so this case does nothing.
                Case "TABDATOS"

            End Select
        ElseIf iOpc = 2 Then

            Select Case SSTab.SelectedTab.Name.Trim.ToUpper
                Case "TABSERVICIOS"
                    ' Going back from the first tab ends the order action and disposes the form,
                    ' so nothing after this path may touch its controls.
                    NetVariables.AccionPedidos = 0
                    Dispose()

                Case "TABPEDIDOS"

                    ' Returning to services shows Salir and hides Regresar, so only one of the two
                    ' exit buttons is visible on this path.
                    DesActivaAcciones()

                    SSTab.SelectedTab = TabServicios
                    CmdSalir.Visible = True
                    CmdRegresar.Visible = False

                Case "TABARTICULOS"
                    SSTab.SelectedTab = TabPedidos
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
                    ActivaAcciones()

                Case "TABDATOS"
                    DesActivaAcciones()
                    SSTab.SelectedTab = TabServicios
                    CmdSalir.Visible = True
                    CmdRegresar.Visible = False

                ' Backing out of TABMO lands on the orders tab but, unlike TABARTICULOS, does not
                ' re-enable the actions.
                Case "TABMO"
                    SSTab.SelectedTab = TabPedidos
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
            End Select

        ElseIf iOpc = 3 Then 'ACCIONES
            ' Mode 3 is used by the new and modify handlers below to show the editable data tab.
            SSTab.SelectedTab = TabDatos
            ActivaAcciones()
        End If
    End Sub


    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        ' Any error in the picker or the name lookup is skipped, so a failed lookup leaves the
        ' boxes with whatever was assigned before it.
        On Error Resume Next

        frmSelCliente.ShowDialog()

        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        ' The id is written again after TraeCliente, so the box shows Glb_IdCliente as it stands
        ' once the lookup has run.
        txtId_ClienteFiltro.Text = Glb_IdCliente

        CmdRefrescar.Focus()

    End Sub

    Private Sub TxtId_Cliente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        On Error Resume Next
        ' A blank id clears both boxes and skips the status check, leaving CmdAceptar in its
        ' previous state.
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
            Exit Sub
        End If

        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
        ' The status is read from Glb_EstatusCliente right after TraeCliente runs and is compared
        ' trimmed and upper-cased.
        txtEstatusCli.Text = NetVariables.Glb_EstatusCliente.Trim.ToUpper

        ' Any status other than NORMAL blocks accepting the record: the group box turns red and
        ' CmdAceptar is disabled. For example, 'normal ' passes after trimming and upper-casing.
        If txtEstatusCli.Text.Trim.ToUpper <> "NORMAL" Then
            GroupBox1.Text = ""
            GroupBox1.BackColor = Color.Red
            CmdAceptar.Enabled = False
        Else
            GroupBox1.Text = "El Cliente esta " & txtEstatusCli.Text.Trim.ToUpper
            GroupBox1.BackColor = Color.DimGray
            CmdAceptar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the first query finds no workshop detail rows for the movement whose
    ''' document key is null or starts with X, and the second finds no such 'Actualizad' order
    ''' lines. Example: if every MovtosTallerDet row has a real key, the first query gives True; one
    ''' matching Pedidosdet row turns it back to False.
    ''' </summary>
    Function ServicioFacturadoCompleto(ByVal sServicio As String) As Boolean
        ' Errors jump to L1, which closes any open reader, shows the message and returns the value
        ' computed so far.
        On Error GoTo L1

        Dim bRes As Boolean = False
        Dim sSql As String = ""


        Dim rdFac As SqlDataReader
        Dim rdpro As SqlDataReader

        sSql = ""
        sSql = sSql & " Select Articulo From MovtosTallerDet pd inner join MovtosTaller p on pd.pedido=p.pedido  "
        sSql = sSql & "  where (Cve_Documento is null or Cve_Documento like 'X%' ) "
        sSql = sSql & " and p.movimiento = @Servicio"

        ' Both queries run on the shared Glb_cnnServer connection, so the first reader is closed
        ' before the second command executes. The trimmed movement is passed as a parameter.
        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Servicio", sServicio.Trim)
        rdFac = cmd.ExecuteReader
        ' Any pending workshop row leaves bRes False; the loop only drains the reader. Inside it
        ' the error handler is redirected to L0, so a later failure skips to the cleanup instead
        ' of the message at L1.
        If rdFac.HasRows Then
            While rdFac.Read
                On Error GoTo L0
            End While
        Else
            ' Finding no pending workshop rows is the only way the result becomes True.
            bRes = True
        End If
        rdFac.Close()

        sSql = ""
        sSql = sSql & " Select Articulo From Pedidosdet pd inner join pedidos p on pd.pedido=p.pedido  "
        sSql = sSql & "  where (Cve_Documento is null or Cve_Documento like 'X%' ) "
        ' Only order lines with estatus 'Actualizad' are counted; lines in other states do not
        ' affect the result.
        sSql = sSql & " and p.ServicioTaller = @Servicio and pd.estatus='Actualizad'"

        Dim cmd1 As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd1.Parameters.AddWithValue("@Servicio", sServicio.Trim)
        rdpro = cmd1.ExecuteReader
        ' Any such row forces False even when the first query found nothing pending.
        If rdpro.HasRows Then
            While rdpro.Read
                bRes = False
            End While
        End If

L0:
        rdFac.Close()
        rdFac = Nothing
        rdpro.Close()
        rdpro = Nothing
        Return bRes
L1:
        ' Each reader is checked for Nothing because the failure may come before it was opened.
        If Not rdFac Is Nothing Then rdFac.Close()
        If Not rdpro Is Nothing Then rdpro.Close()
        rdpro = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Verificar Serivicio Facturado Completo")
        Return bRes
    End Function

#End Region

#Region "Pedido Servicio"
    Private Sub CmdSalidaMecanico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalidaMecanico.Click
        ' The client status is fetched into Glb_EstatusCliente first. Any status other than NORMAL
        ' stops before anything else is asked.
        Call TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")

        Else
            ' Without a service movement nothing else is attempted.
            If Len(Trim(TxtMovimiento.Text)) <= 0 Then
                MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto")
                Exit Sub
            End If

            Dim sTipoTraslado As String = ""
            If MsgBox("Deseas Agregar una Nueva Salida para el Mecanico " & txtMecanico.Text, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Agregar Sallida de Mecanico para Servicio de Taller") = MsgBoxResult.Yes Then

                ' These steps put the form in new-order mode and advance the tabs before the
                ' concept prompt and the checks. A cancel or a failed check below therefore leaves
                ' the form in that state, on the tab chosen by ResetTABS(1).
                chk_EsPropia2.Checked = chk_EsPropia1.Checked
                AccionPedidos = 1
                DesActivaAcciones()
                ActivaOpciones_1()
                ActivaControles("NUEVO")
                Reset()
                ResetTABS(1)

                'COMENTARIOS ADICIONALES
                sTipoTraslado = InputBox("Concepto de Salida de Mecanico:", "Traslado de Servicio de Taller", "")
                ' The concept must be 1 to 50 characters after trimming. An empty answer, which is
                ' also what Cancel on the InputBox returns, cancels the transfer, and 51 or more
                ' characters is rejected.
                If sTipoTraslado.Trim.Length = 0 Then

                    MsgBox("La operacion solicitada ha sido cancelada ", MsgBoxStyle.Information, "Solicitud de Traslado")
                    Exit Sub
                ElseIf sTipoTraslado.Trim.Length > 50 Then
                    MsgBox("La descripcion es demasiado extensa,operacion  cancelada ", MsgBoxStyle.Information, "Solicitud de Traslado")

                    Exit Sub
                End If

                'EMPRESA VALIDA
                If Len(TxtEmpresa.Text) <= 0 Or _
                         ExisteEmpresaCtrl(Trim(TxtEmpresa.Text)) <= 0 Then
                    ' The condition uses Or, which evaluates both sides, so ExisteEmpresaCtrl is
                    ' called even when the company box is empty; a result of zero or less means
                    ' the company was not found.
                    MsgBox("La Empresa Es obligatoria Para Realizar el Pedido, Verifica que Exista La Empresa Seleccionada", MsgBoxStyle.Information, "Empresa Incorrecta")
                    Exit Sub
                End If


                'SUCURSAL VALIDA
                If Len(TxtProveedor.Text) <= 0 Or _
                              ExisteSucursal(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text)) <= 0 Then
                    MsgBox("La Sucursal es obligatoria Para Realizar el pedido, verifica sucursal " & sPedido, MsgBoxStyle.Information, "Sucursal Incorrecta")
                    Exit Sub
                End If

                'EXISTENCIA DEL DEPARTAMENTO
                If ExisteDeptoCompra("TRASLADOS") <= 0 Then
                    ' The TRASLADOS department must exist before a transfer order can be created.
                    MsgBox("El Departamento Especificado no existe en la base de datos para Realizar la solicitud, Verifica Departamento " & sPedido, MsgBoxStyle.Information, "Departamento Incorrecto")
                    Exit Sub
                End If
                If Len(Trim(TxtMovimiento.Text)) <= 0 Then
                    MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto")
                    Exit Sub
                End If


                ' The TRASLADO operation series must exist for this company and branch. If it is
                ' missing, the user may create it with InsertaOperacionOfi; otherwise the transfer
                ' is abandoned.
                If ExisteOperacion(TxtEmpresa.Text, TxtProveedor.Text, "TRASLADO") <= 0 Then
                    MsgBox("La Operacion : 'TRASLADO', Para la Empresa : " & Trim(TxtEmpresa.Text) & " y Sucursal : " & Trim(TxtProveedor.Text) & " No Existe en la Base De Datos", MsgBoxStyle.Critical, "Operacion no Existe")

                    If MsgBox("Deseas Generar la Serie Automatica Para Esta Operacion : 'SALMECANIC', de la Empresa : " & Trim(TxtEmpresa.Text) & " y de la Sucursal : " & Trim(TxtProveedor.Text), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Agregar Serie de Operaciones") = vbYes Then
                        If Not InsertaOperacionOfi(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "TRASLADO") Then
                            MsgBox("Ocurrio un Error al Insertar La Serie de Operaciones de la Empresa y Sucursal Solicitadas ", MsgBoxStyle.Critical, "Operacion no Existe")
                            Exit Sub
                        End If
                    Else
                        MsgBox("Imposible Continuar Sin el Folio de Operacion Correspondiente, Verifica Operaciones", MsgBoxStyle.Critical, "Operacion no Existe")
                        Exit Sub
                    End If
                End If
                TipoPedido = "TRASLADO"

                ' The order is created as type TRASLADO in department TRASLADOS with the typed
                ' concept, and the success message shows sPedido.
                If InsertaPedido(TipoPedido.Trim.ToUpper, "TRASLADOS", sTipoTraslado) Then

                    MsgBox("El Traslado " & Trim(sPedido) & " del Servicio Ha Sido Dado De Alta ", MsgBoxStyle.Information, "Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")
                    Cursor = Cursors.Default

                    CmdAgregaArticulos.Enabled = True
                    CmdModificaArticulos.Enabled = True
                    CmdConsultaArticulos.Enabled = True
                    CmdQuitaArticulos.Enabled = True

                    ' After creation the article buttons are enabled and the articles tab is
                    ' shown. TipoPedido and DeptoPedido are then set before control passes
                    ' straight to CmdAgregaArticulos_Click with the same sender and arguments.
                    SSTab.SelectedTab = TabArticulos

                    TipoPedido = "TRASLADO"
                    DeptoPedido = "TRASLADOS"
                    CmdAgregaArticulos_Click(sender, e)
                End If
            End If
        End If

    End Sub
    Private Sub CmdNuevoPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevoPedido.Click
        Call TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")

        Else
            If Len(Trim(TxtMovimiento.Text)) <= 0 Then
                MsgBox("Verifica el Movimietno del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto")
                Exit Sub
            End If

            ' The service type picks the order type and operation series: FACTURABLE gives TALLER,
            ' PROPIO gives ACOND, and GARANTIA, REPROCESO, CONCESION and PDI keep their own names.
            ' Any other or empty type gives TALLER; for example, ' propio ' trims and upper-cases
            ' to PROPIO, giving ACOND.
            If txtTipo.Text.Trim.ToUpper = "FACTURABLE" Then
                TipoPedido = "TALLER"
            ElseIf txtTipo.Text.Trim.ToUpper = "PROPIO" Then
                TipoPedido = "ACOND"
            ElseIf txtTipo.Text.Trim.ToUpper = "GARANTIA" Then
                TipoPedido = "GARANTIA"
            ElseIf txtTipo.Text.Trim.ToUpper = "REPROCESO" Then
                TipoPedido = "REPROCESO"
            ElseIf txtTipo.Text.Trim.ToUpper = "CONCESION" Then
                TipoPedido = "CONCESION"
            ElseIf txtTipo.Text.Trim.ToUpper = "PDI" Then
                TipoPedido = "PDI"
            Else
                TipoPedido = "TALLER"
            End If


            If MsgBox("Deseas Agregar un Nuevo Pedido al Servicio " & TxtMovimiento.Text, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Agregar Pedido " & TipoPedido.Trim.ToUpper & " a Servicio de Taller") = MsgBoxResult.Yes Then

                chk_EsPropia2.Checked = chk_EsPropia1.Checked
                AccionPedidos = 1
                DesActivaAcciones()
                ActivaOpciones_1()
                ActivaControles("NUEVO")
                Reset()
                ResetTABS(1)
                ' The checks run only while AccionPedidos is still 1 after the reset calls above.
                If AccionPedidos = 1 Then

                    'EMPRESA VALIDA
                    If Len(TxtEmpresa.Text) <= 0 Or _
                             ExisteEmpresaCtrl(Trim(TxtEmpresa.Text)) <= 0 Then
                        MsgBox("La Empresa Es obligatoria Para Realizar el Pedido, Verifica que Exista La Empresa Seleccionada", MsgBoxStyle.Information, "Empresa Incorrecta")
                        Exit Sub
                    End If


                    'SUCURSAL VALIDA
                    If Len(TxtProveedor.Text) <= 0 Or _
                                  ExisteSucursal(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text)) <= 0 Then
                        MsgBox("La Sucursal es obligatoria Para Realizar el pedido, verifica sucursal " & sPedido, MsgBoxStyle.Information, "Sucursal Incorrecta")
                        Exit Sub
                    End If

                    'EXISTENCIA DEL DEPARTAMENTO
                    If ExisteDeptoCompra("ALMACEN") <= 0 Then
                        ' Material orders use the ALMACEN department, which must exist.
                        MsgBox("El Departamento Especificado no existe en la base de datos para Realizar el Pedido, Verifica Departamento " & sPedido, MsgBoxStyle.Information, "Departamento Incorrecto")
                        Exit Sub
                    End If
                    If Len(Trim(TxtMovimiento.Text)) <= 0 Then
                        MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto")
                        Exit Sub
                    End If


                    ' The operation series that is checked, and created if the user allows it, is
                    ' named after the mapped order type, e.g. ACOND for a PROPIO service.
                    If ExisteOperacion(TxtEmpresa.Text, TxtProveedor.Text, TipoPedido.Trim) <= 0 Then
                        MsgBox("La Operacion : '" & TipoPedido.Trim & "', Para la Empresa : " & Trim(TxtEmpresa.Text) & " y Sucursal : " & Trim(TxtProveedor.Text) & " No Existe en la Base De Datos", MsgBoxStyle.Critical, "Operacion no Existe")

                        If MsgBox("Deseas Generar la Serie Automatica Para Esta Operacion : '" & TipoPedido.Trim & "', de la Empresa : " & Trim(TxtEmpresa.Text) & " y de la Sucursal : " & Trim(TxtProveedor.Text), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Agregar Serie de Operaciones") = vbYes Then
                            If Not InsertaOperacionOfi(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), TipoPedido.Trim.ToUpper) Then
                                MsgBox("Ocurrio un Error al Insertar La Serie de Operaciones de la Empresa y Sucursal Solicitadas ", MsgBoxStyle.Critical, "Operacion no Existe")
                                Exit Sub
                            End If
                        Else
                            MsgBox("Imposible Continuar Sin el Folio de Operacion Correspondiente, Verifica Operaciones", MsgBoxStyle.Critical, "Operacion no Existe")
                            Exit Sub
                        End If
                    End If
                End If
                ' The order goes to the department checked above.
                If InsertaPedido(TipoPedido.Trim, "ALMACEN", txtConcepto.Text) Then

                    MsgBox("El Pedido " & Trim(sPedido) & "  De Tipo " & TipoPedido.Trim & " de Servicio Ha Sido Dado De Alta ", MsgBoxStyle.Information, "Pedido De Servicio")
                    Cursor = Cursors.Default

                    CmdAgregaArticulos.Enabled = True
                    CmdModificaArticulos.Enabled = True
                    CmdConsultaArticulos.Enabled = True
                    CmdQuitaArticulos.Enabled = True

                    SSTab.SelectedTab = TabArticulos
                    ' DeptoPedido is set before the article handler runs; TipoPedido already holds
                    ' the mapped type.
                    DeptoPedido = "ALMACEN"
                    CmdAgregaArticulos_Click(sender, e)
                End If
            End If
        End If

    End Sub
#End Region

    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next
        ' A blank id leaves the displayed name unchanged, and errors in the lookup are ignored.
        If txtId_ClienteFiltro.Text.Trim.Length <= 0 Then Exit Sub
        txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
    End Sub

#Region "Controles"


    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        ' Accion 1 marks a new reception, which makes ActivaControles also unlock the identifying
        ' fields. The data tab is then opened with the current date and time.
        Accion = 1
        ActivaOpciones_1()
        ActivaControles()
        Reset()
        ResetTABS(3)
        DpFechaRec.Value = Date.Now
        CboTaller.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Recepcion de Maquinaria )"
    End Sub
    Private Sub ActivaOpciones_1()
        ' Enables accept, cancel and exit together whenever an editing mode is entered.
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub
    Private Sub ActivaControles()
        ' Fields that identify the reception (client, machinery, workshop, branch, service type)
        ' are unlocked only for a new record. When modifying, with Accion 2, they keep their
        ' current state, and the remaining fields are unlocked in both modes.
        If Accion = 1 Then
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True

            TxtId_Maquinaria.Enabled = True
            BtnBuscaMaquinaria.Enabled = True
            btnBuscaFolioInsMaq.Enabled = True

            CboTaller.Enabled = True
            CboSucursalProveedor.Enabled = True
            CboTipoServicio.Enabled = True
        End If
        btnBuscaFolioInsMaq.Enabled = True
        txtHorasServicio.Enabled = True
        DpFechaRec.Enabled = True
        dpEntrega.Enabled = True
        txtConcepto.Enabled = True
        TxtConcepto_R.Enabled = True
        CboRecibio.Enabled = True
        CboMecanico_R.Enabled = True
    End Sub
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        ' An empty grid stops here; otherwise the current cell's row supplies the folio and
        ' movement.
        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        Id_Recepcion = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value

        'Solicitar Autorizacion para modificar

        frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_SERVICIO"
        ' frmSupervisor opens with the MODIFICAR_SERVICIO permission key, and only a Supervisor
        ' value of SI continues. The value is reset to NO right away, so the next change needs a
        ' new authorization.
        frmSupervisor.ShowDialog()
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
            Exit Sub
        End If
        Supervisor = "NO"

        If MsgBox("Desea Modificar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & "?", vbQuestion + vbYesNo, "Modificar el Registro con Folio'" & Trim(Id_Recepcion) & "'") = vbNo Then
            Exit Sub
        End If

        'TRAER EL ESTATUS DEL SERVICIO

        If DameValorServicioTaller(MovimientoTaller, "AutorizaFactura") = "1" Then
            ' AutorizaFactura equal to the string 1 sets the pre-invoiced flag; any other value
            ' clears it.
            iServicioPreFacturado = 1
        Else
            iServicioPreFacturado = 0
        End If

        EstatusServicio = DameEstatusServicioTaller(MovimientoTaller).ToUpper.Trim
        EstatusCaso = DameEstatusCaso(GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColidFolioCaso").Value).ToUpper.Trim

        ' Editing needs service status SERVICIO, case status ACTIVO and no pre-invoicing. Each
        ' failure shows its own message and stops.
        If EstatusServicio.Trim.ToUpper <> "SERVICIO" Then
            MsgBox("El Servicio no cuenta con un estatus de Servicio no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida")
            Exit Sub
        End If

        If EstatusCaso.Trim.ToUpper <> "ACTIVO" Then
            MsgBox("El Caso no cuenta con un estatus de Activo no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida")
            Exit Sub
        End If

        ' The integer flag converts to Boolean, so 1 is True here.
        If iServicioPreFacturado Then
            MsgBox("El Servicio ya ha sido enviado a facturacion no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida")
            Exit Sub
        End If

        ' TraerDatos loads the record by folio. Only when it is found does the form switch to the
        ' data tab in edit mode.
        If TraerDatos(Id_Recepcion) Then
            ActivaOpciones_1()
            ActivaControles()
            ResetTABS(3)
            Me.Text = My.Application.Info.ProductName & "( Modificar Datos de Recepcion de Maquinaria Folio: " & Id_Recepcion & " )"
        Else
            MsgBox("La Recepcion de Maquinaria Folio: " & Id_Recepcion & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            Exit Sub
        End If

    End Sub

#End Region


End Class
