''' <summary>
''' Shows the photo the caller leaves in selImagen (Byte()) before ShowDialog; opened from the
''' machinery catalogue's "Ver Foto" column.
''' </summary>
Public Class FrmSelImagen
    Inherits System.Windows.Forms.Form
    Friend WithEvents PicImagen As PictureBox
    Friend WithEvents CmdCerrar As Button

    Public Sub New()
        PicImagen = New PictureBox With {.Name = "PicImagen", .Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        CmdCerrar = New Button With {.Name = "CmdCerrar", .Text = "&Cerrar", .Dock = DockStyle.Bottom, .Height = 30, .DialogResult = DialogResult.Cancel}
        Controls.Add(PicImagen)
        Controls.Add(CmdCerrar)
        CancelButton = CmdCerrar
        ClientSize = New Size(640, 480)
        StartPosition = FormStartPosition.CenterParent
        Text = "Foto de la Maquinaria"
    End Sub

    ' La instancia por omision se vuelve a mostrar con cada ShowDialog: la foto se toma cada vez que se hace visible.
    Private Sub FrmSelImagen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then PicImagen.Image = If(selImagen Is Nothing, Nothing, ByteArrayToImage(selImagen))
    End Sub
End Class
