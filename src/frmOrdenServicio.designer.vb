Partial Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Private WithEvents BtnExportarAExcel As System.Windows.Forms.Button
    Friend WithEvents CboEstatusConsulta As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents cmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaClienteConsulta As System.Windows.Forms.Button
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents FrameVenta As System.Windows.Forms.GroupBox
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents FrameArticulos As System.Windows.Forms.GroupBox
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Public WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Txt_E_TotHorasR As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotRenglones As System.Windows.Forms.TextBox
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public WithEvents lblTipoDocto As System.Windows.Forms.Label
    Friend WithEvents txtMovimiento As System.Windows.Forms.TextBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Id_GrupoPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents cmdEnviarEmailVendedor As System.Windows.Forms.Button
    Friend WithEvents TxtClienteConsulta As System.Windows.Forms.TextBox
    Friend WithEvents TxtNombreClienteConsulta As System.Windows.Forms.TextBox
    Private WithEvents CmdReporteDetallado As System.Windows.Forms.Button
    Public WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents imgQR As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblAsuntoCaso As System.Windows.Forms.Label
    Friend WithEvents BtnBuscarCaso As System.Windows.Forms.Button
    Friend WithEvents lblCaso As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblServicioTaller As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtId_Maquinaria As System.Windows.Forms.TextBox
    Friend WithEvents TxtMarca As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TxtTipoMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtTaller As TextBox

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

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.CmdReporteDetallado = New System.Windows.Forms.Button()
        Me.cmdEnviarEmailVendedor = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboClasificacionFiltro = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOCFiltro = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtClienteConsulta = New System.Windows.Forms.TextBox()
        Me.BtnBuscaClienteConsulta = New System.Windows.Forms.Button()
        Me.TxtNombreClienteConsulta = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtId_EmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.cmdBuscaEmpleadoFiltro = New System.Windows.Forms.Button()
        Me.txtEmpleadoFiltro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboFiltrar = New System.Windows.Forms.ComboBox()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.lblTipoDocto = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboTipoOS = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtId_Empleado = New System.Windows.Forms.TextBox()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
        Me.TxtNomEmpleado = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.PnlCaso = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnBuscarCaso = New System.Windows.Forms.Button()
        Me.lblCaso = New System.Windows.Forms.Label()
        Me.lblAsuntoCaso = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblServicioTaller = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblPedidoMO = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtId_Maquinaria = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtMarca = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTaller = New System.Windows.Forms.TextBox()
        Me.txtSucursal = New System.Windows.Forms.TextBox()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtTotRenglones = New System.Windows.Forms.TextBox()
        Me.Txt_E_TotHorasR = New System.Windows.Forms.TextBox()
        Me.Txt_E_TotHorasFact = New System.Windows.Forms.TextBox()
        Me.imgQR = New System.Windows.Forms.PictureBox()
        Me.PnlArt = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FrameArticulos = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.dpFechaMO = New System.Windows.Forms.DateTimePicker()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.CboClasificacion = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CboTipoMO = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.dtpHrInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.dtpHrFin = New System.Windows.Forms.DateTimePicker()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtHrsReales = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtHrsFacturables = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtPrecioVta = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtPrecioTotalHrs = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtDescripcion = New System.Windows.Forms.TextBox()
        Me.BtnAgregarMO = New System.Windows.Forms.Button()
        Me.BtnEliminarMO = New System.Windows.Forms.Button()
        Me.GridMO = New System.Windows.Forms.DataGridView()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Id_GrupoPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAccion = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id_Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReferencia = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColServicioTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRenglones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRenglon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPedidoMO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.FrameVenta.SuspendLayout()
        Me.PnlCaso.SuspendLayout()
        Me.PnlArt.SuspendLayout()
        Me.FrameArticulos.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Controls.Add(Me.cmdModificar)
        Me.FrameAcciones.Controls.Add(Me.cmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.CmdReporteDetallado)
        Me.FrameAcciones.Controls.Add(Me.cmdEnviarEmailVendedor)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameAcciones.Location = New System.Drawing.Point(4, 0)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1242, 62)
        Me.FrameAcciones.TabIndex = 0
        Me.FrameAcciones.Text = ""
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Location = New System.Drawing.Point(8, 14)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(100, 40)
        Me.cmdNuevo.TabIndex = 1
        Me.cmdNuevo.Text = "Nuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        '
        'cmdModificar
        '
        Me.cmdModificar.Location = New System.Drawing.Point(112, 14)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(100, 40)
        Me.cmdModificar.TabIndex = 2
        Me.cmdModificar.Text = "Modificar"
        Me.cmdModificar.UseVisualStyleBackColor = True
        '
        'cmdConsultar
        '
        Me.cmdConsultar.Location = New System.Drawing.Point(216, 14)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(100, 40)
        Me.cmdConsultar.TabIndex = 3
        Me.cmdConsultar.Text = "Consultar"
        Me.cmdConsultar.UseVisualStyleBackColor = True
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Location = New System.Drawing.Point(320, 14)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(100, 40)
        Me.cmdEliminar.TabIndex = 4
        Me.cmdEliminar.Text = "Cancelar Orden"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        '
        'CmdReporteDetallado
        '
        Me.CmdReporteDetallado.Location = New System.Drawing.Point(424, 14)
        Me.CmdReporteDetallado.Name = "CmdReporteDetallado"
        Me.CmdReporteDetallado.Size = New System.Drawing.Size(100, 40)
        Me.CmdReporteDetallado.TabIndex = 5
        Me.CmdReporteDetallado.Text = "Imprimir"
        Me.CmdReporteDetallado.UseVisualStyleBackColor = True
        '
        'cmdEnviarEmailVendedor
        '
        Me.cmdEnviarEmailVendedor.Location = New System.Drawing.Point(528, 14)
        Me.cmdEnviarEmailVendedor.Name = "cmdEnviarEmailVendedor"
        Me.cmdEnviarEmailVendedor.Size = New System.Drawing.Size(100, 40)
        Me.cmdEnviarEmailVendedor.TabIndex = 6
        Me.cmdEnviarEmailVendedor.Text = "Enviar Email"
        Me.cmdEnviarEmailVendedor.UseVisualStyleBackColor = True
        Me.cmdEnviarEmailVendedor.Visible = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(740, 14)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.Size = New System.Drawing.Size(100, 40)
        Me.CmdAceptar.TabIndex = 7
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancela
        '
        Me.CmdCancela.Location = New System.Drawing.Point(844, 14)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.Size = New System.Drawing.Size(100, 40)
        Me.CmdCancela.TabIndex = 8
        Me.CmdCancela.Text = "Cancelar"
        Me.CmdCancela.UseVisualStyleBackColor = True
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(1134, 14)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(100, 40)
        Me.CmdSalir.TabIndex = 9
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.UseVisualStyleBackColor = True
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Location = New System.Drawing.Point(4, 66)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.Size = New System.Drawing.Size(1242, 650)
        Me.SSTab.TabIndex = 10
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1234, 624)
        Me.TabConsulta.TabIndex = 11
        Me.TabConsulta.Text = "Consulta"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Controls.Add(Me.PnlArt)
        Me.TabCaptura.Controls.Add(Me.FrameArticulos)
        Me.TabCaptura.Controls.Add(Me.GridMO)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1234, 624)
        Me.TabCaptura.TabIndex = 12
        Me.TabCaptura.Text = "Captura"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label7)
        Me.FrameConsultas.Controls.Add(Me.CboClasificacionFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.Label11)
        Me.FrameConsultas.Controls.Add(Me.txtOCFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label8)
        Me.FrameConsultas.Controls.Add(Me.TxtClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.BtnBuscaClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.TxtNombreClienteConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label34)
        Me.FrameConsultas.Controls.Add(Me.txtId_EmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtEmpleadoFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.CboFiltrar)
        Me.FrameConsultas.Controls.Add(Me.TxtFiltro)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.BtnExportarAExcel)
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 3)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1226, 120)
        Me.FrameConsultas.TabIndex = 13
        Me.FrameConsultas.Text = "Consultas"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Estatus"
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODOS", "CAPTURA", "EJECUCION", "COMPROBACION", "FINALIZADO", "CANCELADO"})
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(70, 18)
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(125, 21)
        Me.CboEstatusConsulta.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(205, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 17)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Tipo"
        '
        'CboClasificacionFiltro
        '
        Me.CboClasificacionFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacionFiltro.FormattingEnabled = True
        Me.CboClasificacionFiltro.Location = New System.Drawing.Point(250, 18)
        Me.CboClasificacionFiltro.Name = "CboClasificacionFiltro"
        Me.CboClasificacionFiltro.Size = New System.Drawing.Size(140, 21)
        Me.CboClasificacionFiltro.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(405, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 17)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Del"
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(440, 18)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.Size = New System.Drawing.Size(110, 21)
        Me.DpFechaIni.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(560, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Al"
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(590, 18)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.Size = New System.Drawing.Size(110, 21)
        Me.DpFechaFin.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(715, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 17)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Orden"
        '
        'txtOCFiltro
        '
        Me.txtOCFiltro.Location = New System.Drawing.Point(765, 18)
        Me.txtOCFiltro.Name = "txtOCFiltro"
        Me.txtOCFiltro.Size = New System.Drawing.Size(110, 21)
        Me.txtOCFiltro.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Cliente"
        '
        'TxtClienteConsulta
        '
        Me.TxtClienteConsulta.Location = New System.Drawing.Point(70, 50)
        Me.TxtClienteConsulta.MaxLength = 6
        Me.TxtClienteConsulta.Name = "TxtClienteConsulta"
        Me.TxtClienteConsulta.Size = New System.Drawing.Size(70, 21)
        Me.TxtClienteConsulta.TabIndex = 25
        '
        'BtnBuscaClienteConsulta
        '
        Me.BtnBuscaClienteConsulta.Location = New System.Drawing.Point(145, 49)
        Me.BtnBuscaClienteConsulta.Name = "BtnBuscaClienteConsulta"
        Me.BtnBuscaClienteConsulta.Size = New System.Drawing.Size(30, 23)
        Me.BtnBuscaClienteConsulta.TabIndex = 26
        Me.BtnBuscaClienteConsulta.Text = "..."
        Me.BtnBuscaClienteConsulta.UseVisualStyleBackColor = True
        '
        'TxtNombreClienteConsulta
        '
        Me.TxtNombreClienteConsulta.Location = New System.Drawing.Point(180, 50)
        Me.TxtNombreClienteConsulta.Name = "TxtNombreClienteConsulta"
        Me.TxtNombreClienteConsulta.ReadOnly = True
        Me.TxtNombreClienteConsulta.Size = New System.Drawing.Size(250, 21)
        Me.TxtNombreClienteConsulta.TabIndex = 27
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(445, 54)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 17)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "Empleado"
        '
        'txtId_EmpleadoFiltro
        '
        Me.txtId_EmpleadoFiltro.Location = New System.Drawing.Point(510, 50)
        Me.txtId_EmpleadoFiltro.Name = "txtId_EmpleadoFiltro"
        Me.txtId_EmpleadoFiltro.Size = New System.Drawing.Size(50, 21)
        Me.txtId_EmpleadoFiltro.TabIndex = 29
        '
        'cmdBuscaEmpleadoFiltro
        '
        Me.cmdBuscaEmpleadoFiltro.Location = New System.Drawing.Point(565, 49)
        Me.cmdBuscaEmpleadoFiltro.Name = "cmdBuscaEmpleadoFiltro"
        Me.cmdBuscaEmpleadoFiltro.Size = New System.Drawing.Size(30, 23)
        Me.cmdBuscaEmpleadoFiltro.TabIndex = 30
        Me.cmdBuscaEmpleadoFiltro.Text = "..."
        Me.cmdBuscaEmpleadoFiltro.UseVisualStyleBackColor = True
        '
        'txtEmpleadoFiltro
        '
        Me.txtEmpleadoFiltro.Location = New System.Drawing.Point(600, 50)
        Me.txtEmpleadoFiltro.Name = "txtEmpleadoFiltro"
        Me.txtEmpleadoFiltro.ReadOnly = True
        Me.txtEmpleadoFiltro.Size = New System.Drawing.Size(275, 21)
        Me.txtEmpleadoFiltro.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Filtrar"
        '
        'CboFiltrar
        '
        Me.CboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltrar.FormattingEnabled = True
        Me.CboFiltrar.Items.AddRange(New Object() {"SERVICIO TALLER"})
        Me.CboFiltrar.Location = New System.Drawing.Point(70, 82)
        Me.CboFiltrar.Name = "CboFiltrar"
        Me.CboFiltrar.Size = New System.Drawing.Size(140, 21)
        Me.CboFiltrar.TabIndex = 33
        '
        'TxtFiltro
        '
        Me.TxtFiltro.Location = New System.Drawing.Point(215, 82)
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(150, 21)
        Me.TxtFiltro.TabIndex = 34
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(445, 84)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(430, 18)
        Me.Barra.TabIndex = 35
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.Location = New System.Drawing.Point(1010, 16)
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.Size = New System.Drawing.Size(100, 40)
        Me.cmdRefrescar.TabIndex = 36
        Me.cmdRefrescar.Text = "Refrescar"
        Me.cmdRefrescar.UseVisualStyleBackColor = True
        '
        'BtnExportarAExcel
        '
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(1116, 16)
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(100, 40)
        Me.BtnExportarAExcel.TabIndex = 37
        Me.BtnExportarAExcel.Text = "Excel"
        Me.BtnExportarAExcel.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColAccion, Me.ColOrden, Me.ColTipo, Me.ColFecha, Me.Col_Id_Empleado, Me.ColEmpleado, Me.ColReferencia, Me.ColServicioTaller, Me.ColEstatus, Me.ColCliente, Me.ColNombreCliente, Me.ColConcepto, Me.ColRenglones, Me.ColPedida, Me.ColPedidoTaller})
        Me.Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.Location = New System.Drawing.Point(3, 126)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1226, 490)
        Me.Grid.TabIndex = 38
        '
        'FrameVenta
        '
        Me.FrameVenta.Controls.Add(Me.Label27)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.lblTipoDocto)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.DpFecha)
        Me.FrameVenta.Controls.Add(Me.Label12)
        Me.FrameVenta.Controls.Add(Me.cboTipoOS)
        Me.FrameVenta.Controls.Add(Me.Label5)
        Me.FrameVenta.Controls.Add(Me.TxtId_Empleado)
        Me.FrameVenta.Controls.Add(Me.BtnBuscaEmpleado)
        Me.FrameVenta.Controls.Add(Me.TxtNomEmpleado)
        Me.FrameVenta.Controls.Add(Me.Label46)
        Me.FrameVenta.Controls.Add(Me.TxtConcepto)
        Me.FrameVenta.Controls.Add(Me.PnlCaso)
        Me.FrameVenta.Controls.Add(Me.Label1)
        Me.FrameVenta.Controls.Add(Me.BtnBuscarCaso)
        Me.FrameVenta.Controls.Add(Me.lblCaso)
        Me.FrameVenta.Controls.Add(Me.lblAsuntoCaso)
        Me.FrameVenta.Controls.Add(Me.Label26)
        Me.FrameVenta.Controls.Add(Me.lblServicioTaller)
        Me.FrameVenta.Controls.Add(Me.Label48)
        Me.FrameVenta.Controls.Add(Me.lblPedidoMO)
        Me.FrameVenta.Controls.Add(Me.Label25)
        Me.FrameVenta.Controls.Add(Me.TxtId_Maquinaria)
        Me.FrameVenta.Controls.Add(Me.Label33)
        Me.FrameVenta.Controls.Add(Me.TxtTipoMaquinaria)
        Me.FrameVenta.Controls.Add(Me.Label23)
        Me.FrameVenta.Controls.Add(Me.TxtMarca)
        Me.FrameVenta.Controls.Add(Me.Label31)
        Me.FrameVenta.Controls.Add(Me.TxtModelo)
        Me.FrameVenta.Controls.Add(Me.Label32)
        Me.FrameVenta.Controls.Add(Me.txtSerie)
        Me.FrameVenta.Controls.Add(Me.Label28)
        Me.FrameVenta.Controls.Add(Me.txtTaller)
        Me.FrameVenta.Controls.Add(Me.txtSucursal)
        Me.FrameVenta.Controls.Add(Me.lblCliente)
        Me.FrameVenta.Controls.Add(Me.Label37)
        Me.FrameVenta.Controls.Add(Me.TxtTotRenglones)
        Me.FrameVenta.Controls.Add(Me.Txt_E_TotHorasR)
        Me.FrameVenta.Controls.Add(Me.Txt_E_TotHorasFact)
        Me.FrameVenta.Controls.Add(Me.imgQR)
        Me.FrameVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameVenta.Location = New System.Drawing.Point(3, 3)
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.Enabled = False
        Me.FrameVenta.Size = New System.Drawing.Size(1226, 200)
        Me.FrameVenta.TabIndex = 39
        Me.FrameVenta.Text = "Orden de Servicio"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 17)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "Orden"
        '
        'txtMovimiento
        '
        Me.txtMovimiento.Location = New System.Drawing.Point(70, 18)
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.ReadOnly = True
        Me.txtMovimiento.Size = New System.Drawing.Size(120, 21)
        Me.txtMovimiento.TabIndex = 41
        '
        'lblTipoDocto
        '
        Me.lblTipoDocto.Location = New System.Drawing.Point(200, 22)
        Me.lblTipoDocto.Name = "lblTipoDocto"
        Me.lblTipoDocto.Size = New System.Drawing.Size(150, 17)
        Me.lblTipoDocto.TabIndex = 42
        Me.lblTipoDocto.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(360, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 17)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Fecha"
        '
        'DpFecha
        '
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(410, 18)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.Size = New System.Drawing.Size(110, 21)
        Me.DpFecha.TabIndex = 44
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(535, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 17)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Tipo"
        '
        'cboTipoOS
        '
        Me.cboTipoOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoOS.FormattingEnabled = True
        Me.cboTipoOS.Location = New System.Drawing.Point(575, 18)
        Me.cboTipoOS.Name = "cboTipoOS"
        Me.cboTipoOS.Size = New System.Drawing.Size(160, 21)
        Me.cboTipoOS.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 17)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Empleado"
        '
        'TxtId_Empleado
        '
        Me.TxtId_Empleado.Location = New System.Drawing.Point(70, 48)
        Me.TxtId_Empleado.Name = "TxtId_Empleado"
        Me.TxtId_Empleado.Size = New System.Drawing.Size(60, 21)
        Me.TxtId_Empleado.TabIndex = 48
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(135, 47)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(30, 23)
        Me.BtnBuscaEmpleado.TabIndex = 49
        Me.BtnBuscaEmpleado.Text = "..."
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
        '
        'TxtNomEmpleado
        '
        Me.TxtNomEmpleado.Location = New System.Drawing.Point(170, 48)
        Me.TxtNomEmpleado.Name = "TxtNomEmpleado"
        Me.TxtNomEmpleado.ReadOnly = True
        Me.TxtNomEmpleado.Size = New System.Drawing.Size(300, 21)
        Me.TxtNomEmpleado.TabIndex = 50
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(485, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 17)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "Concepto"
        '
        'TxtConcepto
        '
        Me.TxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtConcepto.Location = New System.Drawing.Point(550, 48)
        Me.TxtConcepto.MaxLength = 100
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(480, 21)
        Me.TxtConcepto.TabIndex = 52
        '
        'PnlCaso
        '
        Me.PnlCaso.Location = New System.Drawing.Point(66, 76)
        Me.PnlCaso.Name = "PnlCaso"
        Me.PnlCaso.Size = New System.Drawing.Size(700, 28)
        Me.PnlCaso.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Caso"
        '
        'BtnBuscarCaso
        '
        Me.BtnBuscarCaso.Location = New System.Drawing.Point(70, 77)
        Me.BtnBuscarCaso.Name = "BtnBuscarCaso"
        Me.BtnBuscarCaso.Size = New System.Drawing.Size(30, 23)
        Me.BtnBuscarCaso.TabIndex = 55
        Me.BtnBuscarCaso.Text = "..."
        Me.BtnBuscarCaso.UseVisualStyleBackColor = True
        '
        'lblCaso
        '
        Me.lblCaso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaso.BackColor = System.Drawing.Color.LightYellow
        Me.lblCaso.Location = New System.Drawing.Point(105, 80)
        Me.lblCaso.Name = "lblCaso"
        Me.lblCaso.Size = New System.Drawing.Size(60, 21)
        Me.lblCaso.TabIndex = 56
        Me.lblCaso.Text = ""
        '
        'lblAsuntoCaso
        '
        Me.lblAsuntoCaso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAsuntoCaso.BackColor = System.Drawing.Color.LightYellow
        Me.lblAsuntoCaso.Location = New System.Drawing.Point(170, 80)
        Me.lblAsuntoCaso.Name = "lblAsuntoCaso"
        Me.lblAsuntoCaso.Size = New System.Drawing.Size(400, 21)
        Me.lblAsuntoCaso.TabIndex = 57
        Me.lblAsuntoCaso.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(580, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 17)
        Me.Label26.TabIndex = 58
        Me.Label26.Text = "Servicio"
        '
        'lblServicioTaller
        '
        Me.lblServicioTaller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblServicioTaller.BackColor = System.Drawing.Color.LightYellow
        Me.lblServicioTaller.Location = New System.Drawing.Point(640, 80)
        Me.lblServicioTaller.Name = "lblServicioTaller"
        Me.lblServicioTaller.Size = New System.Drawing.Size(120, 21)
        Me.lblServicioTaller.TabIndex = 59
        Me.lblServicioTaller.Text = ""
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(775, 82)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 17)
        Me.Label48.TabIndex = 60
        Me.Label48.Text = "Pedido MO"
        '
        'lblPedidoMO
        '
        Me.lblPedidoMO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPedidoMO.BackColor = System.Drawing.Color.LightYellow
        Me.lblPedidoMO.Location = New System.Drawing.Point(845, 80)
        Me.lblPedidoMO.Name = "lblPedidoMO"
        Me.lblPedidoMO.Size = New System.Drawing.Size(120, 21)
        Me.lblPedidoMO.TabIndex = 61
        Me.lblPedidoMO.Text = ""
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.TabIndex = 62
        Me.Label25.Text = "Maquina"
        '
        'TxtId_Maquinaria
        '
        Me.TxtId_Maquinaria.Location = New System.Drawing.Point(70, 110)
        Me.TxtId_Maquinaria.Name = "TxtId_Maquinaria"
        Me.TxtId_Maquinaria.ReadOnly = True
        Me.TxtId_Maquinaria.Size = New System.Drawing.Size(60, 21)
        Me.TxtId_Maquinaria.TabIndex = 63
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(140, 114)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 17)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "Tipo"
        '
        'TxtTipoMaquinaria
        '
        Me.TxtTipoMaquinaria.Location = New System.Drawing.Point(175, 110)
        Me.TxtTipoMaquinaria.Name = "TxtTipoMaquinaria"
        Me.TxtTipoMaquinaria.ReadOnly = True
        Me.TxtTipoMaquinaria.Size = New System.Drawing.Size(140, 21)
        Me.TxtTipoMaquinaria.TabIndex = 65
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(325, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 17)
        Me.Label23.TabIndex = 66
        Me.Label23.Text = "Marca"
        '
        'TxtMarca
        '
        Me.TxtMarca.Location = New System.Drawing.Point(370, 110)
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.ReadOnly = True
        Me.TxtMarca.Size = New System.Drawing.Size(120, 21)
        Me.TxtMarca.TabIndex = 67
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(500, 114)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 17)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "Modelo"
        '
        'TxtModelo
        '
        Me.TxtModelo.Location = New System.Drawing.Point(550, 110)
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.ReadOnly = True
        Me.TxtModelo.Size = New System.Drawing.Size(120, 21)
        Me.TxtModelo.TabIndex = 69
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(680, 114)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 17)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "Serie"
        '
        'txtSerie
        '
        Me.txtSerie.Location = New System.Drawing.Point(720, 110)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.ReadOnly = True
        Me.txtSerie.Size = New System.Drawing.Size(130, 21)
        Me.txtSerie.TabIndex = 71
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 17)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "Taller/Almacen"
        '
        'txtTaller
        '
        Me.txtTaller.Location = New System.Drawing.Point(100, 142)
        Me.txtTaller.Name = "txtTaller"
        Me.txtTaller.ReadOnly = True
        Me.txtTaller.Size = New System.Drawing.Size(70, 21)
        Me.txtTaller.TabIndex = 73
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(175, 142)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.ReadOnly = True
        Me.txtSucursal.Size = New System.Drawing.Size(70, 21)
        Me.txtSucursal.TabIndex = 74
        '
        'lblCliente
        '
        Me.lblCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCliente.BackColor = System.Drawing.Color.LightYellow
        Me.lblCliente.Location = New System.Drawing.Point(255, 142)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(415, 21)
        Me.lblCliente.TabIndex = 75
        Me.lblCliente.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 174)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(290, 17)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Totales:  Renglones / Horas Reales / Horas Facturables"
        '
        'TxtTotRenglones
        '
        Me.TxtTotRenglones.Location = New System.Drawing.Point(300, 170)
        Me.TxtTotRenglones.Name = "TxtTotRenglones"
        Me.TxtTotRenglones.ReadOnly = True
        Me.TxtTotRenglones.Size = New System.Drawing.Size(60, 21)
        Me.TxtTotRenglones.TabIndex = 77
        Me.TxtTotRenglones.Text = "0"
        Me.TxtTotRenglones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_E_TotHorasR
        '
        Me.Txt_E_TotHorasR.Location = New System.Drawing.Point(365, 170)
        Me.Txt_E_TotHorasR.Name = "Txt_E_TotHorasR"
        Me.Txt_E_TotHorasR.ReadOnly = True
        Me.Txt_E_TotHorasR.Size = New System.Drawing.Size(70, 21)
        Me.Txt_E_TotHorasR.TabIndex = 78
        Me.Txt_E_TotHorasR.Text = "0"
        Me.Txt_E_TotHorasR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_E_TotHorasFact
        '
        Me.Txt_E_TotHorasFact.Location = New System.Drawing.Point(440, 170)
        Me.Txt_E_TotHorasFact.Name = "Txt_E_TotHorasFact"
        Me.Txt_E_TotHorasFact.ReadOnly = True
        Me.Txt_E_TotHorasFact.Size = New System.Drawing.Size(70, 21)
        Me.Txt_E_TotHorasFact.TabIndex = 79
        Me.Txt_E_TotHorasFact.Text = "0"
        Me.Txt_E_TotHorasFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imgQR
        '
        Me.imgQR.Location = New System.Drawing.Point(1110, 20)
        Me.imgQR.Name = "imgQR"
        Me.imgQR.Size = New System.Drawing.Size(100, 100)
        Me.imgQR.TabIndex = 80
        Me.imgQR.Visible = False
        '
        'PnlArt
        '
        Me.PnlArt.Controls.Add(Me.Label2)
        Me.PnlArt.Location = New System.Drawing.Point(3, 206)
        Me.PnlArt.Name = "PnlArt"
        Me.PnlArt.Size = New System.Drawing.Size(1226, 110)
        Me.PnlArt.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 17)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "Genera la Orden de Servicio o modificala para registrar la Mano de Obra"
        '
        'FrameArticulos
        '
        Me.FrameArticulos.Controls.Add(Me.Label43)
        Me.FrameArticulos.Controls.Add(Me.dpFechaMO)
        Me.FrameArticulos.Controls.Add(Me.Label67)
        Me.FrameArticulos.Controls.Add(Me.CboClasificacion)
        Me.FrameArticulos.Controls.Add(Me.Label68)
        Me.FrameArticulos.Controls.Add(Me.CboTipoMO)
        Me.FrameArticulos.Controls.Add(Me.Label39)
        Me.FrameArticulos.Controls.Add(Me.dtpHrInicio)
        Me.FrameArticulos.Controls.Add(Me.Label40)
        Me.FrameArticulos.Controls.Add(Me.dtpHrFin)
        Me.FrameArticulos.Controls.Add(Me.Label42)
        Me.FrameArticulos.Controls.Add(Me.txtHrsReales)
        Me.FrameArticulos.Controls.Add(Me.Label41)
        Me.FrameArticulos.Controls.Add(Me.txtHrsFacturables)
        Me.FrameArticulos.Controls.Add(Me.Label61)
        Me.FrameArticulos.Controls.Add(Me.txtPrecioVta)
        Me.FrameArticulos.Controls.Add(Me.Label66)
        Me.FrameArticulos.Controls.Add(Me.txtPrecioTotalHrs)
        Me.FrameArticulos.Controls.Add(Me.Label44)
        Me.FrameArticulos.Controls.Add(Me.TxtDescripcion)
        Me.FrameArticulos.Controls.Add(Me.BtnAgregarMO)
        Me.FrameArticulos.Controls.Add(Me.BtnEliminarMO)
        Me.FrameArticulos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameArticulos.Location = New System.Drawing.Point(3, 206)
        Me.FrameArticulos.Name = "FrameArticulos"
        Me.FrameArticulos.Enabled = False
        Me.FrameArticulos.Size = New System.Drawing.Size(1226, 110)
        Me.FrameArticulos.TabIndex = 83
        Me.FrameArticulos.Text = "Mano de Obra"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 17)
        Me.Label43.TabIndex = 84
        Me.Label43.Text = "Fecha"
        '
        'dpFechaMO
        '
        Me.dpFechaMO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaMO.Location = New System.Drawing.Point(60, 18)
        Me.dpFechaMO.Name = "dpFechaMO"
        Me.dpFechaMO.Size = New System.Drawing.Size(100, 21)
        Me.dpFechaMO.TabIndex = 85
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(170, 22)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(80, 17)
        Me.Label67.TabIndex = 86
        Me.Label67.Text = "Clasificacion"
        '
        'CboClasificacion
        '
        Me.CboClasificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClasificacion.FormattingEnabled = True
        Me.CboClasificacion.Items.AddRange(New Object() {"PREVENTIVO", "CORRECTIVO"})
        Me.CboClasificacion.Location = New System.Drawing.Point(255, 18)
        Me.CboClasificacion.Name = "CboClasificacion"
        Me.CboClasificacion.Size = New System.Drawing.Size(120, 21)
        Me.CboClasificacion.TabIndex = 87
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(385, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(50, 17)
        Me.Label68.TabIndex = 88
        Me.Label68.Text = "Tipo MO"
        '
        'CboTipoMO
        '
        Me.CboTipoMO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMO.FormattingEnabled = True
        Me.CboTipoMO.Location = New System.Drawing.Point(440, 18)
        Me.CboTipoMO.Name = "CboTipoMO"
        Me.CboTipoMO.Size = New System.Drawing.Size(160, 21)
        Me.CboTipoMO.TabIndex = 89
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(610, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 17)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "Inicio"
        '
        'dtpHrInicio
        '
        Me.dtpHrInicio.CustomFormat = "HH:mm"
        Me.dtpHrInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHrInicio.ShowUpDown = True
        Me.dtpHrInicio.Location = New System.Drawing.Point(655, 18)
        Me.dtpHrInicio.Name = "dtpHrInicio"
        Me.dtpHrInicio.Size = New System.Drawing.Size(70, 21)
        Me.dtpHrInicio.TabIndex = 91
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(735, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 17)
        Me.Label40.TabIndex = 92
        Me.Label40.Text = "Fin"
        '
        'dtpHrFin
        '
        Me.dtpHrFin.CustomFormat = "HH:mm"
        Me.dtpHrFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHrFin.ShowUpDown = True
        Me.dtpHrFin.Location = New System.Drawing.Point(765, 18)
        Me.dtpHrFin.Name = "dtpHrFin"
        Me.dtpHrFin.Size = New System.Drawing.Size(70, 21)
        Me.dtpHrFin.TabIndex = 93
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 52)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(70, 17)
        Me.Label42.TabIndex = 94
        Me.Label42.Text = "Hrs Reales"
        '
        'txtHrsReales
        '
        Me.txtHrsReales.Location = New System.Drawing.Point(80, 48)
        Me.txtHrsReales.Name = "txtHrsReales"
        Me.txtHrsReales.ReadOnly = True
        Me.txtHrsReales.Size = New System.Drawing.Size(60, 21)
        Me.txtHrsReales.TabIndex = 95
        Me.txtHrsReales.Text = "0"
        Me.txtHrsReales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(150, 52)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 17)
        Me.Label41.TabIndex = 96
        Me.Label41.Text = "Hrs Facturables"
        '
        'txtHrsFacturables
        '
        Me.txtHrsFacturables.Location = New System.Drawing.Point(250, 48)
        Me.txtHrsFacturables.Name = "txtHrsFacturables"
        Me.txtHrsFacturables.Size = New System.Drawing.Size(60, 21)
        Me.txtHrsFacturables.TabIndex = 97
        Me.txtHrsFacturables.Text = "0"
        Me.txtHrsFacturables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(320, 52)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(75, 17)
        Me.Label61.TabIndex = 98
        Me.Label61.Text = "Precio Hora"
        '
        'txtPrecioVta
        '
        Me.txtPrecioVta.Location = New System.Drawing.Point(400, 48)
        Me.txtPrecioVta.Name = "txtPrecioVta"
        Me.txtPrecioVta.Size = New System.Drawing.Size(80, 21)
        Me.txtPrecioVta.TabIndex = 99
        Me.txtPrecioVta.Text = "0"
        Me.txtPrecioVta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(490, 52)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(50, 17)
        Me.Label66.TabIndex = 100
        Me.Label66.Text = "Importe"
        '
        'txtPrecioTotalHrs
        '
        Me.txtPrecioTotalHrs.Location = New System.Drawing.Point(545, 48)
        Me.txtPrecioTotalHrs.Name = "txtPrecioTotalHrs"
        Me.txtPrecioTotalHrs.ReadOnly = True
        Me.txtPrecioTotalHrs.Size = New System.Drawing.Size(90, 21)
        Me.txtPrecioTotalHrs.TabIndex = 101
        Me.txtPrecioTotalHrs.Text = "0"
        Me.txtPrecioTotalHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 82)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 17)
        Me.Label44.TabIndex = 102
        Me.Label44.Text = "Descripcion"
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Location = New System.Drawing.Point(80, 78)
        Me.TxtDescripcion.MaxLength = 200
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.Size = New System.Drawing.Size(760, 21)
        Me.TxtDescripcion.TabIndex = 103
        '
        'BtnAgregarMO
        '
        Me.BtnAgregarMO.Location = New System.Drawing.Point(1010, 16)
        Me.BtnAgregarMO.Name = "BtnAgregarMO"
        Me.BtnAgregarMO.Size = New System.Drawing.Size(100, 40)
        Me.BtnAgregarMO.TabIndex = 104
        Me.BtnAgregarMO.Text = "Agregar"
        Me.BtnAgregarMO.UseVisualStyleBackColor = True
        '
        'BtnEliminarMO
        '
        Me.BtnEliminarMO.Location = New System.Drawing.Point(1116, 16)
        Me.BtnEliminarMO.Name = "BtnEliminarMO"
        Me.BtnEliminarMO.Size = New System.Drawing.Size(100, 40)
        Me.BtnEliminarMO.TabIndex = 105
        Me.BtnEliminarMO.Text = "Eliminar"
        Me.BtnEliminarMO.UseVisualStyleBackColor = True
        '
        'GridMO
        '
        Me.GridMO.AllowUserToAddRows = False
        Me.GridMO.AllowUserToDeleteRows = False
        Me.GridMO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRenglon, Me.DataGridViewTextBoxColumn1, Me.ColClasificacion, Me.ColTipoMO, Me.ColInicio, Me.ColFin, Me.ColHorasReales, Me.ColHrsFacturables, Me.ColDescripcion, Me.ColPrecio, Me.ColImporte, Me.ColIva, Me.ColImpuesto, Me.ColSubtotal, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.ColPedidoMO})
        Me.GridMO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridMO.Location = New System.Drawing.Point(3, 320)
        Me.GridMO.Name = "GridMO"
        Me.GridMO.ReadOnly = True
        Me.GridMO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMO.Size = New System.Drawing.Size(1226, 296)
        Me.GridMO.TabIndex = 106
        '
        'SaveFileDialog1
        '
        '
        'Id_GrupoPrecio
        '
        Me.Id_GrupoPrecio.HeaderText = "Id_GrupoPrecio"
        Me.Id_GrupoPrecio.Name = "Id_GrupoPrecio"
        Me.Id_GrupoPrecio.Visible = False
        '
        'ColAccion
        '
        Me.ColAccion.HeaderText = "Accion"
        Me.ColAccion.Name = "ColAccion"
        Me.ColAccion.Text = ""
        '
        'ColOrden
        '
        Me.ColOrden.HeaderText = "Orden"
        Me.ColOrden.Name = "ColOrden"
        '
        'ColTipo
        '
        Me.ColTipo.HeaderText = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        '
        'Col_Id_Empleado
        '
        Me.Col_Id_Empleado.HeaderText = "Id_Empleado"
        Me.Col_Id_Empleado.Name = "Col_Id_Empleado"
        Me.Col_Id_Empleado.Visible = False
        '
        'ColEmpleado
        '
        Me.ColEmpleado.HeaderText = "Empleado"
        Me.ColEmpleado.Name = "ColEmpleado"
        '
        'ColReferencia
        '
        Me.ColReferencia.HeaderText = "Caso"
        Me.ColReferencia.Name = "ColReferencia"
        Me.ColReferencia.Text = ""
        '
        'ColServicioTaller
        '
        Me.ColServicioTaller.HeaderText = "Servicio Taller"
        Me.ColServicioTaller.Name = "ColServicioTaller"
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        '
        'ColCliente
        '
        Me.ColCliente.HeaderText = "Cliente"
        Me.ColCliente.Name = "ColCliente"
        '
        'ColNombreCliente
        '
        Me.ColNombreCliente.HeaderText = "Nombre Cliente"
        Me.ColNombreCliente.Name = "ColNombreCliente"
        '
        'ColConcepto
        '
        Me.ColConcepto.HeaderText = "Concepto"
        Me.ColConcepto.Name = "ColConcepto"
        '
        'ColRenglones
        '
        Me.ColRenglones.HeaderText = "Renglones"
        Me.ColRenglones.Name = "ColRenglones"
        '
        'ColPedida
        '
        Me.ColPedida.HeaderText = "Horas"
        Me.ColPedida.Name = "ColPedida"
        '
        'ColPedidoTaller
        '
        Me.ColPedidoTaller.HeaderText = "Pedido Taller"
        Me.ColPedidoTaller.Name = "ColPedidoTaller"
        '
        'ColRenglon
        '
        Me.ColRenglon.HeaderText = "Renglon"
        Me.ColRenglon.Name = "ColRenglon"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'ColClasificacion
        '
        Me.ColClasificacion.HeaderText = "Clasificacion"
        Me.ColClasificacion.Name = "ColClasificacion"
        '
        'ColTipoMO
        '
        Me.ColTipoMO.HeaderText = "Tipo MO"
        Me.ColTipoMO.Name = "ColTipoMO"
        '
        'ColInicio
        '
        Me.ColInicio.HeaderText = "Inicio"
        Me.ColInicio.Name = "ColInicio"
        '
        'ColFin
        '
        Me.ColFin.HeaderText = "Fin"
        Me.ColFin.Name = "ColFin"
        '
        'ColHorasReales
        '
        Me.ColHorasReales.HeaderText = "Hrs Reales"
        Me.ColHorasReales.Name = "ColHorasReales"
        '
        'ColHrsFacturables
        '
        Me.ColHrsFacturables.HeaderText = "Hrs Facturables"
        Me.ColHrsFacturables.Name = "ColHrsFacturables"
        '
        'ColDescripcion
        '
        Me.ColDescripcion.HeaderText = "Descripcion"
        Me.ColDescripcion.Name = "ColDescripcion"
        '
        'ColPrecio
        '
        Me.ColPrecio.HeaderText = "Precio"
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
        Me.ColImpuesto.HeaderText = "Impuesto"
        Me.ColImpuesto.Name = "ColImpuesto"
        '
        'ColSubtotal
        '
        Me.ColSubtotal.HeaderText = "Subtotal"
        Me.ColSubtotal.Name = "ColSubtotal"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fum"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Usuario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'ColPedidoMO
        '
        Me.ColPedidoMO.HeaderText = "Pedido MO"
        Me.ColPedidoMO.Name = "ColPedidoMO"
        Me.ColPedidoMO.Visible = False
        '
        'frmOrdenServicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 720)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Name = "frmOrdenServicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordenes de Servicio"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgQR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameArticulos.ResumeLayout(False)
        Me.PnlArt.ResumeLayout(False)
        Me.PnlCaso.ResumeLayout(False)
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.TabCaptura.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.FrameConsultas.PerformLayout()
        Me.FrameVenta.PerformLayout()
        Me.PnlArt.PerformLayout()
        Me.FrameArticulos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
