<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelServicioTaller
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblFiltro = New System.Windows.Forms.Label()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblEmpleado = New System.Windows.Forms.Label()
        Me.txtId_Empleado = New System.Windows.Forms.TextBox()
        Me.PnlBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblFiltro
        '
        Me.LblFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblFiltro.Name = "LblFiltro"
        Me.LblFiltro.Size = New System.Drawing.Size(600, 18)
        Me.LblFiltro.Text = "Buscar (servicio, concepto o cliente):"
        '
        'TxtFiltro
        '
        Me.TxtFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.TabIndex = 0
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMovimiento, Me.ColFecha, Me.ColTipoServicio, Me.ColConcepto, Me.ColCliente, Me.ColEstatus})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.TabIndex = 1
        '
        'ColMovimiento
        '
        Me.ColMovimiento.HeaderText = "Servicio"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.Width = 100
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Recepcion"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 80
        '
        'ColTipoServicio
        '
        Me.ColTipoServicio.HeaderText = "Tipo"
        Me.ColTipoServicio.Name = "ColTipoServicio"
        Me.ColTipoServicio.Width = 90
        '
        'ColConcepto
        '
        Me.ColConcepto.HeaderText = "Concepto"
        Me.ColConcepto.Name = "ColConcepto"
        Me.ColConcepto.Width = 200
        '
        'ColCliente
        '
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.Width = 180
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 80
        '
        'LblEmpleado
        '
        Me.LblEmpleado.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblEmpleado.Name = "LblEmpleado"
        Me.LblEmpleado.Size = New System.Drawing.Size(600, 18)
        Me.LblEmpleado.Text = "Servicios del empleado (Id):"
        '
        'txtId_Empleado
        '
        Me.txtId_Empleado.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtId_Empleado.Name = "txtId_Empleado"
        Me.txtId_Empleado.ReadOnly = True
        Me.txtId_Empleado.TabStop = False
        '
        'PnlBotones
        '
        Me.PnlBotones.Controls.Add(Me.CmdCancelar)
        Me.PnlBotones.Controls.Add(Me.CmdAceptar)
        Me.PnlBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBotones.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.PnlBotones.Name = "PnlBotones"
        Me.PnlBotones.Size = New System.Drawing.Size(600, 34)
        '
        'CmdCancelar
        '
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(90, 26)
        Me.CmdCancelar.TabIndex = 3
        Me.CmdCancelar.Text = "Cancelar"
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(90, 26)
        Me.CmdAceptar.TabIndex = 2
        Me.CmdAceptar.Text = "Aceptar"
        '
        'frmSelServicioTaller
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.TxtFiltro)
        Me.Controls.Add(Me.LblFiltro)
        Me.Controls.Add(Me.txtId_Empleado)
        Me.Controls.Add(Me.LblEmpleado)
        Me.Controls.Add(Me.PnlBotones)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelServicioTaller"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecciona el Servicio de Taller"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFiltro As System.Windows.Forms.Label
    Friend WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblEmpleado As System.Windows.Forms.Label
    Friend WithEvents txtId_Empleado As System.Windows.Forms.TextBox
    Friend WithEvents PnlBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
End Class
