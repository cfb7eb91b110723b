Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses attach when a WithEvents field is assigned. Assigning another object to one
    ''' of these fields later moves those handlers to the new object, and the old object stops
    ''' raising them.
    ''' </summary>
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Created in InitializeComponent with default settings and added to no Controls collection.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Docked to the top with a height of 60, holding the nine action buttons in one row spaced 104
    ''' pixels apart; CmdAceptar and CmdCancela start disabled, so code has to enable them before
    ''' they can be clicked.
    ''' </summary>
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Placed at y 62, just under the 60-pixel action frame, and anchored on all four sides so it
    ''' grows with the form; page 0 is the consultation page, page 1 the capture page, and index 0
    ''' is selected at start.
    ''' </summary>
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Anchored top, left and right only, so it widens with the form but keeps its 112-pixel
    ''' height; the grid starts at y 118, just below it.
    ''' </summary>
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Both invoice checkboxes start hidden, so they only appear if code sets Visible.
    ''' </summary>
    Friend WithEvents chk_Fact_SinAcuse As System.Windows.Forms.CheckBox
    Friend WithEvents chkFactPendTimbrar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This DropDownList gets no designer items, so SelectedIndex is -1 and Text is empty until
    ''' code fills it; cboTipoDoctoConsulta and CboTipoMovimiento start the same way.
    ''' </summary>
    Friend WithEvents CboSucursalConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboTipoDoctoConsulta As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Keeps the ProgressBar defaults of 0 to 100, since no Minimum or Maximum is set here.
    ''' </summary>
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' No Value is set here, so it starts at the current date and time.
    ''' </summary>
    Friend WithEvents DpFechaFin As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Short format hides the time, but Value still carries a time of day, which matters when the
    ''' two pickers bound a date range.
    ''' </summary>
    Friend WithEvents DpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboEstatusConsulta As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Read-only with full-row selection, and users cannot add or delete rows; its fifteen columns
    ''' keep the order of the AddRange call, so ColActualizar is index 0 and ColReferencia index 4.
    ''' </summary>
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Holds three group boxes stacked at y 3, 176 and 259.
    ''' </summary>
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents FrameVenta As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Offers ENTRADA and SALIDA with nothing selected, so SelectedIndex stays -1 until code or the
    ''' user picks one.
    ''' </summary>
    Friend WithEvents CmbE_S As System.Windows.Forms.ComboBox
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Friend WithEvents txtMovimiento As System.Windows.Forms.TextBox
    Friend WithEvents TxtSolicita As System.Windows.Forms.TextBox
    ''' <summary>
    ''' No Value is set here, so it starts at the current date and time.
    ''' </summary>
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents gBoxMaquinaria As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Editable, unlike the machine fields beside it, which are all read-only and so can only be
    ''' filled by code.
    ''' </summary>
    Friend WithEvents TxtIdMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoriza As System.Windows.Forms.TextBox
    Friend WithEvents CboTipoMovimiento As System.Windows.Forms.ComboBox
    Friend WithEvents txtSerieTransmision As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSerieMotor As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtMarca As System.Windows.Forms.TextBox
    Friend WithEvents TxtTipoMaquinaria As System.Windows.Forms.TextBox
    Friend WithEvents TxtModelo As System.Windows.Forms.TextBox
    Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' DropDown style lets the user type text that is not among the Items, so Text can hold a value
    ''' that matches no list entry.
    ''' </summary>
    Friend WithEvents CboEntrego As System.Windows.Forms.ComboBox
    Friend WithEvents txtMovtoOrigen As System.Windows.Forms.TextBox
    Friend WithEvents txtMovFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtSerieFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaClienteFiltro As System.Windows.Forms.Button
    ''' <summary>
    ''' Read-only, so only code writes the client name here, while txtId_ClienteFiltro stays
    ''' editable.
    ''' </summary>
    Friend WithEvents txtClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_ClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CboModeloFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents CboTipoFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    ''' <summary>
    ''' Every text box in this group is read-only and its date picker is disabled, so all inspection
    ''' data shown here is written by code.
    ''' </summary>
    Friend WithEvents gBoxInspeccionMaq As System.Windows.Forms.GroupBox
    Friend WithEvents txtSerieInspeccionMaq As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtResponsableCheckList As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents dpFechaChekList As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtAPais As System.Windows.Forms.TextBox
    Friend WithEvents txtFolioInspeccionMaq As System.Windows.Forms.TextBox
    Friend WithEvents txtAEdo As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscaFolioInsMaq As System.Windows.Forms.Button
    Friend WithEvents txtACiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtADir As System.Windows.Forms.TextBox
    Friend WithEvents txtDePais As System.Windows.Forms.TextBox
    Friend WithEvents txtDeEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtDeCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtDeDir As System.Windows.Forms.TextBox
    ''' <summary>
    ''' AutoCheck is False on all four transport buttons, so a click does not change Checked and the
    ''' group does not clear the other buttons on its own; code has to set and clear each Checked
    ''' value.
    ''' </summary>
    Friend WithEvents rbNinguno As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbOtro As System.Windows.Forms.RadioButton
    Friend WithEvents rbCliente As System.Windows.Forms.RadioButton
    Friend WithEvents rbPropio As System.Windows.Forms.RadioButton
    Friend WithEvents txtChofer As System.Windows.Forms.TextBox
    Friend WithEvents txtPlacasTransporte As System.Windows.Forms.TextBox
    Friend WithEvents txtTransporte As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaCliente As System.Windows.Forms.Button
    ''' <summary>
    ''' Editable ID box, while TxtNomCliente beside it is read-only.
    ''' </summary>
    Friend WithEvents TxtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Read-only like the rest of the inspection fields.
    ''' </summary>
    Friend WithEvents txtHoras As System.Windows.Forms.TextBox
    Friend WithEvents TxtComentarios As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Clicks in the button columns do not raise a Button.Click event. They arrive through the
    ''' grid's cell events, so the column index has to be checked there.
    ''' </summary>
    Friend WithEvents ColActualizar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEntada_Salida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMovto As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A second button column at index 4; its clicks arrive through the grid's cell events in the
    ''' same way as those of ColActualizar.
    ''' </summary>
    Friend WithEvents ColReferencia As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Maq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMaq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Last of the fifteen columns, at index 14.
    ''' </summary>
    Friend WithEvents ColId_Usuario As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Shared, so every open instance of this form reads and writes this one value, and it persists
    ''' after a form is closed and a new one is opened.
    ''' </summary>
    Private Shared iAccionMovMaq As Integer
    ''' <summary>
    ''' These strings start as Nothing, not as an empty string, until the form's code assigns them.
    ''' </summary>
    Private sMovimiento As String
    Private sTipoMovimiento As String
    Private sReferencia As String
    ''' <summary>
    ''' Field initializers run before the body of New, so this table already exists, empty, when
    ''' InitializeComponent runs.
    ''' </summary>
    Private dtTempMovtoMaq As New dsTaller.dtMovtoMaquinariaDataTable

    ''' <summary>
    ''' Every WithEvents field below stays Nothing until InitializeComponent assigns it, so no
    ''' control can be used before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws, so the
        ' window handle and controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. components stays Nothing when the designer has added no
            ' non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms: crea los controles declarados arriba y los acomoda
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Reporte = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.CmdReporte = New System.Windows.Forms.Button()
        Me.BtnExportarAExcel = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.CboMarcaFiltro = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CboTipoFiltro = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.CboModeloFiltro = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.cmdRefrescar = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtSerieFiltro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMovFiltro = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtId_ClienteFiltro = New System.Windows.Forms.TextBox()
        Me.cmdBuscaClienteFiltro = New System.Windows.Forms.Button()
        Me.txtClienteFiltro = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CboSucursalConsulta = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboTipoDoctoConsulta = New System.Windows.Forms.ComboBox()
        Me.chk_Fact_SinAcuse = New System.Windows.Forms.CheckBox()
        Me.chkFactPendTimbrar = New System.Windows.Forms.CheckBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.FrameVenta = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtMovimiento = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CmbE_S = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CboTipoMovimiento = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DpFecha = New System.Windows.Forms.DateTimePicker()
        Me.BtnBuscaCliente = New System.Windows.Forms.Button()
        Me.TxtId_Cliente = New System.Windows.Forms.TextBox()
        Me.TxtNomCliente = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMovtoOrigen = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtSolicita = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAutoriza = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CboEntrego = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtComentarios = New System.Windows.Forms.TextBox()
        Me.gBoxMaquinaria = New System.Windows.Forms.GroupBox()
        Me.BtnBuscarMaq = New System.Windows.Forms.Button()
        Me.TxtIdMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtTipoMaquinaria = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtMarca = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtModelo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSerieMotor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSerieTransmision = New System.Windows.Forms.TextBox()
        Me.gBoxInspeccionMaq = New System.Windows.Forms.GroupBox()
        Me.btnBuscaFolioInsMaq = New System.Windows.Forms.Button()
        Me.txtSerieInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.txtFolioInspeccionMaq = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtResponsableCheckList = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.dpFechaChekList = New System.Windows.Forms.DateTimePicker()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtDeDir = New System.Windows.Forms.TextBox()
        Me.txtDeCiudad = New System.Windows.Forms.TextBox()
        Me.txtDeEdo = New System.Windows.Forms.TextBox()
        Me.txtDePais = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtADir = New System.Windows.Forms.TextBox()
        Me.txtACiudad = New System.Windows.Forms.TextBox()
        Me.txtAEdo = New System.Windows.Forms.TextBox()
        Me.txtAPais = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbPropio = New System.Windows.Forms.RadioButton()
        Me.rbCliente = New System.Windows.Forms.RadioButton()
        Me.rbOtro = New System.Windows.Forms.RadioButton()
        Me.rbNinguno = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHoras = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtChofer = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtTransporte = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtPlacasTransporte = New System.Windows.Forms.TextBox()
        Me.ColActualizar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEntada_Salida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMovto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReferencia = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Maq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoMaq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColModelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSerie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColId_Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameAcciones.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.FrameVenta.SuspendLayout()
        Me.gBoxMaquinaria.SuspendLayout()
        Me.gBoxInspeccionMaq.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Controls.Add(Me.cmdNuevo)
        Me.FrameAcciones.Controls.Add(Me.cmdModificar)
        Me.FrameAcciones.Controls.Add(Me.cmdConsultar)
        Me.FrameAcciones.Controls.Add(Me.cmdEliminar)
        Me.FrameAcciones.Controls.Add(Me.CmdReporte)
        Me.FrameAcciones.Controls.Add(Me.BtnExportarAExcel)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 0)
        Me.FrameAcciones.Size = New System.Drawing.Size(1000, 60)
        Me.FrameAcciones.TabStop = False
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.TabIndex = 0
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Location = New System.Drawing.Point(6, 16)
        Me.cmdNuevo.Size = New System.Drawing.Size(100, 34)
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.TabIndex = 1
        '
        'cmdModificar
        '
        Me.cmdModificar.Location = New System.Drawing.Point(110, 16)
        Me.cmdModificar.Size = New System.Drawing.Size(100, 34)
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.UseVisualStyleBackColor = True
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.TabIndex = 2
        '
        'cmdConsultar
        '
        Me.cmdConsultar.Location = New System.Drawing.Point(214, 16)
        Me.cmdConsultar.Size = New System.Drawing.Size(100, 34)
        Me.cmdConsultar.Text = "&Consultar"
        Me.cmdConsultar.UseVisualStyleBackColor = True
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.TabIndex = 3
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Location = New System.Drawing.Point(318, 16)
        Me.cmdEliminar.Size = New System.Drawing.Size(100, 34)
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.TabIndex = 4
        '
        'CmdReporte
        '
        Me.CmdReporte.Location = New System.Drawing.Point(422, 16)
        Me.CmdReporte.Size = New System.Drawing.Size(100, 34)
        Me.CmdReporte.Text = "&Imprimir"
        Me.CmdReporte.UseVisualStyleBackColor = True
        Me.CmdReporte.Name = "CmdReporte"
        Me.CmdReporte.TabIndex = 5
        '
        'BtnExportarAExcel
        '
        Me.BtnExportarAExcel.Location = New System.Drawing.Point(526, 16)
        Me.BtnExportarAExcel.Size = New System.Drawing.Size(100, 34)
        Me.BtnExportarAExcel.Text = "E&xportar Excel"
        Me.BtnExportarAExcel.UseVisualStyleBackColor = True
        Me.BtnExportarAExcel.Name = "BtnExportarAExcel"
        Me.BtnExportarAExcel.TabIndex = 6
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(630, 16)
        Me.CmdAceptar.Size = New System.Drawing.Size(100, 34)
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.TabIndex = 7
        '
        'CmdCancela
        '
        Me.CmdCancela.Location = New System.Drawing.Point(734, 16)
        Me.CmdCancela.Size = New System.Drawing.Size(100, 34)
        Me.CmdCancela.Text = "Ca&ncelar"
        Me.CmdCancela.UseVisualStyleBackColor = True
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.TabIndex = 8
        '
        'CmdSalir
        '
        Me.CmdSalir.Location = New System.Drawing.Point(838, 16)
        Me.CmdSalir.Size = New System.Drawing.Size(100, 34)
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.UseVisualStyleBackColor = True
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.TabIndex = 9
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Location = New System.Drawing.Point(0, 62)
        Me.SSTab.Size = New System.Drawing.Size(1000, 590)
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Name = "SSTab"
        Me.SSTab.TabIndex = 10
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 22)
        Me.TabConsulta.Size = New System.Drawing.Size(992, 564)
        Me.TabConsulta.Text = "Consulta de Movimientos"
        Me.TabConsulta.UseVisualStyleBackColor = True
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.TabIndex = 11
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.FrameVenta)
        Me.TabCaptura.Controls.Add(Me.gBoxMaquinaria)
        Me.TabCaptura.Controls.Add(Me.gBoxInspeccionMaq)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 22)
        Me.TabCaptura.Size = New System.Drawing.Size(992, 564)
        Me.TabCaptura.Text = "Captura del Movimiento"
        Me.TabCaptura.UseVisualStyleBackColor = True
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.TabIndex = 12
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.Label51)
        Me.FrameConsultas.Controls.Add(Me.CboMarcaFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label55)
        Me.FrameConsultas.Controls.Add(Me.CboTipoFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label54)
        Me.FrameConsultas.Controls.Add(Me.CboModeloFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.cmdRefrescar)
        Me.FrameConsultas.Controls.Add(Me.Label52)
        Me.FrameConsultas.Controls.Add(Me.TxtSerieFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label2)
        Me.FrameConsultas.Controls.Add(Me.txtMovFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.DpFechaIni)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.DpFechaFin)
        Me.FrameConsultas.Controls.Add(Me.Label5)
        Me.FrameConsultas.Controls.Add(Me.txtId_ClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.cmdBuscaClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.txtClienteFiltro)
        Me.FrameConsultas.Controls.Add(Me.Label47)
        Me.FrameConsultas.Controls.Add(Me.CboSucursalConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label6)
        Me.FrameConsultas.Controls.Add(Me.cboTipoDoctoConsulta)
        Me.FrameConsultas.Controls.Add(Me.chk_Fact_SinAcuse)
        Me.FrameConsultas.Controls.Add(Me.chkFactPendTimbrar)
        Me.FrameConsultas.Controls.Add(Me.Barra)
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 3)
        Me.FrameConsultas.Size = New System.Drawing.Size(985, 112)
        Me.FrameConsultas.Text = "Filtros"
        Me.FrameConsultas.TabStop = False
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.TabIndex = 13
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 21)
        Me.Label51.Text = "Marca"
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 14
        '
        'CboMarcaFiltro
        '
        Me.CboMarcaFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMarcaFiltro.FormattingEnabled = True
        Me.CboMarcaFiltro.Location = New System.Drawing.Point(60, 18)
        Me.CboMarcaFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboMarcaFiltro.Name = "CboMarcaFiltro"
        Me.CboMarcaFiltro.TabIndex = 15
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(220, 21)
        Me.Label55.Text = "Tipo"
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 16
        '
        'CboTipoFiltro
        '
        Me.CboTipoFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoFiltro.FormattingEnabled = True
        Me.CboTipoFiltro.Location = New System.Drawing.Point(260, 18)
        Me.CboTipoFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboTipoFiltro.Name = "CboTipoFiltro"
        Me.CboTipoFiltro.TabIndex = 17
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(420, 21)
        Me.Label54.Text = "Modelo"
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 18
        '
        'CboModeloFiltro
        '
        Me.CboModeloFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeloFiltro.FormattingEnabled = True
        Me.CboModeloFiltro.Location = New System.Drawing.Point(470, 18)
        Me.CboModeloFiltro.Size = New System.Drawing.Size(150, 21)
        Me.CboModeloFiltro.Name = "CboModeloFiltro"
        Me.CboModeloFiltro.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(630, 21)
        Me.Label1.Text = "Estatus"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 20
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(690, 18)
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(130, 21)
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.TabIndex = 21
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODOS", "CAPTURA", "ACTUALIZADO", "CANCELADO"})
        Me.CboEstatusConsulta.SelectedIndex = 0
        '
        'cmdRefrescar
        '
        Me.cmdRefrescar.Location = New System.Drawing.Point(880, 14)
        Me.cmdRefrescar.Size = New System.Drawing.Size(95, 30)
        Me.cmdRefrescar.Text = "&Refrescar"
        Me.cmdRefrescar.UseVisualStyleBackColor = True
        Me.cmdRefrescar.Name = "cmdRefrescar"
        Me.cmdRefrescar.TabIndex = 22
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 51)
        Me.Label52.Text = "Serie"
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 23
        '
        'TxtSerieFiltro
        '
        Me.TxtSerieFiltro.Location = New System.Drawing.Point(60, 48)
        Me.TxtSerieFiltro.Size = New System.Drawing.Size(150, 20)
        Me.TxtSerieFiltro.Name = "TxtSerieFiltro"
        Me.TxtSerieFiltro.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 51)
        Me.Label2.Text = "Movto"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 25
        '
        'txtMovFiltro
        '
        Me.txtMovFiltro.Location = New System.Drawing.Point(260, 48)
        Me.txtMovFiltro.Size = New System.Drawing.Size(150, 20)
        Me.txtMovFiltro.Name = "txtMovFiltro"
        Me.txtMovFiltro.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(420, 51)
        Me.Label14.Text = "Del"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 27
        '
        'DpFechaIni
        '
        Me.DpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaIni.Location = New System.Drawing.Point(470, 48)
        Me.DpFechaIni.Size = New System.Drawing.Size(150, 20)
        Me.DpFechaIni.Name = "DpFechaIni"
        Me.DpFechaIni.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(630, 51)
        Me.Label4.Text = "Al"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 29
        '
        'DpFechaFin
        '
        Me.DpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFechaFin.Location = New System.Drawing.Point(690, 48)
        Me.DpFechaFin.Size = New System.Drawing.Size(130, 20)
        Me.DpFechaFin.Name = "DpFechaFin"
        Me.DpFechaFin.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 81)
        Me.Label5.Text = "Cliente"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 31
        '
        'txtId_ClienteFiltro
        '
        Me.txtId_ClienteFiltro.Location = New System.Drawing.Point(60, 78)
        Me.txtId_ClienteFiltro.Size = New System.Drawing.Size(60, 20)
        Me.txtId_ClienteFiltro.Name = "txtId_ClienteFiltro"
        Me.txtId_ClienteFiltro.TabIndex = 32
        '
        'cmdBuscaClienteFiltro
        '
        Me.cmdBuscaClienteFiltro.Location = New System.Drawing.Point(122, 77)
        Me.cmdBuscaClienteFiltro.Size = New System.Drawing.Size(30, 22)
        Me.cmdBuscaClienteFiltro.Text = "..."
        Me.cmdBuscaClienteFiltro.UseVisualStyleBackColor = True
        Me.cmdBuscaClienteFiltro.Name = "cmdBuscaClienteFiltro"
        Me.cmdBuscaClienteFiltro.TabIndex = 33
        '
        'txtClienteFiltro
        '
        Me.txtClienteFiltro.Location = New System.Drawing.Point(155, 78)
        Me.txtClienteFiltro.Size = New System.Drawing.Size(255, 20)
        Me.txtClienteFiltro.ReadOnly = True
        Me.txtClienteFiltro.Name = "txtClienteFiltro"
        Me.txtClienteFiltro.TabIndex = 34
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(420, 81)
        Me.Label47.Text = "Sucursal"
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 35
        '
        'CboSucursalConsulta
        '
        Me.CboSucursalConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSucursalConsulta.FormattingEnabled = True
        Me.CboSucursalConsulta.Location = New System.Drawing.Point(470, 78)
        Me.CboSucursalConsulta.Size = New System.Drawing.Size(150, 21)
        Me.CboSucursalConsulta.Name = "CboSucursalConsulta"
        Me.CboSucursalConsulta.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(630, 81)
        Me.Label6.Text = "Docto"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 37
        '
        'cboTipoDoctoConsulta
        '
        Me.cboTipoDoctoConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoDoctoConsulta.FormattingEnabled = True
        Me.cboTipoDoctoConsulta.Location = New System.Drawing.Point(690, 78)
        Me.cboTipoDoctoConsulta.Size = New System.Drawing.Size(130, 21)
        Me.cboTipoDoctoConsulta.Name = "cboTipoDoctoConsulta"
        Me.cboTipoDoctoConsulta.TabIndex = 38
        '
        'chk_Fact_SinAcuse
        '
        Me.chk_Fact_SinAcuse.AutoSize = True
        Me.chk_Fact_SinAcuse.Location = New System.Drawing.Point(830, 50)
        Me.chk_Fact_SinAcuse.Text = "Sin Acuse"
        Me.chk_Fact_SinAcuse.Visible = False
        Me.chk_Fact_SinAcuse.Name = "chk_Fact_SinAcuse"
        Me.chk_Fact_SinAcuse.TabIndex = 39
        '
        'chkFactPendTimbrar
        '
        Me.chkFactPendTimbrar.AutoSize = True
        Me.chkFactPendTimbrar.Location = New System.Drawing.Point(830, 70)
        Me.chkFactPendTimbrar.Text = "Pend. Timbrar"
        Me.chkFactPendTimbrar.Visible = False
        Me.chkFactPendTimbrar.Name = "chkFactPendTimbrar"
        Me.chkFactPendTimbrar.TabIndex = 40
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(830, 82)
        Me.Barra.Size = New System.Drawing.Size(145, 16)
        Me.Barra.Name = "Barra"
        Me.Barra.TabIndex = 41
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColActualizar, Me.ColMovimiento, Me.ColEntada_Salida, Me.ColTipoMovto, Me.ColReferencia, Me.ColEstatus, Me.ColFecha, Me.ColConcepto, Me.ColId_Maq, Me.ColTipoMaq, Me.ColMarca, Me.ColModelo, Me.ColSerie, Me.ColFum, Me.ColId_Usuario})
        Me.Grid.Location = New System.Drawing.Point(3, 118)
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(985, 440)
        Me.Grid.Name = "Grid"
        Me.Grid.TabIndex = 42
        '
        'FrameVenta
        '
        Me.FrameVenta.Controls.Add(Me.Label31)
        Me.FrameVenta.Controls.Add(Me.txtMovimiento)
        Me.FrameVenta.Controls.Add(Me.Label36)
        Me.FrameVenta.Controls.Add(Me.CmbE_S)
        Me.FrameVenta.Controls.Add(Me.Label20)
        Me.FrameVenta.Controls.Add(Me.CboTipoMovimiento)
        Me.FrameVenta.Controls.Add(Me.Label8)
        Me.FrameVenta.Controls.Add(Me.DpFecha)
        Me.FrameVenta.Controls.Add(Me.BtnBuscaCliente)
        Me.FrameVenta.Controls.Add(Me.TxtId_Cliente)
        Me.FrameVenta.Controls.Add(Me.TxtNomCliente)
        Me.FrameVenta.Controls.Add(Me.Label21)
        Me.FrameVenta.Controls.Add(Me.txtMovtoOrigen)
        Me.FrameVenta.Controls.Add(Me.Label9)
        Me.FrameVenta.Controls.Add(Me.TxtSolicita)
        Me.FrameVenta.Controls.Add(Me.Label17)
        Me.FrameVenta.Controls.Add(Me.txtAutoriza)
        Me.FrameVenta.Controls.Add(Me.Label29)
        Me.FrameVenta.Controls.Add(Me.CboEntrego)
        Me.FrameVenta.Controls.Add(Me.Label19)
        Me.FrameVenta.Controls.Add(Me.TxtConcepto)
        Me.FrameVenta.Controls.Add(Me.Label15)
        Me.FrameVenta.Controls.Add(Me.TxtComentarios)
        Me.FrameVenta.Location = New System.Drawing.Point(3, 3)
        Me.FrameVenta.Size = New System.Drawing.Size(985, 170)
        Me.FrameVenta.Text = "Movimiento"
        Me.FrameVenta.TabStop = False
        Me.FrameVenta.Name = "FrameVenta"
        Me.FrameVenta.TabIndex = 43
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 23)
        Me.Label31.Text = "Movimiento"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 44
        '
        'txtMovimiento
        '
        Me.txtMovimiento.Location = New System.Drawing.Point(90, 20)
        Me.txtMovimiento.Size = New System.Drawing.Size(100, 20)
        Me.txtMovimiento.ReadOnly = True
        Me.txtMovimiento.Name = "txtMovimiento"
        Me.txtMovimiento.TabIndex = 45
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(200, 23)
        Me.Label36.Text = "E/S"
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 46
        '
        'CmbE_S
        '
        Me.CmbE_S.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbE_S.FormattingEnabled = True
        Me.CmbE_S.Location = New System.Drawing.Point(240, 20)
        Me.CmbE_S.Size = New System.Drawing.Size(100, 21)
        Me.CmbE_S.Items.AddRange(New Object() {"ENTRADA", "SALIDA"})
        Me.CmbE_S.Name = "CmbE_S"
        Me.CmbE_S.TabIndex = 47
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(350, 23)
        Me.Label20.Text = "Tipo Movto"
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 48
        '
        'CboTipoMovimiento
        '
        Me.CboTipoMovimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMovimiento.FormattingEnabled = True
        Me.CboTipoMovimiento.Location = New System.Drawing.Point(430, 20)
        Me.CboTipoMovimiento.Size = New System.Drawing.Size(180, 21)
        Me.CboTipoMovimiento.Name = "CboTipoMovimiento"
        Me.CboTipoMovimiento.TabIndex = 49
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(620, 23)
        Me.Label8.Text = "Fecha"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 50
        '
        'DpFecha
        '
        Me.DpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DpFecha.Location = New System.Drawing.Point(700, 20)
        Me.DpFecha.Size = New System.Drawing.Size(170, 20)
        Me.DpFecha.Name = "DpFecha"
        Me.DpFecha.TabIndex = 51
        '
        'BtnBuscaCliente
        '
        Me.BtnBuscaCliente.Location = New System.Drawing.Point(6, 49)
        Me.BtnBuscaCliente.Size = New System.Drawing.Size(80, 23)
        Me.BtnBuscaCliente.Text = "Cliente"
        Me.BtnBuscaCliente.UseVisualStyleBackColor = True
        Me.BtnBuscaCliente.Name = "BtnBuscaCliente"
        Me.BtnBuscaCliente.TabIndex = 52
        '
        'TxtId_Cliente
        '
        Me.TxtId_Cliente.Location = New System.Drawing.Point(90, 50)
        Me.TxtId_Cliente.Size = New System.Drawing.Size(100, 20)
        Me.TxtId_Cliente.Name = "TxtId_Cliente"
        Me.TxtId_Cliente.TabIndex = 53
        '
        'TxtNomCliente
        '
        Me.TxtNomCliente.Location = New System.Drawing.Point(195, 50)
        Me.TxtNomCliente.Size = New System.Drawing.Size(415, 20)
        Me.TxtNomCliente.ReadOnly = True
        Me.TxtNomCliente.Name = "TxtNomCliente"
        Me.TxtNomCliente.TabIndex = 54
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(620, 53)
        Me.Label21.Text = "Referencia"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 55
        '
        'txtMovtoOrigen
        '
        Me.txtMovtoOrigen.Location = New System.Drawing.Point(700, 50)
        Me.txtMovtoOrigen.Size = New System.Drawing.Size(170, 20)
        Me.txtMovtoOrigen.Name = "txtMovtoOrigen"
        Me.txtMovtoOrigen.TabIndex = 56
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 83)
        Me.Label9.Text = "Solicita"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 57
        '
        'TxtSolicita
        '
        Me.TxtSolicita.Location = New System.Drawing.Point(90, 80)
        Me.TxtSolicita.Size = New System.Drawing.Size(200, 20)
        Me.TxtSolicita.Name = "TxtSolicita"
        Me.TxtSolicita.TabIndex = 58
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(300, 83)
        Me.Label17.Text = "Autoriza"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 59
        '
        'txtAutoriza
        '
        Me.txtAutoriza.Location = New System.Drawing.Point(370, 80)
        Me.txtAutoriza.Size = New System.Drawing.Size(240, 20)
        Me.txtAutoriza.Name = "txtAutoriza"
        Me.txtAutoriza.TabIndex = 60
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(620, 83)
        Me.Label29.Text = "Entrego"
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 61
        '
        'CboEntrego
        '
        Me.CboEntrego.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.CboEntrego.FormattingEnabled = True
        Me.CboEntrego.Location = New System.Drawing.Point(700, 80)
        Me.CboEntrego.Size = New System.Drawing.Size(170, 21)
        Me.CboEntrego.Name = "CboEntrego"
        Me.CboEntrego.TabIndex = 62
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 113)
        Me.Label19.Text = "Concepto"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 63
        '
        'TxtConcepto
        '
        Me.TxtConcepto.Location = New System.Drawing.Point(90, 110)
        Me.TxtConcepto.Size = New System.Drawing.Size(780, 20)
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.TabIndex = 64
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 143)
        Me.Label15.Text = "Comentarios"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 65
        '
        'TxtComentarios
        '
        Me.TxtComentarios.Location = New System.Drawing.Point(90, 140)
        Me.TxtComentarios.Size = New System.Drawing.Size(780, 20)
        Me.TxtComentarios.Name = "TxtComentarios"
        Me.TxtComentarios.TabIndex = 66
        '
        'gBoxMaquinaria
        '
        Me.gBoxMaquinaria.Controls.Add(Me.BtnBuscarMaq)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtIdMaquinaria)
        Me.gBoxMaquinaria.Controls.Add(Me.Label16)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtTipoMaquinaria)
        Me.gBoxMaquinaria.Controls.Add(Me.Label7)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtMarca)
        Me.gBoxMaquinaria.Controls.Add(Me.Label10)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtModelo)
        Me.gBoxMaquinaria.Controls.Add(Me.Label11)
        Me.gBoxMaquinaria.Controls.Add(Me.TxtSerie)
        Me.gBoxMaquinaria.Controls.Add(Me.Label12)
        Me.gBoxMaquinaria.Controls.Add(Me.txtSerieMotor)
        Me.gBoxMaquinaria.Controls.Add(Me.Label13)
        Me.gBoxMaquinaria.Controls.Add(Me.txtSerieTransmision)
        Me.gBoxMaquinaria.Location = New System.Drawing.Point(3, 176)
        Me.gBoxMaquinaria.Size = New System.Drawing.Size(985, 80)
        Me.gBoxMaquinaria.Text = "Maquinaria"
        Me.gBoxMaquinaria.TabStop = False
        Me.gBoxMaquinaria.Name = "gBoxMaquinaria"
        Me.gBoxMaquinaria.TabIndex = 67
        '
        'BtnBuscarMaq
        '
        Me.BtnBuscarMaq.Location = New System.Drawing.Point(6, 19)
        Me.BtnBuscarMaq.Size = New System.Drawing.Size(80, 23)
        Me.BtnBuscarMaq.Text = "Maquinaria"
        Me.BtnBuscarMaq.UseVisualStyleBackColor = True
        Me.BtnBuscarMaq.Name = "BtnBuscarMaq"
        Me.BtnBuscarMaq.TabIndex = 68
        '
        'TxtIdMaquinaria
        '
        Me.TxtIdMaquinaria.Location = New System.Drawing.Point(90, 20)
        Me.TxtIdMaquinaria.Size = New System.Drawing.Size(80, 20)
        Me.TxtIdMaquinaria.Name = "TxtIdMaquinaria"
        Me.TxtIdMaquinaria.TabIndex = 69
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(180, 23)
        Me.Label16.Text = "Tipo"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 70
        '
        'TxtTipoMaquinaria
        '
        Me.TxtTipoMaquinaria.Location = New System.Drawing.Point(220, 20)
        Me.TxtTipoMaquinaria.Size = New System.Drawing.Size(150, 20)
        Me.TxtTipoMaquinaria.ReadOnly = True
        Me.TxtTipoMaquinaria.Name = "TxtTipoMaquinaria"
        Me.TxtTipoMaquinaria.TabIndex = 71
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(380, 23)
        Me.Label7.Text = "Marca"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 72
        '
        'TxtMarca
        '
        Me.TxtMarca.Location = New System.Drawing.Point(425, 20)
        Me.TxtMarca.Size = New System.Drawing.Size(150, 20)
        Me.TxtMarca.ReadOnly = True
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.TabIndex = 73
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(585, 23)
        Me.Label10.Text = "Modelo"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 74
        '
        'TxtModelo
        '
        Me.TxtModelo.Location = New System.Drawing.Point(635, 20)
        Me.TxtModelo.Size = New System.Drawing.Size(150, 20)
        Me.TxtModelo.ReadOnly = True
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.TabIndex = 75
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 53)
        Me.Label11.Text = "Serie"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 76
        '
        'TxtSerie
        '
        Me.TxtSerie.Location = New System.Drawing.Point(90, 50)
        Me.TxtSerie.Size = New System.Drawing.Size(150, 20)
        Me.TxtSerie.ReadOnly = True
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.TabIndex = 77
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(250, 53)
        Me.Label12.Text = "Serie Motor"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 78
        '
        'txtSerieMotor
        '
        Me.txtSerieMotor.Location = New System.Drawing.Point(330, 50)
        Me.txtSerieMotor.Size = New System.Drawing.Size(200, 20)
        Me.txtSerieMotor.ReadOnly = True
        Me.txtSerieMotor.Name = "txtSerieMotor"
        Me.txtSerieMotor.TabIndex = 79
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(540, 53)
        Me.Label13.Text = "Serie Transmision"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 80
        '
        'txtSerieTransmision
        '
        Me.txtSerieTransmision.Location = New System.Drawing.Point(660, 50)
        Me.txtSerieTransmision.Size = New System.Drawing.Size(200, 20)
        Me.txtSerieTransmision.ReadOnly = True
        Me.txtSerieTransmision.Name = "txtSerieTransmision"
        Me.txtSerieTransmision.TabIndex = 81
        '
        'gBoxInspeccionMaq
        '
        Me.gBoxInspeccionMaq.Controls.Add(Me.btnBuscaFolioInsMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtSerieInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtFolioInspeccionMaq)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label65)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtResponsableCheckList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label64)
        Me.gBoxInspeccionMaq.Controls.Add(Me.dpFechaChekList)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label62)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeDir)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeCiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDeEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtDePais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label63)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtADir)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtACiudad)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAEdo)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtAPais)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label3)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbPropio)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbCliente)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbOtro)
        Me.gBoxInspeccionMaq.Controls.Add(Me.rbNinguno)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label24)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtHoras)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label33)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtChofer)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label34)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtTransporte)
        Me.gBoxInspeccionMaq.Controls.Add(Me.Label35)
        Me.gBoxInspeccionMaq.Controls.Add(Me.txtPlacasTransporte)
        Me.gBoxInspeccionMaq.Location = New System.Drawing.Point(3, 259)
        Me.gBoxInspeccionMaq.Size = New System.Drawing.Size(985, 170)
        Me.gBoxInspeccionMaq.Text = "Inspeccion Maquinaria (Check List)"
        Me.gBoxInspeccionMaq.TabStop = False
        Me.gBoxInspeccionMaq.Name = "gBoxInspeccionMaq"
        Me.gBoxInspeccionMaq.TabIndex = 82
        '
        'btnBuscaFolioInsMaq
        '
        Me.btnBuscaFolioInsMaq.Location = New System.Drawing.Point(6, 19)
        Me.btnBuscaFolioInsMaq.Size = New System.Drawing.Size(80, 23)
        Me.btnBuscaFolioInsMaq.Text = "Check List"
        Me.btnBuscaFolioInsMaq.UseVisualStyleBackColor = True
        Me.btnBuscaFolioInsMaq.Name = "btnBuscaFolioInsMaq"
        Me.btnBuscaFolioInsMaq.TabIndex = 83
        '
        'txtSerieInspeccionMaq
        '
        Me.txtSerieInspeccionMaq.Location = New System.Drawing.Point(90, 20)
        Me.txtSerieInspeccionMaq.Size = New System.Drawing.Size(60, 20)
        Me.txtSerieInspeccionMaq.ReadOnly = True
        Me.txtSerieInspeccionMaq.Name = "txtSerieInspeccionMaq"
        Me.txtSerieInspeccionMaq.TabIndex = 84
        '
        'txtFolioInspeccionMaq
        '
        Me.txtFolioInspeccionMaq.Location = New System.Drawing.Point(155, 20)
        Me.txtFolioInspeccionMaq.Size = New System.Drawing.Size(70, 20)
        Me.txtFolioInspeccionMaq.ReadOnly = True
        Me.txtFolioInspeccionMaq.Name = "txtFolioInspeccionMaq"
        Me.txtFolioInspeccionMaq.TabIndex = 85
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(235, 23)
        Me.Label65.Text = "Responsable"
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 86
        '
        'txtResponsableCheckList
        '
        Me.txtResponsableCheckList.Location = New System.Drawing.Point(320, 20)
        Me.txtResponsableCheckList.Size = New System.Drawing.Size(300, 20)
        Me.txtResponsableCheckList.ReadOnly = True
        Me.txtResponsableCheckList.Name = "txtResponsableCheckList"
        Me.txtResponsableCheckList.TabIndex = 87
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(630, 23)
        Me.Label64.Text = "Fecha Inspeccion"
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 88
        '
        'dpFechaChekList
        '
        Me.dpFechaChekList.Enabled = False
        Me.dpFechaChekList.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaChekList.Location = New System.Drawing.Point(740, 20)
        Me.dpFechaChekList.Size = New System.Drawing.Size(130, 20)
        Me.dpFechaChekList.Name = "dpFechaChekList"
        Me.dpFechaChekList.TabIndex = 89
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 53)
        Me.Label62.Text = "De"
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 90
        '
        'txtDeDir
        '
        Me.txtDeDir.Location = New System.Drawing.Point(90, 50)
        Me.txtDeDir.Size = New System.Drawing.Size(300, 20)
        Me.txtDeDir.ReadOnly = True
        Me.txtDeDir.Name = "txtDeDir"
        Me.txtDeDir.TabIndex = 91
        '
        'txtDeCiudad
        '
        Me.txtDeCiudad.Location = New System.Drawing.Point(395, 50)
        Me.txtDeCiudad.Size = New System.Drawing.Size(150, 20)
        Me.txtDeCiudad.ReadOnly = True
        Me.txtDeCiudad.Name = "txtDeCiudad"
        Me.txtDeCiudad.TabIndex = 92
        '
        'txtDeEdo
        '
        Me.txtDeEdo.Location = New System.Drawing.Point(550, 50)
        Me.txtDeEdo.Size = New System.Drawing.Size(150, 20)
        Me.txtDeEdo.ReadOnly = True
        Me.txtDeEdo.Name = "txtDeEdo"
        Me.txtDeEdo.TabIndex = 93
        '
        'txtDePais
        '
        Me.txtDePais.Location = New System.Drawing.Point(705, 50)
        Me.txtDePais.Size = New System.Drawing.Size(150, 20)
        Me.txtDePais.ReadOnly = True
        Me.txtDePais.Name = "txtDePais"
        Me.txtDePais.TabIndex = 94
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 83)
        Me.Label63.Text = "A"
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 95
        '
        'txtADir
        '
        Me.txtADir.Location = New System.Drawing.Point(90, 80)
        Me.txtADir.Size = New System.Drawing.Size(300, 20)
        Me.txtADir.ReadOnly = True
        Me.txtADir.Name = "txtADir"
        Me.txtADir.TabIndex = 96
        '
        'txtACiudad
        '
        Me.txtACiudad.Location = New System.Drawing.Point(395, 80)
        Me.txtACiudad.Size = New System.Drawing.Size(150, 20)
        Me.txtACiudad.ReadOnly = True
        Me.txtACiudad.Name = "txtACiudad"
        Me.txtACiudad.TabIndex = 97
        '
        'txtAEdo
        '
        Me.txtAEdo.Location = New System.Drawing.Point(550, 80)
        Me.txtAEdo.Size = New System.Drawing.Size(150, 20)
        Me.txtAEdo.ReadOnly = True
        Me.txtAEdo.Name = "txtAEdo"
        Me.txtAEdo.TabIndex = 98
        '
        'txtAPais
        '
        Me.txtAPais.Location = New System.Drawing.Point(705, 80)
        Me.txtAPais.Size = New System.Drawing.Size(150, 20)
        Me.txtAPais.ReadOnly = True
        Me.txtAPais.Name = "txtAPais"
        Me.txtAPais.TabIndex = 99
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 113)
        Me.Label3.Text = "Transporte"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 100
        '
        'rbPropio
        '
        Me.rbPropio.AutoCheck = False
        Me.rbPropio.AutoSize = True
        Me.rbPropio.Location = New System.Drawing.Point(90, 110)
        Me.rbPropio.Text = "PROPIO"
        Me.rbPropio.Name = "rbPropio"
        Me.rbPropio.TabIndex = 101
        '
        'rbCliente
        '
        Me.rbCliente.AutoCheck = False
        Me.rbCliente.AutoSize = True
        Me.rbCliente.Location = New System.Drawing.Point(195, 110)
        Me.rbCliente.Text = "CLIENTE"
        Me.rbCliente.Name = "rbCliente"
        Me.rbCliente.TabIndex = 102
        '
        'rbOtro
        '
        Me.rbOtro.AutoCheck = False
        Me.rbOtro.AutoSize = True
        Me.rbOtro.Location = New System.Drawing.Point(300, 110)
        Me.rbOtro.Text = "OTRO"
        Me.rbOtro.Name = "rbOtro"
        Me.rbOtro.TabIndex = 103
        '
        'rbNinguno
        '
        Me.rbNinguno.AutoCheck = False
        Me.rbNinguno.AutoSize = True
        Me.rbNinguno.Location = New System.Drawing.Point(405, 110)
        Me.rbNinguno.Text = "NINGUNO"
        Me.rbNinguno.Name = "rbNinguno"
        Me.rbNinguno.TabIndex = 104
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(530, 113)
        Me.Label24.Text = "Horas"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 105
        '
        'txtHoras
        '
        Me.txtHoras.Location = New System.Drawing.Point(580, 110)
        Me.txtHoras.Size = New System.Drawing.Size(80, 20)
        Me.txtHoras.ReadOnly = True
        Me.txtHoras.Name = "txtHoras"
        Me.txtHoras.TabIndex = 106
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 143)
        Me.Label33.Text = "Chofer"
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 107
        '
        'txtChofer
        '
        Me.txtChofer.Location = New System.Drawing.Point(90, 140)
        Me.txtChofer.Size = New System.Drawing.Size(250, 20)
        Me.txtChofer.ReadOnly = True
        Me.txtChofer.Name = "txtChofer"
        Me.txtChofer.TabIndex = 108
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(350, 143)
        Me.Label34.Text = "Transporte"
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 109
        '
        'txtTransporte
        '
        Me.txtTransporte.Location = New System.Drawing.Point(430, 140)
        Me.txtTransporte.Size = New System.Drawing.Size(200, 20)
        Me.txtTransporte.ReadOnly = True
        Me.txtTransporte.Name = "txtTransporte"
        Me.txtTransporte.TabIndex = 110
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(640, 143)
        Me.Label35.Text = "Placas"
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 111
        '
        'txtPlacasTransporte
        '
        Me.txtPlacasTransporte.Location = New System.Drawing.Point(690, 140)
        Me.txtPlacasTransporte.Size = New System.Drawing.Size(120, 20)
        Me.txtPlacasTransporte.ReadOnly = True
        Me.txtPlacasTransporte.Name = "txtPlacasTransporte"
        Me.txtPlacasTransporte.TabIndex = 112
        '
        'ColActualizar
        '
        Me.ColActualizar.HeaderText = "Actualizar"
        Me.ColActualizar.Name = "ColActualizar"
        Me.ColActualizar.ReadOnly = True
        '
        'ColMovimiento
        '
        Me.ColMovimiento.HeaderText = "Movimiento"
        Me.ColMovimiento.Name = "ColMovimiento"
        Me.ColMovimiento.ReadOnly = True
        '
        'ColEntada_Salida
        '
        Me.ColEntada_Salida.HeaderText = "E/S"
        Me.ColEntada_Salida.Name = "ColEntada_Salida"
        Me.ColEntada_Salida.ReadOnly = True
        '
        'ColTipoMovto
        '
        Me.ColTipoMovto.HeaderText = "Tipo Movimiento"
        Me.ColTipoMovto.Name = "ColTipoMovto"
        Me.ColTipoMovto.ReadOnly = True
        '
        'ColReferencia
        '
        Me.ColReferencia.HeaderText = "Referencia"
        Me.ColReferencia.Name = "ColReferencia"
        Me.ColReferencia.ReadOnly = True
        '
        'ColEstatus
        '
        Me.ColEstatus.HeaderText = "Estatus"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.ReadOnly = True
        '
        'ColFecha
        '
        Me.ColFecha.HeaderText = "Fecha"
        Me.ColFecha.Name = "ColFecha"
        Me.ColFecha.ReadOnly = True
        '
        'ColConcepto
        '
        Me.ColConcepto.HeaderText = "Concepto"
        Me.ColConcepto.Name = "ColConcepto"
        Me.ColConcepto.ReadOnly = True
        '
        'ColId_Maq
        '
        Me.ColId_Maq.HeaderText = "Id Maq."
        Me.ColId_Maq.Name = "ColId_Maq"
        Me.ColId_Maq.ReadOnly = True
        '
        'ColTipoMaq
        '
        Me.ColTipoMaq.HeaderText = "Tipo Maquinaria"
        Me.ColTipoMaq.Name = "ColTipoMaq"
        Me.ColTipoMaq.ReadOnly = True
        '
        'ColMarca
        '
        Me.ColMarca.HeaderText = "Marca"
        Me.ColMarca.Name = "ColMarca"
        Me.ColMarca.ReadOnly = True
        '
        'ColModelo
        '
        Me.ColModelo.HeaderText = "Modelo"
        Me.ColModelo.Name = "ColModelo"
        Me.ColModelo.ReadOnly = True
        '
        'ColSerie
        '
        Me.ColSerie.HeaderText = "Serie"
        Me.ColSerie.Name = "ColSerie"
        Me.ColSerie.ReadOnly = True
        '
        'ColFum
        '
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.ReadOnly = True
        '
        'ColId_Usuario
        '
        Me.ColId_Usuario.HeaderText = "Id Usuario"
        Me.ColId_Usuario.Name = "ColId_Usuario"
        Me.ColId_Usuario.ReadOnly = True
        '
        'FrmMovimientosMaquinaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 652)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Name = "FrmMovimientosMaquinaria"
        Me.Text = "Movimientos de Maquinaria"
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        Me.TabConsulta.PerformLayout()
        Me.TabCaptura.ResumeLayout(False)
        Me.TabCaptura.PerformLayout()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.FrameVenta.ResumeLayout(False)
        Me.FrameVenta.PerformLayout()
        Me.gBoxMaquinaria.ResumeLayout(False)
        Me.gBoxMaquinaria.PerformLayout()
        Me.gBoxInspeccionMaq.ResumeLayout(False)
        Me.gBoxInspeccionMaq.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' ResetTABS cambia de pagina quitando una y poniendo otra (Parent). Mono no muestra la pagina que
    ''' queda seleccionada cuando se quita la que lo estaba; aqui se muestra.
    ''' </summary>
    Private Sub SSTab_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles SSTab.ControlRemoved
        ' ControlRemoved is raised after the page has left the collection, so TabCount already
        ' excludes it.
        Dim Pagina As Integer = SSTab.SelectedIndex
        ' An index of -1 or one past the end means there is no page to show, for example after the
        ' last page is removed.
        If Pagina < 0 OrElse Pagina >= SSTab.TabCount Then Exit Sub
        ' Assigning the index that is already selected changes nothing, so the selection is
        ' cleared first and then set back to force the change through; for example, if
        ' SelectedIndex reads 0 after a removal, it goes to -1 and then back to 0.
        SSTab.SelectedIndex = -1
        SSTab.SelectedIndex = Pagina
    End Sub

End Class
