<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shared, so every open copy of this form reads and writes one value. Opening a second
    ''' instance changes what the first one sees. The same holds for Id_Maquinaria, Id_Recepcion and
    ''' iChange below.
    ''' </summary>
    Private Shared Accion As Integer
    Private Shared Id_Maquinaria As Integer
    Private Shared Id_Recepcion As Integer
    Private Shared iChange As Integer

    'Para el Pedido de Refacciones
    Private sPedido, sEmpresa, sSucursal, TipoPedido, EstatusPedido, EstatusCaso, EstatusServicio As String
    ''' <summary>
    ''' A Date field defaults to Date.MinValue, never Nothing, so an order date that was never set
    ''' passes any null check.
    ''' </summary>
    Private FechaPedido As Date
    ''' <summary>
    ''' These also start as Nothing until assigned, with the same = versus member-call rule as the
    ''' strings above.
    ''' </summary>
    Private EstatusImpresion, DeptoPedido, CodDwhPedido, AutoNumSuc As String
    Private AutoNumero As Double
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Private CveEmpresa, CveSucursal As Integer
    Private Folio As Integer
    ''' <summary>
    ''' Nothing until assigned, like the other String fields.
    ''' </summary>
    Private EstatusPedidoSolicitud As String
    Private ConfirmoPedidoSolicitud As String
    Private AutorizaFactura As String
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private iServicioPreFacturado As Integer
    ''' <summary>
    ''' Typed tables from the dsAlmacen and dsTaller datasets, created with the form.
    ''' </summary>
    Private dtTempPedidosAlmacen As New dsAlmacen.dtPedidosAlmacenDataTable
    Private dtTempRptServicio As New dsTaller.dtMovtosTallerDataTable
    ''' <summary>
    ''' Nothing until assigned. A DataRow belongs to the DataTable that created it. Adding it to a
    ''' different table's Rows throws ArgumentException; ImportRow copies it instead.
    ''' </summary>
    Private rowTemp As System.Data.DataRow
    Private MovimientoTaller As String
    ''' <summary>
    ''' Starts at 0, which is also a valid DataGridView row index. Wherever it is used as one, an
    ''' unset value reads as the first row.
    ''' </summary>
    Private iSelRow As Integer
    Private ProveedorPedido As String

    'Para el calculo de las horas facturadas
    Dim hrIni, hrFin, nHrsMO As TimeSpan
    Private iSelectTab As Integer
End Class
