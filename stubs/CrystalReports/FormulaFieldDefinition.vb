' Stand-in for the Crystal Reports renderer (CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinition).
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' One formula field: its name and its formula text.
    ''' </summary>
    Public Class FormulaFieldDefinition
        Private ReadOnly mNombre As String

        Friend Sub New(ByVal nombre As String)
            mNombre = nombre
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mNombre
            End Get
        End Property

        Public Property Text() As String = ""
    End Class

End Namespace
