<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrarComentarioCaso
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFolioCaso = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblEstatusCaso = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIdCliente = New System.Windows.Forms.TextBox()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblEstatusServicio = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNMecanicoR = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtConceptoServicio = New System.Windows.Forms.TextBox()
        Me.FrameEstatus = New System.Windows.Forms.GroupBox()
        Me.OptServicio = New System.Windows.Forms.RadioButton()
        Me.OptDetenido = New System.Windows.Forms.RadioButton()
        Me.OptCancelado = New System.Windows.Forms.RadioButton()
        Me.OptPintura = New System.Windows.Forms.RadioButton()
        Me.OptFinalizado = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbAsignar = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtComentario = New System.Windows.Forms.TextBox()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.Text = "Caso :"
        Me.txtFolioCaso.Location = New System.Drawing.Point(110, 12)
        Me.txtFolioCaso.Name = "txtFolioCaso"
        Me.txtFolioCaso.ReadOnly = True
        Me.txtFolioCaso.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Location = New System.Drawing.Point(220, 15)
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.Text = "Estatus Caso :"
        Me.lblEstatusCaso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEstatusCaso.Location = New System.Drawing.Point(320, 12)
        Me.lblEstatusCaso.Name = "lblEstatusCaso"
        Me.lblEstatusCaso.Size = New System.Drawing.Size(210, 20)
        Me.Label3.Location = New System.Drawing.Point(12, 43)
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.Text = "Cliente :"
        Me.txtIdCliente.Location = New System.Drawing.Point(110, 40)
        Me.txtIdCliente.Name = "txtIdCliente"
        Me.txtIdCliente.ReadOnly = True
        Me.txtIdCliente.Size = New System.Drawing.Size(80, 20)
        Me.TxtNombreCliente.Location = New System.Drawing.Point(195, 40)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.Size = New System.Drawing.Size(335, 20)
        Me.Label4.Location = New System.Drawing.Point(12, 71)
        Me.Label4.Size = New System.Drawing.Size(95, 16)
        Me.Label4.Text = "Servicio :"
        Me.lblMovimiento.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMovimiento.Location = New System.Drawing.Point(110, 68)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(120, 20)
        Me.Label5.Location = New System.Drawing.Point(250, 71)
        Me.Label5.Size = New System.Drawing.Size(105, 16)
        Me.Label5.Text = "Estatus Servicio :"
        Me.lblEstatusServicio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEstatusServicio.Location = New System.Drawing.Point(360, 68)
        Me.lblEstatusServicio.Name = "lblEstatusServicio"
        Me.lblEstatusServicio.Size = New System.Drawing.Size(170, 20)
        Me.Label6.Location = New System.Drawing.Point(12, 99)
        Me.Label6.Size = New System.Drawing.Size(95, 16)
        Me.Label6.Text = "Mecanico :"
        Me.txtNMecanicoR.Location = New System.Drawing.Point(110, 96)
        Me.txtNMecanicoR.Name = "txtNMecanicoR"
        Me.txtNMecanicoR.ReadOnly = True
        Me.txtNMecanicoR.Size = New System.Drawing.Size(420, 20)
        Me.Label7.Location = New System.Drawing.Point(12, 127)
        Me.Label7.Size = New System.Drawing.Size(95, 16)
        Me.Label7.Text = "Maquinaria :"
        Me.txtMaquinaria.Location = New System.Drawing.Point(110, 124)
        Me.txtMaquinaria.Name = "txtMaquinaria"
        Me.txtMaquinaria.ReadOnly = True
        Me.txtMaquinaria.Size = New System.Drawing.Size(420, 20)
        Me.Label8.Location = New System.Drawing.Point(12, 155)
        Me.Label8.Size = New System.Drawing.Size(95, 16)
        Me.Label8.Text = "Concepto :"
        Me.txtConceptoServicio.Location = New System.Drawing.Point(110, 152)
        Me.txtConceptoServicio.Name = "txtConceptoServicio"
        Me.txtConceptoServicio.ReadOnly = True
        Me.txtConceptoServicio.Size = New System.Drawing.Size(420, 20)
        Me.FrameEstatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.OptServicio, Me.OptDetenido, Me.OptCancelado, Me.OptPintura, Me.OptFinalizado})
        Me.FrameEstatus.Location = New System.Drawing.Point(12, 180)
        Me.FrameEstatus.Name = "FrameEstatus"
        Me.FrameEstatus.Size = New System.Drawing.Size(518, 45)
        Me.FrameEstatus.Text = "Cambiar Estatus del Servicio"
        Me.OptServicio.Location = New System.Drawing.Point(10, 18)
        Me.OptServicio.Name = "OptServicio"
        Me.OptServicio.Size = New System.Drawing.Size(95, 20)
        Me.OptServicio.Text = "SERVICIO"
        Me.OptDetenido.Location = New System.Drawing.Point(110, 18)
        Me.OptDetenido.Name = "OptDetenido"
        Me.OptDetenido.Size = New System.Drawing.Size(95, 20)
        Me.OptDetenido.Text = "DETENIDO"
        Me.OptCancelado.Location = New System.Drawing.Point(210, 18)
        Me.OptCancelado.Name = "OptCancelado"
        Me.OptCancelado.Size = New System.Drawing.Size(95, 20)
        Me.OptCancelado.Text = "CANCELADO"
        Me.OptPintura.Location = New System.Drawing.Point(310, 18)
        Me.OptPintura.Name = "OptPintura"
        Me.OptPintura.Size = New System.Drawing.Size(95, 20)
        Me.OptPintura.Text = "PINTURA"
        Me.OptFinalizado.Location = New System.Drawing.Point(410, 18)
        Me.OptFinalizado.Name = "OptFinalizado"
        Me.OptFinalizado.Size = New System.Drawing.Size(100, 20)
        Me.OptFinalizado.Text = "FINALIZADO"
        Me.OptFinalizado.Visible = False
        Me.Label9.Location = New System.Drawing.Point(12, 238)
        Me.Label9.Size = New System.Drawing.Size(95, 16)
        Me.Label9.Text = "Reasignar a :"
        Me.CmbAsignar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAsignar.Location = New System.Drawing.Point(110, 235)
        Me.CmbAsignar.Name = "CmbAsignar"
        Me.CmbAsignar.Size = New System.Drawing.Size(420, 21)
        Me.Label10.Location = New System.Drawing.Point(12, 266)
        Me.Label10.Size = New System.Drawing.Size(95, 16)
        Me.Label10.Text = "Comentario :"
        Me.TxtComentario.Location = New System.Drawing.Point(110, 263)
        Me.TxtComentario.MaxLength = 250
        Me.TxtComentario.Multiline = True
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.Size = New System.Drawing.Size(420, 65)
        Me.cmdAceptar.Location = New System.Drawing.Point(330, 340)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(95, 28)
        Me.cmdAceptar.Text = "Aceptar"
        Me.CmdSalir.Location = New System.Drawing.Point(435, 340)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(95, 28)
        Me.CmdSalir.Text = "Salir"
        '
        'frmRegistrarComentarioCaso
        '
        Me.ClientSize = New System.Drawing.Size(545, 380)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtFolioCaso, Me.Label2, Me.lblEstatusCaso, Me.Label3, Me.txtIdCliente, Me.TxtNombreCliente, Me.Label4, Me.lblMovimiento, Me.Label5, Me.lblEstatusServicio, Me.Label6, Me.txtNMecanicoR, Me.Label7, Me.txtMaquinaria, Me.Label8, Me.txtConceptoServicio, Me.FrameEstatus, Me.Label9, Me.CmbAsignar, Me.Label10, Me.TxtComentario, Me.cmdAceptar, Me.CmdSalir})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrarComentarioCaso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registrar Comentario del Caso"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFolioCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblEstatusCaso As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIdCliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblMovimiento As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblEstatusServicio As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNMecanicoR As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtConceptoServicio As System.Windows.Forms.TextBox
    Friend WithEvents FrameEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents OptServicio As System.Windows.Forms.RadioButton
    Friend WithEvents OptDetenido As System.Windows.Forms.RadioButton
    Friend WithEvents OptCancelado As System.Windows.Forms.RadioButton
    Friend WithEvents OptPintura As System.Windows.Forms.RadioButton
    Friend WithEvents OptFinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbAsignar As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtComentario As System.Windows.Forms.TextBox
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
End Class
