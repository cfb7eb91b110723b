<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrarLlamadaCaso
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbTipoLlamada = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbContacto = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtObservaciones = New System.Windows.Forms.TextBox()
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
        Me.Label9.Location = New System.Drawing.Point(12, 193)
        Me.Label9.Size = New System.Drawing.Size(95, 16)
        Me.Label9.Text = "Tipo :"
        Me.CmbTipoLlamada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoLlamada.Items.AddRange(New Object() {"LLAMADA SALIENTE", "LLAMADA ENTRANTE"})
        Me.CmbTipoLlamada.Location = New System.Drawing.Point(110, 190)
        Me.CmbTipoLlamada.Name = "CmbTipoLlamada"
        Me.CmbTipoLlamada.Size = New System.Drawing.Size(180, 21)
        Me.Label10.Location = New System.Drawing.Point(310, 193)
        Me.Label10.Size = New System.Drawing.Size(55, 16)
        Me.Label10.Text = "Fecha :"
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(370, 190)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(160, 20)
        Me.Label11.Location = New System.Drawing.Point(12, 221)
        Me.Label11.Size = New System.Drawing.Size(95, 16)
        Me.Label11.Text = "Contacto :"
        Me.CmbContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContacto.Location = New System.Drawing.Point(110, 218)
        Me.CmbContacto.Name = "CmbContacto"
        Me.CmbContacto.Size = New System.Drawing.Size(420, 21)
        Me.Label12.Location = New System.Drawing.Point(12, 249)
        Me.Label12.Size = New System.Drawing.Size(95, 16)
        Me.Label12.Text = "Observaciones :"
        Me.TxtObservaciones.Location = New System.Drawing.Point(110, 246)
        Me.TxtObservaciones.MaxLength = 250
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(420, 80)
        Me.cmdAceptar.Location = New System.Drawing.Point(330, 340)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(95, 28)
        Me.cmdAceptar.Text = "Aceptar"
        Me.CmdSalir.Location = New System.Drawing.Point(435, 340)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(95, 28)
        Me.CmdSalir.Text = "Salir"
        '
        'frmRegistrarLlamadaCaso
        '
        Me.ClientSize = New System.Drawing.Size(545, 380)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtFolioCaso, Me.Label2, Me.lblEstatusCaso, Me.Label3, Me.txtIdCliente, Me.TxtNombreCliente, Me.Label4, Me.lblMovimiento, Me.Label5, Me.lblEstatusServicio, Me.Label6, Me.txtNMecanicoR, Me.Label7, Me.txtMaquinaria, Me.Label8, Me.txtConceptoServicio, Me.Label9, Me.CmbTipoLlamada, Me.Label10, Me.DpFecha, Me.Label11, Me.CmbContacto, Me.Label12, Me.TxtObservaciones, Me.cmdAceptar, Me.CmdSalir})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrarLlamadaCaso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registrar Llamada del Caso"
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
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbTipoLlamada As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbContacto As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
End Class
