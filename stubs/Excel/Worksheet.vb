' Stand-in for Microsoft Excel's automation object Worksheet (see Application.vb).
Imports System.Text

Namespace Global.Excel

    ''' <summary>
    ''' A sheet: the values put in its cells by row and column (from 1).
    ''' </summary>
    Public Class Worksheet
        Private ReadOnly mCeldas As New Dictionary(Of Point, Object)

        Public Property Cells(ByVal Renglon As Integer, ByVal Columna As Integer) As Object
            Get
                Dim Valor As Object = Nothing
                mCeldas.TryGetValue(New Point(Columna, Renglon), Valor)
                Return Valor
            End Get
            Set(ByVal value As Object)
                mCeldas(New Point(Columna, Renglon)) = value
            End Set
        End Property

        ''' <summary>
        ''' The used range as text: one line per row, cells separated by tabs.
        ''' </summary>
        Friend Function Texto() As String
            Dim Salida As New StringBuilder
            If mCeldas.Count = 0 Then Return ""
            Dim Renglones As Integer = mCeldas.Keys.Max(Function(p) p.Y)
            Dim Columnas As Integer = mCeldas.Keys.Max(Function(p) p.X)
            For r As Integer = 1 To Renglones
                Dim Linea As New List(Of String)
                For c As Integer = 1 To Columnas
                    Linea.Add(Convert.ToString(Cells(r, c)))
                Next
                Salida.AppendLine(String.Join(vbTab, Linea))
            Next
            Return Salida.ToString
        End Function
    End Class

End Namespace
