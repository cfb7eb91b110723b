Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ColConcepto2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColConcepto2.HeaderText = "Concepto"
        Me.ColConcepto2.Name = "ColConcepto2"
        Me.ColConcepto2.Width = 116
        Me.Col_Id_Empleado.HeaderText = "Id_Empleado"
        Me.Col_Id_Empleado.Name = "Col_Id_Empleado"
        Me.Col_Id_Empleado.Visible = False
        Me.ColMecanico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColMecanico.HeaderText = "Mecanico"
        Me.ColMecanico.Name = "ColMecanico"
        Me.ColMecanico.Width = 117
        Me.ColTaller.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTaller.HeaderText = "Taller"
        Me.ColTaller.Name = "ColTaller"
        Me.ColTaller.Width = 87
        Me.ColBodega.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColBodega.HeaderText = "Bodega"
        Me.ColBodega.Name = "ColBodega"
        Me.ColBodega.Width = 102
        Me.ColNumPedidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNumPedidos.HeaderText = "Pedidos"
        Me.ColNumPedidos.Name = "ColNumPedidos"
        Me.ColNumPedidos.Width = 105
        Me.ColArticulos2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColArticulos2.HeaderText = "Articulos"
        Me.ColArticulos2.Name = "ColArticulos2"
        Me.ColArticulos2.Width = 111
        Me.ColHorasMoR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasMoR.HeaderText = "Horas MO Reales"
        Me.ColHorasMoR.Name = "ColHorasMoR"
        Me.ColHorasMoR.Width = 165
        Me.ColHorasMoCob.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasMoCob.HeaderText = "Horas MO Facturables"
        Me.ColHorasMoCob.Name = "ColHorasMoCob"
        Me.ColHorasMoCob.Width = 197
        Me.ColCostoTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCostoTotal.HeaderText = "Costo_Total"
        Me.ColCostoTotal.Name = "ColCostoTotal"
        Me.ColCostoTotal.Width = 135
        Me.colPrecioVtaTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colPrecioVtaTotal.HeaderText = "Importe Vta Total"
        Me.colPrecioVtaTotal.Name = "colPrecioVtaTotal"
        Me.colPrecioVtaTotal.Width = 125
        Me.ColEstatus2.HeaderText = "Estatus"
        Me.ColEstatus2.Name = "ColEstatus2"
        Me.ColEstatus2.Width = 80
        Me.ColFum2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFum2.HeaderText = "Fum"
        Me.ColFum2.Name = "ColFum2"
        Me.ColFum2.Width = 78
        Me.EsPropia.HeaderText = "EsPropia"
        Me.EsPropia.Name = "EsPropia"
        Me.EsPropia.Visible = False
        Me.ColTipoCaso.HeaderText = "TipoCaso"
        Me.ColTipoCaso.Name = "ColTipoCaso"
        Me.ColTipoCaso.Visible = False
        Me.ColEstatusCaso.HeaderText = "Estatus Caso"
        Me.ColEstatusCaso.Name = "ColEstatusCaso"
        Me.ColEstatusCaso.Visible = False
        '
        'TabDatos
        '
        Me.TabDatos.Controls.Add(Me.Frm_Datos)
        Me.TabDatos.Location = New System.Drawing.Point(4, 29)
        Me.TabDatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabDatos.Size = New System.Drawing.Size(1305, 552)
        Me.TabDatos.TabIndex = 7
        Me.TabDatos.Text = "Recepcion Maquinaria"
        Me.TabDatos.UseVisualStyleBackColor = True
        '
        'Frm_Datos
        '
        Me.Frm_Datos.BackColor = System.Drawing.Color.Moccasin
        Me.Frm_Datos.Controls.Add(Me.GroupBox5)
        Me.Frm_Datos.Controls.Add(Me.GroupBox7)
        Me.Frm_Datos.Controls.Add(Me.gBoxInspeccionMaq)
        Me.Frm_Datos.Controls.Add(Me.lblEstatusServicio)
        Me.Frm_Datos.Controls.Add(Me.Label38)
        Me.Frm_Datos.Controls.Add(Me.GroupBox1)
        Me.Frm_Datos.Controls.Add(Me.GroupBox2)
        Me.Frm_Datos.Controls.Add(Me.GroupBox4)
        Me.Frm_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Datos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Datos.Location = New System.Drawing.Point(4, 5)
        Me.Frm_Datos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frm_Datos.Name = "Frm_Datos"
        Me.Frm_Datos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frm_Datos.Size = New System.Drawing.Size(1297, 542)
        Me.Frm_Datos.TabIndex = 294
        Me.Frm_Datos.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtHorasServicio)
        Me.GroupBox5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(890, 211)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(244, 72)
        Me.GroupBox5.TabIndex = 61
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "       Horas de Servicio Actual      "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(125, 22)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 22)
        Me.Label24.TabIndex = 275
        Me.Label24.Text = "Horas"
        '
        'txtHorasServicio
        '
        Me.txtHorasServicio.Enabled = False
        Me.txtHorasServicio.Location = New System.Drawing.Point(22, 20)
        Me.txtHorasServicio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHorasServicio.Name = "txtHorasServicio"
        Me.txtHorasServicio.Size = New System.Drawing.Size(95, 28)
        Me.txtHorasServicio.TabIndex = 62
        Me.txtHorasServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.CboRecibio)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.CboMecanico_R)
        Me.GroupBox7.Controls.Add(Me.TxtConcepto_R)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 295)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(1148, 80)
        Me.GroupBox7.TabIndex = 366
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Detalles Recepcion Maquinaria"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(621, 45)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 21)
        Me.Label32.TabIndex = 382
        Me.Label32.Text = "Recibio         :"
        '
        'CboRecibio
        '
        Me.CboRecibio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboRecibio.Enabled = False
        Me.CboRecibio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRecibio.FormattingEnabled = True
        Me.CboRecibio.Location = New System.Drawing.Point(737, 41)
        Me.CboRecibio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboRecibio.Name = "CboRecibio"
        Me.CboRecibio.Size = New System.Drawing.Size(404, 29)
        Me.CboRecibio.TabIndex = 379
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(620, 12)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(115, 21)
        Me.Label33.TabIndex = 381
        Me.Label33.Text = "Mecanico      :"
        '
        'CboMecanico_R
        '
        Me.CboMecanico_R.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboMecanico_R.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboMecanico_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMecanico_R.Enabled = False
        Me.CboMecanico_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanico_R.FormattingEnabled = True
        Me.CboMecanico_R.Location = New System.Drawing.Point(738, 8)
        Me.CboMecanico_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboMecanico_R.Name = "CboMecanico_R"
        Me.CboMecanico_R.Size = New System.Drawing.Size(403, 29)
        Me.CboMecanico_R.TabIndex = 378
        '
        'TxtConcepto_R
        '
        Me.TxtConcepto_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepto_R.Enabled = False
        Me.TxtConcepto_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto_R.Location = New System.Drawing.Point(122, 20)
        Me.TxtConcepto_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtConcepto_R.MaxLength = 75
        Me.TxtConcepto_R.Multiline = True
        Me.TxtConcepto_R.Name = "TxtConcepto_R"
        Me.TxtConcepto_R.Size = New System.Drawing.Size(476, 50)
        Me.TxtConcepto_R.TabIndex = 377
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 28)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 21)
        Me.Label45.TabIndex = 380
        Me.Label45.Text = "Concepto    :"
        '
        'gBoxInspeccionMaq
        '
        Me.gBoxInspeccionMaq.BackColor = System.Drawing.Color.LightGray
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtSerieInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label65)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtResponsableCheckList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label63)
        Me.gBoxInspeccionMaq.Controls.Add(Me.dpFechaChekList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label64)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label62)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAPais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtFolioInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.btnBuscaFolioInsMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtACiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtADir)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDePais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeCiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeDir)
        Me.gBoxInspeccionMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gBoxInspeccionMaq.Location = New System.Drawing.Point(3, 385)
        Me.gBoxInspeccionMaq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gBoxInspeccionMaq.Name = "gBoxInspeccionMaq"
        Me.gBoxInspeccionMaq.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gBoxInspeccionMaq.Size = New System.Drawing.Size(1148, 138)
        Me.gBoxInspeccionMaq.TabIndex = 551
        Me.gBoxInspeccionMaq.TabStop = False
        Me.gBoxInspeccionMaq.Text = "Inspeccion Maquinaria"
        '
        'txtSerieInspeccionMaq
        '
        Me.txtSerieInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSerieInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerieInspeccionMaq.Enabled = False
        Me.txtSerieInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtSerieInspeccionMaq.Location = New System.Drawing.Point(36, 22)
        Me.txtSerieInspeccionMaq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSerieInspeccionMaq.Name = "txtSerieInspeccionMaq"
        Me.txtSerieInspeccionMaq.Size = New System.Drawing.Size(68, 20)
        Me.txtSerieInspeccionMaq.TabIndex = 578
        Me.txtSerieInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(486, 0)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(232, 21)
        Me.Label65.TabIndex = 577
        Me.Label65.Text = "Responsable Check List   :"
        '
        'txtResponsableCheckList
        '
        Me.txtResponsableCheckList.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtResponsableCheckList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtResponsableCheckList.Enabled = False
        Me.txtResponsableCheckList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsableCheckList.Location = New System.Drawing.Point(356, 25)
        Me.txtResponsableCheckList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtResponsableCheckList.MaxLength = 60
        Me.txtResponsableCheckList.Name = "txtResponsableCheckList"
        Me.txtResponsableCheckList.Size = New System.Drawing.Size(486, 20)
        Me.txtResponsableCheckList.TabIndex = 576
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(552, 48)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(43, 21)
        Me.Label63.TabIndex = 575
        Me.Label63.Text = "A   :"
        '
        'dpFechaChekList
        '
        Me.dpFechaChekList.Enabled = False
        Me.dpFechaChekList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaChekList.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaChekList.Location = New System.Drawing.Point(955, 19)
        Me.dpFechaChekList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dpFechaChekList.Name = "dpFechaChekList"
        Me.dpFechaChekList.Size = New System.Drawing.Size(178, 27)
        Me.dpFechaChekList.TabIndex = 552
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(958, -2)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(180, 21)
        Me.Label64.TabIndex = 553
        Me.Label64.Text = "Fecha Inspeccion   :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 52)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 21)
        Me.Label62.TabIndex = 552
        Me.Label62.Text = "De   :"
        '
        'txtAPais
        '
        Me.txtAPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAPais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAPais.Enabled = False
        Me.txtAPais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPais.Location = New System.Drawing.Point(948, 100)
        Me.txtAPais.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAPais.MaxLength = 60
        Me.txtAPais.Name = "txtAPais"
        Me.txtAPais.Size = New System.Drawing.Size(150, 20)
        Me.txtAPais.TabIndex = 574
        '
        'txtFolioInspeccionMaq
        '
        Me.txtFolioInspeccionMaq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFolioInspeccionMaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFolioInspeccionMaq.Enabled = False
        Me.txtFolioInspeccionMaq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioInspeccionMaq.ForeColor = System.Drawing.Color.Black
        Me.txtFolioInspeccionMaq.Location = New System.Drawing.Point(108, 22)
        Me.txtFolioInspeccionMaq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFolioInspeccionMaq.Name = "txtFolioInspeccionMaq"
        Me.txtFolioInspeccionMaq.Size = New System.Drawing.Size(100, 20)
        Me.txtFolioInspeccionMaq.TabIndex = 379
        Me.txtFolioInspeccionMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAEdo
        '
        Me.txtAEdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtAEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAEdo.Enabled = False
        Me.txtAEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAEdo.Location = New System.Drawing.Point(777, 100)
        Me.txtAEdo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAEdo.MaxLength = 60
        Me.txtAEdo.Name = "txtAEdo"
        Me.txtAEdo.Size = New System.Drawing.Size(165, 20)
        Me.txtAEdo.TabIndex = 573
        '
        'btnBuscaFolioInsMaq
        '
        Me.btnBuscaFolioInsMaq.Enabled = False
        Me.btnBuscaFolioInsMaq.Image = CType(resources.GetObject("btnBuscaFolioInsMaq.Image"), System.Drawing.Image)
        Me.btnBuscaFolioInsMaq.Location = New System.Drawing.Point(208, 15)
        Me.btnBuscaFolioInsMaq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBuscaFolioInsMaq.Name = "btnBuscaFolioInsMaq"
        Me.btnBuscaFolioInsMaq.Size = New System.Drawing.Size(32, 35)
        Me.btnBuscaFolioInsMaq.TabIndex = 380
        Me.btnBuscaFolioInsMaq.UseVisualStyleBackColor = True
        '
        'txtACiudad
        '
        Me.txtACiudad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtACiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtACiudad.Enabled = False
        Me.txtACiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACiudad.Location = New System.Drawing.Point(557, 100)
        Me.txtACiudad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtACiudad.MaxLength = 60
        Me.txtACiudad.Name = "txtACiudad"
        Me.txtACiudad.Size = New System.Drawing.Size(212, 20)
        Me.txtACiudad.TabIndex = 572
        '
        'txtADir
        '
        Me.txtADir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtADir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtADir.Enabled = False
        Me.txtADir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADir.Location = New System.Drawing.Point(557, 66)
        Me.txtADir.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtADir.MaxLength = 100
        Me.txtADir.Multiline = True
        Me.txtADir.Name = "txtADir"
        Me.txtADir.Size = New System.Drawing.Size(541, 28)
        Me.txtADir.TabIndex = 571
        '
        'txtDePais
        '
        Me.txtDePais.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDePais.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDePais.Enabled = False
        Me.txtDePais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDePais.Location = New System.Drawing.Point(400, 100)
        Me.txtDePais.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDePais.MaxLength = 60
        Me.txtDePais.Name = "txtDePais"
        Me.txtDePais.Size = New System.Drawing.Size(150, 20)
        Me.txtDePais.TabIndex = 569
        '
        'txtDeEdo
        '
        Me.txtDeEdo.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeEdo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeEdo.Enabled = False
        Me.txtDeEdo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeEdo.Location = New System.Drawing.Point(230, 100)
        Me.txtDeEdo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDeEdo.MaxLength = 60
        Me.txtDeEdo.Name = "txtDeEdo"
        Me.txtDeEdo.Size = New System.Drawing.Size(165, 20)
        Me.txtDeEdo.TabIndex = 568
        '
        'txtDeCiudad
        '
        Me.txtDeCiudad.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeCiudad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeCiudad.Enabled = False
        Me.txtDeCiudad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeCiudad.Location = New System.Drawing.Point(9, 100)
        Me.txtDeCiudad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDeCiudad.MaxLength = 60
        Me.txtDeCiudad.Name = "txtDeCiudad"
        Me.txtDeCiudad.Size = New System.Drawing.Size(212, 20)
        Me.txtDeCiudad.TabIndex = 23
        '
        'txtDeDir
        '
        Me.txtDeDir.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeDir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDeDir.Enabled = False
        Me.txtDeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeDir.Location = New System.Drawing.Point(9, 66)
        Me.txtDeDir.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDeDir.MaxLength = 100
        Me.txtDeDir.Multiline = True
        Me.txtDeDir.Name = "txtDeDir"
        Me.txtDeDir.Size = New System.Drawing.Size(541, 28)
        Me.txtDeDir.TabIndex = 22
        '
        'lblEstatusServicio
        '
        Me.lblEstatusServicio.AutoSize = True
        Me.lblEstatusServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstatusServicio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatusServicio.Location = New System.Drawing.Point(778, -5)
        Me.lblEstatusServicio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstatusServicio.Name = "lblEstatusServicio"
        Me.lblEstatusServicio.Size = New System.Drawing.Size(112, 24)
        Me.lblEstatusServicio.TabIndex = 378
        Me.lblEstatusServicio.Text = "SERVICIO"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label38.Location = New System.Drawing.Point(604, -5)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(163, 24)
        Me.Label38.TabIndex = 377
        Me.Label38.Text = "Estatus Servicio :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Controls.Add(Me.txtEstatusCli)
        Me.GroupBox1.Controls.Add(Me.TxtNomCliente)
        Me.GroupBox1.Controls.Add(Me.TxtId_Cliente)
        Me.GroupBox1.Controls.Add(Me.BtnBuscaCliente)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(4, 131)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(1289, 65)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'txtEstatusCli
        '
        Me.txtEstatusCli.BackColor = System.Drawing.Color.White
        Me.txtEstatusCli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEstatusCli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstatusCli.ForeColor = System.Drawing.Color.Teal
        Me.txtEstatusCli.Location = New System.Drawing.Point(280, 25)
        Me.txtEstatusCli.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtEstatusCli.Name = "txtEstatusCli"
        Me.txtEstatusCli.Size = New System.Drawing.Size(70, 20)
        Me.txtEstatusCli.TabIndex = 431
        Me.txtEstatusCli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEstatusCli.Visible = False
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.BackColor = System.Drawing.Color.White
        Me.TxtNomCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtNomCliente.Enabled = False
        Me.TxtNomCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomCliente.ForeColor = System.Drawing.Color.Teal
        Me.TxtNomCliente.Location = New System.Drawing.Point(279, 21)
        Me.TxtNomCliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.Size = New System.Drawing.Size(482, 20)
        Me.TxtNomCliente.TabIndex = 29
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Cliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtId_Cliente.Enabled = False
        Me.TxtId_Cliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Cliente.Location = New System.Drawing.Point(134, 21)
        Me.TxtId_Cliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.Size = New System.Drawing.Size(105, 20)
        Me.TxtId_Cliente.TabIndex = 45
        Me.TxtId_Cliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Enabled = False
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(242, 15)
        Me.BtnBuscaCliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(32, 35)
        Me.BtnBuscaCliente.TabIndex = 46
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(10, 20)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(122, 21)
        Me.Label34.TabIndex = 291
        Me.Label34.Text = "Cliente           :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox2.Controls.Add(Me.CboTipoServicio)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CboClasificacionServ)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TxtId_Recepcion)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.CboSucursalProveedor)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CboTaller)
        Me.GroupBox2.Controls.Add(Me.dpEntrega)
        Me.GroupBox2.Controls.Add(Me.DpFechaRec)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(4, 25)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(1289, 106)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 61)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 21)
        Me.Label10.TabIndex = 384
        Me.Label10.Text = "Clasificacion :"
        '
        'CboClasificacionServ
        '
        Me.CboClasificacionServ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboClasificacionServ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacionServ.FormattingEnabled = True
        Me.CboClasificacionServ.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        Me.CboClasificacionServ.Location = New System.Drawing.Point(125, 59)
        Me.CboClasificacionServ.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboClasificacionServ.Name = "CboClasificacionServ"
        Me.CboClasificacionServ.Size = New System.Drawing.Size(176, 29)
        Me.CboClasificacionServ.TabIndex = 383
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 20)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 21)
        Me.Label18.TabIndex = 382
        Me.Label18.Text = "Tipo Servicio :"
        '
        'TxtId_Recepcion
        '
        Me.TxtId_Recepcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Recepcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtId_Recepcion.Enabled = False
        Me.TxtId_Recepcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Recepcion.Location = New System.Drawing.Point(1002, 26)
        Me.TxtId_Recepcion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Recepcion.Name = "TxtId_Recepcion"
        Me.TxtId_Recepcion.Size = New System.Drawing.Size(127, 20)
        Me.TxtId_Recepcion.TabIndex = 38
        Me.TxtId_Recepcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(939, 26)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 21)
        Me.Label15.TabIndex = 380
        Me.Label15.Text = "Folio   :"
        '
        'CboSucursalProveedor
        '
        Me.CboSucursalProveedor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboSucursalProveedor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboSucursalProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboSucursalProveedor.Enabled = False
        Me.CboSucursalProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursalProveedor.FormattingEnabled = True
        Me.CboSucursalProveedor.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboSucursalProveedor.Location = New System.Drawing.Point(468, 18)
        Me.CboSucursalProveedor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboSucursalProveedor.Name = "CboSucursalProveedor"
        Me.CboSucursalProveedor.Size = New System.Drawing.Size(201, 29)
        Me.CboSucursalProveedor.TabIndex = 41
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(350, 21)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 21)
        Me.Label16.TabIndex = 364
        Me.Label16.Text = "Proveedor    :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(351, 65)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 21)
        Me.Label17.TabIndex = 363
        Me.Label17.Text = "Taller            :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(680, 68)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 21)
        Me.Label21.TabIndex = 362
        Me.Label21.Text = "F Entrega :"
        '
        'CboTaller
        '
        Me.CboTaller.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboTaller.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboTaller.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CboTaller.Enabled = False
        Me.CboTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Items.AddRange(New Object() {"GASTOS", "FLETES INTERNOS", "VIAJ"})
        Me.CboTaller.Location = New System.Drawing.Point(468, 59)
        Me.CboTaller.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(201, 29)
        Me.CboTaller.TabIndex = 40
        '
        'dpEntrega
        '
        Me.dpEntrega.CalendarMonthBackground = System.Drawing.Color.White
        Me.dpEntrega.Enabled = False
        Me.dpEntrega.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpEntrega.Location = New System.Drawing.Point(778, 61)
        Me.dpEntrega.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dpEntrega.Name = "dpEntrega"
        Me.dpEntrega.Size = New System.Drawing.Size(136, 27)
        Me.dpEntrega.TabIndex = 43
        '
        'DpFechaRec
        '
        Me.DpFechaRec.Enabled = False
        Me.DpFechaRec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFechaRec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaRec.Location = New System.Drawing.Point(778, 20)
        Me.DpFechaRec.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DpFechaRec.Name = "DpFechaRec"
        Me.DpFechaRec.Size = New System.Drawing.Size(136, 27)
        Me.DpFechaRec.TabIndex = 42
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(678, 26)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 21)
        Me.Label26.TabIndex = 283
        Me.Label26.Text = "Recepcion   :"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Controls.Add(Me.TxtId_Maquinaria_R)
        Me.GroupBox4.Controls.Add(Me.BtnBuscaMaquinaria)
        Me.GroupBox4.Controls.Add(Me.TxtMarca_R)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TxtTipoMaquinaria_R)
        Me.GroupBox4.Controls.Add(Me.TxtModelo_R)
        Me.GroupBox4.Controls.Add(Me.TxtSerie_R)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 202)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(865, 80)
        Me.GroupBox4.TabIndex = 54
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " "
        '
        'TxtId_Maquinaria_R
        '
        Me.TxtId_Maquinaria_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Maquinaria_R.Enabled = False
        Me.TxtId_Maquinaria_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Maquinaria_R.ForeColor = System.Drawing.Color.Black
        Me.TxtId_Maquinaria_R.Location = New System.Drawing.Point(100, 9)
        Me.TxtId_Maquinaria_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Maquinaria_R.Name = "TxtId_Maquinaria_R"
        Me.TxtId_Maquinaria_R.Size = New System.Drawing.Size(68, 27)
        Me.TxtId_Maquinaria_R.TabIndex = 55
        Me.TxtId_Maquinaria_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaMaquinaria
        '
        Me.BtnBuscaMaquinaria.Enabled = False
        Me.BtnBuscaMaquinaria.Image = CType(resources.GetObject("BtnBuscaMaquinaria.Image"), System.Drawing.Image)
        Me.BtnBuscaMaquinaria.Location = New System.Drawing.Point(170, 8)
        Me.BtnBuscaMaquinaria.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnBuscaMaquinaria.Name = "BtnBuscaMaquinaria"
        Me.BtnBuscaMaquinaria.Size = New System.Drawing.Size(32, 35)
        Me.BtnBuscaMaquinaria.TabIndex = 56
        Me.BtnBuscaMaquinaria.UseVisualStyleBackColor = True
        '
        'TxtMarca_R
        '
        Me.TxtMarca_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMarca_R.Enabled = False
        Me.TxtMarca_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca_R.ForeColor = System.Drawing.Color.White
        Me.TxtMarca_R.Location = New System.Drawing.Point(262, 8)
        Me.TxtMarca_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtMarca_R.Name = "TxtMarca_R"
        Me.TxtMarca_R.Size = New System.Drawing.Size(246, 27)
        Me.TxtMarca_R.TabIndex = 57
        Me.TxtMarca_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 15)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(107, 21)
        Me.Label22.TabIndex = 365
        Me.Label22.Text = "Maquinaria  :"
        '
        'TxtTipoMaquinaria_R
        '
        Me.TxtTipoMaquinaria_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtTipoMaquinaria_R.Enabled = False
        Me.TxtTipoMaquinaria_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoMaquinaria_R.ForeColor = System.Drawing.Color.White
        Me.TxtTipoMaquinaria_R.Location = New System.Drawing.Point(572, 38)
        Me.TxtTipoMaquinaria_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTipoMaquinaria_R.Name = "TxtTipoMaquinaria_R"
        Me.TxtTipoMaquinaria_R.Size = New System.Drawing.Size(257, 27)
        Me.TxtTipoMaquinaria_R.TabIndex = 60
        Me.TxtTipoMaquinaria_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtModelo_R
        '
        Me.TxtModelo_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtModelo_R.Enabled = False
        Me.TxtModelo_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo_R.ForeColor = System.Drawing.Color.White
        Me.TxtModelo_R.Location = New System.Drawing.Point(262, 38)
        Me.TxtModelo_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtModelo_R.Name = "TxtModelo_R"
        Me.TxtModelo_R.Size = New System.Drawing.Size(246, 27)
        Me.TxtModelo_R.TabIndex = 58
        Me.TxtModelo_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSerie_R
        '
        Me.TxtSerie_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtSerie_R.Enabled = False
        Me.TxtSerie_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie_R.ForeColor = System.Drawing.Color.Black
        Me.TxtSerie_R.Location = New System.Drawing.Point(572, 9)
        Me.TxtSerie_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtSerie_R.Name = "TxtSerie_R"
        Me.TxtSerie_R.Size = New System.Drawing.Size(257, 27)
        Me.TxtSerie_R.TabIndex = 59
        Me.TxtSerie_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(519, 14)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 21)
        Me.Label27.TabIndex = 274
        Me.Label27.Text = "Serie :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(210, 15)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 21)
        Me.Label28.TabIndex = 307
        Me.Label28.Text = "Marca      :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(519, 41)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 21)
        Me.Label29.TabIndex = 279
        Me.Label29.Text = "Tipo   :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(207, 42)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 21)
        Me.Label31.TabIndex = 278
        Me.Label31.Text = "Modelo     :"
        '
        'TabPedidos
        '
        Me.TabPedidos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPedidos.Controls.Add(Me.GridPedidos)
        Me.TabPedidos.Controls.Add(Me.FrmDatos)
        Me.TabPedidos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPedidos.Location = New System.Drawing.Point(4, 29)
        Me.TabPedidos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPedidos.Name = "TabPedidos"
        Me.TabPedidos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPedidos.Size = New System.Drawing.Size(1305, 552)
        Me.TabPedidos.TabIndex = 0
        Me.TabPedidos.Text = "Pedidos"
        '
        'GridPedidos
        '
        Me.GridPedidos.AllowUserToAddRows = False
        Me.GridPedidos.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.GridPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColActualizar, Me.ColPedido, Me.Fecha, Me.ColTipo, Me.Autorizacion, Me.CodDWH, Me.Estatus, Me.Articulos, Me.Cantidad, Me.CostoTotal, Me.PrecioVentaTotal, Me.ColFum, Me.ColUsuario})
        Me.GridPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPedidos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridPedidos.Location = New System.Drawing.Point(4, 179)
        Me.GridPedidos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridPedidos.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridPedidos.Size = New System.Drawing.Size(1297, 368)
        Me.GridPedidos.TabIndex = 363
        '
        'ColActualizar
        '
        Me.ColActualizar.Frozen = True
        Me.ColActualizar.HeaderText = "Act"
        Me.ColActualizar.Name = "ColActualizar"
        Me.ColActualizar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColActualizar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColActualizar.Width = 35
        '
        'ColPedido
        '
        Me.ColPedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPedido.HeaderText = "Pedido"
        Me.ColPedido.Name = "ColPedido"
        Me.ColPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPedido.Width = 95
        '
        'Fecha
        '
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Width = 80
        '
        'ColTipo
        '
        Me.ColTipo.HeaderText = "TipoPedido"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 80
        '
        'Autorizacion
        '
        Me.Autorizacion.HeaderText = "Autorizacion"
        Me.Autorizacion.Name = "Autorizacion"
        Me.Autorizacion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Autorizacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Autorizacion.Width = 70
        '
        'CodDWH
        '
        Me.CodDWH.HeaderText = "CodDWH"
        Me.CodDWH.Name = "CodDWH"
        Me.CodDWH.Width = 60
        '
        'Estatus
        '
        Me.Estatus.HeaderText = "Estatus"
        Me.Estatus.Name = "Estatus"
        Me.Estatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Estatus.Width = 85
        '
        'Articulos
        '
        Me.Articulos.HeaderText = "#Art"
        Me.Articulos.Name = "Articulos"
        Me.Articulos.Width = 45
        '
        'Cantidad
        '
        Me.Cantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Width = 111
        '
        'CostoTotal
        '
        Me.CostoTotal.HeaderText = "Costo_Total"
        Me.CostoTotal.Name = "CostoTotal"
        Me.CostoTotal.Width = 90
        '
        'PrecioVentaTotal
        '
        Me.PrecioVentaTotal.HeaderText = "Precio_Venta_Total"
        Me.PrecioVentaTotal.Name = "PrecioVentaTotal"
        Me.PrecioVentaTotal.Width = 120
        '
        'ColFum
        '
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 125
        '
        'ColUsuario
        '
        Me.ColUsuario.HeaderText = "Id Usuario"
        Me.ColUsuario.Name = "ColUsuario"
        '
        'TabMO
        '
        Me.TabMO.Controls.Add(Me.GridMO)
        Me.TabMO.Controls.Add(Me.GroupBox6)
        Me.TabMO.Location = New System.Drawing.Point(4, 29)
        Me.TabMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabMO.Name = "TabMO"
        Me.TabMO.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabMO.Size = New System.Drawing.Size(1305, 552)
        Me.TabMO.TabIndex = 8
        Me.TabMO.Text = "Mano Obra"
        Me.TabMO.UseVisualStyleBackColor = True
        '
        'GridMO
        '
        Me.GridMO.AllowUserToAddRows = False
        Me.GridMO.BackgroundColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridMO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRenglon, Me.ColFecha, Me.ColClasificacion, Me.ColTipoMO, Me.ColEmpleado, Me.ColInicio, Me.ColFin, Me.ColHorasReales, Me.ColHrsFacturables, Me.ColDescripcion, Me.ColPrecio, Me.ColImporte, Me.ColIva, Me.ColImpuesto, Me.ColSubtotal, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.ColPedidoMO})
        Me.GridMO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMO.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMO.Location = New System.Drawing.Point(4, 67)
        Me.GridMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridMO.Name = "GridMO"
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridMO.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.GridMO.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridMO.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridMO.Size = New System.Drawing.Size(1297, 480)
        Me.GridMO.TabIndex = 374
        '
        'ColRenglon
        '
        Me.ColRenglon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRenglon.Frozen = True
        Me.ColRenglon.HeaderText = "Renglon"
        Me.ColRenglon.Name = "ColRenglon"
        Me.ColRenglon.Width = 106
        '
        'ColFecha
        '
        Me.ColFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFecha.Frozen = True
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 91
        '
        'ColClasificacion
        '
        Me.ColClasificacion.Frozen = True
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        '
        'ColTipoMO
        '
        Me.ColTipoMO.Frozen = True
        Me.ColTipoMO.HeaderText = "Tipo MO"
        Me.ColTipoMO.Name = "ColTipoMO"
        '
        'ColEmpleado
        '
        Me.ColEmpleado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Navy
        Me.ColEmpleado.DefaultCellStyle = DataGridViewCellStyle16
        Me.ColEmpleado.Frozen = True
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        Me.ColEmpleado.Width = 119
        '
        'ColInicio
        '
        Me.ColInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.ColInicio.DefaultCellStyle = DataGridViewCellStyle17
        Me.ColInicio.HeaderText = "Inicio"
        Me.ColInicio.Name = "ColInicio"
        Me.ColInicio.Width = 84
        '
        'ColFin
        '
        Me.ColFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColFin.DefaultCellStyle = DataGridViewCellStyle18
        Me.ColFin.HeaderText = "Fin"
        Me.ColFin.Name = "ColFin"
        Me.ColFin.Width = 68
        '
        'ColHorasReales
        '
        Me.ColHorasReales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHorasReales.HeaderText = "Horas Reales"
        Me.ColHorasReales.Name = "ColHorasReales"
        Me.ColHorasReales.Width = 136
        '
        'ColHrsFacturables
        '
        Me.ColHrsFacturables.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColHrsFacturables.HeaderText = "Horas Facturables"
        Me.ColHrsFacturables.Name = "ColHrsFacturables"
        Me.ColHrsFacturables.Width = 169
        '
        'ColDescripcion
        '
        Me.ColDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 135
        '
        'ColPrecio
        '
        Me.ColPrecio.HeaderText = "Precio Hora"
        Me.ColPrecio.Name = "ColPrecio"
        '
        'ColImporte
        '
        Me.ColImporte.HeaderText = "Importe"
        Me.ColImporte.Name = "ColImporte"
        '
        'ColIva
        '
        Me.ColIva.HeaderText = "Iva"
        Me.ColIva.Name = "ColIva"
        '
        'ColImpuesto
        '
        Me.ColImpuesto.HeaderText = "Impuestos"
        Me.ColImpuesto.Name = "ColImpuesto"
        '
        'ColSubtotal
        '
        Me.ColSubtotal.HeaderText = "Subtotal"
        Me.ColSubtotal.Name = "ColSubtotal"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 78
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Id Usuario"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 112
        '
        'ColPedidoMO
        '
        Me.ColPedidoMO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPedidoMO.HeaderText = "Pedido MO"
        Me.ColPedidoMO.Name = "ColPedidoMO"
        Me.ColPedidoMO.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.CboTipoMO)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.CboClasificacion)
        Me.GroupBox6.Controls.Add(Me.Label67)

    End Sub

End Class
