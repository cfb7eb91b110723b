Partial Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbcCasos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabDetalles = New System.Windows.Forms.TabPage()
        Me.FrameActividades = New System.Windows.Forms.GroupBox()
        Me.pnlServicioInfo = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCImpuestos = New System.Windows.Forms.TextBox()
        Me.LstTiposActividades = New System.Windows.Forms.ListBox()
        Me.txtCTotal = New System.Windows.Forms.TextBox()
        Me.txtCSubtotal = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtId_Maquinaria2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtModelo2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtSerie2 = New System.Windows.Forms.TextBox()
        Me.txtTaller = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtServicio = New System.Windows.Forms.TextBox()
        Me.TxtMarca2 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria2 = New System.Windows.Forms.TextBox()
        Me.txtTotalHrs = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtpvImpuestos = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtCantPed = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtpvTotal = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtpvSubtotal = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtArtPed = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnRptServicio = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdRegresar = New System.Windows.Forms.Button()
        Me.BtnRefrescarTareas = New System.Windows.Forms.Button()
        Me.TabDet = New System.Windows.Forms.TabControl()
        Me.tabLlamadas = New System.Windows.Forms.TabPage()
        Me.GridActividades = New System.Windows.Forms.DataGridView()
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColTipoLlamada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaLlamada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrioridadActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcionActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRegistradaPor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabServicioDetalle = New System.Windows.Forms.TabPage()
        Me.GridArti = New System.Windows.Forms.DataGridView()
        Me.colPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Factura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCotizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecioVta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporteCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImportePrecioVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIva1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpuestoCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpuestoPrecioVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSubtotalCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSubtotalPrecioVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDevuelta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabBitacoraDetalle = New System.Windows.Forms.TabPage()
        Me.GridMO = New System.Windows.Forms.DataGridView()
        Me.Cold_Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHoraIni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHoraFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabComentarios = New System.Windows.Forms.TabPage()
        Me.GridComentarios = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameDetallesCaso = New System.Windows.Forms.GroupBox()
        Me.txtNMecanicoR = New System.Windows.Forms.TextBox()
        Me.txtId_MecanicoR = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtGeneroCaso = New System.Windows.Forms.TextBox()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.BtnRegistraComentario = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtNUsuarioResponsable = New System.Windows.Forms.TextBox()
        Me.TxtIdUsuarioResponsable = New System.Windows.Forms.TextBox()
        Me.BtnConcluirCaso = New System.Windows.Forms.Button()
        Me.BtnAgregarLlamada = New System.Windows.Forms.Button()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.TxtFum = New System.Windows.Forms.TextBox()
        Me.ChkVence = New System.Windows.Forms.CheckBox()
        Me.DpFechaVence = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DpFechaCreacion = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtFolioCaso = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.TxtIdCliente = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabIndice = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.ColFolio = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAsunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAsignadoA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMecanico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFechaVence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColGenero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colId_Genero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.CboSucursal = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPorFechas = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CboGenero = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkPrioridadBaja = New System.Windows.Forms.CheckBox()
        Me.chkPrioridadNormal = New System.Windows.Forms.CheckBox()
        Me.chkPrioridadAlta = New System.Windows.Forms.CheckBox()
        Me.chkPrioridadTodos = New System.Windows.Forms.CheckBox()
        Me.chkEstatusTodos = New System.Windows.Forms.CheckBox()
        Me.chklEstatusFinalizado = New System.Windows.Forms.CheckBox()
        Me.chkEstatusCancelado = New System.Windows.Forms.CheckBox()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.CboFiltrar = New System.Windows.Forms.ComboBox()
        Me.chkEstatusDetenido = New System.Windows.Forms.CheckBox()
        Me.chkEstatusActivo = New System.Windows.Forms.CheckBox()
        Me.chkTipoTodos = New System.Windows.Forms.CheckBox()
        Me.chkTipoInformacion = New System.Windows.Forms.CheckBox()
        Me.chkTipoProblema = New System.Windows.Forms.CheckBox()
        Me.chkTipoServicioTaller = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFiltrarPalabra = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CboMecanicoResponsable = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.txtNomCliente = New System.Windows.Forms.TextBox()
        Me.TxtIdClienteConsulta = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.FrameOpciones = New System.Windows.Forms.GroupBox()
        Me.CmdResumidoServicio = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.btnExportarExcel = New System.Windows.Forms.Button()
        Me.CmdModificarCaso = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdReporteTodos = New System.Windows.Forms.Button()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.ListaImagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.txtEstatusServicio = New System.Windows.Forms.TextBox()
        Me.TabDetalles.SuspendLayout()
        Me.FrameActividades.SuspendLayout()
        Me.pnlServicioInfo.SuspendLayout()
        Me.TabDet.SuspendLayout()
        Me.tabLlamadas.SuspendLayout()
        CType(Me.GridActividades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabServicioDetalle.SuspendLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBitacoraDetalle.SuspendLayout()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComentarios.SuspendLayout()
        CType(Me.GridComentarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameDetallesCaso.SuspendLayout()
        Me.TabIndice.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.FrameOpciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabDetalles
        '
        Me.TabDetalles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabDetalles.Controls.Add(Me.FrameActividades)
        Me.TabDetalles.Controls.Add(Me.TabDet)
        Me.TabDetalles.Controls.Add(Me.FrameDetallesCaso)
        Me.TabDetalles.Location = New System.Drawing.Point(4, 22)
        Me.TabDetalles.Name = "TabDetalles"
        Me.TabDetalles.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDetalles.Size = New System.Drawing.Size(911, 485)
        Me.TabDetalles.TabIndex = 1
        Me.TabDetalles.Text = "Detalles del Caso (Actividades, Llamadas, Citas)"
        '
        'FrameActividades
        '
        Me.FrameActividades.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FrameActividades.Controls.Add(Me.pnlServicioInfo)
        Me.FrameActividades.Controls.Add(Me.btnRptServicio)
        Me.FrameActividades.Controls.Add(Me.Label20)
        Me.FrameActividades.Controls.Add(Me.cmdRegresar)
        Me.FrameActividades.Controls.Add(Me.BtnRefrescarTareas)
        Me.FrameActividades.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameActividades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameActividades.Location = New System.Drawing.Point(3, 362)
        Me.FrameActividades.Name = "FrameActividades"
        Me.FrameActividades.Size = New System.Drawing.Size(905, 120)
        Me.FrameActividades.TabIndex = 387
        Me.FrameActividades.TabStop = False
        '
        'pnlServicioInfo
        '
        Me.pnlServicioInfo.BackColor = System.Drawing.Color.Silver
        Me.pnlServicioInfo.Controls.Add(Me.txtEstatusServicio)
        Me.pnlServicioInfo.Controls.Add(Me.Label9)
        Me.pnlServicioInfo.Controls.Add(Me.Label21)
        Me.pnlServicioInfo.Controls.Add(Me.txtCImpuestos)
        Me.pnlServicioInfo.Controls.Add(Me.LstTiposActividades)
        Me.pnlServicioInfo.Controls.Add(Me.txtCTotal)
        Me.pnlServicioInfo.Controls.Add(Me.txtCSubtotal)
        Me.pnlServicioInfo.Controls.Add(Me.Label26)
        Me.pnlServicioInfo.Controls.Add(Me.Label13)
        Me.pnlServicioInfo.Controls.Add(Me.TxtId_Maquinaria2)
        Me.pnlServicioInfo.Controls.Add(Me.Label17)
        Me.pnlServicioInfo.Controls.Add(Me.TxtModelo2)
        Me.pnlServicioInfo.Controls.Add(Me.Label19)
        Me.pnlServicioInfo.Controls.Add(Me.Label25)
        Me.pnlServicioInfo.Controls.Add(Me.TxtSerie2)
        Me.pnlServicioInfo.Controls.Add(Me.txtTaller)
        Me.pnlServicioInfo.Controls.Add(Me.Label24)
        Me.pnlServicioInfo.Controls.Add(Me.Label36)
        Me.pnlServicioInfo.Controls.Add(Me.Label23)
        Me.pnlServicioInfo.Controls.Add(Me.txtServicio)
        Me.pnlServicioInfo.Controls.Add(Me.TxtMarca2)
        Me.pnlServicioInfo.Controls.Add(Me.Label35)
        Me.pnlServicioInfo.Controls.Add(Me.TxtTipoMaquinaria2)
        Me.pnlServicioInfo.Controls.Add(Me.txtTotalHrs)
        Me.pnlServicioInfo.Controls.Add(Me.Label10)
        Me.pnlServicioInfo.Controls.Add(Me.txtpvImpuestos)
        Me.pnlServicioInfo.Controls.Add(Me.Label34)
        Me.pnlServicioInfo.Controls.Add(Me.TxtCantPed)
        Me.pnlServicioInfo.Controls.Add(Me.Label33)
        Me.pnlServicioInfo.Controls.Add(Me.TxtpvTotal)
        Me.pnlServicioInfo.Controls.Add(Me.Label29)
        Me.pnlServicioInfo.Controls.Add(Me.TxtpvSubtotal)
        Me.pnlServicioInfo.Controls.Add(Me.Label28)
        Me.pnlServicioInfo.Controls.Add(Me.TxtArtPed)
        Me.pnlServicioInfo.Controls.Add(Me.Label27)
        Me.pnlServicioInfo.Location = New System.Drawing.Point(3, 12)
        Me.pnlServicioInfo.Name = "pnlServicioInfo"
        Me.pnlServicioInfo.Size = New System.Drawing.Size(761, 103)
        Me.pnlServicioInfo.TabIndex = 454
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(165, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 453
        Me.Label9.Text = "Taller   :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(514, -14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 452
        Me.Label21.Text = "Datos Costo"
        '
        'txtCImpuestos
        '
        Me.txtCImpuestos.BackColor = System.Drawing.Color.White
        Me.txtCImpuestos.Enabled = False
        Me.txtCImpuestos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCImpuestos.Location = New System.Drawing.Point(549, 32)
        Me.txtCImpuestos.Name = "txtCImpuestos"
        Me.txtCImpuestos.Size = New System.Drawing.Size(70, 21)
        Me.txtCImpuestos.TabIndex = 449
        Me.txtCImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LstTiposActividades
        '
        Me.LstTiposActividades.Enabled = False
        Me.LstTiposActividades.FormattingEnabled = True
        Me.LstTiposActividades.Location = New System.Drawing.Point(618, 57)
        Me.LstTiposActividades.Name = "LstTiposActividades"
        Me.LstTiposActividades.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LstTiposActividades.Size = New System.Drawing.Size(137, 43)
        Me.LstTiposActividades.TabIndex = 385
        Me.LstTiposActividades.Visible = False
        '
        'txtCTotal
        '
        Me.txtCTotal.BackColor = System.Drawing.Color.White
        Me.txtCTotal.Enabled = False
        Me.txtCTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTotal.Location = New System.Drawing.Point(549, 55)
        Me.txtCTotal.Name = "txtCTotal"
        Me.txtCTotal.Size = New System.Drawing.Size(70, 21)
        Me.txtCTotal.TabIndex = 445
        Me.txtCTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCSubtotal
        '
        Me.txtCSubtotal.BackColor = System.Drawing.Color.White
        Me.txtCSubtotal.Enabled = False
        Me.txtCSubtotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSubtotal.Location = New System.Drawing.Point(549, 8)
        Me.txtCSubtotal.Name = "txtCSubtotal"
        Me.txtCSubtotal.Size = New System.Drawing.Size(70, 21)
        Me.txtCSubtotal.TabIndex = 446
        Me.txtCSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(7, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 411
        Me.Label26.Text = "Maquina :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(490, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 450
        Me.Label13.Text = "lmpuesto :"
        '
        'TxtId_Maquinaria2
        '
        Me.TxtId_Maquinaria2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtId_Maquinaria2.Enabled = False
        Me.TxtId_Maquinaria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Maquinaria2.Location = New System.Drawing.Point(66, 32)
        Me.TxtId_Maquinaria2.Name = "TxtId_Maquinaria2"
        Me.TxtId_Maquinaria2.Size = New System.Drawing.Size(94, 20)
        Me.TxtId_Maquinaria2.TabIndex = 408
        Me.TxtId_Maquinaria2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(490, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 448
        Me.Label17.Text = "SubTotal :"
        '
        'TxtModelo2
        '
        Me.TxtModelo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtModelo2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModelo2.Enabled = False
        Me.TxtModelo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo2.Location = New System.Drawing.Point(216, 55)
        Me.TxtModelo2.Name = "TxtModelo2"
        Me.TxtModelo2.Size = New System.Drawing.Size(95, 20)
        Me.TxtModelo2.TabIndex = 409
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(496, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 447
        Me.Label19.Text = "Total     :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(164, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 13)
        Me.Label25.TabIndex = 412
        Me.Label25.Text = "Serie    :"
        '
        'TxtSerie2
        '
        Me.TxtSerie2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSerie2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSerie2.Enabled = False
        Me.TxtSerie2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie2.Location = New System.Drawing.Point(216, 32)
        Me.TxtSerie2.Name = "TxtSerie2"
        Me.TxtSerie2.Size = New System.Drawing.Size(95, 20)
        Me.TxtSerie2.TabIndex = 410
        '
        'txtTaller
        '
        Me.txtTaller.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTaller.Enabled = False
        Me.txtTaller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaller.Location = New System.Drawing.Point(216, 9)
        Me.txtTaller.MaxLength = 6
        Me.txtTaller.Name = "txtTaller"
        Me.txtTaller.Size = New System.Drawing.Size(95, 20)
        Me.txtTaller.TabIndex = 443
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(164, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 413
        Me.Label24.Text = "Modelo :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(8, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(51, 13)
        Me.Label36.TabIndex = 442
        Me.Label36.Text = "Servicio :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(7, 81)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 415
        Me.Label23.Text = "Marca     :"
        '
        'txtServicio
        '
        Me.txtServicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtServicio.Enabled = False
        Me.txtServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicio.Location = New System.Drawing.Point(66, 8)
        Me.txtServicio.MaxLength = 6
        Me.txtServicio.Name = "txtServicio"
        Me.txtServicio.Size = New System.Drawing.Size(94, 21)
        Me.txtServicio.TabIndex = 441
        Me.txtServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMarca2
        '
        Me.TxtMarca2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtMarca2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMarca2.Enabled = False
        Me.TxtMarca2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca2.Location = New System.Drawing.Point(65, 78)
        Me.TxtMarca2.Name = "TxtMarca2"
        Me.TxtMarca2.Size = New System.Drawing.Size(95, 20)
        Me.TxtMarca2.TabIndex = 414
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(316, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 13)
        Me.Label35.TabIndex = 440
        Me.Label35.Text = "Horas MO :"
        '
        'TxtTipoMaquinaria2
        '
        Me.TxtTipoMaquinaria2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTipoMaquinaria2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTipoMaquinaria2.Enabled = False
        Me.TxtTipoMaquinaria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoMaquinaria2.Location = New System.Drawing.Point(66, 55)
        Me.TxtTipoMaquinaria2.Name = "TxtTipoMaquinaria2"
        Me.TxtTipoMaquinaria2.Size = New System.Drawing.Size(94, 20)
        Me.TxtTipoMaquinaria2.TabIndex = 416
        '
        'txtTotalHrs
        '
        Me.txtTotalHrs.BackColor = System.Drawing.Color.White
        Me.txtTotalHrs.Enabled = False
        Me.txtTotalHrs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalHrs.Location = New System.Drawing.Point(380, 55)
        Me.txtTotalHrs.Name = "txtTotalHrs"
        Me.txtTotalHrs.Size = New System.Drawing.Size(75, 21)
        Me.txtTotalHrs.TabIndex = 439
        Me.txtTotalHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 417
        Me.Label10.Text = "Tipo        :"
        '
        'txtpvImpuestos
        '
        Me.txtpvImpuestos.BackColor = System.Drawing.Color.White
        Me.txtpvImpuestos.Enabled = False
        Me.txtpvImpuestos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpvImpuestos.Location = New System.Drawing.Point(685, 32)
        Me.txtpvImpuestos.Name = "txtpvImpuestos"
        Me.txtpvImpuestos.Size = New System.Drawing.Size(70, 21)
        Me.txtpvImpuestos.TabIndex = 437
        Me.txtpvImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(317, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(58, 13)
        Me.Label34.TabIndex = 433
        Me.Label34.Text = "Articulos  :"
        '
        'TxtCantPed
        '
        Me.TxtCantPed.BackColor = System.Drawing.Color.White
        Me.TxtCantPed.Enabled = False
        Me.TxtCantPed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantPed.Location = New System.Drawing.Point(380, 32)
        Me.TxtCantPed.Name = "TxtCantPed"
        Me.TxtCantPed.Size = New System.Drawing.Size(75, 21)
        Me.TxtCantPed.TabIndex = 430
        Me.TxtCantPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(316, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 13)
        Me.Label33.TabIndex = 434
        Me.Label33.Text = "Cantidad  :"
        '
        'TxtpvTotal
        '
        Me.TxtpvTotal.BackColor = System.Drawing.Color.White
        Me.TxtpvTotal.Enabled = False
        Me.TxtpvTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtpvTotal.Location = New System.Drawing.Point(685, 55)
        Me.TxtpvTotal.Name = "TxtpvTotal"
        Me.TxtpvTotal.Size = New System.Drawing.Size(70, 21)
        Me.TxtpvTotal.TabIndex = 431
        Me.TxtpvTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(625, 59)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 13)
        Me.Label29.TabIndex = 435
        Me.Label29.Text = "Total       :"
        '
        'TxtpvSubtotal
        '
        Me.TxtpvSubtotal.BackColor = System.Drawing.Color.White
        Me.TxtpvSubtotal.Enabled = False
        Me.TxtpvSubtotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtpvSubtotal.Location = New System.Drawing.Point(685, 9)
        Me.TxtpvSubtotal.Name = "TxtpvSubtotal"
        Me.TxtpvSubtotal.Size = New System.Drawing.Size(70, 21)
        Me.TxtpvSubtotal.TabIndex = 432
        Me.TxtpvSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(624, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 13)
        Me.Label28.TabIndex = 436
        Me.Label28.Text = "SubTotal :"
        '
        'TxtArtPed
        '
        Me.TxtArtPed.BackColor = System.Drawing.Color.White
        Me.TxtArtPed.Enabled = False
        Me.TxtArtPed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArtPed.Location = New System.Drawing.Point(380, 9)
        Me.TxtArtPed.Name = "TxtArtPed"
        Me.TxtArtPed.Size = New System.Drawing.Size(75, 21)
        Me.TxtArtPed.TabIndex = 429
        Me.TxtArtPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(623, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 438
        Me.Label27.Text = "lmpuesto :"
        '
        'btnRptServicio
        '
        Me.btnRptServicio.BackColor = System.Drawing.Color.White
        Me.btnRptServicio.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnRptServicio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRptServicio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRptServicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRptServicio.Image = CType(resources.GetObject("btnRptServicio.Image"), System.Drawing.Image)
        Me.btnRptServicio.Location = New System.Drawing.Point(768, 20)
        Me.btnRptServicio.Name = "btnRptServicio"
        Me.btnRptServicio.Size = New System.Drawing.Size(65, 45)
        Me.btnRptServicio.TabIndex = 388
        Me.btnRptServicio.Text = "Imprimir"
        Me.btnRptServicio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRptServicio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRptServicio.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(506, -19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 451
        Me.Label20.Text = "Datos Costos"
        '
        'cmdRegresar
        '
        Me.cmdRegresar.BackColor = System.Drawing.Color.White
        Me.cmdRegresar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRegresar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRegresar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRegresar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegresar.Image = CType(resources.GetObject("cmdRegresar.Image"), System.Drawing.Image)
        Me.cmdRegresar.Location = New System.Drawing.Point(768, 70)
        Me.cmdRegresar.Name = "cmdRegresar"
        Me.cmdRegresar.Size = New System.Drawing.Size(133, 45)
        Me.cmdRegresar.TabIndex = 386
        Me.cmdRegresar.Text = "&Regresar"
        Me.cmdRegresar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRegresar.UseVisualStyleBackColor = False
        '
        'BtnRefrescarTareas
        '
        Me.BtnRefrescarTareas.BackColor = System.Drawing.Color.White
        Me.BtnRefrescarTareas.Enabled = False
        Me.BtnRefrescarTareas.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnRefrescarTareas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRefrescarTareas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefrescarTareas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefrescarTareas.Image = CType(resources.GetObject("BtnRefrescarTareas.Image"), System.Drawing.Image)
        Me.BtnRefrescarTareas.Location = New System.Drawing.Point(836, 20)
        Me.BtnRefrescarTareas.Name = "BtnRefrescarTareas"
        Me.BtnRefrescarTareas.Size = New System.Drawing.Size(65, 45)
        Me.BtnRefrescarTareas.TabIndex = 26
        Me.BtnRefrescarTareas.Text = "Refrescar"
        Me.BtnRefrescarTareas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRefrescarTareas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRefrescarTareas.UseVisualStyleBackColor = False
        '
        'TabDet
        '
        Me.TabDet.Controls.Add(Me.tabLlamadas)
        Me.TabDet.Controls.Add(Me.tabServicioDetalle)
        Me.TabDet.Controls.Add(Me.tabBitacoraDetalle)
        Me.TabDet.Controls.Add(Me.tabComentarios)
        Me.TabDet.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabDet.Location = New System.Drawing.Point(3, 148)
        Me.TabDet.Name = "TabDet"
        Me.TabDet.SelectedIndex = 0
        Me.TabDet.Size = New System.Drawing.Size(905, 205)
        Me.TabDet.TabIndex = 386
        '
        'tabLlamadas
        '
        Me.tabLlamadas.Controls.Add(Me.GridActividades)
        Me.tabLlamadas.Location = New System.Drawing.Point(4, 22)
        Me.tabLlamadas.Name = "tabLlamadas"
        Me.tabLlamadas.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLlamadas.Size = New System.Drawing.Size(897, 179)
        Me.tabLlamadas.TabIndex = 3
        Me.tabLlamadas.Text = "Registro Llamadas"
        Me.tabLlamadas.UseVisualStyleBackColor = True
        '
        'GridActividades
        '
        Me.GridActividades.AllowUserToAddRows = False
        Me.GridActividades.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridActividades.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridActividades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridActividades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId, Me.ColTipoImagen, Me.ColTipoLlamada, Me.ColFechaLlamada, Me.ColPrioridadActividad, Me.ColDescripcionActividad, Me.ColRegistradaPor})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridActividades.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridActividades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridActividades.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridActividades.Location = New System.Drawing.Point(3, 3)
        Me.GridActividades.Name = "GridActividades"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridActividades.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridActividades.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GridActividades.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridActividades.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridActividades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridActividades.Size = New System.Drawing.Size(891, 173)
        Me.GridActividades.TabIndex = 406
        '
        'ColId
        '
        Me.ColId.Frozen = True
        Me.ColId.HeaderText = "Id"
        Me.ColId.Name = "ColId"
        Me.ColId.Width = 40
        '
        'ColTipoImagen
        '
        Me.ColTipoImagen.Description = "Tipo"
        Me.ColTipoImagen.Frozen = True
        Me.ColTipoImagen.HeaderText = "Tipo"
        Me.ColTipoImagen.Name = "ColTipoImagen"
        Me.ColTipoImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTipoImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColTipoImagen.Width = 50
        '
        'ColTipoLlamada
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColTipoLlamada.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColTipoLlamada.Frozen = True
        Me.ColTipoLlamada.HeaderText = "Tipo"
        Me.ColTipoLlamada.Name = "ColTipoLlamada"
        Me.ColTipoLlamada.Width = 110
        '
        'ColFechaLlamada
        '
        Me.ColFechaLlamada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFechaLlamada.HeaderText = "Fecha"
        Me.ColFechaLlamada.Name = "ColFechaLlamada"
        Me.ColFechaLlamada.Width = 62
        '
        'ColPrioridadActividad
        '
        Me.ColPrioridadActividad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPrioridadActividad.HeaderText = "Prioridad"
        Me.ColPrioridadActividad.Name = "ColPrioridadActividad"
        Me.ColPrioridadActividad.Width = 73
        '
        'ColDescripcionActividad
        '
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDescripcionActividad.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColDescripcionActividad.HeaderText = "Observaciones"
        Me.ColDescripcionActividad.Name = "ColDescripcionActividad"
        Me.ColDescripcionActividad.Width = 350
        '
        'ColRegistradaPor
        '
        Me.ColRegistradaPor.HeaderText = "Registró"
        Me.ColRegistradaPor.Name = "ColRegistradaPor"
        Me.ColRegistradaPor.Width = 150
        '
        'tabServicioDetalle
        '
        Me.tabServicioDetalle.Controls.Add(Me.GridArti)
        Me.tabServicioDetalle.Location = New System.Drawing.Point(4, 22)
        Me.tabServicioDetalle.Name = "tabServicioDetalle"
        Me.tabServicioDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.tabServicioDetalle.Size = New System.Drawing.Size(897, 179)
        Me.tabServicioDetalle.TabIndex = 1
        Me.tabServicioDetalle.Text = "Detalle Servicio"
        Me.tabServicioDetalle.UseVisualStyleBackColor = True
        '
        'GridArti
        '
        Me.GridArti.AllowUserToAddRows = False
        Me.GridArti.AllowUserToDeleteRows = False
        Me.GridArti.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridArti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridArti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPedido, Me.Ren, Me.Factura, Me.ColCotizacion, Me.Articulo, Me.Descripcion, Me.Ped, Me.ColCosto, Me.ColPrecioVta, Me.ColImporteCosto, Me.ColImportePrecioVenta, Me.ColIva1, Me.ColImpuestoCosto, Me.ColImpuestoPrecioVenta, Me.ColSubtotalCosto, Me.ColSubtotalPrecioVenta, Me.Rec, Me.Pen, Me.ColDevuelta})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridArti.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridArti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridArti.Location = New System.Drawing.Point(3, 3)
        Me.GridArti.Name = "GridArti"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridArti.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridArti.Size = New System.Drawing.Size(891, 173)
        Me.GridArti.TabIndex = 53
        '
        'colPedido
        '
        Me.colPedido.HeaderText = "Pedido"
        Me.colPedido.Name = "colPedido"
        '
        'Ren
        '
        Me.Ren.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Ren.HeaderText = "Ren"
        Me.Ren.Name = "Ren"
        Me.Ren.Width = 5
        '
        'Factura
        '
        Me.Factura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Factura.DefaultCellStyle = DataGridViewCellStyle10
        Me.Factura.HeaderText = "ColFactura"
        Me.Factura.Name = "Factura"
        Me.Factura.Width = 83
        '
        'ColCotizacion
        '
        Me.ColCotizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColCotizacion.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColCotizacion.HeaderText = "Cotizacion"
        Me.ColCotizacion.Name = "ColCotizacion"
        Me.ColCotizacion.Width = 81
        '
        'Articulo
        '
        Me.Articulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.Width = 67
        '
        'Descripcion
        '
        Me.Descripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Descripcion.HeaderText = "Descripcion"
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Width = 88
        '
        'Ped
        '
        Me.Ped.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Ped.HeaderText = "Cantidad"
        Me.Ped.Name = "Ped"
        Me.Ped.Width = 74
        '
        'ColCosto
        '
        Me.ColCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColCosto.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColCosto.HeaderText = "Costo"
        Me.ColCosto.Name = "ColCosto"
        Me.ColCosto.Width = 59
        '
        'ColPrecioVta
        '
        Me.ColPrecioVta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColPrecioVta.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColPrecioVta.HeaderText = "Precio Venta"
        Me.ColPrecioVta.Name = "ColPrecioVta"
        Me.ColPrecioVta.Width = 86
        '
        'ColImporteCosto
        '
        Me.ColImporteCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColImporteCosto.DefaultCellStyle = DataGridViewCellStyle14
        Me.ColImporteCosto.HeaderText = "Importe Costo"
        Me.ColImporteCosto.Name = "ColImporteCosto"
        Me.ColImporteCosto.Width = 89
        '
        'ColImportePrecioVenta
        '
        Me.ColImportePrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColImportePrecioVenta.DefaultCellStyle = DataGridViewCellStyle15
        Me.ColImportePrecioVenta.HeaderText = "Importe Precio Venta"
        Me.ColImportePrecioVenta.Name = "ColImportePrecioVenta"
        Me.ColImportePrecioVenta.Width = 95
        '
        'ColIva1
        '
        Me.ColIva1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColIva1.HeaderText = "Iva"
        Me.ColIva1.Name = "ColIva1"
        Me.ColIva1.Width = 47
        '
        'ColImpuestoCosto
        '
        Me.ColImpuestoCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColImpuestoCosto.DefaultCellStyle = DataGridViewCellStyle16
        Me.ColImpuestoCosto.HeaderText = "Impuesto Costo"
        Me.ColImpuestoCosto.Name = "ColImpuestoCosto"
        Me.ColImpuestoCosto.Width = 96
        '
        'ColImpuestoPrecioVenta
        '
        Me.ColImpuestoPrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColImpuestoPrecioVenta.DefaultCellStyle = DataGridViewCellStyle17
        Me.ColImpuestoPrecioVenta.HeaderText = "Impuesto Precio Venta"
        Me.ColImpuestoPrecioVenta.Name = "ColImpuestoPrecioVenta"
        Me.ColImpuestoPrecioVenta.Width = 102
        '
        'ColSubtotalCosto
        '
        Me.ColSubtotalCosto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColSubtotalCosto.DefaultCellStyle = DataGridViewCellStyle18
        Me.ColSubtotalCosto.HeaderText = "Subtotal Costo"
        Me.ColSubtotalCosto.Name = "ColSubtotalCosto"
        Me.ColSubtotalCosto.Width = 93
        '
        'ColSubtotalPrecioVenta
        '
        Me.ColSubtotalPrecioVenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColSubtotalPrecioVenta.DefaultCellStyle = DataGridViewCellStyle19
        Me.ColSubtotalPrecioVenta.HeaderText = "Subtotal Precio Venta"
        Me.ColSubtotalPrecioVenta.Name = "ColSubtotalPrecioVenta"
        Me.ColSubtotalPrecioVenta.Width = 98
        '
        'Rec
        '
        Me.Rec.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rec.DefaultCellStyle = DataGridViewCellStyle20
        Me.Rec.HeaderText = "Rec"
        Me.Rec.Name = "Rec"
        Me.Rec.Width = 52
        '
        'Pen
        '
        Me.Pen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Silver
        Me.Pen.DefaultCellStyle = DataGridViewCellStyle21
        Me.Pen.HeaderText = "Pen"
        Me.Pen.Name = "Pen"
        Me.Pen.Width = 51
        '
        'ColDevuelta
        '
        Me.ColDevuelta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ColDevuelta.DefaultCellStyle = DataGridViewCellStyle22
        Me.ColDevuelta.HeaderText = "Dev"
        Me.ColDevuelta.Name = "ColDevuelta"
        Me.ColDevuelta.Width = 52
        '
        'tabBitacoraDetalle
        '
        Me.tabBitacoraDetalle.Controls.Add(Me.GridMO)
        Me.tabBitacoraDetalle.Location = New System.Drawing.Point(4, 22)
        Me.tabBitacoraDetalle.Name = "tabBitacoraDetalle"
        Me.tabBitacoraDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBitacoraDetalle.Size = New System.Drawing.Size(897, 179)
        Me.tabBitacoraDetalle.TabIndex = 2
        Me.tabBitacoraDetalle.Text = "Detalle  Mano de Obra"
        Me.tabBitacoraDetalle.UseVisualStyleBackColor = True
        '
        'GridMO
        '
        Me.GridMO.AllowUserToAddRows = False
        Me.GridMO.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.GridMO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Cold_Registro, Me.DataGridViewTextBoxColumn2, Me.ColEmpleado, Me.ColHoraIni, Me.ColHoraFin, Me.ColDescripcion, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMO.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridMO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMO.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMO.Location = New System.Drawing.Point(3, 3)
        Me.GridMO.Name = "GridMO"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMO.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMO.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.GridMO.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridMO.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridMO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridMO.Size = New System.Drawing.Size(891, 173)
        Me.GridMO.TabIndex = 249
        '
        'Cold_Registro
        '
        Me.Cold_Registro.Frozen = True
        Me.Cold_Registro.HeaderText = "IdReg"
        Me.Cold_Registro.Name = "Cold_Registro"
        Me.Cold_Registro.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'ColEmpleado
        '
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        Me.ColEmpleado.Width = 175
        '
        'ColHoraIni
        '
        Me.ColHoraIni.HeaderText = "HrIni"
        Me.ColHoraIni.Name = "ColHoraIni"
        Me.ColHoraIni.Width = 55
        '
        'ColHoraFin
        '
        Me.ColHoraFin.HeaderText = "HrFin"
        Me.ColHoraFin.Name = "ColHoraFin"
        Me.ColHoraFin.Width = 55
        '
        'ColDescripcion
        '
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDescripcion.DefaultCellStyle = DataGridViewCellStyle26
        Me.ColDescripcion.HeaderText = "Descripcion de la Actividad"
        Me.ColDescripcion.Name = "ColDescripcion"
        Me.ColDescripcion.Width = 335
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Servicio"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Id_Usuario"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'tabComentarios
        '
        Me.tabComentarios.Controls.Add(Me.GridComentarios)
        Me.tabComentarios.Location = New System.Drawing.Point(4, 22)
        Me.tabComentarios.Name = "tabComentarios"
        Me.tabComentarios.Size = New System.Drawing.Size(897, 179)
        Me.tabComentarios.TabIndex = 4
        Me.tabComentarios.Text = "Comentarios"
        Me.tabComentarios.UseVisualStyleBackColor = True
        '
        'GridComentarios
        '
        Me.GridComentarios.AllowUserToAddRows = False
        Me.GridComentarios.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridComentarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridComentarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridComentarios.DefaultCellStyle = DataGridViewCellStyle28
        Me.GridComentarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridComentarios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridComentarios.Location = New System.Drawing.Point(0, 0)
        Me.GridComentarios.Name = "GridComentarios"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridComentarios.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.GridComentarios.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.GridComentarios.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridComentarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridComentarios.Size = New System.Drawing.Size(897, 179)
        Me.GridComentarios.TabIndex = 407
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.Description = "Tipo"
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "Tipo"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn7.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 62
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn9.HeaderText = "Comentario"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Registró"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'FrameDetallesCaso
        '
        Me.FrameDetallesCaso.BackColor = System.Drawing.Color.White
        Me.FrameDetallesCaso.Controls.Add(Me.txtNMecanicoR)
        Me.FrameDetallesCaso.Controls.Add(Me.txtId_MecanicoR)
        Me.FrameDetallesCaso.Controls.Add(Me.Label32)
        Me.FrameDetallesCaso.Controls.Add(Me.txtGeneroCaso)
        Me.FrameDetallesCaso.Controls.Add(Me.lblTipo)
        Me.FrameDetallesCaso.Controls.Add(Me.lblEstatus)
        Me.FrameDetallesCaso.Controls.Add(Me.BtnRegistraComentario)
        Me.FrameDetallesCaso.Controls.Add(Me.Label22)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtNUsuarioResponsable)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtIdUsuarioResponsable)
        Me.FrameDetallesCaso.Controls.Add(Me.BtnConcluirCaso)
        Me.FrameDetallesCaso.Controls.Add(Me.BtnAgregarLlamada)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtUsuario)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtFum)
        Me.FrameDetallesCaso.Controls.Add(Me.ChkVence)
        Me.FrameDetallesCaso.Controls.Add(Me.DpFechaVence)
        Me.FrameDetallesCaso.Controls.Add(Me.Label15)
        Me.FrameDetallesCaso.Controls.Add(Me.DpFechaCreacion)
        Me.FrameDetallesCaso.Controls.Add(Me.Label14)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtDescripcion)
        Me.FrameDetallesCaso.Controls.Add(Me.Label11)
        Me.FrameDetallesCaso.Controls.Add(Me.Label8)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtFolioCaso)
        Me.FrameDetallesCaso.Controls.Add(Me.Label6)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtNombreCliente)
        Me.FrameDetallesCaso.Controls.Add(Me.TxtIdCliente)
        Me.FrameDetallesCaso.Controls.Add(Me.Label16)
        Me.FrameDetallesCaso.Controls.Add(Me.Label38)
        Me.FrameDetallesCaso.Controls.Add(Me.Label4)
        Me.FrameDetallesCaso.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameDetallesCaso.Location = New System.Drawing.Point(3, 3)
        Me.FrameDetallesCaso.Name = "FrameDetallesCaso"
        Me.FrameDetallesCaso.Size = New System.Drawing.Size(905, 145)
        Me.FrameDetallesCaso.TabIndex = 0
        Me.FrameDetallesCaso.TabStop = False
        '
        'txtNMecanicoR
        '
        Me.txtNMecanicoR.BackColor = System.Drawing.Color.White
        Me.txtNMecanicoR.Enabled = False
        Me.txtNMecanicoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMecanicoR.Location = New System.Drawing.Point(160, 97)
        Me.txtNMecanicoR.Name = "txtNMecanicoR"
        Me.txtNMecanicoR.Size = New System.Drawing.Size(296, 21)
        Me.txtNMecanicoR.TabIndex = 431
        '
        'txtId_MecanicoR
        '
        Me.txtId_MecanicoR.BackColor = System.Drawing.Color.White
        Me.txtId_MecanicoR.Enabled = False
        Me.txtId_MecanicoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_MecanicoR.Location = New System.Drawing.Point(87, 97)
        Me.txtId_MecanicoR.Name = "txtId_MecanicoR"
        Me.txtId_MecanicoR.Size = New System.Drawing.Size(71, 21)
        Me.txtId_MecanicoR.TabIndex = 430
        Me.txtId_MecanicoR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Enabled = False
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(163, 1)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 13)
        Me.Label32.TabIndex = 428
        Me.Label32.Text = "Nombre Del Cliente :"
        '
        'txtGeneroCaso
        '
        Me.txtGeneroCaso.BackColor = System.Drawing.Color.White
        Me.txtGeneroCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeneroCaso.Location = New System.Drawing.Point(723, 69)
        Me.txtGeneroCaso.Name = "txtGeneroCaso"
        Me.txtGeneroCaso.ReadOnly = True
        Me.txtGeneroCaso.Size = New System.Drawing.Size(120, 21)
        Me.txtGeneroCaso.TabIndex = 427
        Me.txtGeneroCaso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGeneroCaso.Visible = False
        '
        'lblTipo
        '
        Me.lblTipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.ForeColor = System.Drawing.Color.Yellow
        Me.lblTipo.Location = New System.Drawing.Point(592, 15)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(125, 21)
        Me.lblTipo.TabIndex = 426
        Me.lblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEstatus
        '
        Me.lblEstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEstatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstatus.ForeColor = System.Drawing.Color.Yellow
        Me.lblEstatus.Location = New System.Drawing.Point(462, 15)
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.Size = New System.Drawing.Size(125, 21)
        Me.lblEstatus.TabIndex = 425
        Me.lblEstatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRegistraComentario
        '
        Me.BtnRegistraComentario.BackColor = System.Drawing.Color.White
        Me.BtnRegistraComentario.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnRegistraComentario.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRegistraComentario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRegistraComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistraComentario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRegistraComentario.Image = CType(resources.GetObject("BtnRegistraComentario.Image"), System.Drawing.Image)
        Me.BtnRegistraComentario.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRegistraComentario.Location = New System.Drawing.Point(503, 85)
        Me.BtnRegistraComentario.Name = "BtnRegistraComentario"
        Me.BtnRegistraComentario.Size = New System.Drawing.Size(215, 23)
        Me.BtnRegistraComentario.TabIndex = 388
        Me.BtnRegistraComentario.Text = "Registrar &Comentario"
        Me.BtnRegistraComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRegistraComentario.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Enabled = False
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(623, -3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 387
        Me.Label22.Text = "Tipo Caso  :"
        '
        'TxtNUsuarioResponsable
        '
        Me.TxtNUsuarioResponsable.BackColor = System.Drawing.Color.White
        Me.TxtNUsuarioResponsable.Enabled = False
        Me.TxtNUsuarioResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNUsuarioResponsable.Location = New System.Drawing.Point(160, 73)
        Me.TxtNUsuarioResponsable.Name = "TxtNUsuarioResponsable"
        Me.TxtNUsuarioResponsable.Size = New System.Drawing.Size(296, 21)
        Me.TxtNUsuarioResponsable.TabIndex = 384
        '
        'TxtIdUsuarioResponsable
        '
        Me.TxtIdUsuarioResponsable.BackColor = System.Drawing.Color.White
        Me.TxtIdUsuarioResponsable.Enabled = False
        Me.TxtIdUsuarioResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdUsuarioResponsable.Location = New System.Drawing.Point(87, 73)
        Me.TxtIdUsuarioResponsable.Name = "TxtIdUsuarioResponsable"
        Me.TxtIdUsuarioResponsable.Size = New System.Drawing.Size(71, 21)
        Me.TxtIdUsuarioResponsable.TabIndex = 383
        Me.TxtIdUsuarioResponsable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnConcluirCaso
        '
        Me.BtnConcluirCaso.BackColor = System.Drawing.Color.White
        Me.BtnConcluirCaso.Enabled = False
        Me.BtnConcluirCaso.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnConcluirCaso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnConcluirCaso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnConcluirCaso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConcluirCaso.ForeColor = System.Drawing.Color.Maroon
        Me.BtnConcluirCaso.Image = CType(resources.GetObject("BtnConcluirCaso.Image"), System.Drawing.Image)
        Me.BtnConcluirCaso.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnConcluirCaso.Location = New System.Drawing.Point(503, 114)
        Me.BtnConcluirCaso.Name = "BtnConcluirCaso"
        Me.BtnConcluirCaso.Size = New System.Drawing.Size(215, 23)
        Me.BtnConcluirCaso.TabIndex = 25
        Me.BtnConcluirCaso.Text = "Cerrar Caso"
        Me.BtnConcluirCaso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConcluirCaso.UseVisualStyleBackColor = False
        '
        'BtnAgregarLlamada
        '
        Me.BtnAgregarLlamada.BackColor = System.Drawing.Color.White
        Me.BtnAgregarLlamada.Enabled = False
        Me.BtnAgregarLlamada.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnAgregarLlamada.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAgregarLlamada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAgregarLlamada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregarLlamada.ForeColor = System.Drawing.Color.Teal
        Me.BtnAgregarLlamada.Image = CType(resources.GetObject("BtnAgregarLlamada.Image"), System.Drawing.Image)
        Me.BtnAgregarLlamada.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAgregarLlamada.Location = New System.Drawing.Point(503, 61)
        Me.BtnAgregarLlamada.Name = "BtnAgregarLlamada"
        Me.BtnAgregarLlamada.Size = New System.Drawing.Size(214, 25)
        Me.BtnAgregarLlamada.TabIndex = 22
        Me.BtnAgregarLlamada.Text = "Agregar &Llamada"
        Me.BtnAgregarLlamada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAgregarLlamada.UseVisualStyleBackColor = False
        '
        'TxtUsuario
        '
        Me.TxtUsuario.BackColor = System.Drawing.Color.LightGray
        Me.TxtUsuario.Enabled = False
        Me.TxtUsuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.Location = New System.Drawing.Point(723, 93)
        Me.TxtUsuario.MaxLength = 6
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.Size = New System.Drawing.Size(120, 21)
        Me.TxtUsuario.TabIndex = 379
        Me.TxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtUsuario.Visible = False
        '
        'TxtFum
        '
        Me.TxtFum.BackColor = System.Drawing.Color.LightGray
        Me.TxtFum.Enabled = False
        Me.TxtFum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFum.Location = New System.Drawing.Point(723, 117)
        Me.TxtFum.MaxLength = 6
        Me.TxtFum.Name = "TxtFum"
        Me.TxtFum.Size = New System.Drawing.Size(120, 21)
        Me.TxtFum.TabIndex = 378
        Me.TxtFum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtFum.Visible = False
        '
        'ChkVence
        '
        Me.ChkVence.AutoSize = True
        Me.ChkVence.Enabled = False
        Me.ChkVence.Location = New System.Drawing.Point(198, 124)
        Me.ChkVence.Name = "ChkVence"
        Me.ChkVence.Size = New System.Drawing.Size(57, 17)
        Me.ChkVence.TabIndex = 377
        Me.ChkVence.Text = "Vence"
        Me.ChkVence.UseVisualStyleBackColor = True
        '
        'DpFechaVence
        '
        Me.DpFechaVence.Enabled = False
        Me.DpFechaVence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaVence.Location = New System.Drawing.Point(356, 123)
        Me.DpFechaVence.Name = "DpFechaVence"
        Me.DpFechaVence.Size = New System.Drawing.Size(100, 20)
        Me.DpFechaVence.TabIndex = 376
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(263, 125)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 375
        Me.Label15.Text = "Fecha Vence     :"
        '
        'DpFechaCreacion
        '
        Me.DpFechaCreacion.Enabled = False
        Me.DpFechaCreacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaCreacion.Location = New System.Drawing.Point(86, 122)
        Me.DpFechaCreacion.Name = "DpFechaCreacion"
        Me.DpFechaCreacion.Size = New System.Drawing.Size(95, 20)
        Me.DpFechaCreacion.TabIndex = 374
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 373
        Me.Label14.Text = "Fecha           :"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.White
        Me.TxtDescripcion.Enabled = False
        Me.TxtDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.Location = New System.Drawing.Point(87, 36)
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(369, 35)
        Me.TxtDescripcion.TabIndex = 370
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 369
        Me.Label11.Text = "Asunto         :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 365
        Me.Label8.Text = "Folio Caso # :"
        '
        'TxtFolioCaso
        '
        Me.TxtFolioCaso.BackColor = System.Drawing.Color.White
        Me.TxtFolioCaso.Enabled = False
        Me.TxtFolioCaso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFolioCaso.Location = New System.Drawing.Point(12, 14)
        Me.TxtFolioCaso.MaxLength = 6
        Me.TxtFolioCaso.Name = "TxtFolioCaso"
        Me.TxtFolioCaso.Size = New System.Drawing.Size(71, 21)
        Me.TxtFolioCaso.TabIndex = 364
        Me.TxtFolioCaso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(91, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 363
        Me.Label6.Text = "Cliente :"
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.White
        Me.TxtNombreCliente.Enabled = False
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.Location = New System.Drawing.Point(160, 14)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.Size = New System.Drawing.Size(296, 21)
        Me.TxtNombreCliente.TabIndex = 362
        '
        'TxtIdCliente
        '
        Me.TxtIdCliente.BackColor = System.Drawing.Color.White
        Me.TxtIdCliente.Enabled = False
        Me.TxtIdCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdCliente.Location = New System.Drawing.Point(87, 14)
        Me.TxtIdCliente.MaxLength = 6
        Me.TxtIdCliente.Name = "TxtIdCliente"
        Me.TxtIdCliente.Size = New System.Drawing.Size(71, 21)
        Me.TxtIdCliente.TabIndex = 361
        Me.TxtIdCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Enabled = False
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(500, -3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 360
        Me.Label16.Text = "Estatus  :"
        '
        'Label38
        '
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(10, 95)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(82, 30)
        Me.Label38.TabIndex = 429
        Me.Label38.Text = "Mecanico Responsable "
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 33)
        Me.Label4.TabIndex = 382
        Me.Label4.Text = "Usuario Responsable  :"
        '
        'TabIndice
        '
        Me.TabIndice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabIndice.Controls.Add(Me.Grid)
        Me.TabIndice.Controls.Add(Me.FrameConsultas)
        Me.TabIndice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabIndice.Location = New System.Drawing.Point(4, 22)
        Me.TabIndice.Name = "TabIndice"
        Me.TabIndice.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIndice.Size = New System.Drawing.Size(911, 485)
        Me.TabIndice.TabIndex = 0
        Me.TabIndice.Text = "Listado de Casos"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColFolio, Me.ColPrioridad, Me.ColFecha, Me.ColTipo, Me.ColAsunto, Me.ColEstatus, Me.ColId_Cliente, Me.ColNombreCliente, Me.ColAsignadoA, Me.ColMecanico, Me.ColVence, Me.ColFechaVence, Me.ColGenero, Me.ColFum, Me.colId_Genero})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle32
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(905, 266)
        Me.Grid.TabIndex = 241
        '
        'ColFolio
        '
        Me.ColFolio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFolio.Frozen = True
        Me.ColFolio.HeaderText = "Caso"
        Me.ColFolio.Name = "ColFolio"
        Me.ColFolio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColFolio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColFolio.Width = 56
        '
        'ColPrioridad
        '
        Me.ColPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.ColPrioridad.DefaultCellStyle = DataGridViewCellStyle35
        Me.ColPrioridad.HeaderText = "Prioridad"
        Me.ColPrioridad.Name = "ColPrioridad"
        Me.ColPrioridad.Width = 74
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.Width = 80
        '
        'ColTipo
        '
        Me.ColTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColTipo.DefaultCellStyle = DataGridViewCellStyle36
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Width = 52
        '
        'ColAsunto
        '
        Me.ColAsunto.HeaderText = "Asunto"
        Me.ColAsunto.Name = "ColAsunto"
        Me.ColAsunto.Width = 350
        '
        'ColEstatus
        '
        Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.ColEstatus.DefaultCellStyle = DataGridViewCellStyle37
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 68
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.HeaderText = "Id_Cliente"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.Width = 60
        '
        'ColNombreCliente
        '
        Me.ColNombreCliente.HeaderText = "Nombre Cliente"
        Me.ColNombreCliente.Name = "ColNombreCliente"
        Me.ColNombreCliente.Width = 250
        '
        'ColAsignadoA
        '
        Me.ColAsignadoA.HeaderText = "Uusario Responsable"
        Me.ColAsignadoA.Name = "ColAsignadoA"
        Me.ColAsignadoA.Width = 200
        '
        'ColMecanico
        '
        Me.ColMecanico.HeaderText = "Mecanico Responsable"
        Me.ColMecanico.Name = "ColMecanico"
        '
        'ColVence
        '
        Me.ColVence.HeaderText = "Vence"
        Me.ColVence.Name = "ColVence"
        Me.ColVence.Width = 40
        '
        'ColFechaVence
        '
        Me.ColFechaVence.HeaderText = "FechaVence"
        Me.ColFechaVence.Name = "ColFechaVence"
        Me.ColFechaVence.Width = 80
        '
        'ColGenero
        '
        Me.ColGenero.HeaderText = "Genero"
        Me.ColGenero.Name = "ColGenero"
        Me.ColGenero.Width = 150
        '
        'ColFum
        '
        Me.ColFum.FillWeight = 120.0!
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 120
        '
        'colId_Genero
        '
        Me.colId_Genero.HeaderText = "Id Genero"
        Me.colId_Genero.Name = "colId_Genero"
        Me.colId_Genero.Visible = False
        '
        'FrameConsultas
        '
        Me.FrameConsultas.BackColor = System.Drawing.Color.White
        Me.FrameConsultas.Controls.Add(Me.CboSucursal)
        Me.FrameConsultas.Controls.Add(Me.Label50)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.chkPorFechas)
        Me.FrameConsultas.Controls.Add(Me.Label31)
        Me.FrameConsultas.Controls.Add(Me.CboGenero)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.Label7)
        Me.FrameConsultas.Controls.Add(Me.chkPrioridadBaja)
        Me.FrameConsultas.Controls.Add(Me.chkPrioridadNormal)
        Me.FrameConsultas.Controls.Add(Me.chkPrioridadAlta)
        Me.FrameConsultas.Controls.Add(Me.chkPrioridadTodos)
        Me.FrameConsultas.Controls.Add(Me.chkEstatusTodos)
        Me.FrameConsultas.Controls.Add(Me.chklEstatusFinalizado)
        Me.FrameConsultas.Controls.Add(Me.chkEstatusCancelado)
        Me.FrameConsultas.Controls.Add(Me.TxtFiltro)
        Me.FrameConsultas.Controls.Add(Me.CboFiltrar)
        Me.FrameConsultas.Controls.Add(Me.chkEstatusDetenido)
        Me.FrameConsultas.Controls.Add(Me.chkEstatusActivo)
        Me.FrameConsultas.Controls.Add(Me.chkTipoTodos)
        Me.FrameConsultas.Controls.Add(Me.chkTipoInformacion)
        Me.FrameConsultas.Controls.Add(Me.chkTipoProblema)
        Me.FrameConsultas.Controls.Add(Me.chkTipoServicioTaller)
        Me.FrameConsultas.Controls.Add(Me.Label18)
        Me.FrameConsultas.Controls.Add(Me.txtFiltrarPalabra)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.Label30)
        Me.FrameConsultas.Controls.Add(Me.CboMecanicoResponsable)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaCliente)
        Me.FrameConsultas.Controls.Add(Me.txtNomCliente)
        Me.FrameConsultas.Controls.Add(Me.TxtIdClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.FrameOpciones)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 275)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(905, 207)
        Me.FrameConsultas.TabIndex = 240
        Me.FrameConsultas.TabStop = False
        '
        'CboSucursal
        '
        Me.CboSucursal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboSucursal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboSucursal.BackColor = System.Drawing.Color.White
        Me.CboSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSucursal.FormattingEnabled = True
        Me.CboSucursal.Location = New System.Drawing.Point(100, 11)
        Me.CboSucursal.Name = "CboSucursal"
        Me.CboSucursal.Size = New System.Drawing.Size(140, 21)
        Me.CboSucursal.TabIndex = 431
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(11, 14)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(63, 13)
        Me.Label50.TabIndex = 432
        Me.Label50.Text = "Sucursal    :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(359, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 430
        Me.Label3.Text = "Fecha Final     :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(359, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 429
        Me.Label2.Text = "Fecha Inicial      :"
        '
        'chkPorFechas
        '
        Me.chkPorFechas.AutoSize = True
        Me.chkPorFechas.Location = New System.Drawing.Point(362, 0)
        Me.chkPorFechas.Name = "chkPorFechas"
        Me.chkPorFechas.Size = New System.Drawing.Size(184, 17)
        Me.chkPorFechas.TabIndex = 428
        Me.chkPorFechas.Text = "Solo con Fecha entre el Periodo :"
        Me.chkPorFechas.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(157, 13)
        Me.Label31.TabIndex = 427
        Me.Label31.Text = "Usuario que Genero                 :"
        '
        'CboGenero
        '
        Me.CboGenero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboGenero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboGenero.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboGenero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGenero.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGenero.FormattingEnabled = True
        Me.CboGenero.Location = New System.Drawing.Point(174, 95)
        Me.CboGenero.Name = "CboGenero"
        Me.CboGenero.Size = New System.Drawing.Size(286, 21)
        Me.CboGenero.TabIndex = 426
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(784, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 16)
        Me.Label1.TabIndex = 425
        Me.Label1.Text = "ESTATUS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Yellow
        Me.Label7.Location = New System.Drawing.Point(577, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 16)
        Me.Label7.TabIndex = 424
        Me.Label7.Text = "PRIORIDAD"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPrioridadBaja
        '
        Me.chkPrioridadBaja.BackColor = System.Drawing.Color.Silver
        Me.chkPrioridadBaja.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrioridadBaja.Location = New System.Drawing.Point(580, 100)
        Me.chkPrioridadBaja.Name = "chkPrioridadBaja"
        Me.chkPrioridadBaja.Size = New System.Drawing.Size(80, 17)
        Me.chkPrioridadBaja.TabIndex = 423
        Me.chkPrioridadBaja.Text = "BAJA"
        Me.chkPrioridadBaja.UseVisualStyleBackColor = False
        '
        'chkPrioridadNormal
        '
        Me.chkPrioridadNormal.BackColor = System.Drawing.Color.Gold
        Me.chkPrioridadNormal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrioridadNormal.ForeColor = System.Drawing.Color.Black
        Me.chkPrioridadNormal.Location = New System.Drawing.Point(580, 82)
        Me.chkPrioridadNormal.Name = "chkPrioridadNormal"
        Me.chkPrioridadNormal.Size = New System.Drawing.Size(80, 17)
        Me.chkPrioridadNormal.TabIndex = 422
        Me.chkPrioridadNormal.Text = "NORMAL"
        Me.chkPrioridadNormal.UseVisualStyleBackColor = False
        '
        'chkPrioridadAlta
        '
        Me.chkPrioridadAlta.BackColor = System.Drawing.Color.Red
        Me.chkPrioridadAlta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrioridadAlta.Location = New System.Drawing.Point(580, 63)
        Me.chkPrioridadAlta.Name = "chkPrioridadAlta"
        Me.chkPrioridadAlta.Size = New System.Drawing.Size(80, 17)
        Me.chkPrioridadAlta.TabIndex = 421
        Me.chkPrioridadAlta.Text = "ALTA"
        Me.chkPrioridadAlta.UseVisualStyleBackColor = False
        '
        'chkPrioridadTodos
        '
        Me.chkPrioridadTodos.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPrioridadTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrioridadTodos.Location = New System.Drawing.Point(581, 44)
        Me.chkPrioridadTodos.Name = "chkPrioridadTodos"
        Me.chkPrioridadTodos.Size = New System.Drawing.Size(80, 17)
        Me.chkPrioridadTodos.TabIndex = 420
        Me.chkPrioridadTodos.Text = "TODOS"
        Me.chkPrioridadTodos.UseVisualStyleBackColor = False
        '
        'chkEstatusTodos
        '
        Me.chkEstatusTodos.BackColor = System.Drawing.Color.Gainsboro
        Me.chkEstatusTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstatusTodos.ForeColor = System.Drawing.Color.Black
        Me.chkEstatusTodos.Location = New System.Drawing.Point(784, 45)
        Me.chkEstatusTodos.Name = "chkEstatusTodos"
        Me.chkEstatusTodos.Size = New System.Drawing.Size(115, 17)
        Me.chkEstatusTodos.TabIndex = 419
        Me.chkEstatusTodos.Text = "TODOS"
        Me.chkEstatusTodos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEstatusTodos.UseVisualStyleBackColor = False
        '
        'chklEstatusFinalizado
        '
        Me.chklEstatusFinalizado.BackColor = System.Drawing.Color.White
        Me.chklEstatusFinalizado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklEstatusFinalizado.Location = New System.Drawing.Point(784, 121)
        Me.chklEstatusFinalizado.Name = "chklEstatusFinalizado"
        Me.chklEstatusFinalizado.Size = New System.Drawing.Size(115, 17)
        Me.chklEstatusFinalizado.TabIndex = 418
        Me.chklEstatusFinalizado.Text = "FINALIZADO"
        Me.chklEstatusFinalizado.UseVisualStyleBackColor = False
        '
        'chkEstatusCancelado
        '
        Me.chkEstatusCancelado.BackColor = System.Drawing.Color.Maroon
        Me.chkEstatusCancelado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstatusCancelado.ForeColor = System.Drawing.Color.White
        Me.chkEstatusCancelado.Location = New System.Drawing.Point(784, 100)
        Me.chkEstatusCancelado.Name = "chkEstatusCancelado"
        Me.chkEstatusCancelado.Size = New System.Drawing.Size(115, 17)
        Me.chkEstatusCancelado.TabIndex = 417
        Me.chkEstatusCancelado.Text = "CANCELADO"
        Me.chkEstatusCancelado.UseVisualStyleBackColor = False
        '
        'TxtFiltro
        '
        Me.TxtFiltro.BackColor = System.Drawing.Color.White
        Me.TxtFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.ForeColor = System.Drawing.Color.Maroon
        Me.TxtFiltro.Location = New System.Drawing.Point(469, 119)
        Me.TxtFiltro.MaxLength = 4
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(99, 20)
        Me.TxtFiltro.TabIndex = 27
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
        Me.CboFiltrar.Location = New System.Drawing.Point(469, 95)
        Me.CboFiltrar.Name = "CboFiltrar"
        Me.CboFiltrar.Size = New System.Drawing.Size(98, 21)
        Me.CboFiltrar.TabIndex = 375
        Me.CboFiltrar.Text = "CASO"
        '
        'chkEstatusDetenido
        '
        Me.chkEstatusDetenido.BackColor = System.Drawing.Color.Yellow
        Me.chkEstatusDetenido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstatusDetenido.Location = New System.Drawing.Point(784, 81)
        Me.chkEstatusDetenido.Name = "chkEstatusDetenido"
        Me.chkEstatusDetenido.Size = New System.Drawing.Size(115, 17)
        Me.chkEstatusDetenido.TabIndex = 416
        Me.chkEstatusDetenido.Text = "DETENIDO"
        Me.chkEstatusDetenido.UseVisualStyleBackColor = False
        '
        'chkEstatusActivo
        '
        Me.chkEstatusActivo.BackColor = System.Drawing.Color.DarkGreen
        Me.chkEstatusActivo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstatusActivo.ForeColor = System.Drawing.Color.White
        Me.chkEstatusActivo.Location = New System.Drawing.Point(784, 63)
        Me.chkEstatusActivo.Name = "chkEstatusActivo"
        Me.chkEstatusActivo.Size = New System.Drawing.Size(115, 17)
        Me.chkEstatusActivo.TabIndex = 415
        Me.chkEstatusActivo.Text = "ACTIVO"
        Me.chkEstatusActivo.UseVisualStyleBackColor = False
        '
        'chkTipoTodos
        '
        Me.chkTipoTodos.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTipoTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTipoTodos.ForeColor = System.Drawing.Color.Black
        Me.chkTipoTodos.Location = New System.Drawing.Point(667, 45)
        Me.chkTipoTodos.Name = "chkTipoTodos"
        Me.chkTipoTodos.Size = New System.Drawing.Size(115, 17)
        Me.chkTipoTodos.TabIndex = 413
        Me.chkTipoTodos.Text = "TODOS"
        Me.chkTipoTodos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTipoTodos.UseVisualStyleBackColor = False
        '
        'chkTipoInformacion
        '
        Me.chkTipoInformacion.BackColor = System.Drawing.Color.SteelBlue
        Me.chkTipoInformacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTipoInformacion.Location = New System.Drawing.Point(667, 100)
        Me.chkTipoInformacion.Name = "chkTipoInformacion"
        Me.chkTipoInformacion.Size = New System.Drawing.Size(115, 17)
        Me.chkTipoInformacion.TabIndex = 408
        Me.chkTipoInformacion.Text = "Informacion"
        Me.chkTipoInformacion.UseVisualStyleBackColor = False
        '
        'chkTipoProblema
        '
        Me.chkTipoProblema.BackColor = System.Drawing.Color.Coral
        Me.chkTipoProblema.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTipoProblema.Location = New System.Drawing.Point(667, 81)
        Me.chkTipoProblema.Name = "chkTipoProblema"
        Me.chkTipoProblema.Size = New System.Drawing.Size(115, 17)
        Me.chkTipoProblema.TabIndex = 407
        Me.chkTipoProblema.Text = "Problema"
        Me.chkTipoProblema.UseVisualStyleBackColor = False
        '
        'chkTipoServicioTaller
        '
        Me.chkTipoServicioTaller.BackColor = System.Drawing.Color.Orange
        Me.chkTipoServicioTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTipoServicioTaller.Location = New System.Drawing.Point(667, 63)
        Me.chkTipoServicioTaller.Name = "chkTipoServicioTaller"
        Me.chkTipoServicioTaller.Size = New System.Drawing.Size(115, 17)
        Me.chkTipoServicioTaller.TabIndex = 405
        Me.chkTipoServicioTaller.Text = "Servicio Taller"
        Me.chkTipoServicioTaller.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Yellow
        Me.Label18.Location = New System.Drawing.Point(668, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 16)
        Me.Label18.TabIndex = 400
        Me.Label18.Text = "TIPO DE CASO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFiltrarPalabra
        '
        Me.txtFiltrarPalabra.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFiltrarPalabra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltrarPalabra.Location = New System.Drawing.Point(100, 35)
        Me.txtFiltrarPalabra.MaxLength = 6
        Me.txtFiltrarPalabra.Name = "txtFiltrarPalabra"
        Me.txtFiltrarPalabra.Size = New System.Drawing.Size(244, 21)
        Me.txtFiltrarPalabra.TabIndex = 367
        Me.txtFiltrarPalabra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 366
        Me.Label5.Text = "Filtrar Palabra   :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(9, 121)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 13)
        Me.Label30.TabIndex = 360
        Me.Label30.Text = "Mecanico Responsable            :"
        '
        'CboMecanicoResponsable
        '
        Me.CboMecanicoResponsable.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboMecanicoResponsable.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboMecanicoResponsable.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboMecanicoResponsable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMecanicoResponsable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanicoResponsable.FormattingEnabled = True
        Me.CboMecanicoResponsable.Location = New System.Drawing.Point(174, 117)
        Me.CboMecanicoResponsable.Name = "CboMecanicoResponsable"
        Me.CboMecanicoResponsable.Size = New System.Drawing.Size(286, 21)
        Me.CboMecanicoResponsable.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Numero Cliente :"
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Image = CType(resources.GetObject("BtnBuscaCliente.Image"), System.Drawing.Image)
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(178, 65)
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(21, 23)
        Me.BtnBuscaCliente.TabIndex = 9
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        '
        'txtNomCliente
        '
        Me.txtNomCliente.BackColor = System.Drawing.Color.White
        Me.txtNomCliente.Enabled = False
        Me.txtNomCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomCliente.Location = New System.Drawing.Point(200, 65)
        Me.txtNomCliente.Name = "txtNomCliente"
        Me.txtNomCliente.Size = New System.Drawing.Size(364, 21)
        Me.txtNomCliente.TabIndex = 256
        '
        'TxtIdClienteConsulta
        '
        Me.TxtIdClienteConsulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIdClienteConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdClienteConsulta.Location = New System.Drawing.Point(102, 66)
        Me.TxtIdClienteConsulta.MaxLength = 6
        Me.TxtIdClienteConsulta.Name = "TxtIdClienteConsulta"
        Me.TxtIdClienteConsulta.Size = New System.Drawing.Size(74, 21)
        Me.TxtIdClienteConsulta.TabIndex = 8
        Me.TxtIdClienteConsulta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(577, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(322, 10)
        Me.Barra.Step = 1
        Me.Barra.TabIndex = 0
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(451, 39)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(95, 21)
        Me.DpFechaFin.TabIndex = 11
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(451, 16)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(95, 21)
        Me.DpFechaIni.TabIndex = 10
        '
        'FrameOpciones
        '
        Me.FrameOpciones.BackColor = System.Drawing.Color.White
        Me.FrameOpciones.Controls.Add(Me.CmdResumidoServicio)
        Me.FrameOpciones.Controls.Add(Me.CmdSalir)
        Me.FrameOpciones.Controls.Add(Me.btnExportarExcel)
        Me.FrameOpciones.Controls.Add(Me.CmdModificarCaso)
        Me.FrameOpciones.Controls.Add(Me.CmdCancelar)
        Me.FrameOpciones.Controls.Add(Me.CmdNuevo)
        Me.FrameOpciones.Controls.Add(Me.CmdReporteTodos)
        Me.FrameOpciones.Controls.Add(Me.CmdRefrescar)
        Me.FrameOpciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameOpciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrameOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameOpciones.Location = New System.Drawing.Point(3, 139)
        Me.FrameOpciones.Name = "FrameOpciones"
        Me.FrameOpciones.Size = New System.Drawing.Size(899, 65)
        Me.FrameOpciones.TabIndex = 403
        Me.FrameOpciones.TabStop = False
        '
        'CmdResumidoServicio
        '
        Me.CmdResumidoServicio.BackColor = System.Drawing.Color.White
        Me.CmdResumidoServicio.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdResumidoServicio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdResumidoServicio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdResumidoServicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdResumidoServicio.Image = CType(resources.GetObject("CmdResumidoServicio.Image"), System.Drawing.Image)
        Me.CmdResumidoServicio.Location = New System.Drawing.Point(670, 16)
        Me.CmdResumidoServicio.Name = "CmdResumidoServicio"
        Me.CmdResumidoServicio.Size = New System.Drawing.Size(90, 45)
        Me.CmdResumidoServicio.TabIndex = 405
        Me.CmdResumidoServicio.Text = "Casos Servicio"
        Me.CmdResumidoServicio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdResumidoServicio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdResumidoServicio.UseVisualStyleBackColor = False
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(806, 17)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(90, 45)
        Me.CmdSalir.TabIndex = 404
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'btnExportarExcel
        '
        Me.btnExportarExcel.BackColor = System.Drawing.Color.White
        Me.btnExportarExcel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnExportarExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExportarExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExportarExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarExcel.Image = CType(resources.GetObject("btnExportarExcel.Image"), System.Drawing.Image)
        Me.btnExportarExcel.Location = New System.Drawing.Point(481, 16)
        Me.btnExportarExcel.Name = "btnExportarExcel"
        Me.btnExportarExcel.Size = New System.Drawing.Size(90, 45)
        Me.btnExportarExcel.TabIndex = 404
        Me.btnExportarExcel.Text = "&Exportar"
        Me.btnExportarExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExportarExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnExportarExcel.UseVisualStyleBackColor = False
        Me.btnExportarExcel.Visible = False
        '
        'CmdModificarCaso
        '
        Me.CmdModificarCaso.BackColor = System.Drawing.Color.White
        Me.CmdModificarCaso.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdModificarCaso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdModificarCaso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdModificarCaso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModificarCaso.Image = CType(resources.GetObject("CmdModificarCaso.Image"), System.Drawing.Image)
        Me.CmdModificarCaso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdModificarCaso.Location = New System.Drawing.Point(194, 16)
        Me.CmdModificarCaso.Name = "CmdModificarCaso"
        Me.CmdModificarCaso.Size = New System.Drawing.Size(95, 45)
        Me.CmdModificarCaso.TabIndex = 378
        Me.CmdModificarCaso.Text = "Modifica Estatus"
        Me.CmdModificarCaso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdModificarCaso.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdModificarCaso.UseVisualStyleBackColor = False
        '
        'CmdCancelar
        '
        Me.CmdCancelar.BackColor = System.Drawing.Color.White
        Me.CmdCancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CmdCancelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancelar.Image = CType(resources.GetObject("CmdCancelar.Image"), System.Drawing.Image)
        Me.CmdCancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancelar.Location = New System.Drawing.Point(97, 16)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(95, 45)
        Me.CmdCancelar.TabIndex = 20
        Me.CmdCancelar.Text = "&Eliminar"
        Me.CmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancelar.UseVisualStyleBackColor = False
        Me.CmdCancelar.Visible = False
        '
        'CmdNuevo
        '
        Me.CmdNuevo.BackColor = System.Drawing.Color.White
        Me.CmdNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuevo.Image = CType(resources.GetObject("CmdNuevo.Image"), System.Drawing.Image)
        Me.CmdNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdNuevo.Location = New System.Drawing.Point(5, 16)
        Me.CmdNuevo.Name = "CmdNuevo"
        Me.CmdNuevo.Size = New System.Drawing.Size(90, 45)
        Me.CmdNuevo.TabIndex = 17
        Me.CmdNuevo.Text = "&Nuevo Caso"
        Me.CmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdNuevo.UseVisualStyleBackColor = False
        '
        'CmdReporteTodos
        '
        Me.CmdReporteTodos.BackColor = System.Drawing.Color.White
        Me.CmdReporteTodos.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdReporteTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdReporteTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReporteTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReporteTodos.Image = CType(resources.GetObject("CmdReporteTodos.Image"), System.Drawing.Image)
        Me.CmdReporteTodos.Location = New System.Drawing.Point(574, 16)
        Me.CmdReporteTodos.Name = "CmdReporteTodos"
        Me.CmdReporteTodos.Size = New System.Drawing.Size(90, 45)
        Me.CmdReporteTodos.TabIndex = 16
        Me.CmdReporteTodos.Text = "Todos Casos"
        Me.CmdReporteTodos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporteTodos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporteTodos.UseVisualStyleBackColor = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(387, 16)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(90, 45)
        Me.CmdRefrescar.TabIndex = 13
        Me.CmdRefrescar.Text = "Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabIndice)
        Me.SSTab.Controls.Add(Me.TabDetalles)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(919, 511)
        Me.SSTab.TabIndex = 1
        '
        'ListaImagenes
        '
        Me.ListaImagenes.ImageStream = CType(resources.GetObject("ListaImagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ListaImagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.ListaImagenes.Images.SetKeyName(0, "LlamadaSaliente.jpg")
        Me.ListaImagenes.Images.SetKeyName(1, "LlamadaEntrante.jpg")
        Me.ListaImagenes.Images.SetKeyName(2, "Telefono3.png")
        Me.ListaImagenes.Images.SetKeyName(3, "Mail.png")
        Me.ListaImagenes.Images.SetKeyName(4, "Personal.png")
        Me.ListaImagenes.Images.SetKeyName(5, "www.png")
        Me.ListaImagenes.Images.SetKeyName(6, "Windows.png")
        Me.ListaImagenes.Images.SetKeyName(7, "NOTE03.ICO")
        Me.ListaImagenes.Images.SetKeyName(8, "ReporteTrabajos.ico")
        Me.ListaImagenes.Images.SetKeyName(9, "16 (Bullets-3).ico")
        '
        'txtEstatusServicio
        '
        Me.txtEstatusServicio.BackColor = System.Drawing.Color.White
        Me.txtEstatusServicio.Enabled = False
        Me.txtEstatusServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstatusServicio.Location = New System.Drawing.Point(216, 77)
        Me.txtEstatusServicio.Name = "txtEstatusServicio"
        Me.txtEstatusServicio.Size = New System.Drawing.Size(95, 21)
        Me.txtEstatusServicio.TabIndex = 454
        Me.txtEstatusServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEstatusServicio.Visible = False
        '
        'frmAbcCasos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 512)
        Me.Controls.Add(Me.SSTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAbcCasos"
        Me.Text = "Seguimiento de Actividades de Casos CRM"
        Me.TabDetalles.ResumeLayout(False)
        Me.FrameActividades.ResumeLayout(False)
        Me.FrameActividades.PerformLayout()
        Me.pnlServicioInfo.ResumeLayout(False)
        Me.pnlServicioInfo.PerformLayout()
        Me.TabDet.ResumeLayout(False)
        Me.tabLlamadas.ResumeLayout(False)
        CType(Me.GridActividades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabServicioDetalle.ResumeLayout(False)
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBitacoraDetalle.ResumeLayout(False)
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComentarios.ResumeLayout(False)
        CType(Me.GridComentarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameDetallesCaso.ResumeLayout(False)
        Me.FrameDetallesCaso.PerformLayout()
        Me.TabIndice.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.FrameOpciones.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
