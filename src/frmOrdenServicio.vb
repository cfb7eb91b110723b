' Declares, for one part of a Windows Forms partial class, the detail grid's columns, a totals
' text box and the form-level state that the class's other members share: order identifiers,
' action codes, a SQL transaction, data tables and time spans.
Imports System.Runtime.InteropServices
Imports ThoughtWorks.QRCode.Codec
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrdenServicio
	Inherits System.Windows.Forms.Form

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the class handle these columns' events through Handles clauses.
    ''' </summary>
    Friend WithEvents ColRenglon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHorasReales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHrsFacturables As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPedidoMO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Txt_E_TotHorasFact As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These strings hold Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Dim sOSTaller As String
    Dim sEstatusOSTaller As String
    Dim Movimiento As String

    ''' <summary>
    ''' Both action codes start at 0 until they are assigned.
    ''' </summary>
    Dim AccionOS As Integer
    Dim AccionOSDet As Integer
    ''' <summary>
    ''' This holds Nothing until a transaction is begun and assigned to it.
    ''' </summary>
    Dim Transa As SqlClient.SqlTransaction

    ''' <summary>
    ''' This table is created with no columns, so columns must be added before it can make rows. The
    ''' typed dsTaller table below gets its columns from its generated definition.
    ''' </summary>
    Dim dtDetallePedidoMO As New DataTable
    Dim dtOrdenServicio As New dsTaller.dtOrdenServicioDataTable
    Dim RowTemDetalle As DataRow


    Dim sEmpresa As String
    Dim iOpcEx1 As Integer
    Dim iSelectTab As Integer
    Dim iSelRow As Integer

    ''' <summary>
    ''' These start as TimeSpan.Zero. Subtracting a start from an earlier end gives a negative span.
    ''' </summary>
    Dim hrIni As TimeSpan
    Dim hrFin As TimeSpan
    Dim nHrsMO As TimeSpan

End Class
