''' <summary>
''' Picker of the contracts in force. Aceptar leaves the contract in Glb_Contrato; "" when none was chosen.
''' </summary>
Public Class frmSelContrato
    Inherits System.Windows.Forms.Form

    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button

    ''' <summary>
    ''' Enter presses CmdAceptar and Esc presses CmdCancelar, which also sets DialogResult Cancel.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Location = New System.Drawing.Point(6, 6)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(648, 300)
        Me.Grid.TabIndex = 0
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(454, 314)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 28)
        Me.CmdAceptar.TabIndex = 1
        Me.CmdAceptar.Text = "&Aceptar"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.Location = New System.Drawing.Point(559, 314)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(95, 28)
        Me.CmdCancelar.TabIndex = 2
        Me.CmdCancelar.Text = "&Cancelar"
        '
        'frmSelContrato
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(660, 350)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelContrato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccionar Contrato"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Each time it is shown: nothing chosen yet, and the list of the contracts in force.
    ''' </summary>
    Private Sub frmSelContrato_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Glb_Contrato = ""
        ' Bound straight to the table, the grid's columns take the query's column names, which is
        ' why Aceptar reads Cells("Contrato").
        Grid.DataSource = LeeTablaParam("SELECT K.Contrato, C.Nombre AS Cliente, K.Descripcion, K.FechaInicio, K.FechaFin FROM Contratos K INNER JOIN Clientes C ON C.Id_Cliente = K.Id_Cliente WHERE K.Estatus = 'VIGENTE' ORDER BY K.Contrato")
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' With no row selected the click does nothing and the form stays open.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Glb_Contrato = Trim(Grid.CurrentRow.Cells("Contrato").Value.ToString)
        Me.Close()
    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        ' Double-clicking a header cell gives RowIndex -1 and is ignored.
        If e.RowIndex >= 0 Then CmdAceptar.PerformClick()
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.Close()
    End Sub
End Class
