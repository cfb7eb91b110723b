<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelMaquinaria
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
        Me.LblCliente = New System.Windows.Forms.Label()
        Me.TxtId_cliente = New System.Windows.Forms.TextBox()
        Me.LblFiltro = New System.Windows.Forms.Label()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColId_Maquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMaquinaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblCliente
        '
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(600, 18)
        Me.LblCliente.Text = "Cliente:"
        '
        'TxtId_cliente
        '
        Me.TxtId_cliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.TxtId_cliente.Name = "TxtId_cliente"
        Me.TxtId_cliente.ReadOnly = True
        Me.TxtId_cliente.TabStop = False
        '
        'LblFiltro
        '
        Me.LblFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblFiltro.Name = "LblFiltro"
        Me.LblFiltro.Size = New System.Drawing.Size(600, 18)
        Me.LblFiltro.Text = "Buscar (serie, marca, modelo o tipo):"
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Maquinaria, Me.ColSerie, Me.ColMarca, Me.ColModelo, Me.ColTipoMaquinaria})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.TabIndex = 1
        '
        'ColId_Maquinaria
        '
        Me.ColId_Maquinaria.HeaderText = "Id"
        Me.ColId_Maquinaria.Name = "ColId_Maquinaria"
        Me.ColId_Maquinaria.Width = 50
        '
        'ColSerie
        '
        Me.ColSerie.HeaderText = "Serie"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.Width = 150
        '
        'ColMarca
        '
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        '
        'ColModelo
        '
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        '
        'ColTipoMaquinaria
        '
        Me.ColTipoMaquinaria.HeaderText = "Tipo"
        Me.ColTipoMaquinaria.Name = "ColTipoMaquinaria"
        Me.ColTipoMaquinaria.Width = 130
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
        'frmSelMaquinaria
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.TxtFiltro)
        Me.Controls.Add(Me.LblFiltro)
        Me.Controls.Add(Me.TxtId_cliente)
        Me.Controls.Add(Me.LblCliente)
        Me.Controls.Add(Me.PnlBotones)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelMaquinaria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selecciona la Maquinaria"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCliente As System.Windows.Forms.Label
    Friend WithEvents TxtId_cliente As System.Windows.Forms.TextBox
    Friend WithEvents LblFiltro As System.Windows.Forms.Label
    Friend WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColId_Maquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
End Class
