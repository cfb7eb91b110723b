' Holds the references for a Windows Forms form: grid columns, text boxes, labels, a panel, list
' and combo boxes, a tab page, a second grid and a Crystal Reports document. Each control is
' declared WithEvents, so methods with Handles clauses can receive its events. Private fields
' carry the current case between calls: its folio, client id and numeric id, an action code and a
' status string. Typed data tables serve as report sources, and a DataRow serves as scratch. All
' of these are form fields, so their values last for the life of the form instance.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text columns declared WithEvents so Handles clauses can bind to them; a column shows data
    ''' only once it is added to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioVta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImporteCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImportePrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIva1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImpuestoCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColImpuestoPrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotalCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotalPrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDevuelta As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Held as a field, so one report instance, with whatever data source it was last given, lasts
    ''' between report runs for as long as the form lives.
    ''' </summary>
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents txtGeneroCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlServicioInfo As System.Windows.Forms.Panel
    Friend WithEvents LstTiposActividades As System.Windows.Forms.ListBox
    ''' <summary>
    ''' A button column whose cells are drawn as buttons; clicks on them reach code through the
    ''' owning grid's cell events, not through the column itself.
    ''' </summary>
    Friend WithEvents ColFolio As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColPrioridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAsunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAsignadoA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMecanico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFechaVence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGenero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colId_Genero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtNMecanicoR As System.Windows.Forms.TextBox
    Friend WithEvents txtId_MecanicoR As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The selected item is read on demand, so its value is only as current as the list that was
    ''' last loaded into it.
    ''' </summary>
    Friend WithEvents CboSucursal As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents tabComentarios As System.Windows.Forms.TabPage
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' An image column, so its cells show an Image value rather than text.
    ''' </summary>
    Friend WithEvents ColTipoImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColTipoLlamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFechaLlamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrioridadActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcionActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRegistradaPor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridComentarios As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Columns with default numbered names, kept as separate fields from the named columns above.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtEstatusServicio As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Both strings are Nothing until a case is loaded into them.
    ''' </summary>
    Private FolioCaso As String
    Private id_ClienteCaso As String

    ''' <summary>
    ''' Public, so code outside the form can set it before the form is shown; an Integer field, it
    ''' starts at 0.
    ''' </summary>
    Public iOpcExterna As Integer

    ''' <summary>
    ''' Starts at 0 until assigned, so before a case is loaded it reads as 0 rather than failing.
    ''' </summary>
    Private Id_GeneroCaso As Integer

    ''' <summary>
    ''' This typed table is a form field, created with the form. It
    ''' keeps its rows between calls unless they are cleared, and a report built from it twice
    ''' without clearing would show the first run's rows as well.
    ''' </summary>
    Private dtTempRptServicio As New dsAlmacen.dtMovtosTallerDataTable
    ''' <summary>
    ''' One reusable row reference; it is Nothing until a row is assigned and holds only the most
    ''' recent one.
    ''' </summary>
    Private rowTemp As DataRow

    ''' <summary>
    ''' Like the service table above, this is created with the form and keeps any rows across
    ''' calls for as long as the form lives.
    ''' </summary>
    Private dtTempRptCasosResumido As New dsControlTaldedex.dtCasosServicioResumidoDataTable

    ' 2 = detail of an editable case, 3 = read-only case, 4 = Eliminar
    Private AccionCasos As Integer
    ''' <summary>
    ''' Nothing until a status is stored; like the other case fields, it keeps its value from one
    ''' call to the next.
    ''' </summary>
    Private EstatusCaso As String
End Class
