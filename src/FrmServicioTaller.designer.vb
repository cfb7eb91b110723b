Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServicioTaller))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTipo = New System.Windows.Forms.TextBox()
        Me.chk_EsPropia1 = New System.Windows.Forms.CheckBox()
        Me.txtMecanico = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtConcepto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCaso = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtMarca = New System.Windows.Forms.TextBox()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtCliente = New System.Windows.Forms.TextBox()
        Me.TxtIdCliente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtProveedor = New System.Windows.Forms.TextBox()
        Me.TxtTaller = New System.Windows.Forms.TextBox()
        Me.TxtMovimiento = New System.Windows.Forms.TextBox()
        Me.TxtFolioServicio = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.FrmDatos = New System.Windows.Forms.GroupBox()
        Me.txtMOHrs = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.FrmOpcPedidos = New System.Windows.Forms.GroupBox()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.cmdMO = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdConsultar = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdServicioTerminado = New System.Windows.Forms.Button()
        Me.CmdSalidaMecanico = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.CmdEliminar = New System.Windows.Forms.Button()
        Me.CmdNuevo = New System.Windows.Forms.Button()
        Me.CmdActualizar = New System.Windows.Forms.Button()
        Me.CmdModificar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdRegresar = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdNuevoPedido = New System.Windows.Forms.Button()
        Me.TabArticulos = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.FrameAccionesArticulos = New System.Windows.Forms.GroupBox()
        Me.chk_EsPropia2 = New System.Windows.Forms.CheckBox()
        Me.CmdConsultaArticulos = New System.Windows.Forms.Button()
        Me.CmdModificaArticulos = New System.Windows.Forms.Button()
        Me.CmdAgregaArticulos = New System.Windows.Forms.Button()
        Me.CmdQuitaArticulos = New System.Windows.Forms.Button()
        Me.GridArti = New System.Windows.Forms.DataGridView()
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
        Me.chk_SePropio = New System.Windows.Forms.CheckBox()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.chk_VtaAnticipada = New System.Windows.Forms.CheckBox()
        Me.chk_SePDI = New System.Windows.Forms.CheckBox()
        Me.chk_SeConcesion = New System.Windows.Forms.CheckBox()
        Me.chk_SeReproceso = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtMovFiltro = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.btnHojaTrabajo = New System.Windows.Forms.Button()
        Me.CboMecanico = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chk_SeGarantia = New System.Windows.Forms.CheckBox()
        Me.chk_SeFacturable = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chk_EsPropiaFiltro = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CboEmpresa = New System.Windows.Forms.ComboBox()
        Me.CboEstatus = New System.Windows.Forms.ComboBox()
        Me.CboTallerFiltro = New System.Windows.Forms.ComboBox()
        Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CboTipoFiltro = New System.Windows.Forms.ComboBox()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabServicios = New System.Windows.Forms.TabPage()
        Me.GridServicios = New System.Windows.Forms.DataGridView()
        Me.ColFolioServicio = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColFacturar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColidFolioCaso = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColCheckList = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColTipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRecepcion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCompromiso2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLlamadas = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColIdMaquinaria2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSTransmision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIdCliente2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNomCliente2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMecanico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColBodega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumPedidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColArticulos2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasMoR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasMoCob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCostoTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioVtaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EsPropia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoCaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatusCaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabDatos = New System.Windows.Forms.TabPage()
        Me.Frm_Datos = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHorasServicio = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboRecibio = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CboMecanico_R = New System.Windows.Forms.ComboBox()
        Me.TxtConcepto_R = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.gBoxInspeccionMaq = New System.Windows.Forms.GroupBox()
        Me.txtSerieInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtResponsableCheckList = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.dpFechaChekList = New System.Windows.Forms.DateTimePicker()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtAPais = New System.Windows.Forms.TextBox()
        Me.txtFolioInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.txtAEdo = New System.Windows.Forms.TextBox()
        Me.btnBuscaFolioInsMaq = New System.Windows.Forms.Button()
        Me.txtACiudad = New System.Windows.Forms.TextBox()
        Me.txtADir = New System.Windows.Forms.TextBox()
        Me.txtDePais = New System.Windows.Forms.TextBox()
        Me.txtDeEdo = New System.Windows.Forms.TextBox()
        Me.txtDeCiudad = New System.Windows.Forms.TextBox()
        Me.txtDeDir = New System.Windows.Forms.TextBox()
        Me.lblEstatusServicio = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtEstatusCli = New System.Windows.Forms.Label()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboClasificacionServ = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtId_Recepcion = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboSucursalProveedor = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.dpEntrega = New System.Windows.Forms.DateTimePicker()
        Me.DpFechaRec = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtId_Maquinaria_R = New System.Windows.Forms.TextBox()
        Me.BtnBuscaMaquinaria = New System.Windows.Forms.Button()
        Me.TxtMarca_R = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria_R = New System.Windows.Forms.TextBox()
        Me.TxtModelo_R = New System.Windows.Forms.TextBox()
        Me.TxtSerie_R = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPedidos = New System.Windows.Forms.TabPage()
        Me.GridPedidos = New System.Windows.Forms.DataGridView()
        Me.ColActualizar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColPedido = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Autorizacion = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CodDWH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostoTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioVentaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabMO = New System.Windows.Forms.TabPage()
        Me.GridMO = New System.Windows.Forms.DataGridView()
        Me.ColRenglon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHorasReales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHrsFacturables = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSubtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CboTipoMO = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CboClasificacion = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtPrecioTotalHrs = New System.Windows.Forms.TextBox()
        Me.dtpHrFin = New System.Windows.Forms.DateTimePicker()
        Me.dtpHrInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtHrsFacturables = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtTotalHoras = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtPrecioVta = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtServicioMO = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtCasoMO = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.BtnEliminarMO = New System.Windows.Forms.Button()
        Me.TxtNomEmpleado = New System.Windows.Forms.TextBox()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
        Me.TxtId_Empleado = New System.Windows.Forms.TextBox()
        Me.TxtId_Registro = New System.Windows.Forms.TextBox()
        Me.BtnAgregarMO = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtPedidoMO = New System.Windows.Forms.TextBox()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.TabGastos = New System.Windows.Forms.TabPage()
        Me.txtMaquinariaPG = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtServicioPG = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtCasoPG = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtKM = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txt_NombreEmpleadoPG = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btn_BuscarEmpleadoPG = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txt_Id_EmpleadoPG = New System.Windows.Forms.TextBox()
        Me.txtTotalGtosPG = New System.Windows.Forms.TextBox()
        Me.txtOTGA = New System.Windows.Forms.TextBox()
        Me.txtMultas = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCombustible = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtTaxis = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtAutopista = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtHospedaje = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtAlimentacion = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtTransporte = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.CboTipoServicio = New System.Windows.Forms.ComboBox()
        Me.FrmDatos.SuspendLayout()
        Me.FrmOpcPedidos.SuspendLayout()
        Me.TabArticulos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.FrameAccionesArticulos.SuspendLayout()
        CType(Me.GridArti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabServicios.SuspendLayout()
        CType(Me.GridServicios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatos.SuspendLayout()
        Me.Frm_Datos.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gBoxInspeccionMaq.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPedidos.SuspendLayout()
        CType(Me.GridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMO.SuspendLayout()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabGastos.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(921, 88)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 21)
        Me.Label11.TabIndex = 399
        Me.Label11.Text = "Tipo"
        '
        'txtTipo
        '
        Me.txtTipo.BackColor = System.Drawing.Color.White
        Me.txtTipo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTipo.Enabled = False
        Me.txtTipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipo.ForeColor = System.Drawing.Color.Black
        Me.txtTipo.Location = New System.Drawing.Point(872, 112)
        Me.txtTipo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(180, 20)
        Me.txtTipo.TabIndex = 398
        Me.txtTipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_EsPropia1
        '
        Me.chk_EsPropia1.AutoSize = True
        Me.chk_EsPropia1.Enabled = False
        Me.chk_EsPropia1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EsPropia1.Location = New System.Drawing.Point(971, 58)
        Me.chk_EsPropia1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chk_EsPropia1.Name = "chk_EsPropia1"
        Me.chk_EsPropia1.Size = New System.Drawing.Size(22, 21)
        Me.chk_EsPropia1.TabIndex = 397
        Me.chk_EsPropia1.UseVisualStyleBackColor = True
        Me.chk_EsPropia1.Visible = False
        '
        'txtMecanico
        '
        Me.txtMecanico.BackColor = System.Drawing.Color.White
        Me.txtMecanico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMecanico.Enabled = False
        Me.txtMecanico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMecanico.ForeColor = System.Drawing.Color.Black
        Me.txtMecanico.Location = New System.Drawing.Point(780, 142)
        Me.txtMecanico.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMecanico.Name = "txtMecanico"
        Me.txtMecanico.Size = New System.Drawing.Size(368, 20)
        Me.txtMecanico.TabIndex = 396
        Me.txtMecanico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(684, 142)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 21)
        Me.Label9.TabIndex = 395
        Me.Label9.Text = "Mecanico :"
        '
        'txtConcepto
        '
        Me.txtConcepto.BackColor = System.Drawing.Color.White
        Me.txtConcepto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtConcepto.Enabled = False
        Me.txtConcepto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.ForeColor = System.Drawing.Color.Black
        Me.txtConcepto.Location = New System.Drawing.Point(111, 141)
        Me.txtConcepto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Size = New System.Drawing.Size(564, 20)
        Me.txtConcepto.TabIndex = 394
        Me.txtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 141)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 21)
        Me.Label8.TabIndex = 393
        Me.Label8.Text = "Concepto :"
        '
        'txtCaso
        '
        Me.txtCaso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCaso.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCaso.Enabled = False
        Me.txtCaso.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCaso.ForeColor = System.Drawing.Color.Black
        Me.txtCaso.Location = New System.Drawing.Point(1034, 26)
        Me.txtCaso.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCaso.Name = "txtCaso"
        Me.txtCaso.Size = New System.Drawing.Size(120, 25)
        Me.txtCaso.TabIndex = 391
        Me.txtCaso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(969, 26)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 21)
        Me.Label6.TabIndex = 390
        Me.Label6.Text = "Caso"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(724, 86)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 21)
        Me.Label1.TabIndex = 389
        Me.Label1.Text = "Marca  :"
        '
        'TxtMarca
        '
        Me.TxtMarca.BackColor = System.Drawing.Color.White
        Me.TxtMarca.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtMarca.Enabled = False
        Me.TxtMarca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca.ForeColor = System.Drawing.Color.Black
        Me.TxtMarca.Location = New System.Drawing.Point(683, 111)
        Me.TxtMarca.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.Size = New System.Drawing.Size(180, 20)
        Me.TxtMarca.TabIndex = 388
        Me.TxtMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.BackColor = System.Drawing.Color.White
        Me.TxtEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtEmpresa.Enabled = False
        Me.TxtEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.ForeColor = System.Drawing.Color.Black
        Me.TxtEmpresa.Location = New System.Drawing.Point(508, 22)
        Me.TxtEmpresa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.Size = New System.Drawing.Size(165, 20)
        Me.TxtEmpresa.TabIndex = 385
        Me.TxtEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(426, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 21)
        Me.Label2.TabIndex = 384
        Me.Label2.Text = "Empresa "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(541, 85)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 21)
        Me.Label20.TabIndex = 383
        Me.Label20.Text = "Tipo :"
        '
        'TxtTipoMaquinaria
        '
        Me.TxtTipoMaquinaria.BackColor = System.Drawing.Color.White
        Me.TxtTipoMaquinaria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTipoMaquinaria.Enabled = False
        Me.TxtTipoMaquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoMaquinaria.ForeColor = System.Drawing.Color.Black
        Me.TxtTipoMaquinaria.Location = New System.Drawing.Point(508, 111)
        Me.TxtTipoMaquinaria.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTipoMaquinaria.Name = "TxtTipoMaquinaria"
        Me.TxtTipoMaquinaria.Size = New System.Drawing.Size(165, 20)
        Me.TxtTipoMaquinaria.TabIndex = 382
        Me.TxtTipoMaquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtModelo
        '
        Me.TxtModelo.BackColor = System.Drawing.Color.White
        Me.TxtModelo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtModelo.Enabled = False
        Me.TxtModelo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.ForeColor = System.Drawing.Color.Black
        Me.TxtModelo.Location = New System.Drawing.Point(307, 111)
        Me.TxtModelo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.Size = New System.Drawing.Size(195, 20)
        Me.TxtModelo.TabIndex = 380
        Me.TxtModelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(111, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 21)
        Me.Label3.TabIndex = 379
        Me.Label3.Text = "Numero de Serie"
        '
        'TxtSerie
        '
        Me.TxtSerie.BackColor = System.Drawing.Color.White
        Me.TxtSerie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSerie.Enabled = False
        Me.TxtSerie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.ForeColor = System.Drawing.Color.Black
        Me.TxtSerie.Location = New System.Drawing.Point(111, 111)
        Me.TxtSerie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(188, 20)
        Me.TxtSerie.TabIndex = 378
        Me.TxtSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.BackColor = System.Drawing.Color.White
        Me.TxtId_Maquinaria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtId_Maquinaria.Enabled = False
        Me.TxtId_Maquinaria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId_Maquinaria.ForeColor = System.Drawing.Color.Black
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(14, 111)
        Me.TxtId_Maquinaria.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(90, 20)
        Me.TxtId_Maquinaria.TabIndex = 377
        Me.TxtId_Maquinaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 85)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 21)
        Me.Label4.TabIndex = 376
        Me.Label4.Text = "Maquinaria "
        '
        'TxtCliente
        '
        Me.TxtCliente.BackColor = System.Drawing.Color.White
        Me.TxtCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCliente.Enabled = False
        Me.TxtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.Color.Black
        Me.TxtCliente.Location = New System.Drawing.Point(228, 55)
        Me.TxtCliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(447, 20)
        Me.TxtCliente.TabIndex = 375
        Me.TxtCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtIdCliente
        '
        Me.TxtIdCliente.BackColor = System.Drawing.Color.White
        Me.TxtIdCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIdCliente.Enabled = False
        Me.TxtIdCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdCliente.ForeColor = System.Drawing.Color.Black
        Me.TxtIdCliente.Location = New System.Drawing.Point(111, 55)
        Me.TxtIdCliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtIdCliente.Name = "TxtIdCliente"
        Me.TxtIdCliente.Size = New System.Drawing.Size(112, 20)
        Me.TxtIdCliente.TabIndex = 374
        Me.TxtIdCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 58)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 21)
        Me.Label5.TabIndex = 373
        Me.Label5.Text = "Cliente  :"
        '
        'TxtProveedor
        '
        Me.TxtProveedor.BackColor = System.Drawing.Color.White
        Me.TxtProveedor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtProveedor.Enabled = False
        Me.TxtProveedor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.ForeColor = System.Drawing.Color.Black
        Me.TxtProveedor.Location = New System.Drawing.Point(780, 58)
        Me.TxtProveedor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.Size = New System.Drawing.Size(181, 20)
        Me.TxtProveedor.TabIndex = 372
        Me.TxtProveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTaller
        '
        Me.TxtTaller.BackColor = System.Drawing.Color.White
        Me.TxtTaller.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTaller.Enabled = False
        Me.TxtTaller.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaller.ForeColor = System.Drawing.Color.Black
        Me.TxtTaller.Location = New System.Drawing.Point(780, 22)
        Me.TxtTaller.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTaller.Name = "TxtTaller"
        Me.TxtTaller.Size = New System.Drawing.Size(180, 20)
        Me.TxtTaller.TabIndex = 371
        Me.TxtTaller.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMovimiento
        '
        Me.TxtMovimiento.BackColor = System.Drawing.Color.White
        Me.TxtMovimiento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtMovimiento.Enabled = False
        Me.TxtMovimiento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovimiento.ForeColor = System.Drawing.Color.Black
        Me.TxtMovimiento.Location = New System.Drawing.Point(228, 22)
        Me.TxtMovimiento.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtMovimiento.Name = "TxtMovimiento"
        Me.TxtMovimiento.Size = New System.Drawing.Size(195, 20)
        Me.TxtMovimiento.TabIndex = 370
        Me.TxtMovimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFolioServicio
        '
        Me.TxtFolioServicio.BackColor = System.Drawing.Color.White
        Me.TxtFolioServicio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtFolioServicio.Enabled = False
        Me.TxtFolioServicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFolioServicio.ForeColor = System.Drawing.Color.Black
        Me.TxtFolioServicio.Location = New System.Drawing.Point(111, 22)
        Me.TxtFolioServicio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtFolioServicio.Name = "TxtFolioServicio"
        Me.TxtFolioServicio.Size = New System.Drawing.Size(112, 20)
        Me.TxtFolioServicio.TabIndex = 366
        Me.TxtFolioServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 22)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 21)
        Me.Label7.TabIndex = 365
        Me.Label7.Text = "Servicio :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(684, 58)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 21)
        Me.Label12.TabIndex = 364
        Me.Label12.Text = "Almacen  :"
        '
        'FrmDatos
        '
        Me.FrmDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FrmDatos.Controls.Add(Me.txtMOHrs)
        Me.FrmDatos.Controls.Add(Me.Label46)
        Me.FrmDatos.Controls.Add(Me.Label11)
        Me.FrmDatos.Controls.Add(Me.txtTipo)
        Me.FrmDatos.Controls.Add(Me.chk_EsPropia1)
        Me.FrmDatos.Controls.Add(Me.txtMecanico)
        Me.FrmDatos.Controls.Add(Me.Label9)
        Me.FrmDatos.Controls.Add(Me.txtConcepto)
        Me.FrmDatos.Controls.Add(Me.Label8)
        Me.FrmDatos.Controls.Add(Me.txtCaso)
        Me.FrmDatos.Controls.Add(Me.Label6)
        Me.FrmDatos.Controls.Add(Me.Label1)
        Me.FrmDatos.Controls.Add(Me.TxtMarca)
        Me.FrmDatos.Controls.Add(Me.TxtEmpresa)
        Me.FrmDatos.Controls.Add(Me.Label2)
        Me.FrmDatos.Controls.Add(Me.Label20)
        Me.FrmDatos.Controls.Add(Me.TxtTipoMaquinaria)
        Me.FrmDatos.Controls.Add(Me.TxtModelo)
        Me.FrmDatos.Controls.Add(Me.Label3)
        Me.FrmDatos.Controls.Add(Me.TxtSerie)
        Me.FrmDatos.Controls.Add(Me.TxtId_Maquinaria)
        Me.FrmDatos.Controls.Add(Me.Label4)
        Me.FrmDatos.Controls.Add(Me.TxtCliente)
        Me.FrmDatos.Controls.Add(Me.TxtIdCliente)
        Me.FrmDatos.Controls.Add(Me.Label5)
        Me.FrmDatos.Controls.Add(Me.TxtProveedor)
        Me.FrmDatos.Controls.Add(Me.TxtTaller)
        Me.FrmDatos.Controls.Add(Me.TxtMovimiento)
        Me.FrmDatos.Controls.Add(Me.TxtFolioServicio)
        Me.FrmDatos.Controls.Add(Me.Label7)
        Me.FrmDatos.Controls.Add(Me.Label12)
        Me.FrmDatos.Controls.Add(Me.Label30)
        Me.FrmDatos.Controls.Add(Me.Label56)
        Me.FrmDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrmDatos.Location = New System.Drawing.Point(4, 5)
        Me.FrmDatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FrmDatos.Name = "FrmDatos"
        Me.FrmDatos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FrmDatos.Size = New System.Drawing.Size(1297, 174)
        Me.FrmDatos.TabIndex = 362
        Me.FrmDatos.TabStop = False
        '
        'txtMOHrs
        '
        Me.txtMOHrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMOHrs.Enabled = False
        Me.txtMOHrs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMOHrs.ForeColor = System.Drawing.Color.Black
        Me.txtMOHrs.Location = New System.Drawing.Point(1063, 106)
        Me.txtMOHrs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMOHrs.Name = "txtMOHrs"
        Me.txtMOHrs.Size = New System.Drawing.Size(68, 27)
        Me.txtMOHrs.TabIndex = 401
        Me.txtMOHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(1059, 85)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 21)
        Me.Label46.TabIndex = 400
        Me.Label46.Text = "M.O. Hrs"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(684, 25)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 21)
        Me.Label30.TabIndex = 363
        Me.Label30.Text = "Taller      :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(303, 85)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(63, 21)
        Me.Label56.TabIndex = 381
        Me.Label56.Text = "Modelo"
        '
        'FrmOpcPedidos
        '
        Me.FrmOpcPedidos.Controls.Add(Me.BtnExportarAExcel)
        Me.FrmOpcPedidos.Controls.Add(Me.cmdMO)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdCancela)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdConsultar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdAceptar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdServicioTerminado)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdSalidaMecanico)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdReporte)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdRefrescar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdEliminar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdNuevo)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdActualizar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdModificar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdCancelar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdRegresar)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdSalir)
        Me.FrmOpcPedidos.Controls.Add(Me.CmdNuevoPedido)
        Me.FrmOpcPedidos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrmOpcPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmOpcPedidos.Location = New System.Drawing.Point(0, 573)
        Me.FrmOpcPedidos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FrmOpcPedidos.Name = "FrmOpcPedidos"
        Me.FrmOpcPedidos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FrmOpcPedidos.Size = New System.Drawing.Size(1313, 161)
        Me.FrmOpcPedidos.TabIndex = 104
        Me.FrmOpcPedidos.TabStop = False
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
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(640, 89)
        Me.BtnExportarAExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(127, 61)
        Me.BtnExportarAExcel.TabIndex = 38
        Me.BtnExportarAExcel.Text = "&Exportar Excel"
        Me.BtnExportarAExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExportarAExcel.UseVisualStyleBackColor = False
        '
        'cmdMO
        '
        Me.cmdMO.BackColor = System.Drawing.Color.White
        Me.cmdMO.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMO.Image = CType(resources.GetObject("cmdMO.Image"), System.Drawing.Image)
        Me.cmdMO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdMO.Location = New System.Drawing.Point(441, 21)
        Me.cmdMO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdMO.Name = "cmdMO"
        Me.cmdMO.Size = New System.Drawing.Size(143, 61)
        Me.cmdMO.TabIndex = 37
        Me.cmdMO.Text = "Mano Obra"
        Me.cmdMO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdMO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMO.UseVisualStyleBackColor = False
        Me.cmdMO.Visible = False
        '
        'CmdCancela
        '
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(912, 89)
        Me.CmdCancela.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(127, 61)
        Me.CmdCancela.TabIndex = 35
        Me.CmdCancela.Text = "&Cancelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdConsultar
        '
        Me.CmdConsultar.BackColor = System.Drawing.Color.White
        Me.CmdConsultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdConsultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConsultar.Image = CType(resources.GetObject("CmdConsultar.Image"), System.Drawing.Image)
        Me.CmdConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdConsultar.Location = New System.Drawing.Point(294, 94)
        Me.CmdConsultar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(143, 61)
        Me.CmdConsultar.TabIndex = 32
        Me.CmdConsultar.Text = "C&Onsultar"
        Me.CmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdConsultar.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(780, 89)
        Me.CmdAceptar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(127, 61)
        Me.CmdAceptar.TabIndex = 34
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'CmdServicioTerminado
        '
        Me.CmdServicioTerminado.BackColor = System.Drawing.Color.White
        Me.CmdServicioTerminado.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdServicioTerminado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdServicioTerminado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdServicioTerminado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdServicioTerminado.Image = CType(resources.GetObject("CmdServicioTerminado.Image"), System.Drawing.Image)
        Me.CmdServicioTerminado.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdServicioTerminado.Location = New System.Drawing.Point(1194, 21)
        Me.CmdServicioTerminado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdServicioTerminado.Name = "CmdServicioTerminado"
        Me.CmdServicioTerminado.Size = New System.Drawing.Size(186, 61)
        Me.CmdServicioTerminado.TabIndex = 25
        Me.CmdServicioTerminado.Text = "Finalizar Servicio"
        Me.CmdServicioTerminado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdServicioTerminado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdServicioTerminado.UseVisualStyleBackColor = False
        Me.CmdServicioTerminado.Visible = False
        '
        'CmdSalidaMecanico
        '
        Me.CmdSalidaMecanico.BackColor = System.Drawing.Color.White
        Me.CmdSalidaMecanico.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalidaMecanico.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalidaMecanico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalidaMecanico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalidaMecanico.Image = CType(resources.GetObject("CmdSalidaMecanico.Image"), System.Drawing.Image)
        Me.CmdSalidaMecanico.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalidaMecanico.Location = New System.Drawing.Point(294, 21)
        Me.CmdSalidaMecanico.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdSalidaMecanico.Name = "CmdSalidaMecanico"
        Me.CmdSalidaMecanico.Size = New System.Drawing.Size(143, 61)
        Me.CmdSalidaMecanico.TabIndex = 24
        Me.CmdSalidaMecanico.Text = "&Salida Mecanico"
        Me.CmdSalidaMecanico.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalidaMecanico.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdSalidaMecanico.UseVisualStyleBackColor = False
        '
        'CmdReporte
        '
        Me.CmdReporte.BackColor = System.Drawing.Color.White
        Me.CmdReporte.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdReporte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdReporte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReporte.Image = CType(resources.GetObject("CmdReporte.Image"), System.Drawing.Image)
        Me.CmdReporte.Location = New System.Drawing.Point(912, 21)
        Me.CmdReporte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.Size = New System.Drawing.Size(127, 61)
        Me.CmdReporte.TabIndex = 28
        Me.CmdReporte.Text = "Imprimir"
        Me.CmdReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdReporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdReporte.UseVisualStyleBackColor = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.Location = New System.Drawing.Point(780, 21)
        Me.CmdRefrescar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(127, 61)
        Me.CmdRefrescar.TabIndex = 27
        Me.CmdRefrescar.Text = "Refrescar"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
