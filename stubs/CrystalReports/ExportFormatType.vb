' Stand-in for Crystal Reports' CrystalDecisions.Shared.ExportFormatType (the export formats of
' ReportDocument.ExportToStream). Values as in Crystal; this stand-in writes PortableDocFormat as a
' PDF and every other format as plain text.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML32 = 6
        HTML40 = 7
        ExcelRecord = 8
        Text = 9
        CharacterSeparatedValues = 10
        TabSeperatedText = 11
        EditableRTF = 12
        Xml = 13
        RPTR = 14
        ExcelWorkbook = 15
    End Enum

End Namespace
