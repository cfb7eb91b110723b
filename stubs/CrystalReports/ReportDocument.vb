' Stand-in for the Crystal Reports renderer (CrystalDecisions.CrystalReports.Engine.ReportDocument).
' There are no .rpt files: the document keeps the report's name, its formula values and its data
' source, and gives them back as plain text.
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' A report loaded by file name, with its formula fields and data source.
    ''' </summary>
    Public Class ReportDocument
        Private mDataDefinition As New DataDefinition
        Private mArchivo As String = ""
        Private mDatos As Object

        ''' <summary>
        ''' Takes the report file's name; formulas and data of a previous report are dropped.
        ''' </summary>
        Public Sub Load(ByVal filename As String)
            mArchivo = filename
            mDataDefinition = New DataDefinition
            mDatos = Nothing
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            mDatos = dataSource
        End Sub

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return mDataDefinition
            End Get
        End Property

        ''' <summary>
        ''' The report as plain text, whatever the format asked for.
        ''' </summary>
        Public Function ExportToStream(ByVal formatType As CrystalDecisions.Shared.ExportFormatType) As Stream
            Dim Texto As New StringBuilder
            Texto.AppendLine(Nombre)
            For Each Formula As FormulaFieldDefinition In mDataDefinition.FormulaFields.Lista
                Texto.AppendLine(Formula.Name & " = " & Formula.Text)
            Next
            Dim Tabla As DataTable = TablaDatos
            If Tabla IsNot Nothing Then
                Texto.AppendLine(String.Join(vbTab, Tabla.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each Renglon As DataRow In Tabla.Rows
                    Texto.AppendLine(String.Join(vbTab, Renglon.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End If
            Return New MemoryStream(Encoding.UTF8.GetBytes(Texto.ToString))
        End Function

        ''' <summary>
        ''' The report file's name without its folder.
        ''' </summary>
        Friend ReadOnly Property Nombre() As String
            Get
                Return mArchivo.Substring(mArchivo.LastIndexOfAny({"\"c, "/"c}) + 1)
            End Get
        End Property

        ''' <summary>
        ''' The data source as a table (a DataSet gives its first table).
        ''' </summary>
        Friend ReadOnly Property TablaDatos() As DataTable
            Get
                If TypeOf mDatos Is DataSet AndAlso CType(mDatos, DataSet).Tables.Count > 0 Then Return CType(mDatos, DataSet).Tables(0)
                Return TryCast(mDatos, DataTable)
            End Get
        End Property
    End Class

End Namespace
