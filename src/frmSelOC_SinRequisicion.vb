''' <summary>
''' Picker of the supplier's purchase orders that came from no requisition (of the branch in
''' Txt_Id_Sucursal unless TODAS): the chosen order is handed back in sOC_Sel and its concept in
''' sConcepto_OC_Sel (sOC_Sel is "" if none).
''' </summary>
Public Class frmSelOC_SinRequisicion

    Private Sub frmSelOC_SinRequisicion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sOC_Sel = ""
        sConcepto_OC_Sel = ""
        Dim sSql As String = "SELECT Pedido, Fecha, Concepto, Id_Sucursal FROM Pedidos WHERE Formato = 'ORDEN' AND Proveedor = @p0" & _
                             " AND Requisicion = '' AND Estatus <> 'CANCELADO'"
        If UCase(Trim(Txt_Id_Sucursal.Text)) <> "TODAS" And Trim(Txt_Id_Sucursal.Text) <> "" Then
            sSql = sSql & " AND Id_Sucursal = @p1"
        End If
        Grid.DataSource = LeeTablaParam(sSql & " ORDER BY Fecha, Pedido", Val(TxtProovedor.Text), Trim(Txt_Id_Sucursal.Text))
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click, Grid.CellDoubleClick
        If Grid.CurrentRow Is Nothing Then Exit Sub
        sOC_Sel = Grid.CurrentRow.Cells("Pedido").Value.ToString
        sConcepto_OC_Sel = Grid.CurrentRow.Cells("Concepto").Value.ToString
        Me.Close()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.Close()
    End Sub
End Class
