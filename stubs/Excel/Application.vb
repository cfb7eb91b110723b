' Stand-in for Microsoft Excel's automation object "Excel.Application" (there is no Excel or COM
' here). CreateObject("Excel.Application") makes this class. It shows nothing: when the program
' makes Excel visible, each workbook's cells are written as a tab-separated file in the folder
' Excel under the temp folder (Excel.Application.Carpeta).
Imports System.IO

Namespace Global.Excel

    ''' <summary>
    ''' The Excel application: its workbooks, and Visible, which writes them out.
    ''' </summary>
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Friend Shared ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "Excel")
        Private ReadOnly mLibros As New Workbooks
        Private mVisible As Boolean

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return mLibros
            End Get
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If value Then
                    Directory.CreateDirectory(Carpeta)
                    For Each Libro As Workbook In mLibros.Lista
                        File.WriteAllText(Path.Combine(Carpeta, Libro.Nombre & ".xls"), Libro.Hoja.Texto)
                    Next
                End If
            End Set
        End Property
    End Class

End Namespace
