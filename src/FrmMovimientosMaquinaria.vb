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
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Fact_SinAcuse As System.Windows.Forms.CheckBox
    Friend WithEvents chkFactPendTimbrar As System.Windows.Forms.CheckBox
    Friend WithEvents CboSucursalConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboTipoDoctoConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents DpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboEstatusConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents FrameVenta As System.Windows.Forms.GroupBox
    Friend WithEvents CmbE_S As System.Windows.Forms.ComboBox
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Friend WithEvents txtMovimiento As System.Windows.Forms.TextBox
    Friend WithEvents TxtSolicita As System.Windows.Forms.TextBox
    Friend WithEvents DpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents gBoxMaquinaria As System.Windows.Forms.GroupBox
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
    Friend WithEvents CboEntrego As System.Windows.Forms.ComboBox
    Friend WithEvents txtMovtoOrigen As System.Windows.Forms.TextBox
    Friend WithEvents txtMovFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtSerieFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaClienteFiltro As System.Windows.Forms.Button
    Friend WithEvents txtClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents txtId_ClienteFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CboModeloFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents CboTipoFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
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
    Friend WithEvents TxtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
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

End Class
