' Stand-in for the Crystal Reports renderer (CrystalDecisions.Shared.ExportFormatType).
Namespace CrystalDecisions.Shared

    ''' <summary>
    ''' Export formats; the stand-in exports every format as plain text.
    ''' </summary>
    Public Enum ExportFormatType
        PortableDocFormat
    End Enum

End Namespace
