' Runs the service-order form's actions. It validates and saves new or edited orders through
' stored-procedure wrappers, changes an order's status from the list grid, prints an order report,
' emails a quotation PDF, and fills fields from selection dialogs. The shared AccionOS value
' selects the mode: 1 adds, 2 edits, and any other value falls back to the consult view. After a
' successful insert it becomes 2, so the same accept button then edits that order. Selection
' dialogs hand back their choice through shared variables that are read right after ShowDialog
' returns. sOSTaller carries the grid's chosen order to the report and email routines.
Imports System.Data.SqlClient
Imports System.Uri
Imports System.Data
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation and saving run only for modes 1 and 2. For any other AccionOS value both blocks
    ''' are skipped and control goes straight to the reset sequence at the end.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        If AccionOS = 1 Or AccionOS = 2 Then
            ' The message speaks of a client, but the field checked is TxtId_Empleado, whose
            ' trimmed value is sent in the client slot in both modes.
            If TxtId_Empleado.Text.Trim.Length <= 0 Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", MsgBoxStyle.Critical, "Cliente Incorrecto para Cotizacion")
                TxtId_Empleado.Focus()
                Exit Sub
            End If

            If Glb_Id_Empresa.Trim.Length <= 0 Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If

            If TxtConcepto.Text.Trim.Length <= 0 Then
                MsgBox("El Campo Concepto es obligatorio", MsgBoxStyle.Critical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If

            ' The type is trimmed and upper-cased before comparing, so " limpieza " counts as
            ' LIMPIEZA. Every type outside these three needs both a case and a workshop service.
            If (UCase(Trim(cboTipoOS.Text)) <> "LIMPIEZA" And UCase(Trim(cboTipoOS.Text)) <> "CAPACITACION" And UCase(Trim(cboTipoOS.Text)) <> "TRASLADOS") Then
                If lblCaso.Text.Trim.Length <= 0 Then
                    MsgBox("El Campo Caso es obligatorio", MsgBoxStyle.Critical, "Caso no especificado")
                    BtnBuscarCaso.Focus()
                    Exit Sub
                End If

                If lblServicioTaller.Text.Trim.Length <= 0 Then
                    MsgBox("El Campo Servicio Taller es obligatorio", MsgBoxStyle.Critical, "Servicio Taller no especificado")
                    BtnBuscarCaso.Focus()
                    Exit Sub
                End If
            Else
                ' For the three case-free types the labels are cleared, so a case picked earlier
                ' is dropped and the order is saved with case 0 and an empty workshop service.
                lblCaso.Text = ""
                lblServicioTaller.Text = ""

            End If

        End If
        ' VB array bounds are upper bounds, so sCampos has nine slots (0 to 8) and each mode fills
        ' slots 0 to 7. The wrapper's returned array replaces sValores: slot 1 is the status code,
        ' where 0 means success, and on insert slot 0 holds the new order number.
        Dim sCampos(8) As String
        Dim sValores(4) As String
        Dim iCaso As Integer

        ' The case label text is converted implicitly to Integer; an empty label gives 0, which is
        ' what the case-free types send.
        If Len(Trim(lblCaso.Text)) > 0 Then
            iCaso = lblCaso.Text
        Else
            iCaso = 0
        End If

        Select Case AccionOS
            Case 1                 'Agrega Orden de servicio
                sCampos(0) = Glb_Id_Empresa.Trim
                sCampos(1) = Pub_FechayHora_Str(DpFecha.Value, 0)
                sCampos(2) = cboTipoOS.Text.Trim ' id tipo de servicio
                sCampos(3) = TxtId_Empleado.Text.Trim 'LO COLOCARE EN ID_DE_CLIENTE
                sCampos(4) = TxtConcepto.Text.Trim.ToUpper
                sCampos(5) = lblServicioTaller.Text
                ' The integer goes back into the string array by implicit conversion, e.g. case 15
                ' is sent as "15".
                sCampos(6) = iCaso
                sCampos(7) = ""

                sValores = TAL_SP_GeneraOrdenServicio(sCampos)

                If Val(sValores(1)) = 0 Then
                    ' The new order number is shown and then used to look up its PedidoTaller
                    ' value for the label.
                    txtMovimiento.Text = sValores(0)
                    lblPedidoMO.Text = DameValorOrdenServicio(txtMovimiento.Text, "PedidoTaller")
                    MsgBox("La Orden de Servicio " & Trim(txtMovimiento.Text) & "   Ha Sido Generada Correctamente", MsgBoxStyle.Information, "Ordenes de Servcio")
                    Me.Cursor = Cursors.Default

                    ' The form stays in capture with the new order loaded and switches to edit
                    ' mode. Exit Sub skips the reset at the end, so the next accept edits this
                    ' same order.
                    FrameArticulos.Enabled = True
                    PnlArt.Visible = False
                    AccionOS = 2

                    Exit Sub

                Else
                    MsgBox("La Ordenes de Servcio no pudo generarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Ordenes de Servcio")
                    Exit Sub
                End If

            ' The edit layout differs from insert: the order number takes slot 1 and every later
            ' field shifts up by one, e.g. the concept moves from slot 4 to slot 5.
            Case 2


                sCampos(0) = Glb_Id_Empresa.Trim
                sCampos(1) = txtMovimiento.Text
                sCampos(2) = Pub_FechayHora_Str(DpFecha.Value, 0)
                sCampos(3) = cboTipoOS.Text.Trim
                sCampos(4) = TxtId_Empleado.Text.Trim
                sCampos(5) = TxtConcepto.Text.Trim.ToUpper
                sCampos(6) = lblServicioTaller.Text
                sCampos(7) = iCaso


                ' The update is sent only while GridMO has no rows. When it has any, no update or
                ' message occurs and execution falls through to the reset below.
                If GridMO.Rows.Count <= 0 Then

                    ' Answering No leaves the form in edit mode with its data intact.
                    If MsgBox("Deseas Modificar la Ordenes de Servcio : " & Trim(txtMovimiento.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    sValores = TAL_SP_ModificaOrdenServicio(sCampos)

                    ' On success the code falls through to the reset. On failure Exit Sub keeps
                    ' the user in edit mode so the data can be corrected.
                    If Val(sValores(1)) = 0 Then
                        MsgBox("La Ordenes de Servcio " & Trim(txtMovimiento.Text) & "  se ha modificado satisfactoriamente", MsgBoxStyle.Information, "Ordenes de Servcio")

                    Else
                        MsgBox("El documento no se modifico verifique informacion  ", MsgBoxStyle.Information, "Ordenes de Servcio")
                        Exit Sub
                    End If
                End If

        End Select
        ' AccionOS is cleared before ResetTABS, so ResetTABS picks the consult tab.
        AccionOS = 0
        Reset()
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()
        ResetTABS()
    End Sub
    ''' <summary>
    ''' Reloads the order list first, then drops to mode 0 and clears the header and article fields.
    ''' ResetTABS runs after AccionOS = 0, so the form returns to the consult tab.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        RellenaGrid()
        AccionOS = 0
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()
        Reset()
        resetArticulo()
        ResetTABS()

        CmdSalir.Enabled = True
        Me.Text = My.Application.Info.ProductName + " Requisicion de Compras Taller "

    End Sub
    ''' <summary>
    ''' Changes the status of the order in the clicked row. Any runtime error jumps to the Err
    ''' label, which shows its description and number.
    ''' </summary>
    Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        On Error GoTo Err

        Dim iRec As Integer
        Dim SOS As String
        Dim sEstado As String
        Dim sAccion As String
        Dim sCambiaEstatus(3) As String
        Dim sValoresE(4) As String

        iRec = e.RowIndex

        ' Clicks on the header row arrive with RowIndex -1 and are ignored.
        If iRec < 0 Then
            Exit Sub
        End If

        ' The order, its stored status and the action text are read before the column is checked.
        ' As a result, every content click in a data row queries the status.
        SOS = Grid.Rows(iRec).Cells("ColOrden").Value
        sEstado = DameValorOrdenServicio(SOS, "Estatus")
        sAccion = Grid.Rows(iRec).Cells("ColAccion").Value

        ' Acts only on the ColAccion column and only when the order has a non-empty status. The VB
        ' And operators here evaluate every part of the condition.
        If (Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLACCION" And Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1 And Grid.Rows.Count >= 1) AndAlso Len(Trim(sEstado)) > 0 Then
            ' The action cell's text appears in the prompt and is also the action passed to the
            ' status procedure.
            If MsgBox("¿Deseas " & sAccion & "  la Orden de Servicio " & SOS & "? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAccion & " Orde de Sevicio") = MsgBoxResult.No Then
                Exit Sub
            End If

            sCambiaEstatus(0) = Glb_Id_Empresa
            sCambiaEstatus(1) = SOS
            sCambiaEstatus(2) = sAccion

            ' Here the status code comes back in slot 0, not slot 1 as in the save procedures.
            ' Zero reloads the grid so the row shows the new status.
            sValoresE = Tal_SP_ActualizaEstausOSTaller(sCambiaEstatus)
            If Val(sValoresE(0)) <> 0 Then
                MsgBox("No se ha podido actualizar correctamente el estatus de la Requisicion", MsgBoxStyle.Information, "Error al actualizar estatus")
                Exit Sub
            Else
                RellenaGrid()
            End If

        End If

        Exit Sub
Err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error " & Err.Number.ToString)
    End Sub
    ''' <summary>
    ''' The line count with no decimal places, the real and billable hours with two.
    ''' </summary>
    Sub TotalesOrdenes()
        ' IIf evaluates both arguments, so Compute runs even on an empty table; the row-count test
        ' then picks 0, which shows as "0.00". Example: rows with Horas 1.5 and 2.25 show "3.75".
        Txt_E_TotHorasR.Text = FormatNumber(IIf(dtDetallePedidoMO.Rows.Count > 0, dtDetallePedidoMO.Compute("sum(Horas)", ""), 0), 2)
        Txt_E_TotHorasFact.Text = FormatNumber(IIf(dtDetallePedidoMO.Rows.Count > 0, dtDetallePedidoMO.Compute("sum(HorasFacturables)", ""), 0), 2)
        TxtTotRenglones.Text = FormatNumber(dtDetallePedidoMO.Rows.Count, 0)

    End Sub
    ''' <summary>
    ''' After the client dialog closes, its choice is read from Glb_IdCliente and the name is looked
    ''' up. On Error Resume Next skips any failing step.
    ''' </summary>
    Private Sub BtnBuscaClienteConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaClienteConsulta.Click
        On Error Resume Next

        frmSelCliente.ShowDialog()
        TxtClienteConsulta.Text = Glb_IdCliente
        ' The name is shown with a leading space here, while the LostFocus handler shows it
        ' without one.
        TxtNombreClienteConsulta.Text = " " & TraeCliente(Trim(TxtClienteConsulta.Text))
        cmdRefrescar.Focus()
    End Sub
    Private Sub cmdEnviarEmailVendedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnviarEmailVendedor.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' Stores the current row's ColVenta value in the shared sOSTaller that EnviarCotizacion
        ' and GeneraReporte read.
        sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColVenta").Value.ToString
        Dim sEstado As String = DameValorOrdenServicio(sOSTaller, "Estatus")
        Dim sCliente As String = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColCliente").Value.ToString

    End Sub
    ''' <summary>
    ''' Emails a quotation PDF from the current user's address to itself. iopc 1 copies the vendor,
    ''' iopc 2 copies the contacts in Glb_ContactosEmail, and any other value adds no copies.
    ''' rptCotizacion is loaded, shown in a viewer and exported as the attachment.
    ''' </summary>
    Public Sub EnviarCotizacion(ByVal iopc As Integer)
        Dim tblDes As DataRow
        On Error GoTo Err
        Dim dr As SqlDataReader
        Dim MailFrom As String = ""
        Dim MailTo As String = ""
        Dim MailVendedor As String = ""
        Dim MailsCopia As String = ""
        Dim iContRef As Integer = 0

        ' Llenar la tabla con informacion
        dr = SP_ReporteVentas(sOSTaller)
        Dim tblDatos As New DataTable
        ' Each reader field name becomes a String column, the default type for Columns.Add(name).
        ' A repeated name is added only once.
        For iCol As Integer = 0 To dr.FieldCount - 1
            If Not tblDatos.Columns.Contains(dr.GetName(iCol)) Then tblDatos.Columns.Add(dr.GetName(iCol))
        Next
        ' One row object receives every record's values in turn, so after the loop it holds the
        ' last record's values.
        tblDes = tblDatos.NewRow
        While dr.Read
            tblDes("NombreEmpresa") = dr("NombreEmpresa").ToString
            tblDes("Detalle1") = dr("Detalle1").ToString
            tblDes("Detalle2") = dr("Detalle2").ToString
            tblDes("RFCEmpresa") = dr("RFCEmpresa").ToString
            tblDes("TelefonoEmpresa") = dr("TelefonoEmpresa").ToString
            tblDes("tipodocto") = dr("tipodocto").ToString
            tblDes("folio") = dr("folio").ToString
            tblDes("fecha") = dr("fecha").ToString
            tblDes("movimiento") = dr("movimiento").ToString
            tblDes("id_cliente") = dr("id_cliente").ToString
            tblDes("direccion") = dr("direccion").ToString
            tblDes("entrecalles") = dr("entrecalles").ToString
            tblDes("colonia") = dr("colonia").ToString
            tblDes("ciudad") = dr("ciudad").ToString
            tblDes("edo") = dr("edo").ToString
            tblDes("pais") = dr("pais").ToString
            tblDes("cp") = dr("cp").ToString
            tblDes("rfc") = dr("rfc").ToString
            tblDes("moneda") = dr("moneda").ToString
            tblDes("tcambio") = dr("tcambio").ToString
            tblDes("tipocredito") = dr("tipocredito").ToString
            tblDes("PLAZO") = dr("PLAZO").ToString
            tblDes("fechavence") = dr("fechavence").ToString
            tblDes("concepto") = dr("concepto").ToString
            tblDes("ID_VENDEDOR") = dr("ID_VENDEDOR").ToString
            tblDes("NombreVendedor") = dr("NombreVendedor").ToString
            ' The vendor address is kept outside the row for the copy list. With several records,
            ' the last record's address wins.
            MailVendedor = dr("emailvendedor").ToString.Trim
            tblDes("articulo") = dr("articulo").ToString
            tblDes("Descripcion") = dr("Descripcion").ToString
            tblDes("unidadvta") = dr("unidadvta").ToString
            tblDes("cantidad") = dr("cantidad").ToString
            tblDes("precioventa") = dr("precioventa").ToString
            tblDes("importeart") = dr("importeart").ToString
            tblDes("ivaart") = dr("ivaart").ToString
            tblDes("impuestoart") = dr("impuestoart").ToString
            tblDes("descuentoart") = dr("descuentoart").ToString
            tblDes("subtotalart") = dr("subtotalart").ToString
            tblDes("subtotal") = dr("subtotal").ToString
            tblDes("impuesto") = dr("impuesto").ToString
            tblDes("total") = dr("total").ToString

        End While
        ' The reader is closed before any dialog or message is built.
        dr.Close()


        MailFrom = Glb_MailUsuario


        ' Without a user address nothing is built, shown or sent.
        If MailFrom.ToString.Trim.Length <= 0 Then
            MsgBox("El usuario actual no tiene una cuenta de correo asignada, no es posible enviar la cotizacion por correo", MsgBoxStyle.Critical, "Imposible Continuar")
            Exit Sub
        End If

        ' From and To are the same address; any other recipients are added as CC.
        MailTo = Glb_MailUsuario

        Dim MSG As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage(MailFrom, MailTo)
        MSG.Subject = "Cotizacion " & sOSTaller & ""
        MSG.Body = "Envio de Cotizacion Solicitada, cualquier duda o aclaracion estamos a sus ordenes ,Saludos "

        If iopc = 1 Then

            If MailVendedor.ToString.Trim.Length <= 0 Then
                MsgBox("El Vendedor actual no tiene una cuenta de correo asignada, no es posible enviar la cotizacion por correo", MsgBoxStyle.Critical, "Imposible Continuar")
                Exit Sub
            End If

            ' MailsCopia is only the text shown for confirmation, each address followed by ";"
            ' (e.g. "addr;").
            MailsCopia = MailVendedor.Trim & ";"
            MSG.CC.Add(MailVendedor.Trim)

            If MsgBox("Se enviara el correo a los suiguientes destinatarios: " & MailsCopia, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Deseas Continuar?") = MsgBoxResult.No Then
                Exit Sub
            End If


        ElseIf iopc = 2 Then

            'Validar si hay Contactos seleccionados sino preguntar si manda solo  al vendedor
            If iContactosSeleccionados > 0 Then
                ' Copies the first iContactosSeleccionados entries, e.g. a count of 3 adds indexes
                ' 0, 1 and 2 to CC and to the confirmation text.
                While iContRef <= iContactosSeleccionados - 1
                    MailsCopia = MailsCopia & Glb_ContactosEmail(iContRef).Trim & ";"
                    MSG.CC.Add(Glb_ContactosEmail(iContRef).Trim)

                    iContRef = iContRef + 1
                End While

                If iContactosSeleccionados > 0 Then
                    If MsgBox("Se enviara el correo a los suiguientes destinatarios: " & MailsCopia, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Deseas Continuar?") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            ElseIf iContactosSeleccionados = 0 Then
                ' With no contacts selected the user must confirm before continuing; No stops
                ' before the report is loaded.
                If MsgBox("No seleccionaste ningun contacto,deseas enviar la cotizacion unicamente al vendedor?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Envio de Correo Electronico") = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                ' A negative contact count stops without sending.
                Exit Sub
            End If

        End If

        ' The viewer opens with the loaded report before the export, so it is shown even if the
        ' send below fails.
        Dim newVentasForm As New FrmReporte
        NetVariables.NombreReporteCrystal = "rptCotizacion.rpt"

        ' The report file is found by joining the shared report folder and the file name with a
        ' backslash.
        Reporte.Load(NetVariables.GlbRutaAccesoReportes & "\" & NetVariables.NombreReporteCrystal)
        newVentasForm.Visor.ReportSource = Reporte
        newVentasForm.WindowState = FormWindowState.Maximized
        newVentasForm.Show()
        ' The same loaded report is exported to a PDF stream and attached as "Requisicion
        ' <order>.pdf".
        MSG.Attachments.Add(New System.Net.Mail.Attachment(Reporte.ExportToStream(ExportFormatType.PortableDocFormat), "Requisicion " & sOSTaller.Trim & ".pdf"))
        Dim smtp As System.Net.Mail.SmtpClient
        smtp = New System.Net.Mail.SmtpClient("mail.midaza.mx")
        smtp.Port = 26
        ' The body is sent flagged as HTML.
        MSG.IsBodyHtml = True
        smtp.Send(MSG)

        Exit Sub
' Any failure from loading to sending ends here with its description and no retry.
Err:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al intentar enviar cotizacion por correo")

    End Sub

    ''' <summary>
    ''' Modes 1 to 4 open the capture tab and every other mode opens the consult tab. iSelectTab is
    ''' set to 1 just before SelectTab so SSTab_Selecting lets exactly this switch through.
    ''' </summary>
    Public Sub ResetTABS()
        If AccionOS = 1 Or AccionOS = 2 Or AccionOS = 3 Or AccionOS = 4 Then
            iSelectTab = 1
            SSTab.SelectTab(TabCaptura)
        Else
            iSelectTab = 1
            SSTab.SelectTab(TabConsulta)

        End If
    End Sub
    ''' <summary>
    ''' Empty input leaves the name untouched; otherwise the name is looked up again each time focus
    ''' leaves the box.
    ''' </summary>
    Private Sub TxtClienteConsulta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtClienteConsulta.LostFocus
        On Error Resume Next

        If TxtClienteConsulta.Text.Trim.Length <= 0 Then
            Exit Sub
        End If
        TxtNombreClienteConsulta.Text = TraeCliente(Trim(TxtClienteConsulta.Text))
    End Sub
    ''' <summary>
    ''' Tab switches are allowed only while the one-use token is 1, and the token is reset to 0 on
    ''' use. User clicks on tabs are therefore cancelled, and a SelectTab call without setting the
    ''' token first would be cancelled too.
    ''' </summary>
    Private Sub SSTab_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles SSTab.Selecting
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True once the report is shown. On any error it restores the cursor, shows the
    ''' message and returns False.
    ''' </summary>
    Private Function GeneraReporte() As Boolean
        On Error GoTo Err

        ' DataTable.Load merges into existing rows, so the table is cleared first to keep a
        ' previous order's lines out of this report.
        dtOrdenServicio.Clear()

        dtOrdenServicio.Load(TAL_SP_RptOrdenServicio(sOSTaller))
        Dim Nuevareporte As New FrmReporte
        Dim Rptname As String = "OrdenServicio.rpt"
        Reporte.Load(GlbRutaAccesoReportes & "\" & Rptname)
        ' The report is fed from the filled table rather than querying by itself.
        Reporte.SetDataSource(dtOrdenServicio)
        Nuevareporte.Visor.ReportSource = Reporte
        Nuevareporte.WindowState = FormWindowState.Maximized
        Nuevareporte.Show()

        GeneraReporte = True
        Me.Cursor = Cursors.Default

        Exit Function
Err:
        Me.Cursor = Cursors.Default
        GeneraReporte = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReporte)")

    End Function

    ''' <summary>
    ''' The order comes from the current row's ColOrden, trimmed, and is stored in sOSTaller for
    ''' GeneraReporte. Errors are reported inside GeneraReporte, so its result is not checked here.
    ''' </summary>
    Private Sub CmdReporteDetallado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporteDetallado.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevamente", MsgBoxStyle.Information, "No ahi informacion seleccinada")
            Exit Sub
        End If

        sOSTaller = Grid.CurrentRow.Cells("ColOrden").Value.ToString.Trim


        If MsgBox("Deseas Imprimir la Orden de Servicio : " & sOSTaller, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Reporte") = MsgBoxResult.Yes Then
            GeneraReporte()
        End If

    End Sub

    ''' <summary>
    ''' Presets the case dialog to no client and type SERVICIO TALLER, then reads its choice from
    ''' the shared case variables after it closes.
    ''' </summary>
    Private Sub BtnBuscarCaso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarCaso.Click
        On Error Resume Next
        frmSelCasoServicio.txtId_Cliente.Text = ""
        frmSelCasoServicio.FrameOpciones.Text = "Casos de Servicio "
        frmSelCasoServicio.cmbTipoCaso.Text = "SERVICIO TALLER"
        frmSelCasoServicio.chkOptCasos.Checked = False

        frmSelCasoServicio.ShowDialog()

        frmSelCasoServicio.Focus()

        ' A case number of 0 means nothing was chosen, so the case, subject, workshop-service and
        ' order labels are all cleared together.
        If nCasoServicio = 0 Then
            lblCaso.Text = ""
            lblAsuntoCaso.Text = ""
            Me.lblServicioTaller.Text = ""
            Me.lblPedidoMO.Text = ""
        Else
            lblCaso.Text = nCasoServicio
            lblAsuntoCaso.Text = sAsuntoCasoServicio
            Me.lblServicioTaller.Text = nMovimientoServicio
            Me.lblPedidoMO.Text = sPedidoTallerMO
            ' The chosen workshop service's movement then fills the machine, branch and client
            ' fields.
            TraerDatosServicio(Me.lblServicioTaller.Text.Trim)

        End If

    End Sub

    ''' <summary>
    ''' Loads machine, branch and client details for one reception movement. Every field is cleared
    ''' first, so a movement with no match leaves them blank. If several rows match, the last one
    ''' read wins. Returns True, or False after showing the error.
    ''' </summary>
    Private Function TraerDatosServicio(ByVal Movimiento As String) As Boolean
        On Error GoTo Err
        Dim sSql As String = ""
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        ' Two copies of the same branch subquery are joined: S matches the workshop branch and S2
        ' the supplier branch, each limited to the reception's company.
        sSql = "   select  s.Id_Sucursal as sucursal_taller,s2.Id_Sucursal as sucursal_proveedor, "
        ' The client name comes from a correlated subquery wrapped in Coalesce, so a missing
        ' client yields an empty name instead of dropping the row.
        sSql = sSql & " M.id_cliente, Coalesce((Select Nombre From Clientes C Where C.id_cliente=M.id_cliente),'') as Cliente,"
        sSql = sSql & " M2.marca,T.TipoMaquinaria,m3.modelo,M.serie,r.id_maquinaria "
        sSql = sSql & " From RecepcionMaquinaria R "
        sSql = sSql & " inner join Gob_Empresas E on E.id=R.id_Empresa "
        sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S"
        sSql = sSql & " ON S.Id  = R.Id_sucursal_Taller and S.Id_Empresa=E.Id_empresa"
        sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        sSql = sSql & " ON S2.Id = R.Id_sucursal_Proveedor  and S2.Id_Empresa=E.Id_empresa"
        sSql = sSql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria "
        sSql = sSql & " inner join Marcas M2 on M.id_marca=M2.Id_marca "
        sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
        sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        sSql = sSql & " Where R.Movimiento=@Movimiento"

        lblCliente.Text = ""
        TxtId_Maquinaria.Text = ""
        TxtMarca.Text = ""
        TxtModelo.Text = ""
        txtSerie.Text = ""
        TxtTipoMaquinaria.Text = ""
        txtSucursal.Text = ""
        txtTaller.Text = ""

        cmd = New SqlCommand(sSql, Glb_cnnServer)
        ' The movement is passed as the @Movimiento parameter, trimmed, not spliced into the SQL
        ' text.
        cmd.Parameters.AddWithValue("@Movimiento", Movimiento.Trim)
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            While dr.Read
                TxtId_Maquinaria.Text = dr("Id_Maquinaria")
                TxtMarca.Text = dr("Marca")
                TxtModelo.Text = dr("Modelo")
                txtSerie.Text = dr("Serie")
                TxtTipoMaquinaria.Text = dr("TipoMaquinaria")
                txtSucursal.Text = dr("sucursal_proveedor")
                txtTaller.Text = dr("sucursal_taller")
                ' Combines id and name with a dash, e.g. client 120 with no name shows "120-".
                lblCliente.Text = dr("id_cliente") & "-" & dr("cliente")

            End While
        End If

        dr.Close()

        dr = Nothing

        ' Return comes before the Err label, so the handler runs only after an error.
        Return True

Err:
        ' The reader is Nothing if the error happened before ExecuteReader returned, so it is
        ' checked before closing.
        If Not dr Is Nothing AndAlso Not dr.IsClosed Then dr.Close()
        dr = Nothing
        TraerDatosServicio = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatosServicio)")
    End Function

    Private Sub FrameConsultas_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameConsultas.Enter

    End Sub

    Private Sub txtMovimiento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMovimiento.TextChanged

    End Sub

    Private Sub FrameArticulos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameArticulos.Enter

    End Sub

    Private Sub BtnBuscaEmpleado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        ' After the dialog closes, the id and name come from the shared selection variables, and
        ' focus returns to the id box.
        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()


    End Sub

    Private Sub TxtId_Empleado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        ' Non-numeric text clears both boxes.
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
            Exit Sub
        End If

        ' The name is looked up only while its box is empty, so a name already filled by the
        ' dialog is kept.
        If Len(TxtNomEmpleado.Text.Trim) <= 0 Then
            TxtNomEmpleado.Text = TraeEmpleado(Trim(TxtId_Empleado.Text))
        End If

    End Sub

    Private Sub TxtId_Empleado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.TextChanged

    End Sub

    ''' <summary>
    ''' The case panel is shown when no type is chosen or the type is LIMPIEZA, CAPACITACION or
    ''' TRASLADOS (the types saved without a case), and hidden for every other type.
    ''' </summary>
    Private Sub cboTipoOS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipoOS.SelectedIndexChanged

        ' Empty combo text also shows the case panel.
        If Len(Trim(cboTipoOS.Text)) > 0 Then
            If UCase(Trim(cboTipoOS.Text)) = "LIMPIEZA" Or UCase(Trim(cboTipoOS.Text)) = "CAPACITACION" Or UCase(Trim(cboTipoOS.Text)) = "TRASLADOS" Then
                PnlCaso.Visible = True
            Else
                PnlCaso.Visible = False
            End If

        Else
            PnlCaso.Visible = True
        End If

    End Sub

    Private Sub cmdBuscaEmpleadoFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()
        ' A selection id of 0 or less clears the id filter, while the name box still takes
        ' whatever name the dialog left.
        If iId_EmpleadoSel > 0 Then
            txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        Else
            txtId_EmpleadoFiltro.Text = ""
        End If
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        cmdRefrescar.Focus()

    End Sub

    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        ' Same rules as the capture employee box: non-numeric text clears both filter boxes, and
        ' the name is fetched only when empty.
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
            Exit Sub
        End If

        If Len(txtEmpleadoFiltro.Text.Trim) <= 0 Then
            txtEmpleadoFiltro.Text = TraeEmpleado(Trim(txtId_EmpleadoFiltro.Text))
        End If

    End Sub

    Private Sub PnlArt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PnlArt.Paint

    End Sub

    Private Sub GridArti_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

End Class
