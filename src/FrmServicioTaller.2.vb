Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Me.GroupBox6.Controls.Add(Me.Label66)
        Me.GroupBox6.Controls.Add(Me.txtPrecioTotalHrs)
        Me.GroupBox6.Controls.Add(Me.dtpHrFin)
        Me.GroupBox6.Controls.Add(Me.dtpHrInicio)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.txtHrsFacturables)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.txtTotalHoras)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.txtPrecioVta)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.txtServicioMO)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.txtCasoMO)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.BtnEliminarMO)
        Me.GroupBox6.Controls.Add(Me.TxtNomEmpleado)
        Me.GroupBox6.Controls.Add(Me.TxtCodigo)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.BtnBuscaEmpleado)
        Me.GroupBox6.Controls.Add(Me.TxtId_Empleado)
        Me.GroupBox6.Controls.Add(Me.TxtId_Registro)
        Me.GroupBox6.Controls.Add(Me.BtnAgregarMO)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.TxtDescripcion)
        Me.GroupBox6.Controls.Add(Me.DpFecha)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.txtPedidoMO)
        Me.GroupBox6.Controls.Add(Me.TxtArticulo)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(1297, 62)
        Me.GroupBox6.TabIndex = 373
        Me.GroupBox6.TabStop = False
        '
        'CboTipoMO
        '
        Me.CboTipoMO.BackColor = System.Drawing.Color.White
        Me.CboTipoMO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMO.FormattingEnabled = True
        Me.CboTipoMO.Location = New System.Drawing.Point(162, 145)
        Me.CboTipoMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboTipoMO.Name = "CboTipoMO"
        Me.CboTipoMO.Size = New System.Drawing.Size(148, 29)
        Me.CboTipoMO.TabIndex = 413
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(188, 119)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 21)
        Me.Label68.TabIndex = 412
        Me.Label68.Text = "Tipo    :"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.BackColor = System.Drawing.Color.White
        Me.CboClasificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        Me.CboClasificacion.Location = New System.Drawing.Point(4, 145)
        Me.CboClasificacion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(148, 29)
        Me.CboClasificacion.TabIndex = 411
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(33, 119)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(127, 21)
        Me.Label67.TabIndex = 410
        Me.Label67.Text = "Clasificacion    :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(885, 61)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(123, 21)
        Me.Label66.TabIndex = 408
        Me.Label66.Text = "Total       :    $ "
        '
        'txtPrecioTotalHrs
        '
        Me.txtPrecioTotalHrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecioTotalHrs.Enabled = False
        Me.txtPrecioTotalHrs.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPrecioTotalHrs.Location = New System.Drawing.Point(872, 81)
        Me.txtPrecioTotalHrs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPrecioTotalHrs.Name = "txtPrecioTotalHrs"
        Me.txtPrecioTotalHrs.Size = New System.Drawing.Size(133, 32)
        Me.txtPrecioTotalHrs.TabIndex = 407
        Me.txtPrecioTotalHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpHrFin
        '
        Me.dtpHrFin.CustomFormat = "HH:mm"
        Me.dtpHrFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHrFin.Location = New System.Drawing.Point(307, 85)
        Me.dtpHrFin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpHrFin.Name = "dtpHrFin"
        Me.dtpHrFin.ShowUpDown = True
        Me.dtpHrFin.Size = New System.Drawing.Size(140, 26)
        Me.dtpHrFin.TabIndex = 406
        '
        'dtpHrInicio
        '
        Me.dtpHrInicio.CustomFormat = "HH:mm"
        Me.dtpHrInicio.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHrInicio.Location = New System.Drawing.Point(162, 85)
        Me.dtpHrInicio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpHrInicio.Name = "dtpHrInicio"
        Me.dtpHrInicio.ShowUpDown = True
        Me.dtpHrInicio.Size = New System.Drawing.Size(140, 26)
        Me.dtpHrInicio.TabIndex = 405
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(649, 60)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(102, 21)
        Me.Label61.TabIndex = 404
        Me.Label61.Text = "Facturables:"
        '
        'txtHrsFacturables
        '
        Me.txtHrsFacturables.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHrsFacturables.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtHrsFacturables.Location = New System.Drawing.Point(651, 81)
        Me.txtHrsFacturables.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHrsFacturables.Name = "txtHrsFacturables"
        Me.txtHrsFacturables.Size = New System.Drawing.Size(93, 36)
        Me.txtHrsFacturables.TabIndex = 403
        Me.txtHrsFacturables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(525, 61)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(114, 21)
        Me.Label41.TabIndex = 402
        Me.Label41.Text = "Horas Reales:"
        '
        'txtTotalHoras
        '
        Me.txtTotalHoras.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalHoras.Enabled = False
        Me.txtTotalHoras.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtTotalHoras.Location = New System.Drawing.Point(528, 81)
        Me.txtTotalHoras.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTotalHoras.Name = "txtTotalHoras"
        Me.txtTotalHoras.Size = New System.Drawing.Size(93, 36)
        Me.txtTotalHoras.TabIndex = 401
        Me.txtTotalHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(759, 60)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 21)
        Me.Label42.TabIndex = 400
        Me.Label42.Text = "Precio $ Hora :"
        '
        'txtPrecioVta
        '
        Me.txtPrecioVta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecioVta.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPrecioVta.Location = New System.Drawing.Point(759, 80)
        Me.txtPrecioVta.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPrecioVta.Name = "txtPrecioVta"
        Me.txtPrecioVta.Size = New System.Drawing.Size(104, 32)
        Me.txtPrecioVta.TabIndex = 399
        Me.txtPrecioVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(36, 45)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(1113, 15)
        Me.Button2.TabIndex = 398
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txtServicioMO
        '
        Me.txtServicioMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServicioMO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServicioMO.Enabled = False
        Me.txtServicioMO.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtServicioMO.ForeColor = System.Drawing.Color.White
        Me.txtServicioMO.Location = New System.Drawing.Point(816, 11)
        Me.txtServicioMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtServicioMO.Name = "txtServicioMO"
        Me.txtServicioMO.Size = New System.Drawing.Size(165, 29)
        Me.txtServicioMO.TabIndex = 395
        Me.txtServicioMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(741, 12)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(78, 21)
        Me.Label37.TabIndex = 394
        Me.Label37.Text = "Servicio :"
        '
        'txtCasoMO
        '
        Me.txtCasoMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCasoMO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCasoMO.Enabled = False
        Me.txtCasoMO.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtCasoMO.ForeColor = System.Drawing.Color.White
        Me.txtCasoMO.Location = New System.Drawing.Point(1035, 11)
        Me.txtCasoMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCasoMO.Name = "txtCasoMO"
        Me.txtCasoMO.Size = New System.Drawing.Size(114, 29)
        Me.txtCasoMO.TabIndex = 393
        Me.txtCasoMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(981, 12)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 21)
        Me.Label35.TabIndex = 392
        Me.Label35.Text = "Caso :"
        '
        'BtnEliminarMO
        '
        Me.BtnEliminarMO.BackColor = System.Drawing.Color.White
        Me.BtnEliminarMO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnEliminarMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEliminarMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEliminarMO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEliminarMO.Image = CType(resources.GetObject("BtnEliminarMO.Image"), System.Drawing.Image)
        Me.BtnEliminarMO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnEliminarMO.Location = New System.Drawing.Point(1032, 122)
        Me.BtnEliminarMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnEliminarMO.Name = "BtnEliminarMO"
        Me.BtnEliminarMO.Size = New System.Drawing.Size(118, 41)
        Me.BtnEliminarMO.TabIndex = 391
        Me.BtnEliminarMO.Text = "Eliminar"
        Me.BtnEliminarMO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEliminarMO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEliminarMO.UseVisualStyleBackColor = False
        Me.BtnEliminarMO.Visible = False
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.BackColor = System.Drawing.Color.White
        Me.TxtNomEmpleado.Enabled = False
        Me.TxtNomEmpleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(279, 12)
        Me.TxtNomEmpleado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(448, 27)
        Me.TxtNomEmpleado.TabIndex = 388
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCodigo.Enabled = False
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(630, 6)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(88, 27)
        Me.TxtCodigo.TabIndex = 390
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCodigo.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(9, 18)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(124, 21)
        Me.Label36.TabIndex = 389
        Me.Label36.Text = "Empleado       :"
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Enabled = False
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(243, 14)
        Me.BtnBuscaEmpleado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(32, 35)
        Me.BtnBuscaEmpleado.TabIndex = 387
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'TxtId_Empleado
        '
        Me.TxtId_Empleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Empleado.Enabled = False
        Me.TxtId_Empleado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Empleado.Location = New System.Drawing.Point(145, 12)
        Me.TxtId_Empleado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Empleado.Name = "TxtId_Empleado"
        Me.TxtId_Empleado.Size = New System.Drawing.Size(95, 27)
        Me.TxtId_Empleado.TabIndex = 386
        Me.TxtId_Empleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtId_Registro
        '
        Me.TxtId_Registro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtId_Registro.Enabled = False
        Me.TxtId_Registro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Registro.Location = New System.Drawing.Point(555, 6)
        Me.TxtId_Registro.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Registro.Name = "TxtId_Registro"
        Me.TxtId_Registro.Size = New System.Drawing.Size(58, 27)
        Me.TxtId_Registro.TabIndex = 30
        Me.TxtId_Registro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtId_Registro.Visible = False
        '
        'BtnAgregarMO
        '
        Me.BtnAgregarMO.BackColor = System.Drawing.Color.White
        Me.BtnAgregarMO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnAgregarMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAgregarMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAgregarMO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregarMO.Image = CType(resources.GetObject("BtnAgregarMO.Image"), System.Drawing.Image)
        Me.BtnAgregarMO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAgregarMO.Location = New System.Drawing.Point(1032, 81)
        Me.BtnAgregarMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnAgregarMO.Name = "BtnAgregarMO"
        Me.BtnAgregarMO.Size = New System.Drawing.Size(118, 41)
        Me.BtnAgregarMO.TabIndex = 38
        Me.BtnAgregarMO.Text = "A&gregar"
        Me.BtnAgregarMO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAgregarMO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAgregarMO.UseVisualStyleBackColor = False
        Me.BtnAgregarMO.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(381, 65)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(73, 21)
        Me.Label39.TabIndex = 380
        Me.Label39.Text = "Fin       :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(238, 65)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 21)
        Me.Label40.TabIndex = 378
        Me.Label40.Text = "Inicio   :"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.White
        Me.TxtDescripcion.Enabled = False
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(343, 135)
        Me.TxtDescripcion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(661, 39)
        Me.TxtDescripcion.TabIndex = 37
        '
        'DpFecha
        '
        Me.DpFecha.Enabled = False
        Me.DpFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(14, 85)
        Me.DpFecha.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(138, 27)
        Me.DpFecha.TabIndex = 34
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(366, 118)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(127, 21)
        Me.Label43.TabIndex = 372
        Me.Label43.Text = "Descripcion     :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(84, 60)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 21)
        Me.Label44.TabIndex = 371
        Me.Label44.Text = "Fecha  :"
        '
        'txtPedidoMO
        '
        Me.txtPedidoMO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPedidoMO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPedidoMO.Enabled = False
        Me.txtPedidoMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidoMO.Location = New System.Drawing.Point(477, 9)
        Me.txtPedidoMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPedidoMO.Multiline = True
        Me.txtPedidoMO.Name = "txtPedidoMO"
        Me.txtPedidoMO.Size = New System.Drawing.Size(133, 30)
        Me.txtPedidoMO.TabIndex = 409
        Me.txtPedidoMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPedidoMO.Visible = False
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.Enabled = False
        Me.TxtArticulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.Location = New System.Drawing.Point(386, 140)
        Me.TxtArticulo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtArticulo.Multiline = True
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(133, 30)
        Me.TxtArticulo.TabIndex = 396
        Me.TxtArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabGastos
        '
        Me.TabGastos.Controls.Add(Me.txtMaquinariaPG)
        Me.TabGastos.Controls.Add(Me.Label79)
        Me.TabGastos.Controls.Add(Me.txtServicioPG)
        Me.TabGastos.Controls.Add(Me.Label76)
        Me.TabGastos.Controls.Add(Me.txtCasoPG)
        Me.TabGastos.Controls.Add(Me.Label77)
        Me.TabGastos.Controls.Add(Me.GroupBox8)
        Me.TabGastos.Location = New System.Drawing.Point(4, 29)
        Me.TabGastos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabGastos.Name = "TabGastos"
        Me.TabGastos.Size = New System.Drawing.Size(1305, 552)
        Me.TabGastos.TabIndex = 9
        Me.TabGastos.Text = "Gastos"
        Me.TabGastos.UseVisualStyleBackColor = True
        '
        'txtMaquinariaPG
        '
        Me.txtMaquinariaPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMaquinariaPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMaquinariaPG.Enabled = False
        Me.txtMaquinariaPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtMaquinariaPG.ForeColor = System.Drawing.Color.White
        Me.txtMaquinariaPG.Location = New System.Drawing.Point(138, 18)
        Me.txtMaquinariaPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMaquinariaPG.Name = "txtMaquinariaPG"
        Me.txtMaquinariaPG.Size = New System.Drawing.Size(528, 29)
        Me.txtMaquinariaPG.TabIndex = 412
        Me.txtMaquinariaPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(22, 19)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(113, 21)
        Me.Label79.TabIndex = 411
        Me.Label79.Text = "Maquina       :"
        '
        'txtServicioPG
        '
        Me.txtServicioPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServicioPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtServicioPG.Enabled = False
        Me.txtServicioPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtServicioPG.ForeColor = System.Drawing.Color.White
        Me.txtServicioPG.Location = New System.Drawing.Point(752, 19)
        Me.txtServicioPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtServicioPG.Name = "txtServicioPG"
        Me.txtServicioPG.Size = New System.Drawing.Size(165, 29)
        Me.txtServicioPG.TabIndex = 410
        Me.txtServicioPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(676, 20)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(78, 21)
        Me.Label76.TabIndex = 409
        Me.Label76.Text = "Servicio :"
        '
        'txtCasoPG
        '
        Me.txtCasoPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCasoPG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCasoPG.Enabled = False
        Me.txtCasoPG.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtCasoPG.ForeColor = System.Drawing.Color.White
        Me.txtCasoPG.Location = New System.Drawing.Point(971, 19)
        Me.txtCasoPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCasoPG.Name = "txtCasoPG"
        Me.txtCasoPG.Size = New System.Drawing.Size(114, 29)
        Me.txtCasoPG.TabIndex = 408
        Me.txtCasoPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(917, 20)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 21)
        Me.Label77.TabIndex = 407
        Me.Label77.Text = "Caso :"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.Button6)
        Me.GroupBox8.Controls.Add(Me.TextBox3)
        Me.GroupBox8.Controls.Add(Me.Label78)
        Me.GroupBox8.Controls.Add(Me.txtKM)
        Me.GroupBox8.Controls.Add(Me.Label75)
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Controls.Add(Me.Button5)
        Me.GroupBox8.Controls.Add(Me.Button3)
        Me.GroupBox8.Controls.Add(Me.txt_NombreEmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.btn_BuscarEmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.Label73)
        Me.GroupBox8.Controls.Add(Me.txt_Id_EmpleadoPG)
        Me.GroupBox8.Controls.Add(Me.txtTotalGtosPG)
        Me.GroupBox8.Controls.Add(Me.txtOTGA)
        Me.GroupBox8.Controls.Add(Me.txtMultas)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txtCombustible)
        Me.GroupBox8.Controls.Add(Me.Label74)
        Me.GroupBox8.Controls.Add(Me.txtTaxis)
        Me.GroupBox8.Controls.Add(Me.Label72)
        Me.GroupBox8.Controls.Add(Me.txtAutopista)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.txtHospedaje)
        Me.GroupBox8.Controls.Add(Me.Label71)
        Me.GroupBox8.Controls.Add(Me.txtAlimentacion)
        Me.GroupBox8.Controls.Add(Me.Label70)
        Me.GroupBox8.Controls.Add(Me.txtTransporte)
        Me.GroupBox8.Controls.Add(Me.Label69)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 59)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(1117, 471)
        Me.GroupBox8.TabIndex = 406
        Me.GroupBox8.TabStop = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(432, 115)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(8, 346)
        Me.Button6.TabIndex = 420
        Me.Button6.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(318, 128)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(103, 27)
        Me.TextBox3.TabIndex = 404
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(225, 131)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(83, 22)
        Me.Label78.TabIndex = 419
        Me.Label78.Text = "$ por KM"
        '
        'txtKM
        '
        Me.txtKM.BackColor = System.Drawing.Color.White
        Me.txtKM.Enabled = False
        Me.txtKM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKM.Location = New System.Drawing.Point(114, 128)
        Me.txtKM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtKM.Name = "txtKM"
        Me.txtKM.Size = New System.Drawing.Size(103, 27)
        Me.txtKM.TabIndex = 403
        Me.txtKM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(9, 134)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 22)
        Me.Label75.TabIndex = 417
        Me.Label75.Text = "Total Km"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(981, 398)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(127, 61)
        Me.Button4.TabIndex = 414
        Me.Button4.Text = "&Cancelar"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(849, 398)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(127, 61)
        Me.Button5.TabIndex = 413
        Me.Button5.Text = "&Aceptar"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(21, 75)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(746, 8)
        Me.Button3.TabIndex = 413
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txt_NombreEmpleadoPG
        '
        Me.txt_NombreEmpleadoPG.BackColor = System.Drawing.Color.White
        Me.txt_NombreEmpleadoPG.Enabled = False
        Me.txt_NombreEmpleadoPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NombreEmpleadoPG.Location = New System.Drawing.Point(296, 31)
        Me.txt_NombreEmpleadoPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_NombreEmpleadoPG.Name = "txt_NombreEmpleadoPG"
        Me.txt_NombreEmpleadoPG.Size = New System.Drawing.Size(448, 27)
        Me.txt_NombreEmpleadoPG.TabIndex = 402
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(21, 34)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 21)
        Me.Label23.TabIndex = 410
        Me.Label23.Text = "Empleado       :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(796, 38)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 24)
        Me.Label25.TabIndex = 412
        Me.Label25.Text = "Total"
        '
        'btn_BuscarEmpleadoPG
        '
        Me.btn_BuscarEmpleadoPG.Enabled = False
        Me.btn_BuscarEmpleadoPG.Image = CType(resources.GetObject("btn_BuscarEmpleadoPG.Image"), System.Drawing.Image)
        Me.btn_BuscarEmpleadoPG.Location = New System.Drawing.Point(255, 31)
        Me.btn_BuscarEmpleadoPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_BuscarEmpleadoPG.Name = "btn_BuscarEmpleadoPG"
        Me.btn_BuscarEmpleadoPG.Size = New System.Drawing.Size(32, 35)
        Me.btn_BuscarEmpleadoPG.TabIndex = 401
        Me.btn_BuscarEmpleadoPG.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(465, 342)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(110, 22)
        Me.Label73.TabIndex = 390
        Me.Label73.Text = "Alimentacion"
        '
        'txt_Id_EmpleadoPG
        '
        Me.txt_Id_EmpleadoPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_Id_EmpleadoPG.Enabled = False
        Me.txt_Id_EmpleadoPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Id_EmpleadoPG.Location = New System.Drawing.Point(158, 29)
        Me.txt_Id_EmpleadoPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_Id_EmpleadoPG.Name = "txt_Id_EmpleadoPG"
        Me.txt_Id_EmpleadoPG.Size = New System.Drawing.Size(95, 27)
        Me.txt_Id_EmpleadoPG.TabIndex = 400
        Me.txt_Id_EmpleadoPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalGtosPG
        '
        Me.txtTotalGtosPG.BackColor = System.Drawing.Color.White
        Me.txtTotalGtosPG.Enabled = False
        Me.txtTotalGtosPG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalGtosPG.Location = New System.Drawing.Point(973, 29)
        Me.txtTotalGtosPG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTotalGtosPG.Name = "txtTotalGtosPG"
        Me.txtTotalGtosPG.Size = New System.Drawing.Size(133, 27)
        Me.txtTotalGtosPG.TabIndex = 411
        Me.txtTotalGtosPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOTGA
        '
        Me.txtOTGA.BackColor = System.Drawing.Color.White
        Me.txtOTGA.Enabled = False
        Me.txtOTGA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTGA.Location = New System.Drawing.Point(588, 421)
        Me.txtOTGA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOTGA.Name = "txtOTGA"
        Me.txtOTGA.Size = New System.Drawing.Size(103, 27)
        Me.txtOTGA.TabIndex = 412
        Me.txtOTGA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMultas
        '
        Me.txtMultas.BackColor = System.Drawing.Color.White
        Me.txtMultas.Enabled = False
        Me.txtMultas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultas.Location = New System.Drawing.Point(590, 254)
        Me.txtMultas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMultas.Name = "txtMultas"
        Me.txtMultas.Size = New System.Drawing.Size(103, 27)
        Me.txtMultas.TabIndex = 408
        Me.txtMultas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(464, 429)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 22)
        Me.Label19.TabIndex = 405
        Me.Label19.Text = "Otros Gastos"
        '
        'txtCombustible
        '
        Me.txtCombustible.BackColor = System.Drawing.Color.White
        Me.txtCombustible.Enabled = False
        Me.txtCombustible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCombustible.Location = New System.Drawing.Point(590, 128)
        Me.txtCombustible.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCombustible.Name = "txtCombustible"
        Me.txtCombustible.Size = New System.Drawing.Size(103, 27)
        Me.txtCombustible.TabIndex = 405
        Me.txtCombustible.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(476, 300)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(95, 22)
        Me.Label74.TabIndex = 388
        Me.Label74.Text = "Transporte"
        '
        'txtTaxis
        '
        Me.txtTaxis.BackColor = System.Drawing.Color.White
        Me.txtTaxis.Enabled = False
        Me.txtTaxis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxis.Location = New System.Drawing.Point(590, 212)
        Me.txtTaxis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTaxis.Name = "txtTaxis"
        Me.txtTaxis.Size = New System.Drawing.Size(103, 27)
        Me.txtTaxis.TabIndex = 407
        Me.txtTaxis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(483, 385)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 22)
        Me.Label72.TabIndex = 393
        Me.Label72.Text = "Hospedaje"
        '
        'txtAutopista
        '
        Me.txtAutopista.BackColor = System.Drawing.Color.White
        Me.txtAutopista.Enabled = False
        Me.txtAutopista.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutopista.Location = New System.Drawing.Point(590, 171)
        Me.txtAutopista.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAutopista.Name = "txtAutopista"
        Me.txtAutopista.Size = New System.Drawing.Size(103, 27)
        Me.txtAutopista.TabIndex = 406
        Me.txtAutopista.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(510, 261)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 22)
        Me.Label57.TabIndex = 402
        Me.Label57.Text = "Multas"
        '
        'txtHospedaje
        '
        Me.txtHospedaje.BackColor = System.Drawing.Color.White
        Me.txtHospedaje.Enabled = False
        Me.txtHospedaje.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHospedaje.Location = New System.Drawing.Point(590, 380)
        Me.txtHospedaje.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHospedaje.Name = "txtHospedaje"
        Me.txtHospedaje.Size = New System.Drawing.Size(103, 27)
        Me.txtHospedaje.TabIndex = 411
        Me.txtHospedaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(472, 172)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(92, 22)
        Me.Label71.TabIndex = 396
        Me.Label71.Text = "Autopistas"
        '
        'txtAlimentacion
        '
        Me.txtAlimentacion.BackColor = System.Drawing.Color.White
        Me.txtAlimentacion.Enabled = False
        Me.txtAlimentacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlimentacion.Location = New System.Drawing.Point(590, 338)
        Me.txtAlimentacion.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAlimentacion.Name = "txtAlimentacion"
        Me.txtAlimentacion.Size = New System.Drawing.Size(103, 27)
        Me.txtAlimentacion.TabIndex = 410
        Me.txtAlimentacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(519, 219)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(51, 22)
        Me.Label70.TabIndex = 399
        Me.Label70.Text = "Taxis"
        '
        'txtTransporte
        '
        Me.txtTransporte.BackColor = System.Drawing.Color.White
        Me.txtTransporte.Enabled = False
        Me.txtTransporte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransporte.Location = New System.Drawing.Point(590, 294)
        Me.txtTransporte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTransporte.Name = "txtTransporte"
        Me.txtTransporte.Size = New System.Drawing.Size(103, 27)
        Me.txtTransporte.TabIndex = 409
        Me.txtTransporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(462, 134)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(107, 22)
        Me.Label69.TabIndex = 401
        Me.Label69.Text = "Combustible"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "CheckList.ico")
        '
        'CboTipoServicio
        '
        Me.CboTipoServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboTipoServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoServicio.FormattingEnabled = True
        Me.CboTipoServicio.Location = New System.Drawing.Point(125, 12)
        Me.CboTipoServicio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CboTipoServicio.Name = "CboTipoServicio"
        Me.CboTipoServicio.Size = New System.Drawing.Size(193, 29)
        Me.CboTipoServicio.TabIndex = 385
        '
        'FrmServicioTaller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1313, 734)
        Me.Controls.Add(Me.FrmOpcPedidos)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmServicioTaller"
        Me.Text = "Servicios de Taller"
        Me.FrmDatos.ResumeLayout(False)
        Me.FrmDatos.PerformLayout()
        Me.FrmOpcPedidos.ResumeLayout(False)
        Me.TabArticulos.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.FrameAccionesArticulos.ResumeLayout(False)
        Me.FrameAccionesArticulos.PerformLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.TabServicios.ResumeLayout(False)
        CType(Me.GridServicios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        Me.Frm_Datos.ResumeLayout(False)
        Me.Frm_Datos.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.gBoxInspeccionMaq.ResumeLayout(False)
        Me.gBoxInspeccionMaq.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPedidos.ResumeLayout(False)
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMO.ResumeLayout(False)
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabGastos.ResumeLayout(False)
        Me.TabGastos.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
