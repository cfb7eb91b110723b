''' <summary>
''' Machine picker, listing the active machines of the client the caller puts in TxtId_cliente
''' (all of them when it is blank). After ShowDialog the callers read iId_MaquinariaSel, sMarca,
''' sModelo, sSerieMaquinaria and sTipoMaquinaria; they are 0 and "" when nothing was chosen.
''' </summary>
Public Class frmSelMaquinaria

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub frmSelMaquinaria_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged; only a showing resets the results and
        ' reloads.
        If Not Visible Then Exit Sub
        iId_MaquinariaSel = 0
        sMarca = ""
        sModelo = ""
        sSerieMaquinaria = ""
        sTipoMaquinaria = ""
        TxtFiltro.Text = ""
        ' Clearing TxtFiltro reloads through TextChanged only when it held text, so this call
        ' covers a filter that was already empty.
        RellenaGrid()
        TxtFiltro.Focus()
    End Sub

    Private Sub RellenaGrid()
        ' Id_Maquinaria 0 and machines with Estatus other than 1 are never listed.
        Dim Sql As String = "SELECT M.Id_Maquinaria, M.Serie, M2.Marca, M3.Modelo, T.TipoMaquinaria FROM Maquinaria M" &
                            " INNER JOIN Marcas M2 ON M2.Id_Marca = M.Id_Marca" &
                            " INNER JOIN ModeloMaquinaria M3 ON M3.Id_Modelo = M.Id_Modelo" &
                            " INNER JOIN TipoMaquinaria T ON T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria" &
                            " WHERE M.Id_Maquinaria <> 0 AND M.Estatus = 1"
        If Trim(TxtId_cliente.Text) <> "" Then Sql &= " AND M.Id_Cliente = @p0"
        ' The filter is wrapped in wildcards, so "CAT" becomes "%CAT%" and matches it anywhere in
        ' the series, brand, model or type.
        If Trim(TxtFiltro.Text) <> "" Then Sql &= " AND (M.Serie LIKE @p1 OR M2.Marca LIKE @p1 OR M3.Modelo LIKE @p1 OR T.TipoMaquinaria LIKE @p1)"
        ' Rows are added one by one instead of bound, so the previous rows must be removed first.
        Grid.Rows.Clear()
        For Each Renglon As DataRow In LeeTablaParam(Sql & " ORDER BY M.Id_Maquinaria", Trim(TxtId_cliente.Text), "%" & Trim(TxtFiltro.Text) & "%").Rows
            Grid.Rows.Add(Renglon("Id_Maquinaria"), Trim(Renglon("Serie")), Trim(Renglon("Marca")), Trim(Renglon("Modelo")), Trim(Renglon("TipoMaquinaria")))
        Next
        ' Makes the top row current, so Aceptar without a click picks the first machine.
        If Grid.Rows.Count > 0 Then Grid.CurrentCell = Grid.Rows(0).Cells(0)
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Grid.CurrentRow IsNot Nothing Then
            iId_MaquinariaSel = Grid.CurrentRow.Cells("ColId_Maquinaria").Value
            sSerieMaquinaria = Grid.CurrentRow.Cells("ColSerie").Value
            sMarca = Grid.CurrentRow.Cells("ColMarca").Value
            sModelo = Grid.CurrentRow.Cells("ColModelo").Value
            sTipoMaquinaria = Grid.CurrentRow.Cells("ColTipoMaquinaria").Value
        End If
        ' OK is returned even with an empty list; the results then stay 0 and "", so callers must
        ' check iId_MaquinariaSel.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Makes the double-clicked row current before accepting, so that row is the one read.
        Grid.CurrentCell = Grid.Rows(e.RowIndex).Cells(0)
        CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' Cancelling leaves the values reset when the form was shown.
        Close()
    End Sub
End Class
