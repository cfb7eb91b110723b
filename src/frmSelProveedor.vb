''' <summary>
''' Supplier picker: the chosen supplier's code is handed back in Glb_Proveedor ("" if none).
''' </summary>
Public Class frmSelProveedor

    Private Sub frmSelProveedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs when the form is first shown, so the empty result is set then.
        Glb_Proveedor = ""
        RellenaGrid()
    End Sub

    Private Sub RellenaGrid()
        ' A blank filter becomes "%%" and lists every supplier, sorted by name.
        Grid.DataSource = LeeTablaParam("SELECT Proveedor, Nombre, Estatus FROM Proveedores WHERE Nombre LIKE @p0 ORDER BY Nombre", "%" & Trim(TxtFiltro.Text) & "%")
    End Sub

    Private Sub TxtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltro.TextChanged
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' A double-click also lands here, even on a header, and takes whichever row is current.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click, Grid.CellDoubleClick
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Glb_Proveedor = Grid.CurrentRow.Cells("Proveedor").Value.ToString
        Me.Close()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' Glb_Proveedor is left as it was.
        Me.Close()
    End Sub
End Class
