Imports System.Data.SqlClient

''' <summary>
''' The article lines of a parts order of a workshop service (PedidosTallerDet). FrmServicioTaller
''' fills TxtPedido, TxtFormato, txtId_Cliente, TxtSucursal (the branch whose stock and prices
''' apply), TxtArticulo (the line's article) and the caption, and leaves the mode in
''' FrmServicioTaller.AccionArticulosPedidoSDet: 1 adds a line, 2 changes its quantity, 3 only
''' shows it, 4 removes it (the line stays, as ELIMINADO). Each change also recounts the order's
''' totals, which the orders grid shows.
''' </summary>
Public Class FrmPedidoArticulosTaller

    ''' <summary>
    ''' Mode copied from FrmServicioTaller when the form loads; it sets up the controls and picks
    ''' the statement GuardaRenglon runs.
    ''' </summary>
    Private Accion As Integer
    ''' <summary>
    ''' Line number of the order line; TraerRenglon sets it in modes 2 to 4, and in mode 1
    ''' GuardaRenglon sets it to the highest line number plus one.
    ''' </summary>
    Private Renglon As Integer
    ''' <summary>
    ''' Unit values of the current article, with Iva as a percent. A new line takes them from the
    ''' branch's stock row; an existing line takes its stored values.
    ''' </summary>
    Private Costo, PrecioVenta, Iva As Decimal
    ''' <summary>
    ''' True while the combo is bound, so the SelectedIndexChanged that binding raises does not load
    ''' an article.
    ''' </summary>
    Private Cargando As Boolean

    Private Sub FrmPedidoArticulosTaller_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Accion = FrmServicioTaller.AccionArticulosPedidoSDet
        ' Binding the DataSource raises SelectedIndexChanged, which Cargando makes the handler
        ' ignore.
        Cargando = True
        CboArticulos.DisplayMember = "Nombre"
        CboArticulos.ValueMember = "Articulo"
        CboArticulos.DataSource = LeeTablaParam("Select Articulo, Nombre From alm.Articulos Where Estatus = 'ACTIVO' Order By Nombre")
        ' No article is preselected, so TxtArticulo is not overwritten by the first item in the
        ' list.
        CboArticulos.SelectedIndex = -1
        Cargando = False
        If Accion = 1 Then
            TxtCantidad.Text = "1"
            ' In add mode, the article the caller passed is loaded straight away.
            If Len(Trim(TxtArticulo.Text)) > 0 Then TraerArticulo(TxtArticulo.Text)
        Else
            ' The line is the one of the article the caller gives.
            TxtArticulo.ReadOnly = True
            CboArticulos.Enabled = False
            ' The quantity can be edited only in mode 2; modes 3 and 4 show the stored quantity.
            TxtCantidad.ReadOnly = (Accion <> 2)
            If Not TraerRenglon() Then
                MsgBox("El Articulo " & Trim(TxtArticulo.Text) & " no se encuentra en el Pedido " & Trim(TxtPedido.Text), MsgBoxStyle.Information, "Articulo Incorrecto")
                ' When the line is missing, Accept stays enabled only in mode 3, where it just
                ' closes. In modes 2 and 4 nothing can be saved against an unknown Renglon.
                CmdAceptar.Enabled = (Accion = 3)
            End If
        End If
        ' When only viewing, Accept (which closes) is the only button left.
        If Accion = 3 Then CmdCancelar.Visible = False
        If Accion = 4 Then CmdAceptar.Text = "&Quitar"
    End Sub

    ''' <summary>
    ''' Shows the article's name, tax and, for the order's branch, its stock, cost and price. False
    ''' (and the fields cleared) when the article does not exist.
    ''' </summary>
    Private Function TraerArticulo(ByVal Articulo As String) As Boolean
        ' The left join still finds an active article that has no stock row for the branch, and
        ' gives it zero stock, cost and price.
        Dim Dt As DataTable = LeeTablaParam("Select A.Articulo, A.Nombre, A.IVA, Coalesce(E.Existencia, 0) As Existencia, Coalesce(E.Costo, 0) As Costo," &
                                            " Coalesce(E.PrecioVenta, 0) As PrecioVenta From alm.Articulos A" &
                                            " Left Join alm.Existencias E On E.Articulo = A.Articulo And E.Id_Sucursal = @p1" &
                                            " Where A.Articulo = @p0 And A.Estatus = 'ACTIVO'", Trim(Articulo), Trim(TxtSucursal.Text))
        ' Resetting the unit values makes MuestraImportes show zeros. The empty description is
        ' what CmdAceptar later checks to reject the article.
        If Dt.Rows.Count = 0 Then
            TxtDescripcion.Text = ""
            TxtExistencia.Text = ""
            Costo = 0 : PrecioVenta = 0 : Iva = 0
            MuestraImportes()
            Return False
        End If
        With Dt.Rows(0)
            ' TxtArticulo is rewritten with the stored code, trimmed.
            TxtArticulo.Text = Trim(.Item("Articulo"))
            TxtDescripcion.Text = Trim(.Item("Nombre"))
            TxtExistencia.Text = FormatNumber(.Item("Existencia"), 2)
            Costo = .Item("Costo")
            PrecioVenta = .Item("PrecioVenta")
            Iva = .Item("IVA")
        End With
        MuestraImportes()
        Return True
    End Function

    ''' <summary>
    ''' Reads the order's line of the article in TxtArticulo (a removed or cancelled line only when
    ''' the article has no other). False when the order has no line of it.
    ''' </summary>
    Private Function TraerRenglon() As Boolean
        Dim Dt As DataTable = LeeTablaParam("Select Top 1 D.Renglon, D.Articulo, D.Descripcion, D.Costo, D.PrecioVenta, D.Iva, D.Pedida," &
                                            " Coalesce(E.Existencia, 0) As Existencia From PedidosTallerDet D" &
                                            " Left Join alm.Existencias E On E.Articulo = D.Articulo And E.Id_Sucursal = @p2" &
                                            " Where D.Pedido = @p0 And D.Articulo = @p1" &
                                            " Order By Case When D.Estatus In ('CANCELADO', 'ELIMINADO') Then 1 Else 0 End, D.Renglon",
                                            Trim(TxtPedido.Text), Trim(TxtArticulo.Text), Trim(TxtSucursal.Text))
        ' No line of this article in the order; Load reports it and limits the buttons.
        If Dt.Rows.Count = 0 Then Return False
        With Dt.Rows(0)
            Renglon = .Item("Renglon")
            TxtDescripcion.Text = Trim(.Item("Descripcion"))
            TxtExistencia.Text = FormatNumber(.Item("Existencia"), 2)
            Costo = .Item("Costo")
            PrecioVenta = .Item("PrecioVenta")
            Iva = .Item("Iva")
            ' Shows up to four decimals without trailing zeros, so 2.5000 becomes "2.5". Setting
            ' the text also raises TextChanged, which recomputes the amounts.
            TxtCantidad.Text = CDec(.Item("Pedida")).ToString("0.####")
        End With
        MuestraImportes()
        Return True
    End Function

    Private Sub MuestraImportes()
        TxtCosto.Text = FormatNumber(Costo, 2)
        TxtPrecioVenta.Text = FormatNumber(PrecioVenta, 2)
        TxtIva.Text = FormatNumber(Iva, 2)
        ' Val reads the leading number and gives 0 for empty text. With quantity 3, price 10.50
        ' and Iva 16, the importe is 31.50, the tax 5.04 and the total shown 36.54.
        Dim Importe As Decimal = Math.Round(CDec(Val(TxtCantidad.Text)) * PrecioVenta, 2)
        TxtImporte.Text = FormatNumber(Importe + Math.Round(Importe * Iva / 100, 2), 2)
    End Sub

    Private Sub TxtArticulo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArticulo.Leave
        ' Only in add mode; in the other modes TxtArticulo is read-only.
        If Accion = 1 And Len(Trim(TxtArticulo.Text)) > 0 Then TraerArticulo(TxtArticulo.Text)
    End Sub

    Private Sub CboArticulos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboArticulos.SelectedIndexChanged
        ' SelectedValue holds the Articulo code, because ValueMember is set to that column in
        ' Load.
        If Cargando Or Accion <> 1 Or CboArticulos.SelectedIndex < 0 Then Exit Sub
        TraerArticulo(CStr(CboArticulos.SelectedValue))
    End Sub

    Private Sub TxtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCantidad.TextChanged
        MuestraImportes()
    End Sub

    Private Sub TxtCantidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCantidad.KeyPress
        ' Only digits, the dot and control keys such as backspace reach the text.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> "." And Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Accion = 3 Then
            Close()
            Exit Sub
        End If
        ' Re-reading the article makes the saved name, cost, price and tax match the code in
        ' TxtArticulo at the moment of saving, whichever control changed it last.
        If Accion = 1 Then TraerArticulo(TxtArticulo.Text)
        ' An empty description means TraerArticulo found no active article.
        If Len(Trim(TxtDescripcion.Text)) <= 0 Then
            MsgBox("El Articulo especificado no existe, verifica la informacion", MsgBoxStyle.Information, "Articulo Incorrecto")
            Exit Sub
        End If
        ' This check also applies in mode 4, where the quantity is the stored one.
        If Val(TxtCantidad.Text) <= 0 Then
            MsgBox("La Cantidad debe ser mayor a cero, verifica la informacion", MsgBoxStyle.Information, "Cantidad Incorrecta")
            Exit Sub
        End If
        If Accion = 4 Then
            If MsgBox("Deseas Quitar el Articulo " & Trim(TxtArticulo.Text) & " del Pedido " & Trim(TxtPedido.Text), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Quitar Articulo") = MsgBoxResult.No Then Exit Sub
        End If
        ' The form closes with OK only when the save succeeds; on failure it stays open with its
        ' values.
        If GuardaRenglon() Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Adds, changes or removes the line and recounts the order's totals from its live lines, in
    ''' one transaction. Amounts: importe = quantity x cost (or price), its tax at the article's
    ''' rate, and the subtotal with the tax.
    ''' </summary>
    Private Function GuardaRenglon() As Boolean
        ' Starts as Nothing so the Catch can tell whether a transaction was started.
        Dim Trans As SqlTransaction = Nothing
        Try
            Dim Cantidad As Decimal = CDec(Val(TxtCantidad.Text))
            ' Each amount is rounded to two decimals on its own. With quantity 2, cost 7.255 and
            ' Iva 16, the importe is 14.51, the tax 2.32 and the subtotal 16.83.
            Dim ImporteCosto As Decimal = Math.Round(Cantidad * Costo, 2)
            Dim ImportePrecioVenta As Decimal = Math.Round(Cantidad * PrecioVenta, 2)
            Dim ImpIvaCosto As Decimal = Math.Round(ImporteCosto * Iva / 100, 2)
            Dim ImpIvaPrecioVenta As Decimal = Math.Round(ImportePrecioVenta * Iva / 100, 2)
            Glb_cnnServer.Dispose()
            Trans = Glb_cnnServer.BeginTransaction
            ' One command first reads the next line number, then gets the remaining parameters and
            ' is reused for the line statement and for the order recount.
            Dim Cmd As New SqlCommand("Select Coalesce(Max(Renglon), 0) + 1 From PedidosTallerDet Where Pedido = @Pedido", Glb_cnnServer)
            Cmd.Transaction = Trans
            Cmd.Parameters.AddWithValue("@Pedido", Trim(TxtPedido.Text))
            If Accion = 1 Then Renglon = CInt(Cmd.ExecuteScalar())
            Cmd.Parameters.AddWithValue("@Renglon", Renglon)
            Cmd.Parameters.AddWithValue("@Articulo", Trim(TxtArticulo.Text))
            Cmd.Parameters.AddWithValue("@Descripcion", Trim(TxtDescripcion.Text))
            Cmd.Parameters.AddWithValue("@Costo", Costo)
            Cmd.Parameters.AddWithValue("@PrecioVenta", PrecioVenta)
            Cmd.Parameters.AddWithValue("@Iva", Iva)
            Cmd.Parameters.AddWithValue("@Cantidad", Cantidad)
            Cmd.Parameters.AddWithValue("@ImporteCosto", ImporteCosto)
            Cmd.Parameters.AddWithValue("@ImportePrecioVenta", ImportePrecioVenta)
            Cmd.Parameters.AddWithValue("@ImpIvaCosto", ImpIvaCosto)
            Cmd.Parameters.AddWithValue("@ImpIvaPrecioVenta", ImpIvaPrecioVenta)
            Cmd.Parameters.AddWithValue("@SubtotalCosto", ImporteCosto + ImpIvaCosto)
            Cmd.Parameters.AddWithValue("@SubtotalPrecioVenta", ImportePrecioVenta + ImpIvaPrecioVenta)
            Cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
            Select Case Accion
                Case 1
                    ' A new line starts in CAPTURA with nothing received or returned, so Pendiente
                    ' equals Pedida.
                    Cmd.CommandText = "Insert Into PedidosTallerDet (Pedido, Renglon, Articulo, Descripcion, Factura, Cotizacion, Estatus, Costo, PrecioVenta," &
                        " ImporteCosto, ImportePrecioVenta, Iva, ImpIvaCosto, ImpIvaPrecioVenta, SubtotalCosto, SubtotalPrecioVenta, Pedida, Recibida, Pendiente, Devuelta)" &
                        " Values (@Pedido, @Renglon, @Articulo, @Descripcion, '', '', 'CAPTURA', @Costo, @PrecioVenta, @ImporteCosto, @ImportePrecioVenta, @Iva," &
                        " @ImpIvaCosto, @ImpIvaPrecioVenta, @SubtotalCosto, @SubtotalPrecioVenta, @Cantidad, 0, @Cantidad, 0)"
                Case 2
                    ' Unit cost and price stay as stored; only the quantity, the pending amount
                    ' (ordered minus already received) and the amounts change.
                    Cmd.CommandText = "Update PedidosTallerDet Set Pedida = @Cantidad, Pendiente = @Cantidad - Recibida, ImporteCosto = @ImporteCosto," &
                        " ImportePrecioVenta = @ImportePrecioVenta, ImpIvaCosto = @ImpIvaCosto, ImpIvaPrecioVenta = @ImpIvaPrecioVenta," &
                        " SubtotalCosto = @SubtotalCosto, SubtotalPrecioVenta = @SubtotalPrecioVenta Where Pedido = @Pedido And Renglon = @Renglon"
                Case Else
                    ' Mode 4 only marks the line ELIMINADO. The row stays, so its number is still
                    ' counted by Max(Renglon) and is not given out again.
                    Cmd.CommandText = "Update PedidosTallerDet Set Estatus = 'ELIMINADO' Where Pedido = @Pedido And Renglon = @Renglon"
            End Select
            Cmd.ExecuteNonQuery()
            ' The fragment ends with the closing parenthesis of each subquery it completes.
            Dim Vivos As String = " From PedidosTallerDet D Where D.Pedido = @Pedido And D.Estatus Not In ('CANCELADO', 'ELIMINADO'))"
            ' Renglones counts every line, removed and cancelled ones included. The other totals
            ' add up only the live lines, and Coalesce gives 0 when there are none.
            Cmd.CommandText = "Update PedidosTaller Set Renglones = (Select Count(*) From PedidosTallerDet D Where D.Pedido = @Pedido)," &
                " Articulos = (Select Count(*)" & Vivos & ", Cantidad = (Select Coalesce(Sum(D.Pedida), 0)" & Vivos & "," &
                " SubtotalCosto = (Select Coalesce(Sum(D.ImporteCosto), 0)" & Vivos & ", SubtotalPrecioVenta = (Select Coalesce(Sum(D.ImportePrecioVenta), 0)" & Vivos & "," &
                " ImpuestosCosto = (Select Coalesce(Sum(D.ImpIvaCosto), 0)" & Vivos & ", ImpuestosVenta = (Select Coalesce(Sum(D.ImpIvaPrecioVenta), 0)" & Vivos & "," &
                " TotalCosto = (Select Coalesce(Sum(D.SubtotalCosto), 0)" & Vivos & ", TotalPrecioVenta = (Select Coalesce(Sum(D.SubtotalPrecioVenta), 0)" & Vivos & "," &
                " Fum = GETDATE(), Id_Usuario = @Usuario Where Pedido = @Pedido"
            Cmd.ExecuteNonQuery()
            ' Committing after both statements makes the line and the order totals change
            ' together.
            Trans.Commit()
            Return True
        Catch ex As Exception
            ' Undoes the line change and the recount alike, so the order keeps its previous
            ' totals.
            If Trans IsNot Nothing Then Trans.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( Articulos del Pedido )")
            Return False
        End Try
    End Function
End Class
