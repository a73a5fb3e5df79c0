' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine.ReportDocument, the report
' engine that Windows alone can run. A report renders as plain text: its name, its text objects,
' then the rows of each table of its data source. ExportToStream(PortableDocFormat) writes that text
' as a PDF; PrintToPrinter sends it to the print spooler stand-in (RawPrinterHelper).

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private _dataSource As DataSet

        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ''' <summary>Binds the report to a DataSet (every table).</summary>
        Public Sub SetDataSource(dataSet As DataSet)
            _dataSource = dataSet
        End Sub

        ' Used by the report classes to declare the objects of their design.
        Protected Sub AddText(name As String, Optional text As String = "")
            ReportDefinition.ReportObjects.Add(New TextObject With {.Name = name, .Text = text})
        End Sub

        Protected Sub AddField(name As String)
            ReportDefinition.ReportObjects.Add(New FieldObject With {.Name = name})
        End Sub

        ''' <summary>
        ''' The report as text: its name, the text of its text objects that are not suppressed, then
        ''' each table of the data source (name, column names, one line per row). A suppressed field
        ''' object hides its column (the field's name without its trailing number).
        ''' </summary>
        Friend Function RenderText() As String
            Dim sb As New StringBuilder
            sb.Append(Me.GetType().Name).Append(vbCrLf)
            Dim hidden As New List(Of String)
            For Each o As ReportObject In ReportDefinition.ReportObjects
                If TypeOf o Is TextObject AndAlso Not o.ObjectFormat.EnableSuppress AndAlso DirectCast(o, TextObject).Text <> "" Then
                    sb.Append(DirectCast(o, TextObject).Text).Append(vbCrLf)
                ElseIf TypeOf o Is FieldObject AndAlso o.ObjectFormat.EnableSuppress Then
                    hidden.Add(o.Name.TrimEnd("0123456789".ToCharArray()))
                End If
            Next
            For Each t As DataTable In _dataSource.Tables
                Dim cols As New List(Of DataColumn)
                For Each c As DataColumn In t.Columns
                    If Not hidden.Contains(c.ColumnName) Then cols.Add(c)
                Next
                sb.Append(vbCrLf).Append(t.TableName).Append(vbCrLf)
                sb.Append(String.Join(" | ", cols.Select(Function(c) c.ColumnName))).Append(vbCrLf)
                For Each r As DataRow In t.Rows
                    sb.Append(String.Join(" | ", cols.Select(Function(c) Convert.ToString(r(c))))).Append(vbCrLf)
                Next
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Prints the report: one job of nCopies copies (separated by form feeds) to the default printer.</summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Dim text As String = RenderText()
            Dim job As New StringBuilder
            For i As Integer = 1 To Math.Max(nCopies, 1)
                If i > 1 Then job.Append(vbFormFeed)
                job.Append(text)
            Next
            If Not RawPrinterHelper.SendStringToPrinter(DefaultPrinterName(), job.ToString()) Then
                Throw New Exception("Failed to print the report " & Me.GetType().Name & ".")
            End If
        End Sub

        ''' <summary>The first installed printer, or "Default" when there is none.</summary>
        Private Shared Function DefaultPrinterName() As String
            If PrinterSettings.InstalledPrinters.Count > 0 Then Return PrinterSettings.InstalledPrinters(0)
            Return "Default"
        End Function

        ''' <summary>The report as a PDF (PortableDocFormat, the one format asked for).</summary>
        Public Function ExportToStream(formatType As ExportFormatType) As Stream
            Return New MemoryStream(TextToPdf(RenderText()))
        End Function

        ''' <summary>Unloads the report: it lets go of its data source.</summary>
        Public Sub Close()
            _dataSource = Nothing
        End Sub

        ' A plain PDF 1.4: Helvetica 9 pt text lines on Letter pages, 64 lines to a page.
        Private Shared Function TextToPdf(text As String) As Byte()
            Dim lines As String() = text.Replace(vbCrLf, vbLf).TrimEnd(vbLf(0)).Split(vbLf(0))
            Const perPage As Integer = 64
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(lines.Length / perPage)))
            Dim objs As New List(Of String)
            Dim kids As New StringBuilder
            For p As Integer = 0 To pageCount - 1
                kids.Append(4 + 2 * p).Append(" 0 R ")
            Next
            objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objs.Add("<< /Type /Pages /Kids [" & kids.ToString().TrimEnd() & "] /Count " & pageCount & " >>")
            objs.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For p As Integer = 0 To pageCount - 1
                Dim content As New StringBuilder("BT /F1 9 Tf 11 TL 36 756 Td" & vbLf)
                For i As Integer = p * perPage To Math.Min(lines.Length, (p + 1) * perPage) - 1
                    content.Append("(").Append(PdfString(lines(i))).Append(") Tj T*").Append(vbLf)
                Next
                content.Append("ET")
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>")
                objs.Add("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream")
            Next
            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i As Integer = 0 To objs.Count - 1
                offsets.Add(pdf.Length)
                pdf.Append(i + 1).Append(" 0 obj" & vbLf).Append(objs(i)).Append(vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = pdf.Length
            pdf.Append("xref" & vbLf & "0 ").Append(objs.Count + 1).Append(vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Integer In offsets
                pdf.Append(o.ToString("D10")).Append(" 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size ").Append(objs.Count + 1).Append(" /Root 1 0 R >>" & vbLf)
            pdf.Append("startxref" & vbLf).Append(xref).Append(vbLf & "%%EOF" & vbLf)
            ' Every character is one byte (PdfString keeps to printable ASCII), so lengths and offsets hold.
            Return Encoding.ASCII.GetBytes(pdf.ToString())
        End Function

        Private Shared Function PdfString(line As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In line.Replace(vbTab, "    ")
                If c = "\"c OrElse c = "("c OrElse c = ")"c Then
                    sb.Append("\"c).Append(c)
                ElseIf AscW(c) < 32 OrElse AscW(c) > 126 Then
                    sb.Append("?"c)
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
