<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscarPedido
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuscarPedido))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbEstatusSolicitud = New System.Windows.Forms.ComboBox()
        Me.cmbSucursal = New System.Windows.Forms.ComboBox()
        Me.cmbLimite = New System.Windows.Forms.ComboBox()
        Me.cmbNombreSolicita = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbEmpresa = New System.Windows.Forms.ComboBox()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabSolicitud = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColPedido = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLimitedeCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoDocto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombreProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSolicitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoBruto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoNeto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConfirmo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombreSolicitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameOpciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabSolicitud.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameOpciones
        '
        Me.FrameOpciones.Controls.Add(Me.CmdCancelar)
        Me.FrameOpciones.Controls.Add(Me.DpFechaFin)
        Me.FrameOpciones.Controls.Add(Me.DpFechaIni)
        Me.FrameOpciones.Controls.Add(Me.CmdAceptar)
        Me.FrameOpciones.Controls.Add(Me.Barra)
        Me.FrameOpciones.Controls.Add(Me.CmdRefrescar)
        Me.FrameOpciones.Controls.Add(Me.Label7)
        Me.FrameOpciones.Controls.Add(Me.cmbEstatusSolicitud)
        Me.FrameOpciones.Controls.Add(Me.cmbSucursal)
        Me.FrameOpciones.Controls.Add(Me.cmbLimite)
        Me.FrameOpciones.Controls.Add(Me.cmbNombreSolicita)
        Me.FrameOpciones.Controls.Add(Me.Label6)
        Me.FrameOpciones.Controls.Add(Me.Label5)
        Me.FrameOpciones.Controls.Add(Me.Label4)
        Me.FrameOpciones.Controls.Add(Me.Label2)
        Me.FrameOpciones.Controls.Add(Me.Label1)
        Me.FrameOpciones.Controls.Add(Me.cmbEmpresa)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(0, 302)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(784, 90)
        Me.FrameOpciones.TabIndex = 2
        Me.FrameOpciones.TabStop = False
        Me.FrameOpciones.Text = "Selecciona la Solicitud de Compra Para Ser Enviada"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.BackColor = System.Drawing.Color.White
        Me.CmdCancelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancelar.Image = CType(resources.GetObject("CmdCancelar.Image"), System.Drawing.Image)
        Me.CmdCancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancelar.Location = New System.Drawing.Point(682, 42)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(95, 40)
        Me.CmdCancelar.TabIndex = 210
        Me.CmdCancelar.Text = "&Cancelar"
        Me.CmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancelar.UseVisualStyleBackColor = False
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(682, 19)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(95, 20)
        Me.DpFechaFin.TabIndex = 209
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(584, 20)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(95, 20)
        Me.DpFechaIni.TabIndex = 208
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(584, 42)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(95, 40)
        Me.CmdAceptar.TabIndex = 207
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(9, 19)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(366, 21)
        Me.Barra.TabIndex = 1
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdRefrescar.Location = New System.Drawing.Point(488, 42)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(90, 40)
        Me.CmdRefrescar.TabIndex = 7
        Me.CmdRefrescar.Text = "&Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(581, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 204
        Me.Label7.Text = "Semana Del :"
        '
        'cmbEstatusSolicitud
        '
        Me.cmbEstatusSolicitud.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEstatusSolicitud.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEstatusSolicitud.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstatusSolicitud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstatusSolicitud.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEstatusSolicitud.FormattingEnabled = True
        Me.cmbEstatusSolicitud.Items.AddRange(New Object() {"TODAS", "PENDIENTE", "SI", "NO"})
        Me.cmbEstatusSolicitud.Location = New System.Drawing.Point(378, 61)
        Me.cmbEstatusSolicitud.Name = "cmbEstatusSolicitud"
        Me.cmbEstatusSolicitud.Size = New System.Drawing.Size(107, 21)
        Me.cmbEstatusSolicitud.TabIndex = 6
        '
        'cmbSucursal
        '
        Me.cmbSucursal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSucursal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSucursal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSucursal.FormattingEnabled = True
        Me.cmbSucursal.Items.AddRange(New Object() {"TODAS"})
        Me.cmbSucursal.Location = New System.Drawing.Point(121, 61)
        Me.cmbSucursal.Name = "cmbSucursal"
        Me.cmbSucursal.Size = New System.Drawing.Size(117, 21)
        Me.cmbSucursal.TabIndex = 3
        '
        'cmbLimite
        '
        Me.cmbLimite.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbLimite.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLimite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLimite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLimite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLimite.FormattingEnabled = True
        Me.cmbLimite.Items.AddRange(New Object() {"TODAS"})
        Me.cmbLimite.Location = New System.Drawing.Point(240, 61)
        Me.cmbLimite.Name = "cmbLimite"
        Me.cmbLimite.Size = New System.Drawing.Size(135, 21)
        Me.cmbLimite.TabIndex = 4
        '
        'cmbNombreSolicita
        '
        Me.cmbNombreSolicita.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbNombreSolicita.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNombreSolicita.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNombreSolicita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNombreSolicita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNombreSolicita.FormattingEnabled = True
        Me.cmbNombreSolicita.Items.AddRange(New Object() {"TODOS", "COMPRA", "ENTRADA", "SALIDA", "CONSUMO", "MANIOBRA"})
        Me.cmbNombreSolicita.Location = New System.Drawing.Point(378, 19)
        Me.cmbNombreSolicita.Name = "cmbNombreSolicita"
        Me.cmbNombreSolicita.Size = New System.Drawing.Size(200, 21)
        Me.cmbNombreSolicita.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(237, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Limite Compras :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(377, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 174
        Me.Label5.Text = "Persona que Solicita :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(375, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 173
        Me.Label4.Text = "Estatus :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(118, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "Sucursal :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "Empresa :"
        '
        'cmbEmpresa
        '
        Me.cmbEmpresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEmpresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEmpresa.FormattingEnabled = True
        Me.cmbEmpresa.Items.AddRange(New Object() {"TODAS"})
        Me.cmbEmpresa.Location = New System.Drawing.Point(9, 61)
        Me.cmbEmpresa.Name = "cmbEmpresa"
        Me.cmbEmpresa.Size = New System.Drawing.Size(110, 21)
        Me.cmbEmpresa.TabIndex = 2
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabSolicitud)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(784, 297)
        Me.SSTab.TabIndex = 3
        '
        'TabSolicitud
        '
        Me.TabSolicitud.Controls.Add(Me.Grid)
        Me.TabSolicitud.Location = New System.Drawing.Point(4, 22)
        Me.TabSolicitud.Name = "TabSolicitud"
        Me.TabSolicitud.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSolicitud.Size = New System.Drawing.Size(776, 271)
        Me.TabSolicitud.TabIndex = 0
        Me.TabSolicitud.Text = "Seleccionar la solicitud de compra"
        Me.TabSolicitud.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColPedido, Me.ColFecha, Me.ColEmpresa, Me.ColAlmacen, Me.ColLimitedeCompra, Me.ColTipoDocto, Me.ColProveedor, Me.ColNombreProveedor, Me.ColSolicitante, Me.ColEstatus, Me.ColNumArt, Me.ColCantidad, Me.ColCostoBruto, Me.ColCostoNeto, Me.ColImpIVA, Me.ColComentarios, Me.ColObservaciones, Me.ColConfirmo, Me.ColNombreSolicitante})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.Size = New System.Drawing.Size(770, 265)
        Me.Grid.TabIndex = 1
        '
        'ColPedido
        '
        Me.ColPedido.Frozen = True
        Me.ColPedido.HeaderText = "Pedido"
        Me.ColPedido.Name = "ColPedido"
        Me.ColPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPedido.Width = 90
        '
        'ColFecha
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColFecha.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 80
        '
        'ColEmpresa
        '
        Me.ColEmpresa.HeaderText = "Empresa"
        Me.ColEmpresa.Name = "ColEmpresa"
        Me.ColEmpresa.Width = 85
        '
        'ColAlmacen
        '
        Me.ColAlmacen.HeaderText = "Almacen"
        Me.ColAlmacen.Name = "ColAlmacen"
        Me.ColAlmacen.Width = 90
        '
        'ColLimitedeCompra
        '
        Me.ColLimitedeCompra.HeaderText = "Limite_Compra"
        Me.ColLimitedeCompra.Name = "ColLimitedeCompra"
        Me.ColLimitedeCompra.Width = 120
        '
        'ColTipoDocto
        '
        Me.ColTipoDocto.HeaderText = "Tipo_Docto."
        Me.ColTipoDocto.Name = "ColTipoDocto"
        Me.ColTipoDocto.Width = 90
        '
        'ColProveedor
        '
        Me.ColProveedor.HeaderText = "Prove."
        Me.ColProveedor.Name = "ColProveedor"
        Me.ColProveedor.Width = 65
        '
        'ColNombreProveedor
        '
        Me.ColNombreProveedor.HeaderText = "Nombre_Proveedor"
        Me.ColNombreProveedor.Name = "ColNombreProveedor"
        Me.ColNombreProveedor.Width = 160
        '
        'ColSolicitante
        '
        Me.ColSolicitante.HeaderText = "Solicitante"
        Me.ColSolicitante.Name = "ColSolicitante"
        Me.ColSolicitante.Width = 120
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 70
        '
        'ColNumArt
        '
        Me.ColNumArt.HeaderText = "Art"
        Me.ColNumArt.Name = "ColNumArt"
        Me.ColNumArt.Width = 30
        '
        'ColCantidad
        '
        Me.ColCantidad.HeaderText = "Cantidad"
        Me.ColCantidad.Name = "ColCantidad"
        Me.ColCantidad.Width = 85
        '
        'ColCostoBruto
        '
        Me.ColCostoBruto.HeaderText = "Costo_Bruto"
        Me.ColCostoBruto.Name = "ColCostoBruto"
        Me.ColCostoBruto.Width = 90
        '
        'ColCostoNeto
        '
        Me.ColCostoNeto.HeaderText = "Costo_Neto"
        Me.ColCostoNeto.Name = "ColCostoNeto"
        Me.ColCostoNeto.Width = 90
        '
        'ColImpIVA
        '
        Me.ColImpIVA.HeaderText = "Imp_IVA"
        Me.ColImpIVA.Name = "ColImpIVA"
        Me.ColImpIVA.Width = 90
        '
        'ColComentarios
        '
        Me.ColComentarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColComentarios.HeaderText = "Comentarios"
        Me.ColComentarios.Name = "ColComentarios"
        Me.ColComentarios.Width = 90
        '
        'ColObservaciones
        '
        Me.ColObservaciones.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColObservaciones.HeaderText = "Observaciones"
        Me.ColObservaciones.Name = "ColObservaciones"
        Me.ColObservaciones.Width = 103
        '
        'ColConfirmo
        '
        Me.ColConfirmo.HeaderText = "Confirmo"
        Me.ColConfirmo.Name = "ColConfirmo"
        Me.ColConfirmo.Width = 70
        '
        'ColNombreSolicitante
        '
        Me.ColNombreSolicitante.HeaderText = "Nombre_Solicitante"
        Me.ColNombreSolicitante.Name = "ColNombreSolicitante"
        Me.ColNombreSolicitante.Width = 140
        '
        'frmBuscarPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 392)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameOpciones)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuscarPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecciona la solicitud de compra que se enviara"
        Me.FrameOpciones.ResumeLayout(False)
        Me.FrameOpciones.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.TabSolicitud.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameOpciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbEstatusSolicitud As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSucursal As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLimite As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNombreSolicita As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbEmpresa As System.Windows.Forms.ComboBox
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents DpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabSolicitud As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ColPedido As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEmpresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLimitedeCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoDocto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNombreProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSolicitante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoBruto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoNeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImpIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComentarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColConfirmo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNombreSolicitante As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents CmdCancelar As System.Windows.Forms.Button
End Class
