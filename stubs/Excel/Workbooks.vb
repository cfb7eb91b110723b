' Stand-in for Microsoft Excel's automation object Workbooks (see Application.vb).
Namespace Global.Excel

    ''' <summary>
    ''' The application's open workbooks.
    ''' </summary>
    Public Class Workbooks
        Friend ReadOnly Lista As New List(Of Workbook)

        ''' <summary>
        ''' A new workbook with one empty sheet, named by the time it was made.
        ''' </summary>
        Public Function Add() As Workbook
            Dim Libro As New Workbook("Libro" & Format(Now, "yyyyMMdd_HHmmss_fff"))
            Lista.Add(Libro)
            Return Libro
        End Function
    End Class

End Namespace
