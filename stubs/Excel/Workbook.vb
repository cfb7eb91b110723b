' Stand-in for Microsoft Excel's automation object Workbook (see Application.vb).
Namespace Global.Excel

    ''' <summary>
    ''' A workbook of one sheet.
    ''' </summary>
    Public Class Workbook
        Friend ReadOnly Nombre As String
        Friend ReadOnly Hoja As New Worksheet

        Friend Sub New(ByVal Nombre As String)
            Me.Nombre = Nombre
        End Sub

        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                Return Hoja
            End Get
        End Property
    End Class

End Namespace
