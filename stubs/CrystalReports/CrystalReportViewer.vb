' Stand-in for the Crystal Reports renderer (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' It renders nothing: it lists the report's name and formula values, and the data source's rows in
' a grid.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Shows the report given in ReportSource: a text with its name and formulas above a grid of its rows.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits Control

        Friend ReadOnly Encabezado As New TextBox With {.Name = "Encabezado", .Dock = DockStyle.Top, .Multiline = True, .ReadOnly = True, .Height = 90, .ScrollBars = ScrollBars.Vertical}
        Friend ReadOnly Grid As New DataGridView With {.Name = "Grid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Private mReporte As Object

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Encabezado)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return mReporte
            End Get
            Set(ByVal value As Object)
                mReporte = value
                Muestra(TryCast(value, ReportDocument))
            End Set
        End Property

        Private Sub Muestra(ByVal Reporte As ReportDocument)
            Grid.Columns.Clear()
            Encabezado.Clear()
            If Reporte Is Nothing Then Exit Sub
            Dim Lineas As New List(Of String) From {Reporte.Nombre}
            For Each Formula As FormulaFieldDefinition In Reporte.DataDefinition.FormulaFields.Lista
                Lineas.Add(Formula.Name & " = " & Formula.Text)
            Next
            Encabezado.Lines = Lineas.ToArray
            Dim Tabla As DataTable = Reporte.TablaDatos
            If Tabla Is Nothing Then Exit Sub
            For Each Columna As DataColumn In Tabla.Columns
                Grid.Columns.Add(Columna.ColumnName, Columna.ColumnName)
            Next
            For Each Renglon As DataRow In Tabla.Rows
                Grid.Rows.Add(Renglon.ItemArray)
            Next
        End Sub
    End Class

End Namespace
