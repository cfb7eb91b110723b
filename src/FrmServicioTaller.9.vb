' Runs the labour entry part of the workshop service form. Time pickers produce total and billable
' hours, and those hours times the hourly price give the labour total. The add button validates
' these values, checks the employee against active labour records for the same day, inserts
' through Conexiones and refreshes the grid. Pick lists talk to their dialogs through shared
' variables that are read after ShowDialog returns. Other handlers print the work sheet, export
' the services grid and allow a tab change only when iSelectTab opens it.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util


Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region "Mano de OBRA"
    Private Sub BtnAgregarMO_Click(sender As Object, e As EventArgs) Handles BtnAgregarMO.Click
        ' Any runtime error jumps to the handler at the end, which shows Err.Description. This
        ' includes the implicit string-to-number conversions in the checks below.
        On Error GoTo Err_ALM_P_E_Det_Viaje_Form_Add_Basket

        Dim sSql As String

        '**********************************************************************
        '*** VALIDA DATOS
        '**********************************************************************

        If Len(Trim(TxtId_Empleado.Text)) <= 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If

        If Len(Trim(CboClasificacion.Text)) <= 0 Then
            MsgBox("La Clasificacion es  obligatoria para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Clasificacion Incorrecto")
            Exit Sub
        End If

        If Len(Trim(CboTipoMO.Text)) <= 0 Then
            MsgBox("El Tipo MO es  obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Tipo MO Incorrecto")
            Exit Sub
        End If

        ' The text is converted implicitly. If the hours box holds non-numeric text, the
        ' conversion raises an error that lands in the handler instead of showing this message.
        If txtTotalHoras.Text <= 0 Then
            MsgBox("No hay Horas de MO para regitrar", MsgBoxStyle.Information, "Numero Horas MO Invalidas")
            Exit Sub
        End If

        ' A price is needed only when some hours are billable. With zero billable hours, a zero
        ' price passes.
        If txtHrsFacturables.Text > 0 And txtPrecioVta.Text <= 0 Then
            MsgBox("Debes especificar el precio por Hora de Mano de Obra", MsgBoxStyle.Information, "Precio por Hora MO")
            Exit Sub
        End If

        If Len(TxtDescripcion.Text) <= 0 Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            TxtDescripcion.Focus()
            Exit Sub
        End If

        '********************************************************************
        '*** Verifica que el Empleado no este asignado al Servicio(Rango de Horas)
        '********************************************************************
        sSql = ""
        ' Counts bitácora entries for this employee on the picked day whose span contains the
        ' whole picked range. The day matches by year, month and day parts, so any time of day
        ' stored in FECHA is ignored.
        sSql = sSql & " Select COUNT(*) from Bitacora  B "
        sSql = sSql & " Where  B.Id_Empleado = @Id_Empleado"
        sSql = sSql & " And YEAR(B.FECHA)=" & DpFecha.Value.Year
        sSql = sSql & " And MONTH(B.FECHA)=" & DpFecha.Value.Month
        sSql = sSql & " And DAY(B.FECHA)=" & DpFecha.Value.Day
        sSql = sSql & " And '" & dtpHrInicio.Text & "' >= B.HrInicio And  '" & dtpHrFin.Text & "' <= B.HrFin "

        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Dim iResultado As Integer = Cmd.ExecuteScalar

        '********************************************************************
        '*** Verifica que el Empleado no este asignado a OTRO Servicio(Rango de Horas)
        '********************************************************************
        sSql = ""
        ' Only active labour records for the same employee on the same calendar day take part in
        ' the overlap test.
        sSql = sSql & " Select COUNT(*) from PedidosTallerMO  M "
        sSql = sSql & " Where  M.Id_Empleado = @Id_Empleado And M.Estatus = 'Activo'"
        sSql = sSql & " And YEAR(M.FECHA)=" & DpFecha.Value.Year
        sSql = sSql & " And MONTH(M.FECHA)=" & DpFecha.Value.Month
        sSql = sSql & " And DAY(M.FECHA)=" & DpFecha.Value.Day
        ' Two ranges overlap when each one starts before the other ends. The times are the
        ' pickers' 24-hour HH:mm text.
        sSql = sSql & " And '" & dtpHrInicio.Text & "' < M.HrFin And  '" & dtpHrFin.Text & "' > M.HrInicio "

        Dim Cmd2 As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd2.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Dim iResultado2 As Integer = Cmd2.ExecuteScalar

        ' Any overlapping active record stops the insert before anything is written.
        If iResultado2 > 0 Then
            MsgBox("Ya existe un Registro en el Pedido Taller de MO con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion", MsgBoxStyle.Information, "Periodo de Tiempo Incorrecto")
            Exit Sub
        End If

        ' The parameters are positional: slots 0 to 13 are filled below and slot 14 stays Nothing.
        ' Slot 4 holds the labour type's display text and slot 5 its SelectedValue.
        Dim Aparam(14) As String


        Aparam(0) = TxtMovimiento.Text
        Aparam(1) = txtPedidoMO.Text
        Aparam(2) = CStr(DpFecha.Value)
        Aparam(3) = CboClasificacion.Text
        Aparam(4) = CboTipoMO.Text
        Aparam(5) = CboTipoMO.SelectedValue
        Aparam(6) = TxtDescripcion.Text
        Aparam(7) = txtPrecioVta.Text
        Aparam(8) = txtPrecioTotalHrs.Text
        Aparam(9) = dtpHrInicio.Text
        Aparam(10) = dtpHrFin.Text
        Aparam(11) = txtTotalHoras.Text
        Aparam(12) = txtHrsFacturables.Text
        Aparam(13) = TxtId_Empleado.Text


        '*** Agrega la Partida al Detalle
        Dim sValRegreso(4) As String
        sValRegreso = Conexiones.SP_InsertaPedidosTallerMO(Aparam)

        ' Element 0 of the returned array is the status. Val reads its leading digits, and any
        ' non-zero value means the insert did not go through.
        If Val(sValRegreso(0)) <> 0 Then
            MsgBox("No fue posible  insertar el registro de MO del Servicio Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro MO Servicio")
            Exit Sub
        End If

        RellenaGridBitacora()

        ' Only the date, hours, price and description are cleared. Employee, classification, type
        ' and time pickers are kept for the next line. Each assignment fires the TextChanged
        ' handlers, so the price total is recomputed along the way and ends at 0.
        DpFecha.Value = Date.Today
        txtTotalHoras.Text = 0
        txtHrsFacturables.Text = 0
        txtPrecioVta.Text = 0
        txtPrecioTotalHrs.Text = 0
        TxtDescripcion.Text = ""
        Exit Sub
Err_ALM_P_E_Det_Viaje_Form_Add_Basket:
        MsgBox(Err.Description, vbExclamation, "Error al Agregar Registro de Bitacora")
    End Sub

    ''' <summary>
    ''' Deletes one labour line, identified by the movement, the labour order text box and the
    ''' current grid row's line number. The grid is then reloaded.
    ''' </summary>
    Private Sub BtnEliminarMO_Click(sender As Object, e As EventArgs) Handles BtnEliminarMO.Click
        If GridMO.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation + vbOKOnly, "Celda Invalida")
            Exit Sub
        End If

        ' Stores the row's order number in the shared sPedido. btnHojaTrabajo_Click later passes
        ' this value to the report loader.
        sPedido = GridMO.CurrentRow.Cells("ColPedidoMO").Value
        Dim iRenglon As Integer = GridMO.CurrentRow.Cells("ColRenglon").Value

        Dim Aparam(14) As String


        Aparam(0) = TxtMovimiento.Text
        Aparam(1) = txtPedidoMO.Text
        Aparam(2) = CStr(iRenglon)


        Dim sValRegreso(4) As String

        sValRegreso = Conexiones.SP_EliminaPedidosTallerMO(Aparam)

        If Val(sValRegreso(0)) <> 0 Then
            MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Registro de Mano de Obra")
            Exit Sub
        End If

        RellenaGridBitacora()

    End Sub
    ''' <summary>
    ''' Errors are skipped so that closing the dialog without a choice just copies whatever
    ''' iId_EmpleadoSel and sNombreEmpleadoSel hold.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()

        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()
    End Sub

    ''' <summary>
    ''' A non-numeric ID clears both boxes. A numeric ID triggers a name lookup through TraeEmpleado
    ''' only while the name box is still blank.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(sender As Object, e As EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next

        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
        Else
            If Len(TxtNomEmpleado.Text.Trim()) <= 0 Then
                TxtNomEmpleado.Text = TraeEmpleado(Trim(TxtId_Empleado.Text))
            End If
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns True when at least one labour row joins, by order number, to a workshop order with
    ''' the given movement. A Nothing argument is sent as an empty string. On a database error it
    ''' shows a message and returns False.
    ''' </summary>
    Public Function VerificarMOenServicio(ByVal Servicio As String) As Boolean
        On Error GoTo ERR_VerificarMOenServicio
        Dim Val As Boolean = False

        Dim strSql As String
        strSql = ""
        strSql = strSql & " Select COUNT(*)  from pedidostaller  P "
        strSql = strSql & " inner join PedidosTallerMO M on P.pedido=M.Pedido "
        strSql = strSql & " Where  P.Movimiento= @Movimiento"

        Dim cmd As New SqlCommand(strSql, Conexiones.Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", If(Servicio, ""))
        Dim iResultado As Integer = cmd.ExecuteScalar
        If iResultado <= 0 Then
            Return Val
        Else
            Return True
        End If

        Exit Function

ERR_VerificarMOenServicio:
        MsgBox("Error al Verificar Mano de Obra en Servicio,Revice su informacion", vbExclamation, "VerificarMOenServicio")
        Return Val
    End Function

#End Region

    ''' <summary>
    ''' The movement for the message comes from the current grid row. The report data is loaded for
    ''' the order held in sPedido with report kind 1. Only when that load returns True is the
    ''' Crystal file read from the reports folder, bound to dtTempPedidosAlmacen and shown maximized
    ''' in a non-modal viewer.
    ''' </summary>
    Private Sub btnHojaTrabajo_Click(sender As Object, e As EventArgs) Handles btnHojaTrabajo.Click
        If GridServicios.Rows.Count > 0 Then
            sEmpresa = TxtEmpresa.Text.Trim
            MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
            If MsgBox("Deseas Imprimir la Hoja de Trabajo  del  Servicio : " & MovimientoTaller,
                     MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Generar Reporte") = MsgBoxResult.Yes Then
                If CargarDatosReporte(1, Trim(sPedido), Trim(TipoPedido)) = True Then
                    Dim Visor As New FrmReporte
                    NombreReporteCrystal = "HojaTrabajoTaller.rpt"
                    Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
                    Reporte.SetDataSource(dtTempPedidosAlmacen)

                    Visor.Visor.ReportSource = Reporte
                    Visor.WindowState = FormWindowState.Maximized
                    Visor.Show()
                End If
            End If

        End If
    End Sub
    Private Sub btnBuscaFolioInsMaq_Click(sender As Object, e As EventArgs) Handles btnBuscaFolioInsMaq.Click
        On Error Resume Next

        ' The check-list dialog filters by machinery, so a machinery ID is required first. Its
        ' caption lists brand, type, model and serial.
        If TxtId_Maquinaria_R.Text.Trim.Length <= 0 Then
            MsgBox("Debes especificar la Maquinaria antes de seleccionar el Folio de Inspeccion (Check List) que le dá seguimiento", vbExclamation, "Cliente No Seleccionado")
            Exit Sub
        End If

        frmSelFolioInspeccionMaq.txtId_Maquinaria.Text = TxtId_Maquinaria_R.Text
        frmSelFolioInspeccionMaq.FrameOpciones.Text = "Check List para la Maquinaria " & TxtId_Maquinaria_R.Text & " - " & TxtMarca_R.Text.Trim & " - " & TxtTipoMaquinaria_R.Text.Trim & " - " & TxtModelo_R.Text.Trim & " - " & TxtSerie_R.Text.Trim
        frmSelFolioInspeccionMaq.ShowDialog()
        frmSelFolioInspeccionMaq.Focus()

        ' After the dialog closes, a folio of zero or less means nothing was picked. In that case
        ' every check-list field is cleared and the date goes back to today. Otherwise the shared
        ' values set by the dialog are copied in.
        If iFolioCheckList <= 0 Then
            txtSerieInspeccionMaq.Text = ""
            txtFolioInspeccionMaq.Text = ""
            txtResponsableCheckList.Text = ""
            txtDeDir.Text = ""
            txtDeCiudad.Text = ""
            txtDeEdo.Text = ""
            txtDePais.Text = ""
            txtADir.Text = ""
            txtACiudad.Text = ""
            txtAEdo.Text = ""
            txtAPais.Text = ""
            dpFechaChekList.Value = Now.Date
        Else
            txtSerieInspeccionMaq.Text = sSerieCheckList
            txtFolioInspeccionMaq.Text = iFolioCheckList
            txtResponsableCheckList.Text = sResponsableCheckList
            txtDeDir.Text = sDeDir
            txtDeCiudad.Text = sDeCiudad
            txtDeEdo.Text = sDeEdo
            txtDePais.Text = sDePais
            txtADir.Text = sADir
            txtACiudad.Text = sACiudad
            txtAEdo.Text = sAEdo
            txtAPais.Text = sAPais
            dpFechaChekList.Value = dFechaCheckList
        End If
    End Sub

    Private Sub TxtNomCliente_TextChanged(sender As Object, e As EventArgs) Handles TxtNomCliente.TextChanged

    End Sub


    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click

    End Sub

    Private Sub TxtId_Cliente_TextChanged(sender As Object, e As EventArgs) Handles TxtId_Cliente.TextChanged

    End Sub

    Private Sub GridServicios_CellContextMenuStripChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridServicios.CellClick

        Dim iRow As Integer = e.RowIndex

        ' A row index of -1 comes from a header click, and only real rows update the shared
        ' movement and selected row.
        If iRow >= 0 Then
            MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
            iSelRow = iRow
        End If
    End Sub

    ''' <summary>
    ''' Shows the new start as HH:mm in the form title, then parses both pickers' text as TimeSpans.
    ''' </summary>
    Private Sub dtpHrInicio_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrInicio.ValueChanged
        Dim hh As String = dtpHrInicio.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
        Dim mm As String = dtpHrInicio.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)
        Me.Text = hh & ":" & mm

        hrIni = System.TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = System.TimeSpan.Parse(dtpHrFin.Text)

        ' A start later than the end drags the end picker to the start. That change fires
        ' dtpHrFin_ValueChanged, and the span becomes zero.
        If hrIni > hrFin Then       '*** Dic 27 2021
            hrFin = hrIni
            dtpHrFin.Text = hh & ":" & mm
        End If

        nHrsMO = hrFin - hrIni

        ' Hours are whole hours plus minutes as a two-decimal fraction. For example, 08:15 to
        ' 10:45 gives 2 + Round(30/60, 2) = 2.5, and a 20-minute span gives 0.33. Copying the
        ' result to billable hours fires its TextChanged, which refreshes the price total.
        txtTotalHoras.Text = CDec(nHrsMO.Hours.ToString()) + Math.Round(CDec(nHrsMO.Minutes.ToString() * 1) / CDec(60), 2)
        txtHrsFacturables.Text = (txtTotalHoras.Text)

    End Sub

    Private Sub dtpHrFin_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrFin.ValueChanged
        Dim hh As String = dtpHrFin.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
        Dim mm As String = dtpHrFin.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)
        Me.Text = hh & ":" & mm

        hrIni = System.TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = System.TimeSpan.Parse(dtpHrFin.Text)

        ' An end earlier than the start moves the start picker back to the end time. Its own
        ' ValueChanged then recomputes a zero span.
        If hrIni > hrFin Then       '*** Dic 27 2021
            hrFin = hrIni
            dtpHrInicio.Text = hh & ":" & mm
        End If
        nHrsMO = hrFin - hrIni
        txtTotalHoras.Text = CDec(nHrsMO.Hours.ToString()) + Math.Round(CDec(nHrsMO.Minutes.ToString() * 1) / CDec(60), 2)
        txtHrsFacturables.Text = (txtTotalHoras.Text)
    End Sub

    ''' <summary>
    ''' Price total is billable hours times the hourly price, for example 2.5 × 300 = 750. A lone
    ''' "." is skipped so that a decimal can be typed, and nothing is computed while either box is
    ''' empty.
    ''' </summary>
    Private Sub txtHrsFacturables_TextChanged(sender As Object, e As EventArgs) Handles txtHrsFacturables.TextChanged
        If Trim(txtHrsFacturables.Text) <> "." Then
            If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
                txtPrecioTotalHrs.Text = CDbl(txtHrsFacturables.Text) * CDbl(txtPrecioVta.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the billable-hours handler, so editing either factor refreshes the total.
    ''' </summary>
    Private Sub txtPrecioVta_TextChanged(sender As Object, e As EventArgs) Handles txtPrecioVta.TextChanged
        If Trim(txtPrecioVta.Text) <> "." Then
            If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
                txtPrecioTotalHrs.Text = CDbl(txtHrsFacturables.Text) * CDbl(txtPrecioVta.Text)
            End If
        End If
    End Sub

    Private Sub GridMO_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMO.CellContentClick

    End Sub


    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel",
                           MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar a Excel") = MsgBoxResult.Yes Then


            ' The wait cursor covers the whole export of the services grid and is put back
            ' afterwards.
            Me.Cursor = Cursors.WaitCursor

            Call ExportaraExcel(GridServicios, Me, "")

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Uses the same employee picker and shared selection variables as BtnBuscaEmpleado, but fills
    ''' the second pair of employee boxes.
    ''' </summary>
    Private Sub btn_BuscarEmpleadoPG_Click(sender As Object, e As EventArgs) Handles btn_BuscarEmpleadoPG.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()

        txt_Id_EmpleadoPG.Text = iId_EmpleadoSel
        txt_NombreEmpleadoPG.Text = sNombreEmpleadoSel
        txt_Id_EmpleadoPG.Focus()
    End Sub

    Private Sub txtHorasServicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHorasServicio.KeyPress
        ' Keystrokes are handed to Key_SoloNumeros, which filters them.
        Key_SoloNumeros(e)
    End Sub

    ''' <summary>
    ''' Tab changes are cancelled unless iSelectTab is 1, so user clicks on tabs do nothing. Code
    ''' that switches tabs must set the flag first. Each allowed change resets it to 0, so the flag
    ''' opens only one change.
    ''' </summary>
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub



End Class
