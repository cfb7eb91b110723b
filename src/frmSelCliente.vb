''' <summary>
''' Client picker. After ShowDialog the callers read Glb_IdCliente, Glb_NombreCliente and
''' Glb_EstatusCliente; they are "" when nothing was chosen.
''' </summary>
Public Class frmSelCliente

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub frmSelCliente_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form hides; this guard limits the reset to showing.
        If Not Visible Then Exit Sub
        ' Cleared first, so Cancelar or closing the window leaves them "".
        Glb_IdCliente = ""
        Glb_NombreCliente = ""
        Glb_EstatusCliente = ""
        TxtFiltro.Text = ""
        RellenaGrid()
        TxtFiltro.Focus()
    End Sub

    Private Sub RellenaGrid()
        Dim Sql As String = "SELECT Id_Cliente, Nombre, RFC, Ciudad, Estatus FROM Clientes"
        ' The pattern is the filter wrapped in %, so it matches anywhere in the id, name or RFC:
        ' "ab" finds "Tabasco".
        If Trim(TxtFiltro.Text) <> "" Then Sql &= " WHERE Id_Cliente LIKE @p0 OR Nombre LIKE @p0 OR RFC LIKE @p0"
        Grid.Rows.Clear()
        For Each Renglon As DataRow In LeeTablaParam(Sql & " ORDER BY Nombre", "%" & Trim(TxtFiltro.Text) & "%").Rows
            Grid.Rows.Add(Trim(Renglon("Id_Cliente")), Trim(Renglon("Nombre")), Trim(Renglon("RFC")), Trim(Renglon("Ciudad")), Trim(Renglon("Estatus")))
        Next
        ' Selecting the top row lets Aceptar take the best match without a click.
        If Grid.Rows.Count > 0 Then Grid.CurrentCell = Grid.Rows(0).Cells(0)
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' With an empty grid Aceptar still returns OK, with the values left "".
        If Grid.CurrentRow IsNot Nothing Then
            Glb_IdCliente = Grid.CurrentRow.Cells("ColId_Cliente").Value
            Glb_NombreCliente = Grid.CurrentRow.Cells("ColNombre").Value
            Glb_EstatusCliente = Grid.CurrentRow.Cells("ColEstatus").Value
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' The clicked row becomes current first, because CmdAceptar reads CurrentRow.
        Grid.CurrentCell = Grid.Rows(e.RowIndex).Cells(0)
        CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Close()
    End Sub
End Class
