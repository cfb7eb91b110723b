''' <summary>
''' Article picker. The caller may put "HER" in txtBandera to see only tools (articles of a
''' department listed in Tablas as a 'tipoherramienta'); after ShowDialog it reads Glb_Articulo and
''' Glb_NombreArticulo, "" when nothing was chosen.
''' </summary>
Public Class FrmSelArtTaldedex

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub FrmSelArtTaldedex_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Glb_Articulo = ""
        Glb_NombreArticulo = ""
        TxtFiltro.Text = ""
        RellenaGrid()
        TxtFiltro.Focus()
    End Sub

    Private Sub RellenaGrid()
        Dim Sql As String = "SELECT A.Articulo, A.Nombre, A.Depto FROM alm.Articulos A" &
                            " WHERE A.Estatus = 'ACTIVO' AND (A.Articulo LIKE @p0 OR A.Nombre LIKE @p0)"
        If Trim(txtBandera.Text) = "HER" Then Sql &= " AND A.Depto IN (SELECT T.Campo1 FROM Tablas T WHERE T.Tabla = 'tipoherramienta')"
        Grid.Rows.Clear()
        For Each Renglon As DataRow In LeeTablaParam(Sql & " ORDER BY A.Nombre", "%" & Trim(TxtFiltro.Text) & "%").Rows
            Grid.Rows.Add(Trim(Renglon("Articulo")), Trim(Renglon("Nombre")), Trim(Renglon("Depto")))
        Next
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Grid.CurrentRow IsNot Nothing Then
            Glb_Articulo = Grid.CurrentRow.Cells("ColArticulo").Value
            Glb_NombreArticulo = Grid.CurrentRow.Cells("ColNombre").Value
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
