<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCerrarCasoCRM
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
        Me.txtIdCliente = New System.Windows.Forms.TextBox()
        Me.txtId_Genera = New System.Windows.Forms.TextBox()
        Me.txtGeneraCaso = New System.Windows.Forms.TextBox()
        Me.FrameEstatus = New System.Windows.Forms.GroupBox()
        Me.OptActivo = New System.Windows.Forms.RadioButton()
        Me.OptDetenido = New System.Windows.Forms.RadioButton()
        Me.OptCancelado = New System.Windows.Forms.RadioButton()
        Me.OptRechazado = New System.Windows.Forms.RadioButton()
        Me.OptFinalizado = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNuevoEstatus = New System.Windows.Forms.TextBox()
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
        Me.Label2.Location = New System.Drawing.Point(210, 15)
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.Text = "Cliente :"
        Me.txtIdCliente.Location = New System.Drawing.Point(275, 12)
        Me.txtIdCliente.Name = "txtIdCliente"
        Me.txtIdCliente.ReadOnly = True
        Me.txtIdCliente.Size = New System.Drawing.Size(80, 20)
        ' the creator of the case, as the callers hand it over
        Me.txtId_Genera.Name = "txtId_Genera"
        Me.txtId_Genera.Visible = False
        Me.txtGeneraCaso.Name = "txtGeneraCaso"
        Me.txtGeneraCaso.Visible = False
        Me.FrameEstatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.OptActivo, Me.OptDetenido, Me.OptCancelado, Me.OptRechazado, Me.OptFinalizado})
        Me.FrameEstatus.Location = New System.Drawing.Point(12, 45)
        Me.FrameEstatus.Name = "FrameEstatus"
        Me.FrameEstatus.Size = New System.Drawing.Size(520, 45)
        Me.FrameEstatus.Text = "Nuevo Estatus del Caso"
        Me.OptActivo.Location = New System.Drawing.Point(10, 18)
        Me.OptActivo.Name = "OptActivo"
        Me.OptActivo.Size = New System.Drawing.Size(95, 20)
        Me.OptActivo.Text = "ACTIVO"
        Me.OptDetenido.Location = New System.Drawing.Point(110, 18)
        Me.OptDetenido.Name = "OptDetenido"
        Me.OptDetenido.Size = New System.Drawing.Size(95, 20)
        Me.OptDetenido.Text = "DETENIDO"
        Me.OptCancelado.Location = New System.Drawing.Point(210, 18)
        Me.OptCancelado.Name = "OptCancelado"
        Me.OptCancelado.Size = New System.Drawing.Size(95, 20)
        Me.OptCancelado.Text = "CANCELADO"
        Me.OptRechazado.Location = New System.Drawing.Point(310, 18)
        Me.OptRechazado.Name = "OptRechazado"
        Me.OptRechazado.Size = New System.Drawing.Size(95, 20)
        Me.OptRechazado.Text = "RECHAZADO"
        Me.OptFinalizado.Location = New System.Drawing.Point(410, 18)
        Me.OptFinalizado.Name = "OptFinalizado"
        Me.OptFinalizado.Size = New System.Drawing.Size(100, 20)
        Me.OptFinalizado.Text = "FINALIZADO"
        Me.Label3.Location = New System.Drawing.Point(12, 105)
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.Text = "Nuevo Estatus :"
        Me.txtNuevoEstatus.Location = New System.Drawing.Point(110, 102)
        Me.txtNuevoEstatus.Name = "txtNuevoEstatus"
        Me.txtNuevoEstatus.ReadOnly = True
        Me.txtNuevoEstatus.Size = New System.Drawing.Size(160, 20)
        Me.cmdAceptar.Location = New System.Drawing.Point(332, 135)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(95, 28)
        Me.cmdAceptar.Text = "Aceptar"
        Me.CmdSalir.Location = New System.Drawing.Point(437, 135)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(95, 28)
        Me.CmdSalir.Text = "Salir"
        '
        'frmCerrarCasoCRM
        '
        Me.ClientSize = New System.Drawing.Size(545, 175)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtFolioCaso, Me.Label2, Me.txtIdCliente, Me.txtId_Genera, Me.txtGeneraCaso, Me.FrameEstatus, Me.Label3, Me.txtNuevoEstatus, Me.cmdAceptar, Me.CmdSalir})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCerrarCasoCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Estatus del Caso CRM"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFolioCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIdCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Genera As System.Windows.Forms.TextBox
    Friend WithEvents txtGeneraCaso As System.Windows.Forms.TextBox
    Friend WithEvents FrameEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents OptActivo As System.Windows.Forms.RadioButton
    Friend WithEvents OptDetenido As System.Windows.Forms.RadioButton
    Friend WithEvents OptCancelado As System.Windows.Forms.RadioButton
    Friend WithEvents OptRechazado As System.Windows.Forms.RadioButton
    Friend WithEvents OptFinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNuevoEstatus As System.Windows.Forms.TextBox
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
End Class
