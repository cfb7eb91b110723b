' Stand-in for the Crystal Reports renderer (CrystalDecisions.CrystalReports.Engine.DataDefinition).
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' The report's definitions; only its formula fields are kept.
    ''' </summary>
    Public Class DataDefinition
        Private ReadOnly mFormulas As New FormulaFieldDefinitions

        Public ReadOnly Property FormulaFields() As FormulaFieldDefinitions
            Get
                Return mFormulas
            End Get
        End Property
    End Class

End Namespace
