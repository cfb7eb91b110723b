<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRel_OC_Requisicion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRel_OC_Requisicion))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gpBox = New System.Windows.Forms.GroupBox()
        Me.ChkReqRel = New System.Windows.Forms.CheckBox()
        Me.CboSolicitaConsulta = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOCFiltro = New System.Windows.Forms.TextBox()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.CboFiltrar = New System.Windows.Forms.ComboBox()
        Me.CboSucursalConsulta = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtClienteConsulta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnBuscaClienteConsulta = New System.Windows.Forms.Button()
        Me.TxtNombreClienteConsulta = New System.Windows.Forms.TextBox()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.gpBoxReq = New System.Windows.Forms.GroupBox()
        Me.GridArtiReq = New System.Windows.Forms.DataGridView()
        Me.ColSelReq = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Requisicion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenglonReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArticuloReq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Relacionada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Sucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColServicioTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSolicita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gpBoxOC = New System.Windows.Forms.GroupBox()
        Me.btnDesRelacionar = New System.Windows.Forms.Button()
        Me.btnRelacionar = New System.Windows.Forms.Button()
        Me.GridArtOC = New System.Windows.Forms.DataGridView()
        Me.ColSelPedido = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PedidoOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArticuloOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenglonOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Concepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtTotales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtRecepcionados = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArtSinRecepcionar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArtRel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtSinRel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnBuscarProveedor = New System.Windows.Forms.Button()
        Me.btnBuscaOC = New System.Windows.Forms.Button()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtNombreProveedor = New System.Windows.Forms.TextBox()
        Me.TxtProovedor = New System.Windows.Forms.TextBox()
        Me.gpBox.SuspendLayout()
        Me.gpBoxReq.SuspendLayout()
        CType(Me.GridArtiReq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpBoxOC.SuspendLayout()
        CType(Me.GridArtOC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gpBox
        '
        Me.gpBox.Controls.Add(Me.ChkReqRel)
        Me.gpBox.Controls.Add(Me.CboSolicitaConsulta)
        Me.gpBox.Controls.Add(Me.Label2)
        Me.gpBox.Controls.Add(Me.Label11)
        Me.gpBox.Controls.Add(Me.txtOCFiltro)
        Me.gpBox.Controls.Add(Me.TxtFiltro)
        Me.gpBox.Controls.Add(Me.CboFiltrar)
        Me.gpBox.Controls.Add(Me.CboSucursalConsulta)
        Me.gpBox.Controls.Add(Me.Label47)
        Me.gpBox.Controls.Add(Me.TxtClienteConsulta)
        Me.gpBox.Controls.Add(Me.Label8)
        Me.gpBox.Controls.Add(Me.BtnBuscaClienteConsulta)
        Me.gpBox.Controls.Add(Me.TxtNombreClienteConsulta)
        Me.gpBox.Controls.Add(Me.CboEstatusConsulta)
        Me.gpBox.Controls.Add(Me.Label6)
        Me.gpBox.Controls.Add(Me.Barra)
        Me.gpBox.Controls.Add(Me.CmdSalir)
        Me.gpBox.Controls.Add(Me.BtnExportarAExcel)
        Me.gpBox.Controls.Add(Me.cmdRefrescar)
        Me.gpBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gpBox.Location = New System.Drawing.Point(0, 454)
        Me.gpBox.Name = "gpBox"
        Me.gpBox.Size = New System.Drawing.Size(1020, 108)
        Me.gpBox.TabIndex = 0
        Me.gpBox.TabStop = False
        '
        'ChkReqRel
        '
        Me.ChkReqRel.AutoSize = True
        Me.ChkReqRel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkReqRel.Location = New System.Drawing.Point(499, 34)
        Me.ChkReqRel.Name = "ChkReqRel"
        Me.ChkReqRel.Size = New System.Drawing.Size(129, 17)
        Me.ChkReqRel.TabIndex = 587
        Me.ChkReqRel.Text = "Mostrar Relacionadas"
        Me.ChkReqRel.UseVisualStyleBackColor = True
        '
        'CboSolicitaConsulta
        '
        Me.CboSolicitaConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboSolicitaConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSolicitaConsulta.FormattingEnabled = True
        Me.CboSolicitaConsulta.Location = New System.Drawing.Point(321, 73)
        Me.CboSolicitaConsulta.MaxLength = 20
        Me.CboSolicitaConsulta.Name = "CboSolicitaConsulta"
        Me.CboSolicitaConsulta.Size = New System.Drawing.Size(327, 21)
        Me.CboSolicitaConsulta.TabIndex = 586
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(318, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 585
        Me.Label2.Text = "Solicita :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(30, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 584
        Me.Label11.Text = "O.C.  :"
        '
        'txtOCFiltro
        '
        Me.txtOCFiltro.BackColor = System.Drawing.Color.White
        Me.txtOCFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCFiltro.ForeColor = System.Drawing.Color.Maroon
        Me.txtOCFiltro.Location = New System.Drawing.Point(3, 74)
        Me.txtOCFiltro.MaxLength = 4
        Me.txtOCFiltro.Name = "txtOCFiltro"
        Me.txtOCFiltro.Size = New System.Drawing.Size(99, 20)
        Me.txtOCFiltro.TabIndex = 583
        Me.txtOCFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFiltro
        '
        Me.TxtFiltro.BackColor = System.Drawing.Color.White
        Me.TxtFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.ForeColor = System.Drawing.Color.Maroon
        Me.TxtFiltro.Location = New System.Drawing.Point(107, 74)
        Me.TxtFiltro.MaxLength = 4
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(99, 20)
        Me.TxtFiltro.TabIndex = 581
        Me.TxtFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboFiltrar
        '
        Me.CboFiltrar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboFiltrar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboFiltrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboFiltrar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFiltrar.FormattingEnabled = True
        Me.CboFiltrar.Items.AddRange(New Object() {"CASO", "SERVICIO TALLER"})
        Me.CboFiltrar.Location = New System.Drawing.Point(108, 57)
        Me.CboFiltrar.Name = "CboFiltrar"
        Me.CboFiltrar.Size = New System.Drawing.Size(98, 21)
        Me.CboFiltrar.TabIndex = 582
        Me.CboFiltrar.Text = "CASO"
        '
        'CboSucursalConsulta
        '
        Me.CboSucursalConsulta.BackColor = System.Drawing.Color.White
        Me.CboSucursalConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursalConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalConsulta.FormattingEnabled = True
        Me.CboSucursalConsulta.Items.AddRange(New Object() {"TODAS"})
        Me.CboSucursalConsulta.Location = New System.Drawing.Point(57, -1)
        Me.CboSucursalConsulta.Name = "CboSucursalConsulta"
        Me.CboSucursalConsulta.Size = New System.Drawing.Size(186, 21)
        Me.CboSucursalConsulta.TabIndex = 578
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 2)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 579
        Me.Label47.Text = "Sucursal :"
        '
        'TxtClienteConsulta
        '
        Me.TxtClienteConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtClienteConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClienteConsulta.Location = New System.Drawing.Point(3, 36)
        Me.TxtClienteConsulta.MaxLength = 6
        Me.TxtClienteConsulta.Name = "TxtClienteConsulta"
        Me.TxtClienteConsulta.Size = New System.Drawing.Size(70, 21)
        Me.TxtClienteConsulta.TabIndex = 574
        Me.TxtClienteConsulta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 577
        Me.Label8.Text = "Cliente     :"
        '
        'BtnBuscaClienteConsulta
        '
        Me.BtnBuscaClienteConsulta.Image = CType(resources.GetObject("BtnBuscaClienteConsulta.Image"), System.Drawing.Image)
        Me.BtnBuscaClienteConsulta.Location = New System.Drawing.Point(74, 35)
        Me.BtnBuscaClienteConsulta.Name = "BtnBuscaClienteConsulta"
        Me.BtnBuscaClienteConsulta.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaClienteConsulta.TabIndex = 575
        Me.BtnBuscaClienteConsulta.UseVisualStyleBackColor = True
        '
        'TxtNombreClienteConsulta
        '
        Me.TxtNombreClienteConsulta.BackColor = System.Drawing.Color.White
        Me.TxtNombreClienteConsulta.Enabled = False
        Me.TxtNombreClienteConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreClienteConsulta.Location = New System.Drawing.Point(97, 36)
        Me.TxtNombreClienteConsulta.Name = "TxtNombreClienteConsulta"
        Me.TxtNombreClienteConsulta.Size = New System.Drawing.Size(285, 21)
        Me.TxtNombreClienteConsulta.TabIndex = 576
        Me.TxtNombreClienteConsulta.TabStop = False
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODOS", "CAPTURA", "ACTUALIZAD", "CANCELADO"})
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(388, 34)
        Me.CboEstatusConsulta.MaxLength = 20
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(95, 21)
        Me.CboEstatusConsulta.TabIndex = 572
        Me.CboEstatusConsulta.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(388, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 573
        Me.Label6.Text = "Estatus:"
        Me.Label6.Visible = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(521, 6)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(493, 10)
        Me.Barra.TabIndex = 56
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.Color.Black
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(924, 43)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 55
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'BtnExportarAExcel
        '
        Me.BtnExportarAExcel.BackColor = System.Drawing.Color.White
        Me.BtnExportarAExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExportarAExcel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExportarAExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExportarAExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportarAExcel.Image = CType(resources.GetObject("BtnExportarAExcel.Image"), System.Drawing.Image)
        Me.BtnExportarAExcel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(814, 43)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(104, 45)
        Me.BtnExportarAExcel.TabIndex = 54
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.BackColor = System.Drawing.Color.White
        Me.cmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefrescar.Image = CType(resources.GetObject("cmdRefrescar.Image"), System.Drawing.Image)
        Me.cmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRefrescar.Location = New System.Drawing.Point(724, 43)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(84, 45)
        Me.cmdRefrescar.TabIndex = 53
        Me.cmdRefrescar.Text = "Refrescar"
        Me.cmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefrescar.UseVisualStyleBackColor = False
        '
        'gpBoxReq
        '
        Me.gpBoxReq.Controls.Add(Me.GridArtiReq)
        Me.gpBoxReq.Dock = System.Windows.Forms.DockStyle.Left
        Me.gpBoxReq.Location = New System.Drawing.Point(0, 0)
        Me.gpBoxReq.Name = "gpBoxReq"
        Me.gpBoxReq.Size = New System.Drawing.Size(510, 454)
        Me.gpBoxReq.TabIndex = 1
        Me.gpBoxReq.TabStop = False
        Me.gpBoxReq.Text = "Requisiciones Pendientes"
        '
        'GridArtiReq
        '
        Me.GridArtiReq.AllowUserToAddRows = False
        Me.GridArtiReq.AllowUserToDeleteRows = False
        Me.GridArtiReq.BackgroundColor = System.Drawing.Color.White
        Me.GridArtiReq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArtiReq.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelReq, Me.Requisicion, Me.RenglonReq, Me.ArticuloReq, Me.Descripcion, Me.Pedida, Me.Relacionada, Me.ColId_Sucursal, Me.ColFecha, Me.ColCaso, Me.ColServicioTaller, Me.ColSolicita})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridArtiReq.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridArtiReq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArtiReq.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.GridArtiReq.Location = New System.Drawing.Point(3, 16)
        Me.GridArtiReq.Name = "GridArtiReq"
        Me.GridArtiReq.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridArtiReq.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.GridArtiReq.Size = New System.Drawing.Size(504, 435)
        Me.GridArtiReq.StandardTab = True
        Me.GridArtiReq.TabIndex = 468
        '
        'ColSelReq
        '
        Me.ColSelReq.HeaderText = ""
        Me.ColSelReq.MinimumWidth = 15
        Me.ColSelReq.Name = "ColSelReq"
        Me.ColSelReq.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSelReq.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSelReq.Width = 15
        '
        'Requisicion
        '
        Me.Requisicion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Requisicion.DataPropertyName = "Requisicion"
        Me.Requisicion.HeaderText = "Requisicion"
        Me.Requisicion.Name = "Requisicion"
        Me.Requisicion.ReadOnly = True
        Me.Requisicion.Width = 87
        '
        'RenglonReq
        '
        Me.RenglonReq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RenglonReq.HeaderText = "Renglon"
        Me.RenglonReq.Name = "RenglonReq"
        Me.RenglonReq.Visible = False
        '
        'ArticuloReq
        '
        Me.ArticuloReq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ArticuloReq.DataPropertyName = "ArticuloReq"
        Me.ArticuloReq.HeaderText = "Articulo"
        Me.ArticuloReq.Name = "ArticuloReq"
        Me.ArticuloReq.ReadOnly = True
        Me.ArticuloReq.Width = 67
        '
        'Descripcion
        '
        Me.Descripcion.DataPropertyName = "Descripcion"
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.MinimumWidth = 180
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Width = 180
        '
        'Pedida
        '
        Me.Pedida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pedida.DataPropertyName = "ColPedida"
        Me.Pedida.HeaderText = "Pedida"
        Me.Pedida.Name = "Pedida"
        Me.Pedida.Width = 65
        '
        'Relacionada
        '
        Me.Relacionada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Relacionada.DataPropertyName = "Relacionada"
        Me.Relacionada.HeaderText = "Relacionada"
        Me.Relacionada.Name = "Relacionada"
        Me.Relacionada.Width = 92
        '
        'ColId_Sucursal
        '
        Me.ColId_Sucursal.HeaderText = "Sucursal"
        Me.ColId_Sucursal.Name = "ColId_Sucursal"
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        '
        'ColCaso
        '
        Me.ColCaso.HeaderText = "Caso"
        Me.ColCaso.Name = "ColCaso"
        '
        'ColServicioTaller
        '
        Me.ColServicioTaller.HeaderText = "Servicio Taller"
        Me.ColServicioTaller.Name = "ColServicioTaller"
        '
        'ColSolicita
        '
        Me.ColSolicita.HeaderText = "Solicita"
        Me.ColSolicita.Name = "ColSolicita"
        '
        'gpBoxOC
        '
        Me.gpBoxOC.Controls.Add(Me.btnDesRelacionar)
        Me.gpBoxOC.Controls.Add(Me.btnRelacionar)
        Me.gpBoxOC.Controls.Add(Me.GridArtOC)
        Me.gpBoxOC.Controls.Add(Me.BtnBuscarProveedor)
        Me.gpBoxOC.Controls.Add(Me.btnBuscaOC)
        Me.gpBoxOC.Controls.Add(Me.txtOC)
        Me.gpBoxOC.Controls.Add(Me.Label41)
        Me.gpBoxOC.Controls.Add(Me.TxtConcepto)
        Me.gpBoxOC.Controls.Add(Me.Label36)
        Me.gpBoxOC.Controls.Add(Me.Label20)
        Me.gpBoxOC.Controls.Add(Me.Label19)
        Me.gpBoxOC.Controls.Add(Me.TxtNombreProveedor)
        Me.gpBoxOC.Controls.Add(Me.TxtProovedor)
        Me.gpBoxOC.Dock = System.Windows.Forms.DockStyle.Right
        Me.gpBoxOC.Location = New System.Drawing.Point(510, 0)
        Me.gpBoxOC.Name = "gpBoxOC"
        Me.gpBoxOC.Size = New System.Drawing.Size(510, 454)
        Me.gpBoxOC.TabIndex = 2
        Me.gpBoxOC.TabStop = False
        Me.gpBoxOC.Text = "Ordenes de Compra"
        '
        'btnDesRelacionar
        '
        Me.btnDesRelacionar.BackColor = System.Drawing.Color.White
        Me.btnDesRelacionar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDesRelacionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDesRelacionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDesRelacionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesRelacionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDesRelacionar.Image = CType(resources.GetObject("btnDesRelacionar.Image"), System.Drawing.Image)
        Me.btnDesRelacionar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDesRelacionar.Location = New System.Drawing.Point(147, 96)
        Me.btnDesRelacionar.Name = "btnDesRelacionar"
        Me.btnDesRelacionar.Size = New System.Drawing.Size(135, 28)
        Me.btnDesRelacionar.TabIndex = 560
        Me.btnDesRelacionar.Text = "Des-Relacionar"
        Me.btnDesRelacionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesRelacionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDesRelacionar.UseVisualStyleBackColor = False
        '
        'btnRelacionar
        '
        Me.btnRelacionar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRelacionar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnRelacionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRelacionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRelacionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRelacionar.Image = CType(resources.GetObject("btnRelacionar.Image"), System.Drawing.Image)
        Me.btnRelacionar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRelacionar.Location = New System.Drawing.Point(12, 96)
        Me.btnRelacionar.Name = "btnRelacionar"
        Me.btnRelacionar.Size = New System.Drawing.Size(126, 28)
        Me.btnRelacionar.TabIndex = 559
        Me.btnRelacionar.Text = "Relacionar"
        Me.btnRelacionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRelacionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRelacionar.UseVisualStyleBackColor = False
        '
        'GridArtOC
        '
        Me.GridArtOC.AllowUserToAddRows = False
        Me.GridArtOC.AllowUserToDeleteRows = False
        Me.GridArtOC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArtOC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelPedido, Me.PedidoOC, Me.ArticuloOC, Me.RenglonOC, Me.Concepto, Me.ArtTotales, Me.ArtRecepcionados, Me.ColArtSinRecepcionar, Me.ColArtRel, Me.ArtSinRel})
        Me.GridArtOC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridArtOC.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridArtOC.Location = New System.Drawing.Point(3, 130)
        Me.GridArtOC.Name = "GridArtOC"
        Me.GridArtOC.Size = New System.Drawing.Size(504, 321)
        Me.GridArtOC.TabIndex = 558
        '
        'ColSelPedido
        '
        Me.ColSelPedido.HeaderText = ""
        Me.ColSelPedido.MinimumWidth = 15
        Me.ColSelPedido.Name = "ColSelPedido"
        Me.ColSelPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSelPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSelPedido.Width = 15
        '
        'PedidoOC
        '
        Me.PedidoOC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PedidoOC.HeaderText = "Pedido"
        Me.PedidoOC.Name = "PedidoOC"
        Me.PedidoOC.Visible = False
        '
        'ArticuloOC
        '
        Me.ArticuloOC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ArticuloOC.HeaderText = "Articulo"
        Me.ArticuloOC.Name = "ArticuloOC"
        Me.ArticuloOC.Width = 67
        '
        'RenglonOC
        '
        Me.RenglonOC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RenglonOC.HeaderText = "Renglon OC"
        Me.RenglonOC.Name = "RenglonOC"
        Me.RenglonOC.Visible = False
        '
        'Concepto
        '
        Me.Concepto.HeaderText = "Concepto"
        Me.Concepto.MinimumWidth = 180
        Me.Concepto.Name = "Concepto"
        Me.Concepto.Width = 180
        '
        'ArtTotales
        '
        Me.ArtTotales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ArtTotales.HeaderText = "Total"
        Me.ArtTotales.Name = "ArtTotales"
        Me.ArtTotales.Width = 56
        '
        'ArtRecepcionados
        '
        Me.ArtRecepcionados.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ArtRecepcionados.HeaderText = "Con RecPed"
        Me.ArtRecepcionados.Name = "ArtRecepcionados"
        Me.ArtRecepcionados.Width = 93
        '
        'ColArtSinRecepcionar
        '
        Me.ColArtSinRecepcionar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColArtSinRecepcionar.HeaderText = "Sin RecPed"
        Me.ColArtSinRecepcionar.Name = "ColArtSinRecepcionar"
        Me.ColArtSinRecepcionar.Width = 89
        '
        'ColArtRel
        '
        Me.ColArtRel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColArtRel.HeaderText = "Con Rel"
        Me.ColArtRel.Name = "ColArtRel"
        Me.ColArtRel.Width = 70
        '
        'ArtSinRel
        '
        Me.ArtSinRel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ArtSinRel.HeaderText = "Sin Rel"
        Me.ArtSinRel.Name = "ArtSinRel"
        Me.ArtSinRel.Width = 66
        '
        'BtnBuscarProveedor
        '
        Me.BtnBuscarProveedor.BackColor = System.Drawing.Color.White
        Me.BtnBuscarProveedor.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnBuscarProveedor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBuscarProveedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuscarProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscarProveedor.ForeColor = System.Drawing.Color.Black
        Me.BtnBuscarProveedor.Image = CType(resources.GetObject("BtnBuscarProveedor.Image"), System.Drawing.Image)
        Me.BtnBuscarProveedor.Location = New System.Drawing.Point(116, 23)
        Me.BtnBuscarProveedor.Name = "BtnBuscarProveedor"
        Me.BtnBuscarProveedor.Size = New System.Drawing.Size(25, 23)
        Me.BtnBuscarProveedor.TabIndex = 557
        Me.BtnBuscarProveedor.Text = " Articulo (Enter)"
        Me.BtnBuscarProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuscarProveedor.UseVisualStyleBackColor = False
        '
        'btnBuscaOC
        '
        Me.btnBuscaOC.BackColor = System.Drawing.Color.White
        Me.btnBuscaOC.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnBuscaOC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBuscaOC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscaOC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaOC.ForeColor = System.Drawing.Color.Black
        Me.btnBuscaOC.Image = CType(resources.GetObject("btnBuscaOC.Image"), System.Drawing.Image)
        Me.btnBuscaOC.Location = New System.Drawing.Point(335, 22)
        Me.btnBuscaOC.Name = "btnBuscaOC"
        Me.btnBuscaOC.Size = New System.Drawing.Size(25, 23)
        Me.btnBuscaOC.TabIndex = 550
        Me.btnBuscaOC.Text = " Articulo (Enter)"
        Me.btnBuscaOC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscaOC.UseVisualStyleBackColor = False
        '
        'txtOC
        '
        Me.txtOC.BackColor = System.Drawing.Color.White
        Me.txtOC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOC.Location = New System.Drawing.Point(222, 22)
        Me.txtOC.MaxLength = 15
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(110, 21)
        Me.txtOC.TabIndex = 549
        Me.txtOC.TabStop = False
        Me.txtOC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(175, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(40, 13)
        Me.Label41.TabIndex = 556
        Me.Label41.Text = "O.C.  :"
        '
        'TxtConcepto
        '
        Me.TxtConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.Location = New System.Drawing.Point(71, 69)
        Me.TxtConcepto.MaxLength = 100
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(334, 21)
        Me.TxtConcepto.TabIndex = 552
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(9, 73)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(63, 13)
        Me.Label36.TabIndex = 555
        Me.Label36.Text = "Concepto  :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 554
        Me.Label20.Text = "Nombre     :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(9, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 553
        Me.Label19.Text = "Proveedor:"
        '
        'TxtNombreProveedor
        '
        Me.TxtNombreProveedor.BackColor = System.Drawing.Color.White
        Me.TxtNombreProveedor.Enabled = False
        Me.TxtNombreProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreProveedor.Location = New System.Drawing.Point(70, 45)
        Me.TxtNombreProveedor.Name = "TxtNombreProveedor"
        Me.TxtNombreProveedor.ReadOnly = True
        Me.TxtNombreProveedor.Size = New System.Drawing.Size(333, 21)
        Me.TxtNombreProveedor.TabIndex = 551
        Me.TxtNombreProveedor.TabStop = False
        '
        'TxtProovedor
        '
        Me.TxtProovedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtProovedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProovedor.Location = New System.Drawing.Point(70, 24)
        Me.TxtProovedor.MaxLength = 6
        Me.TxtProovedor.Name = "TxtProovedor"
        Me.TxtProovedor.Size = New System.Drawing.Size(47, 21)
        Me.TxtProovedor.TabIndex = 548
        Me.TxtProovedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmRel_OC_Requisicion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 562)
        Me.Controls.Add(Me.gpBoxOC)
        Me.Controls.Add(Me.gpBoxReq)
        Me.Controls.Add(Me.gpBox)
        Me.Name = "FrmRel_OC_Requisicion"
        Me.Text = "Relacion de Orde de Compra - Requisiciones "
        Me.gpBox.ResumeLayout(False)
        Me.gpBox.PerformLayout()
        Me.gpBoxReq.ResumeLayout(False)
        CType(Me.GridArtiReq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpBoxOC.ResumeLayout(False)
        Me.gpBoxOC.PerformLayout()
        CType(Me.GridArtOC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpBox As System.Windows.Forms.GroupBox
    Friend WithEvents gpBoxReq As System.Windows.Forms.GroupBox
    Friend WithEvents gpBoxOC As System.Windows.Forms.GroupBox
    Friend WithEvents GridArtiReq As System.Windows.Forms.DataGridView
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents BtnExportarAExcel As System.Windows.Forms.Button
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents CboSolicitaConsulta As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOCFiltro As System.Windows.Forms.TextBox
    Friend WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents CboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents CboSucursalConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TxtClienteConsulta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaClienteConsulta As System.Windows.Forms.Button
    Friend WithEvents TxtNombreClienteConsulta As System.Windows.Forms.TextBox
    Friend WithEvents CboEstatusConsulta As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents BtnBuscarProveedor As System.Windows.Forms.Button
    Private WithEvents btnBuscaOC As System.Windows.Forms.Button
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Public WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtNombreProveedor As System.Windows.Forms.TextBox
    Friend WithEvents TxtProovedor As System.Windows.Forms.TextBox
    Friend WithEvents GridArtOC As System.Windows.Forms.DataGridView
    Private WithEvents btnRelacionar As System.Windows.Forms.Button
    Private WithEvents btnDesRelacionar As System.Windows.Forms.Button
    Friend WithEvents ColSelPedido As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PedidoOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArticuloOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RenglonOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Concepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArtTotales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArtRecepcionados As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArtSinRecepcionar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArtRel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArtSinRel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkReqRel As System.Windows.Forms.CheckBox
    Friend WithEvents ColSelReq As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Requisicion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RenglonReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArticuloReq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Relacionada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Sucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCaso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColServicioTaller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSolicita As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
