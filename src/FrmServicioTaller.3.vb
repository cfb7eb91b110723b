' Code for a workshop service-order form. It creates an order header, opens the article dialog to
' add or change its lines, fills the article and labor grids, cancels orders after several checks,
' and tests whether an order holds inventoried articles. The methods share form-level state:
' sPedido, TipoPedido and Folio are set by InsertaPedido or by the selected grid row, and later
' calls read them. Because of this, the order code must be set before the article dialogs or
' RellenaGridPedidosArti run. All queries run on the shared Glb_cnnServer connection, and each
' reader is closed before the method returns.
Imports System.Data.SqlClient
Imports Guifreaks.NavigationBar
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reserves a folio, builds the order code into sPedido, advances two operation counters, then
    ''' inserts the header row inside a transaction. Returns True only after the commit. A
    ''' non-positive folio returns False directly. A failed counter update shows a message and
    ''' leaves through Exit Function, which also yields False, the Boolean default.
    ''' </summary>
    Private Function InsertaPedido(ByVal sTipo As String, ByVal sDepto As String, ByVal sConcepto As String) As Boolean
        On Error GoTo Err_Renamed
        Cursor = Cursors.WaitCursor
        ' A result of zero or less stops here, before any counter is changed or any row is
        ' written.
        Folio = VOficina.sp_IncOperacion("PEDIDO_TALLER", Trim(Glb_Id_Empresa), "TODAS")
        If Folio <= 0 Then
            Cursor = Cursors.Default
            Return False
        End If
        CveEmpresa = PubTraerClaveEmpresa(Trim(TxtEmpresa.Text))
        CveSucursal = "00"
        AutoNumero = DameFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "AUTONUMERO")
        AutoNumSuc = Format(CveSucursal, "00") & Format(AutoNumero, "00000000")
        Dim CTipo As String
        ' The prefix comes from the form field TipoPedido, not from the sTipo parameter. TALLER
        ' gives PR, TRASLADO gives TR, MO stays MO, and any other value, including an empty one,
        ' gives SN.
        Select Case UCase(Trim(TipoPedido))
            Case "TALLER"
                CTipo = "PR"
            Case "TRASLADO"
                CTipo = "TR"
            Case "MO"
                CTipo = "MO"
            Case Else
                CTipo = "SN"
        End Select
        ' With a numeric company key of 3 and a folio of 125, a TALLER order becomes "PR" & "03" &
        ' "00000125" = "PR0300000125".
        sPedido = CTipo & Format(CveEmpresa, "00") & Format(Folio, "00000000")

        ' The order-type counter and the AUTONUMERO counter are written by separate calls before
        ' the transaction below begins. The transaction's rollback therefore does not cover them.
        If ActualizaFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), Trim(sTipo.ToUpper), Folio) = False Then
            MsgBox("Ocurrio un Error al Actualizar, El Folio de la Operacion, La Transaccion se ha Cancelado por Completo", MsgBoxStyle.Critical, "Error Al Actualizar Folio Operacion")
            Cursor = Cursors.Default

            Exit Function
        End If
        If ActualizaFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "AUTONUMERO", AutoNumero) = False Then
            MsgBox("Ocurrio un Error al Actualizar, El Folio de la Operacion AUTONUMERO, La Transaccion se ha Cancelado por Completo", MsgBoxStyle.Critical, "Error Al Actualizar Folio Autonumero")
            Cursor = Cursors.Default
            Exit Function
        End If
        Glb_cnnServer.Dispose()
        ' The insert is bound to this transaction through iCommand.Transaction. A command on a
        ' connection with a pending local transaction must be enlisted in it, or ExecuteNonQuery
        ' raises an error.
        Dim iTrans As SqlTransaction = Glb_cnnServer.BeginTransaction
        Dim sCmd As String
        ' The column list and the VALUES list are matched by position. Adding or moving a column
        ' means changing both lists in the same order.
        sCmd = "Insert Into PedidosTaller ( "
        sCmd = sCmd + " id_empresa,    "
        sCmd = sCmd + " id_sucursal,   "
        sCmd = sCmd + " Movimiento,"
        sCmd = sCmd + " pedido,        "
        sCmd = sCmd + " tipo,          "
        sCmd = sCmd + " GrupoGastos,          "
        sCmd = sCmd + " folio,          "
        sCmd = sCmd + " fecha,         "
        sCmd = sCmd + " estatus,       "
        sCmd = sCmd + " Confirmo,       "
        sCmd = sCmd + " renglones,     "
        sCmd = sCmd + " articulos,     "
        sCmd = sCmd + " cantidad,      "
        sCmd = sCmd + " SubtotalCosto,          "
        sCmd = sCmd + " SubtotalPrecioVenta,         "
        sCmd = sCmd + " ImpuestosCosto,         "
        sCmd = sCmd + " ImpuestosVenta,        "
        sCmd = sCmd + " TotalCosto,        "
        sCmd = sCmd + " TotalPrecioVenta,     "
        sCmd = sCmd + " moneda,     "
        sCmd = sCmd + " TC,     "
        sCmd = sCmd + " fum,           "
        sCmd = sCmd + " id_usuario,    "
        sCmd = sCmd + " id_cliente ,"
        sCmd = sCmd + " Version) "
        sCmd = sCmd + " Values (       "
        sCmd = sCmd & "@Empresa,"
        sCmd = sCmd & "@Sucursal,"
        sCmd = sCmd & "@Movimiento,"
        sCmd = sCmd & "@Pedido,"
        sCmd = sCmd & "@Tipo,"
        sCmd = sCmd & "@Depto,"
        ' Folio and both dates are joined into the text as literals, not as parameters. Dates use
        ' the yyyy/MM/dd form.
        sCmd = sCmd & "" & Folio & ","
        sCmd = sCmd & "'" & Format(Date.Today, "yyyy/MM/dd") & "',"

        ' MO orders are stored as already updated and confirmed. Every other type starts in
        ' CAPTURA with Confirmo NO, which is the state the cancel check in CmdCancelar_Click looks
        ' for.
        If TipoPedido.Trim.ToUpper = "MO" Then
            'Para los movimientos de servicios
            sCmd = sCmd & "'ACTUALIZAD',"
            sCmd = sCmd & "'SI',"
        Else
            sCmd = sCmd & "'CAPTURA',"
            sCmd = sCmd & "'NO',"

        End If
        ' These nine zeros fill renglones through TotalPrecioVenta. A new header always starts
        ' with no lines and zero totals, in Pesos at an exchange rate of 1.00.
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "0,"
        sCmd = sCmd & "'Pesos',"
        sCmd = sCmd & "1.00,"
        sCmd = sCmd & "'" & Format(DateTime.Now, "yyyy/MM/dd HH:mm:ss") & "',"
        sCmd = sCmd & "@Usuario,"
        sCmd = sCmd & "@Cliente ,"
        sCmd = sCmd & "'NetVoficina' )"
        Dim iCommand As New SqlCommand(sCmd, Glb_cnnServer)
        iCommand.Parameters.AddWithValue("@Empresa", Trim(TxtEmpresa.Text))
        ' The sucursal column receives the text of TxtProveedor. The article dialogs below pass
        ' the same value as the branch.
        iCommand.Parameters.AddWithValue("@Sucursal", Trim(TxtProveedor.Text))
        iCommand.Parameters.AddWithValue("@Movimiento", TxtMovimiento.Text.Trim)
        iCommand.Parameters.AddWithValue("@Pedido", Trim(sPedido))
        iCommand.Parameters.AddWithValue("@Tipo", sTipo.ToUpper.Trim)
        iCommand.Parameters.AddWithValue("@Depto", sDepto.Trim)
        iCommand.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        iCommand.Parameters.AddWithValue("@Cliente", TxtIdCliente.Text.Trim)
        iCommand.Transaction = iTrans
        iCommand.ExecuteNonQuery()
        iTrans.Commit()
        Return True
' Any runtime error after On Error jumps here. The cursor is restored, the transaction is rolled
' back if it exists, and the function returns False after showing the error text.
Err_Renamed:
        Cursor = Cursors.Default
        ' The error may come before the transaction was begun.
        If Not iTrans Is Nothing Then iTrans.Rollback()
        InsertaPedido = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertaPedido )")
        Exit Function
    End Function

    ''' <summary>
    ''' Sets the shared action flag to 1, where the modify path sets 2. It copies the current order
    ''' code, type, client and branch into the article dialog and shows it modally. After it closes,
    ''' the dialog is disposed and cleared, and the article grid is reloaded so the new lines
    ''' appear.
    ''' </summary>
    Private Sub CmdAgregaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAgregaArticulos.Click
        AccionArticulosPedidoSDet = 1
        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = Trim(TipoPedido.Trim.ToUpper)
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim
        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.Text = "Agregar Articulos al Pedido De " & Trim(TipoPedido.Trim.ToUpper) & " de Servicio" & " (" & Trim(sPedido) & ")"
        FrmPedidoArticulosTaller.ShowDialog()
        FrmPedidoArticulosTaller.Dispose()
        FrmPedidoArticulosTaller = Nothing
        RellenaGridPedidosArti()

    End Sub
    Private Sub CmdModificaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificaArticulos.Click
        Dim sArt As String
        ' With no rows there is no current cell to read the article from, so the handler stops
        ' here.
        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionArticulosPedidoSDet = 2
        ' The article comes from the row holding the current cell, not from the whole selection.
        ' Only one line is edited per call.
        sArt = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)
        FrmPedidoArticulosTaller.TxtArticulo.Text = Trim(sArt)
        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = Trim(TipoPedido.Trim.ToUpper)
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim
        FrmPedidoArticulosTaller.Text = "Modificar Articulos de Pedido De " & Trim(TipoPedido.Trim.ToUpper) & " de Servicio" & " (" & Trim(sPedido) & ")"
        FrmPedidoArticulosTaller.ShowDialog()
        FrmPedidoArticulosTaller.Dispose()
        RellenaGridPedidosArti()
    End Sub

    ''' <summary>
    ''' Loads every detail line of the order in sPedido, ordered by Renglon, into GridArti.
    ''' Quantities show 4 decimals and money shows 2. The values passed to Rows.Add are matched to
    ''' the grid columns by position, so the grid's column order must follow this list.
    ''' </summary>
    Private Sub RellenaGridPedidosArti()
        On Error GoTo Err_Renamed
        Dim sCmd As String
        sCmd = ""
        sCmd = sCmd & "  Select Renglon,Pd.Factura,Pd.Cotizacion, Pd.Articulo,Pd.Descripcion,pd.Estatus,"
        sCmd = sCmd & " Pd.Costo, Pd.PrecioVenta, Pd.ImporteCosto, Pd.ImportePrecioVenta,"
        sCmd = sCmd & " Pd.Iva, Pd.ImpIvacosto, Pd.ImpIvaPrecioVenta, Pd.Pedida, Pd.Recibida, Pd.Pendiente, Pd.Devuelta,"
        sCmd = sCmd & " Pd.SubtotalCosto, Pd.SubtotalPrecioVenta"
        sCmd = sCmd & " From  PedidosTallerDet PD "
        sCmd = sCmd & " Where "
        sCmd = sCmd & "  Pd.Pedido= @Pedido   "
        sCmd = sCmd & " Order By Pd.Renglon Asc   "
        Cursor = Cursors.WaitCursor
        Dim iCommand As New SqlCommand(sCmd, Glb_cnnServer)
        iCommand.Parameters.AddWithValue("@Pedido", Trim(sPedido))
        Dim iReader As SqlDataReader
        iReader = iCommand.ExecuteReader
        ' The grid is cleared before reading, so an order without lines leaves it empty rather
        ' than showing the previous order.
        GridArti.Rows.Clear()
        If iReader.HasRows = True Then
            Do While iReader.Read
                GridArti.Rows.Add(Trim(iReader.Item("Renglon")), Trim(iReader.Item("Factura")), Trim(iReader.Item("Cotizacion")), Trim(iReader.Item("Articulo")), Trim(iReader.Item("Descripcion")), _
                FormatNumber(iReader.Item("Pedida"), 4), _
                  FormatNumber(iReader.Item("Costo"), 2), FormatNumber(iReader.Item("PrecioVenta"), 2), _
                  FormatNumber(iReader.Item("ImporteCosto"), 2), FormatNumber(iReader.Item("ImportePrecioVenta"), 2), _
                  FormatNumber(iReader.Item("Iva"), 2), FormatNumber(iReader.Item("ImpIvacosto"), 2), FormatNumber(iReader.Item("ImpIvaPrecioVenta"), 2), _
                  FormatNumber(iReader.Item("SubtotalCosto"), 2), FormatNumber(iReader.Item("SubtotalPrecioVenta"), 2), _
                 FormatNumber(iReader.Item("Recibida"), 4), FormatNumber(iReader.Item("Pendiente"), 4), FormatNumber(iReader.Item("devuelta"), 4))
                ' Cancelled or deleted items are drawn in white on dark red.
                If iReader.Item("Estatus").trim.ToString.ToUpper = "CANCELADO" Or iReader.Item("Estatus").trim.ToString.ToUpper = "ELIMINADO" Then
                    GridArti.Rows.Item((GridArti.Rows.Count - 1)).DefaultCellStyle.BackColor = Color.DarkRed
                    GridArti.Rows.Item((GridArti.Rows.Count - 1)).DefaultCellStyle.ForeColor = Color.White
                ElseIf CDec(iReader.Item("Pedida")) = 0 Then
                    GridArti.Rows.Item((GridArti.Rows.Count - 1)).DefaultCellStyle.BackColor = Color.Silver
                Else
                    GridArti.Rows.Item((GridArti.Rows.Count - 1)).DefaultCellStyle.BackColor = Color.White
                End If

            Loop
        End If
        iReader.Close()
        Cursor = Cursors.Default
        Exit Sub
Err_Renamed:
        If Not iReader Is Nothing Then iReader.Close()
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGridPedidosArti)")
    End Sub

    ''' <summary>
    ''' Fills GridMO with the active labor entries of the order in txtPedidoMO that belong to the
    ''' movement in txtServicioMO, ordered by date. Because of the inner joins, an entry whose
    ''' employee is not in Nom_Empleados, or whose order header has another movement, is not listed.
    ''' </summary>
    Private Sub RellenaGridBitacora()
        On Error GoTo Err_Renamed
        Dim sCmd As String
        Dim iCommand As SqlCommand
        Dim iReader As SqlDataReader
        ' Coalesce turns missing classification and type into empty strings, so the Trim calls
        ' below never receive a DBNull value.
        sCmd = " Select M.Pedido,M.Renglon,Coalesce(M.Clasificacion,'') as Clasificacion,Coalesce(M.Tipo,'') as Tipo, M.Descripcion,M.Fecha,M.HrInicio,M.HrFin,M.Horas,M.HorasFacturables,"
        sCmd = sCmd & " M.PrecioVenta,M.ImportePrecioVenta,M.Iva,M.ImpIvaPrecioVenta,M.SubtotalPrecioVenta ,M.Fum,M.Id_Usuario,"
        sCmd = sCmd & " E.Nombre as Empleado,M.Horas,M.HorasFacturables "
        sCmd = sCmd & " From PedidosTaller p       "
        sCmd = sCmd & " inner join PedidosTallerMO M on P.Pedido=M.Pedido and M.Estatus='Activo'"
        sCmd = sCmd & " inner join Nom_Empleados E on E.Id_Empleado = M.Id_Empleado           "
        sCmd = sCmd & " Where P.Movimiento=@Movimiento"
        sCmd = sCmd & " And M.Pedido=@Pedido"
        sCmd = sCmd & " Order By M.Fecha "
        iCommand = New SqlCommand(sCmd, Glb_cnnServer)
        iCommand.Parameters.AddWithValue("@Movimiento", txtServicioMO.Text.Trim)
        iCommand.Parameters.AddWithValue("@Pedido", txtPedidoMO.Text.Trim)
        iReader = iCommand.ExecuteReader
        Cursor = Cursors.WaitCursor
        GridMO.Rows.Clear()
        If iReader.HasRows = True Then
            Do While iReader.Read

                ' Values are matched to GridMO columns by position. Fecha is shown as dd/MM/yyyy,
                ' and the last-change stamp fum also shows the time.
                GridMO.Rows.Add(Convert.ToInt32(iReader.Item("Renglon")), Format(iReader.Item("Fecha"), "dd/MM/yyyy"), _
                                Trim(iReader.Item("Clasificacion")), Trim(iReader.Item("Tipo")), _
                                Trim(iReader.Item("Empleado")), iReader.Item("HrInicio"), iReader.Item("HrFin"), _
                                iReader.Item("Horas"), iReader.Item("HorasFacturables"), Trim(iReader.Item("Descripcion")), _
                                iReader.Item("PrecioVenta"), iReader.Item("ImportePrecioVenta"), iReader.Item("Iva"), iReader.Item("ImpIvaPrecioVenta"), _
                                iReader.Item("SubtotalPrecioVenta"), Format(iReader.Item("fum"), "dd/MM/yyyy HH:mm:ss"), Trim(iReader.Item("Id_Usuario")), iReader.Item("Pedido"))

            Loop
        End If
        Cursor = Cursors.Default
        iReader.Close()
        iReader = Nothing
        Exit Sub
Err_Renamed:
        If Not iReader Is Nothing Then iReader.Close()
        iReader = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: clears fields, resets the tabs, re-enables the main
    ''' actions, disables the options and controls, and restores the product name as the caption.
    ''' </summary>
    Private Sub CmdRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRegresar.Click
        Reset()
        ResetTABS(2)
        ActivaAcciones()
        DesActivaOpciones()
        Me.Text = My.Application.Info.ProductName
        DesActivaControles()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancelling takes several gates in order. The client status must be NORMAL, the orders grid
    ''' must have rows, and the selected order must not already be CANCELADO. The user confirms
    ''' once, then an order with invoiced articles is refused. For types other than TRASLADO and MO,
    ''' a header state check follows. After a second confirmation, ActualizaAutorizacion records the
    ''' cancellation and the grid is reloaded.
    ''' </summary>
    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")
            Exit Sub
        End If

        If GridPedidos.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionPedidos = 5
        ' Order code, type and status come from the row of the current cell. The row and column
        ' positions are stored in Fila and Columna.
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        EstatusPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Estatus").Value.ToString)
        Dim iArt As Integer = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Articulos").Value
        Dim iCosto As Double = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CostoTotal").Value
        Dim iVenta As Double = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("PrecioVentaTotal").Value
        sEmpresa = Trim(TxtEmpresa.Text)
        sSucursal = Trim(TxtProveedor.Text)
        Fila = GridPedidos.CurrentCell.RowIndex
        Columna = GridPedidos.CurrentCell.ColumnIndex
        ' Already-cancelled orders stop before any question is asked, so a second cancel writes
        ' nothing.
        If EstatusPedido.Trim.ToUpper = "CANCELADO" Then
            MsgBox("El Pedido  : " & sPedido & " ya ha sido cancelado anteriormente", MsgBoxStyle.Information, "Cancelacion de Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")
            Exit Sub
        End If
        Dim vResult As MsgBoxResult, vMsg As String
        vMsg = "El Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio  : " & sPedido & " Presenta un Estatus de :" & EstatusPedido & " , Estas seguro de querer cancelarlo?"
        vResult = MsgBox(vMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Cancelacion de Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")

        If vResult = MsgBoxResult.Yes Then
            'Revisamos si se puede cancelar el pedido
            If RevizarSiHayArtFacturados(sPedido) Then
                MsgBox("El Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio  : " & sPedido & " tiene Articulos Facturados ya ha sido Facturado no se puede ser cancelado", MsgBoxStyle.Information, "Cancelacion de Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")
                Exit Sub
            End If
            ' TRASLADO and MO orders skip the state check below. MO orders, for example, are
            ' written with estatus ACTUALIZAD by InsertaPedido, not CAPTURA.
            If TipoPedido.Trim.ToUpper <> "TRASLADO" And TipoPedido.Trim.ToUpper <> "MO" Then
                ' Blocks only when ESTATUS is not CAPTURA and CONFIRMO is also not CANCPOS. Either
                ' one is enough to continue.
                If Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" And Trim(UCase(DameValorPedidoTaller(sPedido, "CONFIRMO"))) <> "CANCPOS" Then
                    MsgBox("El Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio " & "'" & Trim(sPedido) & "'" & " No Presenta un Estatus de 'Captura' O Ya ha sido Actualizado por Almacen, No Puede Ser Eliminado, Sin Embargo Puede Cancelarlo Con La Autorización Correspondiente.", MsgBoxStyle.Information, "Movimiento Debe Estar en Captura")
                    Exit Sub
                End If
            End If
            If MsgBox("Deseas Cancelar el Pedido " & TipoPedido & " " & Trim(sPedido), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Autorizar Cancelacion de Pedido Taller") = MsgBoxResult.Yes Then
                ' The grid is reloaded only when this call reports success. On False, the form
                ' shows no message here and keeps the current rows.
                If ActualizaAutorizacion(1, sPedido.Trim, "CANCELAR") Then
                    MsgBox("El Pedido se Cancelo satisfactoriamente ", MsgBoxStyle.Information, "Pedido Cancelado")
                    RellenaGridPedidos()
                End If
            End If


        End If
    End Sub

    Private Sub CmdActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdActualizar.Click
        Actualiza()
    End Sub

    ''' <summary>
    ''' Both the button handler and any other caller go through here to reach BtnActualiza.
    ''' </summary>
    Private Sub Actualiza()
        BtnActualiza()
    End Sub

    ''' <summary>
    ''' Returns True when at least one detail line of the order refers to an article in
    ''' alm.Articulos marked inventariable = 1, and False when none does. On a query error it shows
    ''' a message and returns the Boolean default, False.
    ''' </summary>
    Public Function ArticulosInventariados(sPedido As String) As Boolean
        On Error GoTo errH
        Dim cmd As String = ""
        cmd += " Select Pd.Articulo From PedidosTallerdet PD inner join alm.Articulos A on PD.Articulo =A.articulo  "
        cmd += " Where PD.Pedido = @Pedido"
        cmd += " and a.inventariable=1 "
        Dim iCmd As New SqlClient.SqlCommand(cmd, Glb_cnnServer)
        iCmd.Parameters.AddWithValue("@Pedido", Trim(sPedido))
        ' The reader is closed on every path. The shared connection is used by the other queries,
        ' and a connection without multiple active result sets allows only one open reader at a
        ' time.
        Dim iRes = iCmd.ExecuteReader
        If iRes.HasRows Then
            ' Each matching row sets the same True value. The loop only drains the reader, and a
            ' single row is enough for the result.
            While iRes.Read
                ArticulosInventariados = True
            End While
        Else
            ArticulosInventariados = False
        End If
        iRes.Close()
        iRes = Nothing
        Exit Function
errH:
        If Not iRes Is Nothing Then iRes.Close()
        iRes = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Verificar articulos Entregados")
    End Function
End Class
