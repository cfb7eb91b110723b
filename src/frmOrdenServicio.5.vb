' Handles the labour lines of a service order. A line is typed with its employee, classification,
' type, time range and hourly price, checked, tested against the employee's other active lines of
' that day for overlapping times, and passed to Conexiones.SP_InsertaPedidosTallerMO. The two time
' pickers keep the start no later than the end and recompute real and billable hours. Billable
' hours and the hourly price in turn recompute the total through CalculaImporteMO. After each add
' or delete, RellenaGridBitacora reloads GridMO and dtDetallePedidoMO from PedidosTallerMO and
' then calls TotalesOrdenes. The recalculating handlers do nothing while iOpcEx1 is 0.
Imports System.Data.SqlClient

Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

#Region "Mano de OBRA"
    ''' <summary>
    ''' Adds a labour line to the order in capture (AccionOS = 2) for the order's employee. Lines of
    ''' the same employee and day may not overlap in time.
    ''' </summary>
    Private Sub BtnAgregarMO_Click(sender As Object, e As EventArgs) Handles BtnAgregarMO.Click
        ' Any runtime error below, including a non-numeric employee id hitting CInt or a failing
        ' query, jumps to Err_AgregarMO, which only shows the message.
        On Error GoTo Err_AgregarMO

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

        ' Val reads the leading number, so text like "abc" gives 0 and is rejected. Real hours
        ' must be positive, but billable hours may be 0, and then the price check below is
        ' skipped.
        If Val(txtHrsReales.Text) <= 0 Then
            MsgBox("No hay Horas de MO para regitrar", MsgBoxStyle.Information, "Numero Horas MO Invalidas")
            Exit Sub
        End If

        If Val(txtHrsFacturables.Text) > 0 And Val(txtPrecioVta.Text) <= 0 Then
            MsgBox("Debes especificar el precio por Hora de Mano de Obra", MsgBoxStyle.Information, "Precio por Hora MO")
            Exit Sub
        End If

        If Len(Trim(TxtDescripcion.Text)) <= 0 Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            TxtDescripcion.Focus()
            Exit Sub
        End If

        '********************************************************************
        '*** Verifica que el Empleado no tenga otro registro en el mismo rango de horas
        '********************************************************************
        sSql = ""
        ' Counts every active line of the same employee that clashes on the same calendar day. For
        ' an existing 08:00–10:00 line, a new 09:30–11:00 is counted because 09:30 < 10:00 and
        ' 11:00 > 08:00. A new 10:00–11:00 is not counted, because the comparisons are strict.
        sSql = sSql & " Select COUNT(*) from PedidosTallerMO  M "
        sSql = sSql & " Where  M.Id_Empleado = @Id_Empleado And M.Estatus = 'Activo'"
        sSql = sSql & " And CAST(M.Fecha AS date) = @Fecha"
        ' Two ranges overlap when each one starts before the other ends.
        sSql = sSql & " And @HrInicio < M.HrFin And @HrFin > M.HrInicio "

        Dim Cmd As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(TxtId_Empleado.Text))
        ' The CAST on M.Fecha drops its time part, so only the day picked in dpFechaMO is
        ' compared.
        Cmd.Parameters.AddWithValue("@Fecha", Format(dpFechaMO.Value, "yyyy-MM-dd"))
        Cmd.Parameters.AddWithValue("@HrInicio", dtpHrInicio.Text)
        Cmd.Parameters.AddWithValue("@HrFin", dtpHrFin.Text)
        Dim iResultado As Integer = Cmd.ExecuteScalar

        If iResultado > 0 Then
            MsgBox("Ya existe un Registro en el Pedido Taller de MO con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion", MsgBoxStyle.Information, "Periodo de Tiempo Incorrecto")
            Exit Sub
        End If

        ' The entries are filled by position, and that position is how SP_InsertaPedidosTallerMO
        ' receives them.
        Dim Aparam(14) As String

        Aparam(0) = lblServicioTaller.Text
        Aparam(1) = lblPedidoMO.Text
        ' CStr writes the date in the current culture's format.
        Aparam(2) = CStr(dpFechaMO.Value)
        Aparam(3) = CboClasificacion.Text
        Aparam(4) = CboTipoMO.Text
        ' Index 4 keeps the type as displayed, and index 5 keeps the key bound to the combo.
        Aparam(5) = CboTipoMO.SelectedValue
        Aparam(6) = TxtDescripcion.Text
        Aparam(7) = txtPrecioVta.Text
        Aparam(8) = txtPrecioTotalHrs.Text
        Aparam(9) = dtpHrInicio.Text
        Aparam(10) = dtpHrFin.Text
        Aparam(11) = txtHrsReales.Text
        Aparam(12) = txtHrsFacturables.Text
        Aparam(13) = TxtId_Empleado.Text
        ' The order the line belongs to, so the grid and the order's totals can find it.
        Aparam(14) = txtMovimiento.Text

        '*** Agrega la Partida al Detalle
        Dim sValRegreso(4) As String
        sValRegreso = Conexiones.SP_InsertaPedidosTallerMO(Aparam)

        ' A nonzero first element of the returned array is treated as failure. In that case the
        ' grid and capture boxes are left as they were.
        If Val(sValRegreso(0)) <> 0 Then
            MsgBox("No fue posible  insertar el registro de MO del Servicio Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro MO Servicio")
            Exit Sub
        End If

        ' The grid and totals are reloaded from the database before the capture boxes are reset.
        RellenaGridBitacora()
        resetArticulo()
        Exit Sub
Err_AgregarMO:
        MsgBox(Err.Description, vbExclamation, "Error al Agregar Registro de Mano de Obra")
    End Sub

    Private Sub BtnEliminarMO_Click(sender As Object, e As EventArgs) Handles BtnEliminarMO.Click
        If GridMO.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation + vbOKOnly, "Celda Invalida")
            Exit Sub
        End If

        ' Only the first three entries are filled for a delete, and the rest stay Nothing.
        Dim Aparam(14) As String

        Aparam(0) = lblServicioTaller.Text
        ' The line removed is the one in the current row. It is identified by the service, the
        ' order in ColPedidoMO and the line number in ColRenglon.
        Aparam(1) = GridMO.CurrentRow.Cells("ColPedidoMO").Value
        Aparam(2) = CStr(GridMO.CurrentRow.Cells("ColRenglon").Value)

        Dim sValRegreso(4) As String

        sValRegreso = Conexiones.SP_EliminaPedidosTallerMO(Aparam)

        If Val(sValRegreso(0)) <> 0 Then
            MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Registro de Mano de Obra")
            Exit Sub
        End If

        ' Reloading also refreshes dtDetallePedidoMO and the order totals.
        RellenaGridBitacora()

    End Sub

    Private Sub GridMO_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMO.CellContentClick

    End Sub

    ''' <summary>
    ''' Both pickers show 24-hour HH:mm. A start later than the end moves the end to the start, so
    ''' the hours never go negative; the billable hours follow the real ones.
    ''' </summary>
    Private Sub dtpHrInicio_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrInicio.ValueChanged
        ' Skipped while iOpcEx1 is 0, so setting the pickers from code does not recalculate
        ' anything.
        If iOpcEx1 = 0 Then Exit Sub

        hrIni = System.TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = System.TimeSpan.Parse(dtpHrFin.Text)

        ' With the end at 10:00 and the start moved to 11:00, the end also becomes 11:00 and the
        ' hours become 0.
        If hrIni > hrFin Then
            hrFin = hrIni
            dtpHrFin.Text = dtpHrInicio.Value.ToString("HH:mm")
        End If

        nHrsMO = hrFin - hrIni
        ' Whole hours plus minutes as a fraction rounded to two places; 08:00 to 10:45 gives 2.75.
        txtHrsReales.Text = nHrsMO.Hours + Math.Round(nHrsMO.Minutes / 60, 2)
        ' Billable hours are overwritten on every time change, so a manual edit to them lasts only
        ' until the times change again. The TextChanged event then recomputes the total price.
        txtHrsFacturables.Text = txtHrsReales.Text
    End Sub

    ''' <summary>
    ''' An end earlier than the start moves the start to the end.
    ''' </summary>
    Private Sub dtpHrFin_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrFin.ValueChanged
        If iOpcEx1 = 0 Then Exit Sub

        hrIni = System.TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = System.TimeSpan.Parse(dtpHrFin.Text)

        ' Changing the end picker mirrors this: with the start at 11:00 and the end moved to
        ' 10:00, the start also becomes 10:00.
        If hrIni > hrFin Then
            hrIni = hrFin
            dtpHrInicio.Text = dtpHrFin.Value.ToString("HH:mm")
        End If

        nHrsMO = hrFin - hrIni
        txtHrsReales.Text = nHrsMO.Hours + Math.Round(nHrsMO.Minutes / 60, 2)
        txtHrsFacturables.Text = txtHrsReales.Text
    End Sub

    Private Sub txtHrsFacturables_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHrsFacturables.KeyPress
        SoloNumerosConPunto(txtHrsFacturables, e)
    End Sub

    Private Sub txtPrecioVta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecioVta.KeyPress
        SoloNumerosConPunto(txtPrecioVta, e)
    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace and one decimal point; any other key is dropped.
    ''' </summary>
    Private Sub SoloNumerosConPunto(ByVal Caja As TextBox, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then Exit Sub
        ' A point is accepted only while the box has none yet, so "2.5" can be typed but a second
        ' "." is dropped.
        If e.KeyChar = "."c And InStr(Caja.Text, ".") = 0 Then Exit Sub
        ' Marking the key handled keeps the character out of the box.
        e.Handled = True
    End Sub

    Private Sub txtHrsFacturables_TextChanged(sender As Object, e As EventArgs) Handles txtHrsFacturables.TextChanged
        CalculaImporteMO()
    End Sub

    Private Sub txtPrecioVta_TextChanged(sender As Object, e As EventArgs) Handles txtPrecioVta.TextChanged
        CalculaImporteMO()
    End Sub

    ''' <summary>
    ''' Total price is billable hours times the hourly price; 2.75 hours at 150 gives 412.5. Val
    ''' reads an empty box or a lone "." as 0 while the user is still typing.
    ''' </summary>
    Private Sub CalculaImporteMO()
        If iOpcEx1 = 0 Then Exit Sub
        ' Val always reads "." as the decimal separator, whatever the culture.
        txtPrecioTotalHrs.Text = Val(txtHrsFacturables.Text) * Val(txtPrecioVta.Text)
    End Sub

    ''' <summary>
    ''' Fills GridMO (and dtDetallePedidoMO, for the totals) with the order's active labour lines,
    ''' oldest first.
    ''' </summary>
    Private Sub RellenaGridBitacora()
        On Error GoTo Err_Renamed
        Dim sCmd As String
        Dim iCommand As SqlCommand
        Dim iReader As SqlDataReader
        ' Coalesce turns null classification or type into "", so the Trim calls below never
        ' receive a DBNull.
        sCmd = " Select M.Pedido,M.Renglon,Coalesce(M.Clasificacion,'') as Clasificacion,Coalesce(M.Tipo,'') as Tipo, M.Descripcion,M.Fecha,M.HrInicio,M.HrFin,M.Horas,M.HorasFacturables,"
        sCmd = sCmd & " M.PrecioVenta,M.ImportePrecioVenta,M.Iva,M.ImpIvaPrecioVenta,M.SubtotalPrecioVenta ,M.Fum,M.Id_Usuario"
        sCmd = sCmd & " From PedidosTallerMO M"
        sCmd = sCmd & " Where M.Orden=@Orden And M.Estatus='Activo'"
        sCmd = sCmd & " Order By M.Fecha, M.HrInicio "
        iCommand = New SqlCommand(sCmd, Glb_cnnServer)
        ' Lines are matched by the order number in txtMovimiento, the same value stored in
        ' Aparam(14) on insert.
        iCommand.Parameters.AddWithValue("@Orden", txtMovimiento.Text.Trim)
        iReader = iCommand.ExecuteReader
        Cursor = Cursors.WaitCursor
        ' Both the grid and the table are emptied before the read, so together they hold exactly
        ' the rows returned.
        GridMO.Rows.Clear()
        dtDetallePedidoMO.Rows.Clear()
        Do While iReader.Read

            ' The values follow GridMO's column order. Pedido comes last here but before fum in
            ' dtDetallePedidoMO, so each list must match its own target.
            GridMO.Rows.Add(Convert.ToInt32(iReader.Item("Renglon")), Format(iReader.Item("Fecha"), "dd/MM/yyyy"), _
                            Trim(iReader.Item("Clasificacion")), Trim(iReader.Item("Tipo")), _
                            Trim(iReader.Item("HrInicio")), Trim(iReader.Item("HrFin")), _
                            iReader.Item("Horas"), iReader.Item("HorasFacturables"), Trim(iReader.Item("Descripcion")), _
                            iReader.Item("PrecioVenta"), iReader.Item("ImportePrecioVenta"), iReader.Item("Iva"), iReader.Item("ImpIvaPrecioVenta"), _
                            iReader.Item("SubtotalPrecioVenta"), Format(iReader.Item("fum"), "dd/MM/yyyy HH:mm:ss"), Trim(iReader.Item("Id_Usuario")), Trim(iReader.Item("Pedido")))

            dtDetallePedidoMO.Rows.Add(iReader.Item("Renglon"), iReader.Item("Fecha"), Trim(iReader.Item("Clasificacion")), Trim(iReader.Item("Tipo")), _
                                       Trim(iReader.Item("HrInicio")), Trim(iReader.Item("HrFin")), iReader.Item("Horas"), iReader.Item("HorasFacturables"), _
                                       Trim(iReader.Item("Descripcion")), iReader.Item("PrecioVenta"), iReader.Item("ImportePrecioVenta"), iReader.Item("Iva"), _
                                       iReader.Item("ImpIvaPrecioVenta"), iReader.Item("SubtotalPrecioVenta"), Trim(iReader.Item("Pedido")), iReader.Item("fum"), Trim(iReader.Item("Id_Usuario")))
        Loop
        Cursor = Cursors.Default
        iReader.Close()
        iReader = Nothing
        ' The totals are computed only after dtDetallePedidoMO has been fully refilled and the
        ' reader closed.
        TotalesOrdenes()
        Exit Sub
Err_Renamed:
        ' The reader is closed on error as well, so the shared connection is free for the next
        ' command.
        If Not iReader Is Nothing Then iReader.Close()
        iReader = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGridBitacora)")
    End Sub
#End Region

End Class
