' Stand-in for the Crystal Reports renderer (CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinitions).
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' The report's formula fields by name. With no .rpt to define them, a formula is created the
    ''' first time its name is used.
    ''' </summary>
    Public Class FormulaFieldDefinitions
        Friend ReadOnly Lista As New List(Of FormulaFieldDefinition)

        Default Public ReadOnly Property Item(ByVal fieldName As String) As FormulaFieldDefinition
            Get
                Dim Formula As FormulaFieldDefinition = Lista.Find(Function(f) String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase))
                If Formula Is Nothing Then
                    Formula = New FormulaFieldDefinition(fieldName)
                    Lista.Add(Formula)
                End If
                Return Formula
            End Get
        End Property
    End Class

End Namespace
