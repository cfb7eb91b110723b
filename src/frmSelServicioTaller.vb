''' <summary>
''' Workshop-service picker. The caller may put an employee id in txtId_Empleado to see only that
''' mechanic's services; after ShowDialog it reads sPedidoServicioTaller (the service movement) and
''' sInfoServicioTaller (its concept and client), "" when nothing was chosen.
''' </summary>
Public Class frmSelServicioTaller

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub frmSelServicioTaller_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        sPedidoServicioTaller = ""
        sInfoServicioTaller = ""
        TxtFiltro.Text = ""
        RellenaGrid()
        TxtFiltro.Focus()
    End Sub

    Private Sub RellenaGrid()
        Dim Sql As String = "SELECT R.Movimiento, R.FechaRecepcion, R.TipoServicio, R.Concepto, Coalesce(C.Nombre,'') AS Cliente, R.Estatus" &
                            " FROM RecepcionMaquinaria R LEFT JOIN Maquinaria M ON M.Id_Maquinaria = R.Id_Maquinaria" &
                            " LEFT JOIN Clientes C ON C.Id_Cliente = M.Id_Cliente" &
                            " WHERE R.Estatus <> 'CANCELADO' AND (R.Movimiento LIKE @p0 OR R.Concepto LIKE @p0 OR C.Nombre LIKE @p0)"
        If IsNumeric(txtId_Empleado.Text) Then Sql &= " AND R.id_Empleado = @p1"
        Grid.Rows.Clear()
        For Each Renglon As DataRow In LeeTablaParam(Sql & " ORDER BY R.FechaRecepcion DESC", "%" & Trim(TxtFiltro.Text) & "%", Val(txtId_Empleado.Text)).Rows
            Grid.Rows.Add(Trim(Renglon("Movimiento")), Format(Renglon("FechaRecepcion"), "dd/MM/yyyy"), Trim(Renglon("TipoServicio")),
                          Trim(Renglon("Concepto")), Trim(Renglon("Cliente")), Trim(Renglon("Estatus")))
        Next
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Grid.CurrentRow IsNot Nothing Then
            sPedidoServicioTaller = Grid.CurrentRow.Cells("ColMovimiento").Value
            sInfoServicioTaller = Grid.CurrentRow.Cells("ColConcepto").Value & " / " & Grid.CurrentRow.Cells("ColCliente").Value
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex >= 0 Then CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Close()
    End Sub
End Class
