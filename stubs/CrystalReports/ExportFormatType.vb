' Stand-in for Crystal Reports' CrystalDecisions.Shared.ExportFormatType (the export formats of
' ReportDocument.ExportToStream): only PortableDocFormat, with its value as in Crystal.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

End Namespace
