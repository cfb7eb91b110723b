''' <summary>
''' Links lines of updated requisitions to one line of a purchase order and stores each link through
''' SP_RelacionarRequisicion_OC. The left grid lists requisition lines with the quantity ordered and
''' the quantity already linked, summed from RelOC_Requisicion. The right grid lists the lines of
''' the order chosen by supplier. The user marks any number of requisition rows but holds only one
''' order line, whose keys are kept in the form-level fields. On relate, each marked requisition row
''' is paired with that held line in dtDetalleTemp and sent as one batch. Both grids are then
''' reloaded from the database. The table's columns must exist first, which the Load handler
''' ensures.
''' </summary>
Public Class FrmRel_OC_Requisicion

    ''' <summary>
    ''' Grid index of the held order line; -1 means none is held, which blocks relating and lets any
    ''' order row be picked.
    ''' </summary>
    Dim iRowSelOC As Integer = -1
    ''' <summary>
    ''' Keys of the held order line (renglon, article, order), copied from its grid cells when it is
    ''' marked and copied into every row sent to the procedure.
    ''' </summary>
    Dim iRowRenOC As Integer
    Dim sRowArtOC, sRowPedidoOC As String
    ''' <summary>
    ''' Scratch row, reused for each row added to dtDetalleTemp.
    ''' </summary>
    Dim RowTemDetalle As DataRow
    ''' <summary>
    ''' Batch of links passed to SP_RelacionarRequisicion_OC; its columns are added once by
    ''' CrearDtDetalleRel.
    ''' </summary>
    Dim dtDetalleTemp As New DataTable("dtDetalleTemp")
    ''' <summary>
    ''' Defines the batch columns. It runs once from Load; a second call would fail because a
    ''' DataTable rejects duplicate column names.
    ''' </summary>
    Sub CrearDtDetalleRel()
        RowTemDetalle = dtDetalleTemp.NewRow

        dtDetalleTemp.Columns.Add("Requisicion", GetType(System.String))
        dtDetalleTemp.Columns.Add("Articulo", GetType(System.String))
        dtDetalleTemp.Columns.Add("Renglon", GetType(System.Int32))
        dtDetalleTemp.Columns.Add("Pedido", GetType(System.String))
        dtDetalleTemp.Columns.Add("ArticuloOC", GetType(System.String))
        dtDetalleTemp.Columns.Add("RenglonOC", GetType(System.Int32))
    End Sub
    Private Sub cmdRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGridRequisiciones()
    End Sub
    ''' <summary>
    ''' Reloads the requisition grid. It clears the grid, so every mark the user set is lost.
    ''' </summary>
    Public Sub RellenaGridRequisiciones()
        On Error GoTo L0

        Dim ckComand As SqlClient.SqlCommand
        Dim ckReader As SqlClient.SqlDataReader

        Dim sSQL As String

        Dim iCont As Integer


        sSQL = " Select R.Movimiento,R.id_sucursal,R.fecha,R.FolioCaso,R.MovimientoTaller,R.Solicita ,"
        ' ArtRelacionados is the linked total for the same requisition, article and renglon;
        ' coalesce turns a line with no links into 0 instead of NULL.
        sSQL = sSQL & " D.renglon, D.articulo, D.concepto, D.Pedida,coalesce((R1.PedidaReq),0) as ArtRelacionados "
        sSQL = sSQL & " From "
        sSQL = sSQL & " Requisiciones R inner join RequisicionesDet D on R.movimiento=D.Movimiento "
        sSQL = sSQL & " left join (select Requisicion,ArticuloReq,renglonReq, sum(Cantidad) as PedidaReq From RelOC_Requisicion Group by Requisicion,ArticuloReq,renglonReq) R1 on D.Movimiento =R1.Requisicion "
        sSQL = sSQL & " and D.articulo =R1.ArticuloReq and D.renglon=R1.renglonReq"

        sSQL = sSQL & " Where R.Id_Empresa=@Id_Empresa AND R.Estatus='Actualizad'"

        If Trim(UCase(CboSucursalConsulta.Text)) <> "TODAS" And Trim(UCase(CboSucursalConsulta.Text)) <> "TODOS" And Len(Trim(UCase(CboSucursalConsulta.Text))) >= 1 Then
            sSQL = sSQL & " And R.Id_sucursal = @Id_Sucursal"
        End If

        ' With the box unchecked, fully linked lines are hidden. For example, Pedida 10 with 4
        ' linked is listed, but Pedida 10 with 10 linked is dropped.
        If Not ChkReqRel.Checked Then
            sSQL = sSQL & " and D.Pedida  <> coalesce((R1.PedidaReq),0) "
        End If

        sSQL = sSQL & " order by d.Movimiento,d.renglon asc "

        ckComand = New SqlClient.SqlCommand(sSQL, Glb_cnnServer)
        ckComand.Parameters.AddWithValue("@Id_Empresa", "" & Glb_Id_Empresa)
        ' Added on every call; when no branch filter was appended, the query simply never refers
        ' to it.
        ckComand.Parameters.AddWithValue("@Id_Sucursal", Trim(CboSucursalConsulta.Text))
        ckReader = ckComand.ExecuteReader()

        iCont = 0

        Cursor = Cursors.WaitCursor

        GridArtiReq.Rows.Clear()

        Dim vsObj As String

        vsObj = ""

        Barra.Value = 0

        If ckReader.HasRows Then

            While ckReader.Read

                ' Maximum is kept one step ahead before Value is raised, so Value never goes past
                ' Maximum, which would throw.
                Barra.Value = iCont

                vsObj = "" '>> Imagen

                ' The first cell is the selection column, left empty. The remaining values follow
                ' the grid's column order.
                GridArtiReq.Rows.Add(Trim(vsObj), Trim(ckReader("Movimiento")), Trim(ckReader("renglon")), Trim(ckReader("articulo")), Trim(ckReader("Concepto")), _
                                     ckReader("Pedida"), ckReader("ArtRelacionados"), Trim(ckReader("id_sucursal")), Format(ckReader("Fecha"), "dd/MM/yyyy"), _
                                     Trim(ckReader("FolioCaso")), Trim(ckReader("MovimientoTaller")), Trim(ckReader("Solicita")))

                '>> Checa los movimientos que ya estan 100 % relacionados..
                If ckReader("Pedida") = ckReader("ArtRelacionados") Then
                    ' A green row is fully linked; the CellClick handler on this grid refuses to
                    ' mark it.
                    GridArtiReq.Rows(GridArtiReq.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                End If

                iCont = iCont + 1
                Barra.Maximum = Barra.Value + 1
                Barra.Value = Barra.Value + 1

            End While
        End If

        Cursor = Cursors.Default

        ckReader.Close()
        ckReader = Nothing

        Exit Sub

' Any runtime error jumps here. It restores the cursor, closes the reader if it was opened and
' shows the error text, leaving the grid as filled so far.
L0:
        Cursor = Cursors.Default
        If Not ckReader Is Nothing Then ckReader.Close()
        ckReader = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
    End Sub

    Private Sub FrmRel_OC_Requisicion_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged

        ' Errors from resizing the group boxes are ignored so that resizing never stops the form.
        On Error Resume Next

        gpBoxOC.Width = Me.Width / 2
        gpBoxReq.Width = Me.Width / 2

    End Sub

    ''' <summary>
    ''' Toggles the "--&gt;&gt;" mark only for clicks in the ColSelReq column. Several requisition
    ''' rows can be marked at once.
    ''' </summary>
    Private Sub GridArtiReq_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridArtiReq.CellClick

        Dim dCantidadPedida, dCantidadRel As Decimal

        If GridArtiReq.Rows.Count > 0 Then
            If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                dCantidadPedida = GridArtiReq.Rows(e.RowIndex).Cells("Pedida").Value
                dCantidadRel = GridArtiReq.Rows(e.RowIndex).Cells("Relacionada").Value
                If GridArtiReq.Columns.Item(e.ColumnIndex).Name.ToUpper.Trim = "COLSELREQ" Then
                    ' CurrentCell is the clicked cell at this point. An empty value means the row
                    ' is being marked, and any text means it is being unmarked.
                    If GridArtiReq.CurrentCell.Value.ToString.Trim = "" Then
                        '>>> EL USUARIO ESTA SELECCIONANDO   
                        If dCantidadRel <> dCantidadPedida Then
                            GridArtiReq.CurrentRow.DefaultCellStyle.BackColor = Color.Yellow
                            GridArtiReq.CurrentRow.DefaultCellStyle.ForeColor = Color.Blue
                            GridArtiReq.CurrentCell.Value = "-->>"

                        End If

                    Else
                        '>>> EL USUAIO ESTA DES-SELECCIONANDO
                        GridArtiReq.CurrentRow.DefaultCellStyle.BackColor = Color.White
                        GridArtiReq.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
                        GridArtiReq.CurrentCell.Value = ""
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the supplier and order fields, the batch table and the order grid.
    ''' </summary>
    Private Sub Reset()
        TxtNombreProveedor.Text = ""
        TxtConcepto.Text = ""
        TxtProovedor.Text = ""
        txtOC.Text = ""

        dtDetalleTemp.Rows.Clear()

        GridArtOC.Rows.Clear()
    End Sub

    Private Sub FrmRel_OC_Requisicion_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Must run before any relate, because btnRelacionar fills dtDetalleTemp by column name.
        CrearDtDetalleRel()

        Call pubRellenarCboSucursales(CboSucursalConsulta, Glb_Id_Empresa, {Glb_GrupoUsuario, True, ""})
        Call CargaUsuarios(CboSolicitaConsulta, True, "Id")
        If CboSolicitaConsulta.Items.Count > 0 Then
            CboSolicitaConsulta.SelectedValue = 0
        End If

        CboEstatusConsulta.SelectedIndex = 0
        CboSucursalConsulta.SelectedIndex = 0
    End Sub

    Private Sub BtnBuscarProveedor_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscarProveedor.Click
        On Error Resume Next

        ' The modal dialog leaves its choice in Glb_Proveedor. Errors are ignored, so a failed
        ' lookup leaves the fields as they were.
        frmSelProveedor.ShowDialog()
        TxtProovedor.Text = Glb_Proveedor
        TxtNombreProveedor.Text = TraeProveedor(Trim(TxtProovedor.Text), "", "PROVEEDOR")
        TxtProovedor.Focus()
    End Sub

    Private Sub TxtProovedor_LostFocus(sender As Object, e As System.EventArgs) Handles TxtProovedor.LostFocus

        On Error Resume Next
        ' Non-numeric text clears both supplier fields before any lookup is made.
        If IsNumeric(TxtProovedor.Text) = False Then
            TxtProovedor.Text = ""
            TxtNombreProveedor.Text = ""
            Exit Sub
        End If


        TxtNombreProveedor.Text = TraeProveedor(Trim(TxtProovedor.Text), "", "PROVEEDOR")
        ' Glb_EstatusProveedor is read right after the lookup. Any status whose first four letters
        ' are not NORM rejects the supplier and clears the fields.
        If Mid(UCase(Trim(Glb_EstatusProveedor)), 1, 4) <> "NORM" Then
            Beep()
            MsgBox("El Proveedor : " & Trim(TxtProovedor.Text) & " - " & Trim(TxtNombreProveedor.Text) & _
                  " No Presenta un Estatus NORMAL", MsgBoxStyle.Critical, "Proveedor no Valido")
            TxtProovedor.Text = ""
            TxtNombreProveedor.Text = ""
            TxtProovedor.Focus()
        End If

    End Sub

    Private Sub btnBuscaOC_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscaOC.Click
        ' Val gives 0 for empty or non-numeric text, so an order search needs a supplier first.
        If Val(TxtProovedor.Text.Trim) <= 0 Then
            MsgBox("Debes especificar el Proveedor para mostrar las OC pendientes de recepcionar", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' The dialog gets the supplier and the branch text. On return, an empty sOC_Sel means no
        ' order was chosen and the current grid stays.
        frmSelOC_SinRequisicion.TxtProovedor.Text = TxtProovedor.Text
        frmSelOC_SinRequisicion.TxtNombreProveedor.Text = TxtNombreProveedor.Text
        frmSelOC_SinRequisicion.Txt_Id_Sucursal.Text = CboSucursalConsulta.Text

        frmSelOC_SinRequisicion.ShowDialog()

        If sOC_Sel.Trim.Length > 0 Then
            txtOC.Text = sOC_Sel
            TxtConcepto.Text = sConcepto_OC_Sel
            ' The reloaded grid holds no mark, so no line of the last order stays held.
            iRowSelOC = -1

            RellenaGridDetallePedidos(sOC_Sel)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only after the whole reader has been copied into the grid. The error path
    ''' leaves the initial False.
    ''' </summary>
    Public Function RellenaGridDetallePedidos(Pedido As String) As Boolean
        Dim iCont As Integer
        On Error GoTo L0

        Dim sSql As String

        Dim ckComand As SqlClient.SqlCommand
        Dim ckReader As SqlClient.SqlDataReader

        RellenaGridDetallePedidos = False

        Dim viObj As String

        sSql = ""

        ' PendRelacionar is computed from totals and linked quantity; for example, 20 ordered with
        ' 12 already linked leaves 8.
        sSql = sSql & " Select Pedido,articulo,Renglon,Descripcion,ArtTotales,ArtRecepcionados,ArtSinRecepcionar,ArtRelacionados, ArtTotales-ArtRelacionados as PendRelacionar"
        sSql = sSql & " From ("

        sSql = sSql & " Select d.Pedido,D.articulo,d.Renglon,d.Descripcion,d.pedida as ArtTotales,d.recibida as ArtRecepcionados,d.cantpendiente as ArtSinRecepcionar,"
        ' The linked total is summed per order, article and renglon of RelOC_Requisicion, and is 0
        ' when a line has no links.
        sSql = sSql & " coalesce((select sum(Cantidad) From RelOC_Requisicion R Where  D.pedido =R.Pedido and D.articulo =r.ArticuloOC and D.renglon=r.renglonOc),0) as ArtRelacionados"
        sSql = sSql & " from pedidosdet d  "
        sSql = sSql & " where d.id_empresa=@Id_Empresa "
        sSql = sSql & " and d.pedido =@Pedido"
        sSql = sSql & " ) X"


        GridArtOC.Rows.Clear()

        viObj = ""

        iCont = 0

        Cursor = Cursors.WaitCursor

        GridArtOC.Rows.Clear()
        Barra.Maximum = 100
        Barra.Value = 0

        ckComand = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        ckComand.Parameters.AddWithValue("@Pedido", "" & Pedido)
        ckComand.Parameters.AddWithValue("@Id_Empresa", "" & Glb_Id_Empresa)
        ckReader = ckComand.ExecuteReader()

        If ckReader.HasRows Then
            Cursor = Cursors.WaitCursor

            While ckReader.Read

                GridArtOC.Rows.Add(viObj, Trim(ckReader("Pedido")), Trim(ckReader("articulo")), Trim(ckReader("Renglon")), Trim(ckReader("Descripcion")), Trim(ckReader("ArtTotales")), Trim(ckReader("ArtRecepcionados")), Val(ckReader("ArtSinRecepcionar")), Val(ckReader("ArtRelacionados")), Val(ckReader("PendRelacionar")))

                iCont = iCont + 1
                If iCont > Barra.Maximum Then Barra.Maximum = iCont
                Barra.Value = iCont
            End While

        End If

        Barra.Value = Barra.Maximum
        Cursor = Cursors.Default

        ckReader.Close()
        ckReader = Nothing
        GridArtOC.Focus()

        RellenaGridDetallePedidos = True
        Exit Function

L0:
        Cursor = Cursors.Default
        If Not ckReader Is Nothing Then ckReader.Close()
        ckReader = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGridDetalleOC )")
    End Function

    Private Sub txtOC_LostFocus(sender As Object, e As System.EventArgs) Handles txtOC.LostFocus

        If Val(TxtProovedor.Text.Trim) <= 0 Then
            MsgBox("Debes especificar el Proveedor para mostrar las OC pendientes de recepcionar", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' Only text whose Val is above 0 loads an order. sOC_Sel is updated so the reload after
        ' relating uses the typed order.
        If Val(txtOC.Text.Trim) > 0 Then
            If txtOC.Text.Trim.Length > 0 Then
                sOC_Sel = txtOC.Text.Trim
                RellenaGridDetallePedidos(sOC_Sel)
            End If

        End If

    End Sub

    ''' <summary>
    ''' At most one order line is held at a time; clicks on other rows are ignored until the held
    ''' one is unmarked.
    ''' </summary>
    Private Sub GridArtOC_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridArtOC.CellClick


        If GridArtOC.Rows.Count > 0 AndAlso e.ColumnIndex >= 0 Then

            ' The click is acted on only when no line is held (-1), or when it is the row already
            ' held.
            If iRowSelOC < 0 OrElse e.RowIndex = iRowSelOC Then 'No Selecciono ningun renglon o esta seleccionando el mismo renglon nuevamente(DesSeleccion)
                If GridArtOC.Columns.Item(e.ColumnIndex).Name.ToUpper.Trim = "COLSELPEDIDO" Then
                    If GridArtOC.CurrentCell.Value.ToString.Trim = "" Then
                        '>>> EL USUARIO ESTA SELECCIONANDO   
                        GridArtOC.CurrentRow.DefaultCellStyle.BackColor = Color.Yellow
                        GridArtOC.CurrentRow.DefaultCellStyle.ForeColor = Color.Blue
                        GridArtOC.CurrentCell.Value = "-->>"
                        iRowSelOC = e.RowIndex
                        ' These three keys are what every batch row will carry; the grid index
                        ' alone is not used for the database.
                        iRowRenOC = GridArtOC.Rows(e.RowIndex).Cells("RenglonOC").Value
                        sRowArtOC = GridArtOC.Rows(e.RowIndex).Cells("ArticuloOC").Value
                        sRowPedidoOC = GridArtOC.Rows(e.RowIndex).Cells("PedidoOC").Value


                    Else
                        '>>> EL USUAIO ESTA DES-SELECCIONANDO
                        GridArtOC.CurrentRow.DefaultCellStyle.BackColor = Color.White
                        GridArtOC.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
                        GridArtOC.CurrentCell.Value = ""
                        ' Unmarking releases the hold, so another order row can be picked.
                        iRowSelOC = -1
                        iRowRenOC = -1
                        sRowArtOC = ""
                        sRowPedidoOC = ""
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub CmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub btnRelacionar_Click(sender As System.Object, e As System.EventArgs) Handles btnRelacionar.Click

        Dim Fila As DataGridViewRow


        If GridArtiReq.Rows.Count < 0 Then
            MsgBox("No ahi datos de Requisiciones ", MsgBoxStyle.Exclamation, "Atencion")
            Exit Sub
        End If


        If GridArtOC.Rows.Count < 0 Then
            MsgBox("No ahi datos de Pedido de Compra ", MsgBoxStyle.Exclamation, "Atencion")
            Exit Sub
        End If

        ' A held order line is required; the requisition marks alone are not enough.
        If iRowSelOC < 0 Then
            MsgBox("No ahi Pedido de Compra para Relacionar", MsgBoxStyle.Exclamation, "Atencion")
            Exit Sub
        End If

        dtDetalleTemp.Rows.Clear()

        ' Every marked requisition row becomes one batch row paired with the same held order line.
        ' For example, three marked rows give three rows with equal Pedido, ArticuloOC and
        ' RenglonOC.
        For Each Fila In GridArtiReq.Rows

            If Fila.Cells("ColSelReq").Value = "-->>" Then
                RowTemDetalle = dtDetalleTemp.NewRow
                RowTemDetalle("Requisicion") = Trim(Fila.Cells("Requisicion").Value)
                RowTemDetalle("Articulo") = Trim(Fila.Cells("ArticuloReq").Value)
                RowTemDetalle("Renglon") = Fila.Cells("RenglonReq").Value
                RowTemDetalle("Pedido") = Trim(sRowPedidoOC)
                RowTemDetalle("ArticuloOC") = Trim(sRowArtOC)
                RowTemDetalle("RenglonOC") = iRowRenOC
                dtDetalleTemp.Rows.Add(RowTemDetalle)

            End If
        Next

        ' With no requisition row marked, nothing is sent and no message is shown.
        If dtDetalleTemp.Rows.Count > 0 Then

            Dim MensajeOperacion(4) As String

            If SP_RelacionarRequisicion_OC(dtDetalleTemp) Then

                ' After a stored batch, the hold is released and both grids are reloaded, so the
                ' new linked totals show and all marks are gone.
                iRowSelOC = -1
                iRowRenOC = -1
                sRowArtOC = ""
                sRowPedidoOC = ""

                RellenaGridRequisiciones()
                RellenaGridDetallePedidos(sOC_Sel)

                MsgBox("Los Movimientos han sido Relacionados Satisfactoriamente ", MsgBoxStyle.Information, "Relacion Requisiciones- Orden Compra")

            Else

                ' On failure, marks and the held line stay in place, so the user can correct and
                ' relate again.
                MsgBox("Los Movimientos no se han Vinculado Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Relacion Requisiciones- Orden Compra")

            End If
            Cursor = Cursors.Default
        End If
    End Sub


    Private Sub GridArtiReq_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridArtiReq.CellContentClick

    End Sub
End Class
