' Handles clicks on the workshop-services grid, sending each click to one action for that row's
' service based on which column was clicked. Each click first reads the row's case, service folio,
' movement, check-list, billing and service-type values. It splits the check-list cell into a
' series and a number, and refreshes the form fields MovimientoTaller, iServicioPreFacturado,
' EstatusServicio and EstatusCaso through Conexiones. The matching branch then does one of these:
' loads the detail tabs, pre-bills or finalizes the service, opens the case browser, or fills and
' shows the call, comment or machinery-inspection dialog. Each dialog gets its data through its
' controls before it is shown, and EstatusServicio feeds its status label.
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires when the content of a cell is clicked. The branches below are separate If blocks that
    ''' each compare the clicked column's name, so at most one action runs per click.
    ''' </summary>
    Private Sub GridServicios_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridServicios.CellContentClick
        Dim iRow As Integer = e.RowIndex
        Dim folio_caso As String
        Dim folio_servicio As Integer
        Dim iFolio_CheckList As Integer
        ' Series, check-list text, type and billing text start empty, so a check-list cell without
        ' "--" leaves the series as "".
        Dim sSerie As String = ""
        Dim sFolio_CheckList As String = ""
        Dim TipoServicio As String = ""
        Dim TipoFacturar As String = ""
        ' A negative row index means the header row was clicked, and nothing runs for it.
        If iRow >= 0 Then
            ' These values come from the row holding the current cell. MovimientoTaller is a form
            ' field, so the movement stays stored after this handler returns.
            folio_caso = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColidFolioCaso").Value
            folio_servicio = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value
            MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value

            sFolio_CheckList = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColCheckList").Value()
            TipoFacturar = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFacturar").Value()
            TipoServicio = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipoServicio").Value()

            ' Parses only when "--" is present. For "A1--27", InStr gives 3, so the number is Mid
            ' from position 5, "27", and the series is the first 2 characters, "A1". "A1--" gives
            ' folio 0, and a cell without "--" leaves folio 0 and series "".
            If InStr(sFolio_CheckList, "--") > 0 Then
                ' IIf evaluates both arms, and the text arm is converted to Integer on assignment,
                ' so a non-numeric remainder such as "A1--x" fails that conversion.
                iFolio_CheckList = IIf(Len(Mid(sFolio_CheckList, InStr(sFolio_CheckList, "--") + 2, Len(sFolio_CheckList))) = 0, 0, Mid(sFolio_CheckList, InStr(sFolio_CheckList, "--") + 2, Len(sFolio_CheckList)))
                sSerie = Mid(sFolio_CheckList, 1, InStr(sFolio_CheckList, "--") - 1)
            End If


            ' Records whether the movement already has AutorizaFactura set to "1". The
            ' PRE-FACTURAR branch uses this flag to refuse a second pre-bill.
            If Conexiones.DameValorServicioTaller(MovimientoTaller, "AutorizaFactura") = "1" Then
                iServicioPreFacturado = 1
            Else
                iServicioPreFacturado = 0
            End If

            ' Both statuses are stored upper-cased and trimmed in form fields. EstatusServicio is
            ' copied into the status label of the finalizing, call and comment dialogs below.
            EstatusServicio = Conexiones.DameEstatusServicioTaller(MovimientoTaller).ToUpper.Trim()
            EstatusCaso = Conexiones.DameEstatusCaso(folio_caso).ToUpper.Trim()


            ' Uses iRow from the event arguments, while the reads above use the current cell's
            ' row.
            txtTipo.Text = GridServicios.Rows(iRow).Cells("ColTipoServicio").Value


            ' Every branch repeats the row-count checks. And does not short-circuit, so all
            ' operands are evaluated even when the column name does not match.
            If GridServicios.Columns(e.ColumnIndex).Name = "ColFolioServicio" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then


                ' A folio of 0 or less means the check-list cell had no number after "--" or no
                ' "--" at all. The warning shows to every user. Users holding
                ' SERVICIO_SIN_CHECKLIST carry on at once, and the rest need a supervisor.
                If iFolio_CheckList <= 0 Then
                    MsgBox("El Registro no tiene cargado ningun CheckList de Inspeccion de Maquinaria, no es posible continuar, revise su informacion", MsgBoxStyle.Exclamation, "Inspeccion Maquinaria")
                    If Conexiones.ChecaPermisoDeUsuario(Glb_Usuario, "SERVICIO_SIN_CHECKLIST") = False Then
                        frmSupervisor.txtPermisoAutorizacion.Text = "SERVICIO_SIN_CHECKLIST"
                        ' The flow continues only if Supervisor equals "SI" after the dialog
                        ' closes. Any other value ends the handler.
                        frmSupervisor.ShowDialog()
                        If Supervisor <> "SI" Then
                            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Servicio Taller sin Check List ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                            Exit Sub
                        End If
                    End If
                End If

                ' Copies the clicked row into the detail boxes. txtServicioMO and txtCasoMO repeat
                ' the movement and case for the labor fields.
                TxtFolioServicio.Text = GridServicios.Rows(iRow).Cells("ColFolioServicio").Value
                TxtMovimiento.Text = GridServicios.Rows(iRow).Cells("ColMovimiento").Value
                TxtEmpresa.Text = (Trim(MdiPrincipal.CboEmpresas.Text))
                TxtTaller.Text = GridServicios.Rows(iRow).Cells("ColTaller").Value
                TxtProveedor.Text = GridServicios.Rows(iRow).Cells("ColBodega").Value

                TxtId_Maquinaria.Text = GridServicios.Rows(iRow).Cells("ColIdMaquinaria2").Value
                TxtSerie.Text = GridServicios.Rows(iRow).Cells("ColSerie2").Value
                TxtModelo.Text = GridServicios.Rows(iRow).Cells("ColModelo2").Value
                TxtTipoMaquinaria.Text = GridServicios.Rows(iRow).Cells("ColTipo2").Value
                TxtMarca.Text = GridServicios.Rows(iRow).Cells("ColMarca2").Value
                TxtIdCliente.Text = GridServicios.Rows(iRow).Cells("ColIdCliente2").Value
                TxtCliente.Text = GridServicios.Rows(iRow).Cells("ColNomCliente2").Value
                txtCaso.Text = GridServicios.Rows(iRow).Cells("ColidFolioCaso").Value
                txtMecanico.Text = GridServicios.Rows(iRow).Cells("ColMecanico").Value
                txtConcepto.Text = GridServicios.Rows(iRow).Cells("ColConcepto2").Value
                txtMOHrs.Text = GridServicios.Rows(iRow).Cells("ColHorasMoR").Value
                ' Checked takes the cell value directly, so the EsPropia cell must convert to
                ' Boolean.
                chk_EsPropia1.Checked = GridServicios.Rows(iRow).Cells("EsPropia").Value
                txtServicioMO.Text = TxtMovimiento.Text.Trim
                txtCasoMO.Text = txtCaso.Text
                TxtId_Empleado.Text = GridServicios.Rows(iRow).Cells("Col_Id_Empleado").Value
                TxtNomEmpleado.Text = GridServicios.Rows(iRow).Cells("ColMecanico").Value
                ' Runs only after every text box above is set, so anything these two calls read
                ' from those boxes refers to the clicked row.
                ResetTABS(1)
                RellenaGridPedidos()

            End If

            If GridServicios.Columns(e.ColumnIndex).Name = "ColFacturar" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
                ' Labor must be registered on the movement before either billing action. Without
                ' it, the click ends here for both PRE-FACTURAR and FINALIZAR.
                If VerificarMOenServicio(MovimientoTaller) = False Then
                    MsgBox("Es obligatorio registrar la mano de obra en el servicio para poder continuar,favor de revizar la informacion", MsgBoxStyle.Exclamation, "Servicio sin Mano de Obra Registrada")
                    Exit Sub
                Else
                    ' The cell text selects the action, compared upper-cased. Any other text,
                    ' including the empty text left after a successful pre-bill, does nothing.
                    If TipoFacturar.ToString.ToUpper = "PRE-FACTURAR" Then
                        ' A movement already flagged through AutorizaFactura is refused before the
                        ' confirmation question.
                        If iServicioPreFacturado = 1 Then
                            MsgBox("El servicio ya tiene relacionado un movimiento de cartera", MsgBoxStyle.Exclamation, "Servicio Prefacturado")
                            Exit Sub
                        End If
                        If MsgBox("Deseas " & TipoFacturar & " el Servicio de Taller " & GridServicios.Rows(iRow).Cells("ColMovimiento").Value, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Autorizar Servicio Taller para ser Facturado") = MsgBoxResult.Yes Then
                            ' The stored procedure receives the integer service folio, not the
                            ' movement. On success the cell is blanked and coloured green-yellow,
                            ' so a later click on it matches neither action.
                            If TAL_SP_InsertPrefacturaTallerClientes(folio_servicio) = True Then
                                MsgBox("Se ha generado la cotizacion para facturar el servicio de taller ", MsgBoxStyle.Information, "Servicio de Taller Finalizado")
                                GridServicios.Rows(iRow).Cells("ColFacturar").Value = ""
                                GridServicios.Rows(iRow).Cells("ColFacturar").Style.BackColor = Color.GreenYellow
                                GridServicios.Rows(iRow).Cells("ColFacturar").Style.ForeColor = Color.Black
                            Else
                                MsgBox("No se ha podido generar la cotizacion del servicio de taller ", MsgBoxStyle.Exclamation, "Servicio de Taller Finalizado")
                            End If
                        End If
                    End If
                    If TipoFacturar.ToString.ToUpper = "FINALIZAR" Then
                        ' The permission name is built from the service type. For example, type
                        ' PREVENTIVO requires FINALIZAR_SERVICIO_PREVENTIVO.
                        If ChecaPermisoDeUsuario(Glb_Usuario, "FINALIZAR_SERVICIO_" & TipoServicio) = False Then
                            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( FINALIZAR_SERVICIO_" & TipoServicio & " ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                            Exit Sub
                        End If

                        Dim sMaquinaria As String

                        ' The machine description joins brand, type, model and series with "-",
                        ' for example "M-T-X-123". This and the dialog fields below read the row
                        ' indexed by the form field iSelRow, not iRow.
                        sMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
                        sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
                        sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
                        sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

                        frmRegistrarComentarioCaso.txtFolioCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value)
                        frmRegistrarComentarioCaso.txtIdCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value)
                        frmRegistrarComentarioCaso.TxtNombreCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value)
                        frmRegistrarComentarioCaso.txtNMecanicoR.Text = (GridServicios.Rows(iSelRow).Cells("ColMecanico").Value)
                        frmRegistrarComentarioCaso.lblEstatusCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColEstatusCaso").Value)
                        frmRegistrarComentarioCaso.lblEstatusServicio.Text = EstatusServicio
                        frmRegistrarComentarioCaso.lblMovimiento.Text = (GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value)
                        frmRegistrarComentarioCaso.txtMaquinaria.Text = sMaquinaria
                        frmRegistrarComentarioCaso.txtConceptoServicio.Text = (GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value)
                        ' The comment dialog is reused for finishing. Only the Finalizado option
                        ' is shown and pre-checked, and CmbAsignar is disabled. The comments
                        ' branch sets the opposite visibility, so each path sets these options
                        ' itself.
                        frmRegistrarComentarioCaso.OptServicio.Visible = False
                        frmRegistrarComentarioCaso.OptDetenido.Visible = False
                        frmRegistrarComentarioCaso.OptCancelado.Visible = False
                        frmRegistrarComentarioCaso.OptPintura.Visible = False

                        frmRegistrarComentarioCaso.OptFinalizado.Visible = True
                        frmRegistrarComentarioCaso.OptFinalizado.Checked = True
                        frmRegistrarComentarioCaso.CmbAsignar.Enabled = False

                        ' The dialog is modal, so the handler waits for it to close and then ends
                        ' without refreshing the grid.
                        frmRegistrarComentarioCaso.ShowDialog()

                    End If
                End If

            End If

            ' This branch and the call and comment branches skip rows whose case folio is "0".
            If GridServicios.Columns(e.ColumnIndex).Name = "ColidFolioCaso" And folio_caso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
                ' Opens the case browser as a maximized MDI child, filtered to this case, with
                ' every command except Salir disabled. Show is non-modal, so the handler returns
                ' while the browser stays open.
                frmAbcCasos.MdiParent = MdiPrincipal
                frmAbcCasos.WindowState = FormWindowState.Maximized
                frmAbcCasos.CboFiltrar.SelectedIndex = 0
                frmAbcCasos.TxtFiltro.Text = GridServicios.Rows(iRow).Cells("ColIdFolioCaso").Value
                frmAbcCasos.btnExportarExcel.Enabled = False
                frmAbcCasos.CmdRefrescar.Enabled = False
                frmAbcCasos.CmdNuevo.Enabled = False
                frmAbcCasos.CmdModificarCaso.Enabled = False
                frmAbcCasos.CmdReporteTodos.Enabled = False
                frmAbcCasos.CmdResumidoServicio.Enabled = False
                frmAbcCasos.CmdSalir.Enabled = True
                frmAbcCasos.Show()
            End If

            ' Builds the same machine string and header fields as the finalizing path, but sends
            ' them to the call dialog.
            If GridServicios.Columns(e.ColumnIndex).Name = "ColLlamadas" And folio_caso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
                Dim sMaquinaria As String

                sMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

                frmRegistrarLlamadaCaso.txtFolioCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value)
                frmRegistrarLlamadaCaso.txtIdCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value)
                frmRegistrarLlamadaCaso.TxtNombreCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value)
                frmRegistrarLlamadaCaso.txtNMecanicoR.Text = (GridServicios.Rows(iSelRow).Cells("ColMecanico").Value)
                frmRegistrarLlamadaCaso.lblEstatusCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColEstatusCaso").Value)
                frmRegistrarLlamadaCaso.lblEstatusServicio.Text = EstatusServicio
                frmRegistrarLlamadaCaso.lblMovimiento.Text = (GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value)
                frmRegistrarLlamadaCaso.txtMaquinaria.Text = sMaquinaria
                frmRegistrarLlamadaCaso.txtConceptoServicio.Text = (GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value)
                frmRegistrarLlamadaCaso.ShowDialog()

            End If

            If GridServicios.Columns(e.ColumnIndex).Name = "ColComentarios" And folio_caso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
                Dim sMaquinaria As String

                sMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
                sMaquinaria = sMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

                frmRegistrarComentarioCaso.txtFolioCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value)
                frmRegistrarComentarioCaso.txtIdCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value)
                frmRegistrarComentarioCaso.TxtNombreCliente.Text = (GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value)
                frmRegistrarComentarioCaso.txtNMecanicoR.Text = (GridServicios.Rows(iSelRow).Cells("ColMecanico").Value)
                frmRegistrarComentarioCaso.lblEstatusCaso.Text = (GridServicios.Rows(iSelRow).Cells("ColEstatusCaso").Value)
                frmRegistrarComentarioCaso.lblEstatusServicio.Text = EstatusServicio
                frmRegistrarComentarioCaso.lblMovimiento.Text = (GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value)
                frmRegistrarComentarioCaso.txtMaquinaria.Text = sMaquinaria
                frmRegistrarComentarioCaso.txtConceptoServicio.Text = (GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value)
                ' Shows the four status options and hides Finalizado, reversing the visibility set
                ' on the same dialog by the finalizing path.
                frmRegistrarComentarioCaso.OptServicio.Visible = True
                frmRegistrarComentarioCaso.OptDetenido.Visible = True
                frmRegistrarComentarioCaso.OptCancelado.Visible = True
                frmRegistrarComentarioCaso.OptPintura.Visible = True
                frmRegistrarComentarioCaso.OptFinalizado.Visible = False

                ' The dialog is modal, and nothing on this form is refreshed after it closes.
                frmRegistrarComentarioCaso.ShowDialog()
            End If

            If GridServicios.Columns(e.ColumnIndex).Name = "ColCheckList" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
                ' Fetches the statuses again for this branch, for the same movement and case read
                ' at the top.
                EstatusServicio = Conexiones.DameEstatusServicioTaller(MovimientoTaller).ToUpper.Trim()
                EstatusCaso = Conexiones.DameEstatusCaso(folio_caso).ToUpper.Trim()

                ' Reads the service type from the current cell's row rather than iRow.
                txtTipo.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipoServicio").Value

                With FrmInspeccionMaquinaria
                    ' The origin label reads "Servicio Taller", the movement, "Caso", then the
                    ' case folio, all separated by spaces.
                    .lbl_Origen.Text = "Servicio Taller" & " " & MovimientoTaller & " " & "Caso" & " " & folio_caso
                    .lblMovimientoOrigen.Text = MovimientoTaller
                    ' Series and folio come from the parsed check-list cell, so a cell without
                    ' "--" sends an empty series and folio 0.
                    .txtSerie.Text = sSerie
                    .txtFolio.Text = iFolio_CheckList
                    .txtNomCliente.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColNomCliente2").Value
                    .txtTipoMaquinaria.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipo2").Value
                    .txtMarca.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMarca2").Value
                    .txtModelo.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColModelo2").Value
                    .txtSerieChasis.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSerie2").Value
                    .txtSerieMotor.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSMotor").Value
                    .txtSerieTransmision.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSTransmision").Value
                    .TxtId_Maquinaria.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColIdMaquinaria2").Value
                    .lblTipo.Text = "SERVICIO"
                End With
                ' txtAccion is set after the With block and before the form is passed to frm_Modal
                ' with True.
                FrmInspeccionMaquinaria.txtAccion.Text = 3
                frm_Modal(FrmInspeccionMaquinaria, True)
            End If

        End If


    End Sub

End Class
