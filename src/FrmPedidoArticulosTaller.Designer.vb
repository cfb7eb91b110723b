<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPedidoArticulosTaller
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
        Me.LblPedido = New System.Windows.Forms.Label()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.LblFormato = New System.Windows.Forms.Label()
        Me.TxtFormato = New System.Windows.Forms.TextBox()
        Me.LblCliente = New System.Windows.Forms.Label()
        Me.txtId_Cliente = New System.Windows.Forms.TextBox()
        Me.LblSucursal = New System.Windows.Forms.Label()
        Me.TxtSucursal = New System.Windows.Forms.TextBox()
        Me.LblArticulo = New System.Windows.Forms.Label()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.LblBusca = New System.Windows.Forms.Label()
        Me.CboArticulos = New System.Windows.Forms.ComboBox()
        Me.LblDescripcion = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.LblExistencia = New System.Windows.Forms.Label()
        Me.TxtExistencia = New System.Windows.Forms.TextBox()
        Me.LblIva = New System.Windows.Forms.Label()
        Me.TxtIva = New System.Windows.Forms.TextBox()
        Me.LblCosto = New System.Windows.Forms.Label()
        Me.TxtCosto = New System.Windows.Forms.TextBox()
        Me.LblPrecioVenta = New System.Windows.Forms.Label()
        Me.TxtPrecioVenta = New System.Windows.Forms.TextBox()
        Me.LblCantidad = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.LblImporte = New System.Windows.Forms.Label()
        Me.TxtImporte = New System.Windows.Forms.TextBox()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblPedido
        '
        Me.LblPedido.Location = New System.Drawing.Point(12, 15)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(90, 20)
        Me.LblPedido.Text = "Pedido:"
        '
        'TxtPedido
        '
        Me.TxtPedido.Location = New System.Drawing.Point(107, 12)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.ReadOnly = True
        Me.TxtPedido.TabStop = False
        Me.TxtPedido.Size = New System.Drawing.Size(130, 20)
        '
        'LblFormato
        '
        Me.LblFormato.Location = New System.Drawing.Point(290, 15)
        Me.LblFormato.Name = "LblFormato"
        Me.LblFormato.Size = New System.Drawing.Size(90, 20)
        Me.LblFormato.Text = "Tipo:"
        '
        'TxtFormato
        '
        Me.TxtFormato.Location = New System.Drawing.Point(385, 12)
        Me.TxtFormato.Name = "TxtFormato"
        Me.TxtFormato.ReadOnly = True
        Me.TxtFormato.TabStop = False
        Me.TxtFormato.Size = New System.Drawing.Size(110, 20)
        '
        'LblCliente
        '
        Me.LblCliente.Location = New System.Drawing.Point(12, 45)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(90, 20)
        Me.LblCliente.Text = "Cliente:"
        '
        'txtId_Cliente
        '
        Me.txtId_Cliente.Location = New System.Drawing.Point(107, 42)
        Me.txtId_Cliente.Name = "txtId_Cliente"
        Me.txtId_Cliente.ReadOnly = True
        Me.txtId_Cliente.TabStop = False
        Me.txtId_Cliente.Size = New System.Drawing.Size(130, 20)
        '
        'LblSucursal
        '
        Me.LblSucursal.Location = New System.Drawing.Point(290, 45)
        Me.LblSucursal.Name = "LblSucursal"
        Me.LblSucursal.Size = New System.Drawing.Size(90, 20)
        Me.LblSucursal.Text = "Sucursal:"
        '
        'TxtSucursal
        '
        Me.TxtSucursal.Location = New System.Drawing.Point(385, 42)
        Me.TxtSucursal.Name = "TxtSucursal"
        Me.TxtSucursal.ReadOnly = True
        Me.TxtSucursal.TabStop = False
        Me.TxtSucursal.Size = New System.Drawing.Size(110, 20)
        '
        'LblArticulo
        '
        Me.LblArticulo.Location = New System.Drawing.Point(12, 85)
        Me.LblArticulo.Name = "LblArticulo"
        Me.LblArticulo.Size = New System.Drawing.Size(90, 20)
        Me.LblArticulo.Text = "Articulo:"
        '
        'TxtArticulo
        '
        Me.TxtArticulo.Location = New System.Drawing.Point(107, 82)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.TabIndex = 0
        Me.TxtArticulo.Size = New System.Drawing.Size(130, 20)
        '
        'LblBusca
        '
        Me.LblBusca.Location = New System.Drawing.Point(290, 85)
        Me.LblBusca.Name = "LblBusca"
        Me.LblBusca.Size = New System.Drawing.Size(90, 20)
        Me.LblBusca.Text = "Buscar:"
        '
        'CboArticulos
        '
        Me.CboArticulos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboArticulos.Location = New System.Drawing.Point(385, 82)
        Me.CboArticulos.Name = "CboArticulos"
        Me.CboArticulos.TabIndex = 1
        Me.CboArticulos.Size = New System.Drawing.Size(230, 20)
        '
        'LblDescripcion
        '
        Me.LblDescripcion.Location = New System.Drawing.Point(12, 115)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(90, 20)
        Me.LblDescripcion.Text = "Descripcion:"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Location = New System.Drawing.Point(107, 112)
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.TabStop = False
        Me.TxtDescripcion.Size = New System.Drawing.Size(388, 20)
        '
        'LblExistencia
        '
        Me.LblExistencia.Location = New System.Drawing.Point(12, 145)
        Me.LblExistencia.Name = "LblExistencia"
        Me.LblExistencia.Size = New System.Drawing.Size(90, 20)
        Me.LblExistencia.Text = "Existencia:"
        '
        'TxtExistencia
        '
        Me.TxtExistencia.Location = New System.Drawing.Point(107, 142)
        Me.TxtExistencia.Name = "TxtExistencia"
        Me.TxtExistencia.ReadOnly = True
        Me.TxtExistencia.TabStop = False
        Me.TxtExistencia.Size = New System.Drawing.Size(130, 20)
        '
        'LblIva
        '
        Me.LblIva.Location = New System.Drawing.Point(290, 145)
        Me.LblIva.Name = "LblIva"
        Me.LblIva.Size = New System.Drawing.Size(90, 20)
        Me.LblIva.Text = "% IVA:"
        '
        'TxtIva
        '
        Me.TxtIva.Location = New System.Drawing.Point(385, 142)
        Me.TxtIva.Name = "TxtIva"
        Me.TxtIva.ReadOnly = True
        Me.TxtIva.TabStop = False
        Me.TxtIva.Size = New System.Drawing.Size(110, 20)
        '
        'LblCosto
        '
        Me.LblCosto.Location = New System.Drawing.Point(12, 175)
        Me.LblCosto.Name = "LblCosto"
        Me.LblCosto.Size = New System.Drawing.Size(90, 20)
        Me.LblCosto.Text = "Costo:"
        '
        'TxtCosto
        '
        Me.TxtCosto.Location = New System.Drawing.Point(107, 172)
        Me.TxtCosto.Name = "TxtCosto"
        Me.TxtCosto.ReadOnly = True
        Me.TxtCosto.TabStop = False
        Me.TxtCosto.Size = New System.Drawing.Size(130, 20)
        '
        'LblPrecioVenta
        '
        Me.LblPrecioVenta.Location = New System.Drawing.Point(290, 175)
        Me.LblPrecioVenta.Name = "LblPrecioVenta"
        Me.LblPrecioVenta.Size = New System.Drawing.Size(90, 20)
        Me.LblPrecioVenta.Text = "Precio Venta:"
        '
        'TxtPrecioVenta
        '
        Me.TxtPrecioVenta.Location = New System.Drawing.Point(385, 172)
        Me.TxtPrecioVenta.Name = "TxtPrecioVenta"
        Me.TxtPrecioVenta.ReadOnly = True
        Me.TxtPrecioVenta.TabStop = False
        Me.TxtPrecioVenta.Size = New System.Drawing.Size(110, 20)
        '
        'LblCantidad
        '
        Me.LblCantidad.Location = New System.Drawing.Point(12, 205)
        Me.LblCantidad.Name = "LblCantidad"
        Me.LblCantidad.Size = New System.Drawing.Size(90, 20)
        Me.LblCantidad.Text = "Cantidad:"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Location = New System.Drawing.Point(107, 202)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.TabIndex = 2
        Me.TxtCantidad.Size = New System.Drawing.Size(130, 20)
        '
        'LblImporte
        '
        Me.LblImporte.Location = New System.Drawing.Point(290, 205)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(90, 20)
        Me.LblImporte.Text = "Importe c/IVA:"
        '
        'TxtImporte
        '
        Me.TxtImporte.Location = New System.Drawing.Point(385, 202)
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.TabStop = False
        Me.TxtImporte.Size = New System.Drawing.Size(110, 20)
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(300, 240)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(100, 30)
        Me.CmdAceptar.TabIndex = 3
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Location = New System.Drawing.Point(410, 240)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(100, 30)
        Me.CmdCancelar.TabIndex = 4
        Me.CmdCancelar.Text = "&Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'FrmPedidoArticulosTaller
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(630, 285)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblPedido, Me.TxtPedido, Me.LblFormato, Me.TxtFormato, Me.LblCliente, Me.txtId_Cliente, Me.LblSucursal, Me.TxtSucursal, Me.LblArticulo, Me.TxtArticulo, Me.LblBusca, Me.CboArticulos, Me.LblDescripcion, Me.TxtDescripcion, Me.LblExistencia, Me.TxtExistencia, Me.LblIva, Me.TxtIva, Me.LblCosto, Me.TxtCosto, Me.LblPrecioVenta, Me.TxtPrecioVenta, Me.LblCantidad, Me.TxtCantidad, Me.LblImporte, Me.TxtImporte, Me.CmdAceptar, Me.CmdCancelar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPedidoArticulosTaller"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Articulos del Pedido de Servicio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblPedido As System.Windows.Forms.Label
    Friend WithEvents TxtPedido As System.Windows.Forms.TextBox
    Friend WithEvents LblFormato As System.Windows.Forms.Label
    Friend WithEvents TxtFormato As System.Windows.Forms.TextBox
    Friend WithEvents LblCliente As System.Windows.Forms.Label
    Friend WithEvents txtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents LblSucursal As System.Windows.Forms.Label
    Friend WithEvents TxtSucursal As System.Windows.Forms.TextBox
    Friend WithEvents LblArticulo As System.Windows.Forms.Label
    Friend WithEvents TxtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents LblBusca As System.Windows.Forms.Label
    Friend WithEvents CboArticulos As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescripcion As System.Windows.Forms.Label
    Friend WithEvents TxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents LblExistencia As System.Windows.Forms.Label
    Friend WithEvents TxtExistencia As System.Windows.Forms.TextBox
    Friend WithEvents LblIva As System.Windows.Forms.Label
    Friend WithEvents TxtIva As System.Windows.Forms.TextBox
    Friend WithEvents LblCosto As System.Windows.Forms.Label
    Friend WithEvents TxtCosto As System.Windows.Forms.TextBox
    Friend WithEvents LblPrecioVenta As System.Windows.Forms.Label
    Friend WithEvents TxtPrecioVenta As System.Windows.Forms.TextBox
    Friend WithEvents LblCantidad As System.Windows.Forms.Label
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents LblImporte As System.Windows.Forms.Label
    Friend WithEvents TxtImporte As System.Windows.Forms.TextBox
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
End Class
