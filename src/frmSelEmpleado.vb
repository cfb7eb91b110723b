''' <summary>
''' Employee picker. After ShowDialog the callers read iId_EmpleadoSel, sNombreEmpleadoSel and
''' sClave_EmpleadoSel; they are 0 and "" when nothing was chosen.
''' </summary>
Public Class frmSelEmpleado

    ' Opened as a default instance, the form is only hidden between uses: each show starts anew.
    Private Sub frmSelEmpleado_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on hiding, so the reset happens only when the form is shown.
        If Not Visible Then Exit Sub
        ' Reset before the list is read, so Cancelar or closing the window leaves 0 and "".
        iId_EmpleadoSel = 0
        sNombreEmpleadoSel = ""
        sClave_EmpleadoSel = ""
        TxtFiltro.Text = ""
        RellenaGrid()
        TxtFiltro.Focus()
    End Sub

    Private Sub RellenaGrid()
        Dim Sql As String = "SELECT Id_Empleado, Nombre, Clave, Puesto FROM Nom_Empleados"
        ' Without a filter there is no WHERE and every employee is listed; otherwise the text is
        ' wrapped in %, so it matches anywhere in the key, name or position.
        If Trim(TxtFiltro.Text) <> "" Then Sql &= " WHERE Clave LIKE @p0 OR Nombre LIKE @p0 OR Puesto LIKE @p0"
        Grid.Rows.Clear()
        For Each Renglon As DataRow In LeeTablaParam(Sql & " ORDER BY Nombre", "%" & Trim(TxtFiltro.Text) & "%").Rows
            ' Id_Empleado is added as it comes, while the text columns are trimmed.
            Grid.Rows.Add(Renglon("Id_Empleado"), Trim(Renglon("Nombre")), Trim(Renglon("Clave")), Trim(Renglon("Puesto")))
        Next
        ' The top row is selected, so Aceptar takes the first match without a click.
        If Grid.Rows.Count > 0 Then Grid.CurrentCell = Grid.Rows(0).Cells(0)
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' An empty list still closes with OK, leaving the id at 0.
        If Grid.CurrentRow IsNot Nothing Then
            iId_EmpleadoSel = Grid.CurrentRow.Cells("ColId_Empleado").Value
            sNombreEmpleadoSel = Grid.CurrentRow.Cells("ColNombre").Value
            sClave_EmpleadoSel = Grid.CurrentRow.Cells("ColClave").Value
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Makes the clicked row current before CmdAceptar reads CurrentRow; a header double-click
        ' (RowIndex -1) was already ignored.
        Grid.CurrentCell = Grid.Rows(e.RowIndex).Cells(0)
        CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Close()
    End Sub
End Class
