<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelCasoServicio
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtId_Cliente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTipoCaso = New System.Windows.Forms.ComboBox()
        Me.chkOptCasos = New System.Windows.Forms.CheckBox()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColCaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAsunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.FrameOpciones.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.Label1)
        Me.FrameOpciones.Controls.Add(Me.txtId_Cliente)
        Me.FrameOpciones.Controls.Add(Me.Label2)
        Me.FrameOpciones.Controls.Add(Me.cmbTipoCaso)
        Me.FrameOpciones.Controls.Add(Me.chkOptCasos)
        Me.FrameOpciones.Controls.Add(Me.CmdRefrescar)
        Me.FrameOpciones.Location = New System.Drawing.Point(8, 4)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(868, 56)
        Me.FrameOpciones.TabIndex = 0
        Me.FrameOpciones.TabStop = False
        Me.FrameOpciones.Text = "Casos"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cliente"
        '
        'txtId_Cliente
        '
        Me.txtId_Cliente.Location = New System.Drawing.Point(60, 20)
        Me.txtId_Cliente.MaxLength = 6
        Me.txtId_Cliente.Name = "txtId_Cliente"
        Me.txtId_Cliente.Size = New System.Drawing.Size(70, 21)
        Me.txtId_Cliente.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(145, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tipo"
        '
        'cmbTipoCaso
        '
        Me.cmbTipoCaso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCaso.FormattingEnabled = True
        Me.cmbTipoCaso.Items.AddRange(New Object() {"SERVICIO TALLER", "SERVICIO CAMPO", "PROBLEMA", "INFORMACION"})
        Me.cmbTipoCaso.Location = New System.Drawing.Point(185, 20)
        Me.cmbTipoCaso.Name = "cmbTipoCaso"
        Me.cmbTipoCaso.Size = New System.Drawing.Size(160, 21)
        Me.cmbTipoCaso.TabIndex = 3
        '
        'chkOptCasos
        '
        Me.chkOptCasos.Location = New System.Drawing.Point(360, 20)
        Me.chkOptCasos.Name = "chkOptCasos"
        Me.chkOptCasos.Size = New System.Drawing.Size(250, 21)
        Me.chkOptCasos.TabIndex = 4
        Me.chkOptCasos.Text = "Incluir casos cancelados y finalizados"
        Me.chkOptCasos.UseVisualStyleBackColor = True
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.Location = New System.Drawing.Point(760, 14)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(100, 32)
        Me.CmdRefrescar.TabIndex = 5
        Me.CmdRefrescar.Text = "Refrescar"
        Me.CmdRefrescar.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCaso, Me.ColFecha, Me.ColId_Cliente, Me.ColCliente, Me.ColAsunto, Me.ColServicio, Me.ColPedidoMO, Me.ColEstatus})
        Me.Grid.Location = New System.Drawing.Point(8, 66)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(868, 330)
        Me.Grid.TabIndex = 1
        '
        'ColCaso
        '
        Me.ColCaso.HeaderText = "Caso"
        Me.ColCaso.Name = "ColCaso"
        Me.ColCaso.Width = 60
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 80
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.HeaderText = "Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 60
        '
        'ColCliente
        '
        Me.ColCliente.HeaderText = "Nombre Cliente"
        Me.ColCliente.Name = "ColCliente"
        Me.ColCliente.Width = 160
        '
        'ColAsunto
        '
        Me.ColAsunto.HeaderText = "Asunto"
        Me.ColAsunto.Name = "ColAsunto"
        Me.ColAsunto.Width = 220
        '
        'ColServicio
        '
        Me.ColServicio.HeaderText = "Servicio Taller"
        Me.ColServicio.Name = "ColServicio"
        Me.ColServicio.Width = 100
        '
        'ColPedidoMO
        '
        Me.ColPedidoMO.HeaderText = "Pedido MO"
        Me.ColPedidoMO.Name = "ColPedidoMO"
        Me.ColPedidoMO.Width = 100
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 80
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(670, 404)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(100, 32)
        Me.CmdAceptar.TabIndex = 2
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Location = New System.Drawing.Point(776, 404)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(100, 32)
        Me.CmdCancelar.TabIndex = 3
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'frmSelCasoServicio
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(884, 444)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelCasoServicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecciona el Caso"
        Me.FrameOpciones.ResumeLayout(False)
        Me.FrameOpciones.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoCaso As System.Windows.Forms.ComboBox
    Friend WithEvents chkOptCasos As System.Windows.Forms.CheckBox
    Friend WithEvents CmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColCaso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAsunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColServicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPedidoMO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
End Class
