' Builds Crystal Reports documents from typed datasets filled from the database, and hands each
' one to the caller in the form it asks for. Each shared function follows the same sequence: set
' the connection string on each table adapter from Setup.CS, fill one or two data tables with the
' filter arguments, bind the dataset to a new report, and, in most of them, write header or
' caption text into named objects of the report layout. It then branches on ReturnObject. Code 0
' with Preview False prints and disposes the report. Code 1 disposes it and returns the filled
' dataset, 2 returns the open report document, and 3 returns a ReportViewer form showing it; only
' EDI860ReportPrint also has code 4, which returns the PDF length and bytes. Every call creates
' its own dataset, adapters and report, so nothing is shared between calls.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


''' <summary>
''' Holds only shared functions, so callers invoke them on the class without an instance. The only
''' inputs besides the arguments are the CS and Header values read from the SetupClass passed in;
''' Setup is passed ByRef but no function here assigns to it.
''' </summary>
Public Class Reporting

    ''' <summary>
    ''' Declared without an As clause, so it returns Object and the caller must cast the result to
    ''' match the ReturnObject it passed: Nothing for 0, the dsEDI860 for 1, the report document for
    ''' 2, a ReportViewer for 3, and a Tuple of Integer and Byte array for 4.
    ''' </summary>
    Public Shared Function EDI860ReportPrint(ByRef Setup As SetupClass, ByVal EDIID As Long, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        'ReturnObject 0 = printer, 1 = dataset, 2 = reportdoc, 3 = viewer, 4 = pdf bytes

        Dim ds As New dsEDI860
        ' The two adapters fill separate tables of the same dataset with the same EDIID, so the
        ' report receives the rows of both queries for one EDI record.
        Dim ta As New dsEDI860TableAdapters.EDI860TableAdapter
        Dim tahtx As New dsEDI860TableAdapters.EDI_HTXDataTableTableAdapter
        ' A fresh instance of the report class is created on every call, so a document returned by
        ' an earlier call is not affected by this one.
        Dim cr As New crptEDI860Report
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS
        ' Both strings must be set before the fills below, because each adapter opens its own
        ' connection with whatever string it holds when Fill runs.
        tahtx.Connection.ConnectionString = Setup.CS


        ' Constraint checking is turned off before filling, so rows load even if they break the
        ' dataset's keys, null rules or the relations between the two tables, for example HTX rows
        ' with no matching EDI860 row. With checking on, Fill would throw on such rows instead.
        ds.EnforceConstraints = False


        'fill the data table with records
        ta.Fill(ds.EDI860DataTable, EDIID)
        ' Both fills complete before SetDataSource, so the report is bound to a dataset that
        ' already holds every row it will show.
        tahtx.Fill(ds.EDI_HTXDataTable, EDIID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ' The lookup result is converted to TextObject on assignment, so each name must exist in
        ' the report layout as a text object. The header values are written into the report, not
        ' the dataset.
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ' VB And evaluates both sides, and the print branch runs only for code 0 with Preview
        ' False. With code 0 and Preview True, or a code outside 0 to 4, no branch matches and the
        ' function reaches End Function returning Nothing, without closing the report.
        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            ' The printer call above asks for one collated copy, with start and end page 0 meaning
            ' all pages. The document is then closed and disposed because nothing outside the
            ' function holds it.
            cr.Close()
            cr.Dispose()
            ' Printing also returns Nothing, the same value as the unmatched cases, so the result
            ' alone does not show whether anything was printed.
            Return Nothing
        ElseIf ReturnObject = 1 Then
            ' Only the dataset leaves here, so the report is closed and disposed. The header text
            ' set above is not in the dataset, so a caller binding its own report must set it again.
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            ' The document is returned open and still bound to ds, so the caller owns it and must
            ' close and dispose it when done.
            Return cr
        ElseIf ReturnObject = 3 Then
            ' The viewer form is given the same open document as its source. This branch neither
            ' closes nor disposes the report, so it stays usable for as long as the form shows it.
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        ElseIf ReturnObject = 4 Then
            ' ExportToStream renders the whole report as PDF into a stream, and the byte array
            ' below is sized from that stream's Length.
            Dim ms As System.IO.Stream = cr.ExportToStream(ExportFormatType.PortableDocFormat)
            ' A VB array bound is the last index, so Length - 1 gives exactly Length elements: a
            ' 2048-byte export declares bytes(2047), indices 0 to 2047.
            Dim bytes(ms.Length - 1) As Byte
            ms.Read(bytes, 0, ms.Length)
            ' The report is disposed once the bytes are copied out; unlike the other disposing
            ' branches, it is not closed first.
            cr.Dispose()
            ' Length is a Long narrowed to Integer here, so a stream longer than Integer.MaxValue
            ' would raise an overflow on this line. Otherwise Item1 of the tuple equals the array
            ' length and Item2 holds the PDF content.
            Dim Return1 As Integer = ms.Length
            Dim Return2 As Byte() = bytes
            Return New Tuple(Of Integer, Byte())(Return1, Return2)
        End If

    End Function

    ''' <summary>
    ''' Same return codes as above, minus 4: a 4 here matches no branch and yields Nothing. The log
    ''' rows are selected by StartDate and EndDate, passed straight to the adapter.
    ''' </summary>
    Public Shared Function EDIImportLogReportPrint(ByRef Setup As SetupClass, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        'ReturnObject 0 = printer, 1 = dataset, 2 = reportdoc, 3 = viewer

        Dim ds As New dsEDIImportLogReport
        Dim ta As New dsEDIImportLogReportTableAdapters.EDIImportLogTableAdapter
        Dim cr As New crptEDIImportLogReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS


        ' As in EDI860ReportPrint, constraint checking is off before Fill, so rows that break the
        ' dataset schema's rules load instead of throwing.
        ds.EnforceConstraints = False


        'fill the data table with records
        ta.Fill(ds.EDIImportLogDataTable, StartDate, EndDate)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ' Only Header2 to Header4 are written for this report; Setup.Header1 is not used.
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ' The branch codes from here on are 0 to 3 in every method of this class, so a caller
        ' asking any of them for PDF bytes gets Nothing.
        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' Filters by the same date range as the import log and writes the same three headers; the
    ''' ReturnObject codes and ownership rules are as described for EDI860ReportPrint.
    ''' </summary>
    Public Shared Function LineProcuctionReportPrint(ByRef Setup As SetupClass, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        Dim ds As New dsProduction
        Dim ta As New dsProductionTableAdapters.LineProductionTableAdapter
        Dim cr As New crptLineProductionReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        ' Set before Fill, which is the only point where it matters, since the dataset is still
        ' empty here.
        ds.EnforceConstraints = False
        'fill the data table with records
        ta.Fill(ds.LineProductionDataTable, StartDate, EndDate)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    Public Shared Function LoadCarrierPlantMisMatchReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        Dim ds As New dsLoadCarrierPlantMisMatch
        ' EnforceConstraints is not turned off in this method, so a returned row that breaks a
        ' constraint of dsLoadCarrierPlantMisMatch makes Fill throw before any report is built.
        Dim ta As New dsLoadCarrierPlantMisMatchTableAdapters.LoadCarrierPlantMisMatchTableAdapter
        Dim cr As New crptLoadCarrierPlantMisMatchReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.LoadCarrierPlantMisMatchDataTable)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If


    End Function

    ''' <summary>
    ''' Same parameterless shape as the previous function, with its own dataset and report class;
    ''' constraint checking is left at its default here too.
    ''' </summary>
    Public Shared Function SNNotAssignedToLoadReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        Dim ds As New dsSNReports
        Dim ta As New dsSNReportsTableAdapters.SNNotAssignedToLoadTableAdapter
        Dim cr As New crptSNNotAssignedToLoadReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.SNNotAssignedToLoadDataTable)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' InvoiceID is a String and is the only filter given to Fill. Footer may be Nothing, which
    ''' keeps the layout's own invoice message text.
    ''' </summary>
    Public Shared Function InvoiceReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal InvoiceID As String, ByVal Footer As String, ByVal Preview As Boolean)

        'ReturnObject 0 = printer, 1 = dataset, 2 = reportdoc, 3 = viewer

        Dim ds As New dsInvoiceReport
        Dim ta As New dsInvoiceReportTableAdapters.InvoiceReportTableAdapter
        Dim cr As New crptInvoiceReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.InvoiceReportDataTable, InvoiceID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ' Only Nothing skips the override: an empty string still replaces the designed message
        ' with blank text.
        If Not Footer Is Nothing Then
            ftxt = cr.ReportDefinition.ReportObjects("txtInvoiceMessage")
            ftxt.Text = Footer
        End If

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If


    End Function

    ''' <summary>
    ''' ShowInvoiceTotal decides whether the invoice total and its label appear. No Setup header is
    ''' written here, only the shipment text.
    ''' </summary>
    Public Shared Function BOLReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal ShipmentID As String, ByVal ShowInvoiceTotal As Boolean, ByVal Preview As Boolean)

        Dim ds As New dsBOLReport
        Dim ta As New dsBOLReportTableAdapters.BOLTableAdapter
        Dim cr As New crptBOLReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.BOLDataTable, ShipmentID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtShipList")
        ' The same ShipmentID string given to Fill is printed as-is in txtShipList, so the heading
        ' shows exactly the value the rows were filtered by.
        ftxt.Text = ShipmentID

        'show and hide totals
        If ShowInvoiceTotal = False Then
            ' Text16 is a text object and InvoiceTotal1 a field object, so they are fetched into
            ' differently typed variables. Both are toggled together, so the label and the value
            ' are shown or hidden as a pair.
            ftxt = cr.ReportDefinition.ReportObjects("Text16")
            ftxt.ObjectFormat.EnableSuppress = True
            fsnot = cr.ReportDefinition.ReportObjects("InvoiceTotal1")
            fsnot.ObjectFormat.EnableSuppress = True
        Else
            ' The Else branch sets suppression back to False explicitly, so the outcome does not
            ' depend on how the two objects were saved in the report design.
            ftxt = cr.ReportDefinition.ReportObjects("Text16")
            ftxt.ObjectFormat.EnableSuppress = False
            fsnot = cr.ReportDefinition.ReportObjects("InvoiceTotal1")
            fsnot.ObjectFormat.EnableSuppress = False
        End If

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' PrintQty is used only by the printer branch as the copy count. Footer is always written,
    ''' unlike InvoiceReportPrint, which skips Nothing.
    ''' </summary>
    Public Shared Function PackingSlipReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal ShipmentID As String, ByVal Footer As String, ByVal PrintQty As Short, ByVal Preview As Boolean)

        Dim ds As New dsPackingSlipReport
        Dim ta As New dsPackingSlipReportTableAdapters.PackingSlipTableAdapter
        Dim cr As New crptPackingSlipReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.PackingSlipDataTable, ShipmentID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ' The message object is assigned without a Nothing check, so whatever Footer holds
        ' replaces the layout text on every call.
        ftxt = cr.ReportDefinition.ReportObjects("txtPackingSlipMessage")
        ftxt.Text = Footer

        ' In the printer branch, PrintQty is the number of collated copies of all pages; being a
        ' Short, it cannot exceed 32767.
        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(PrintQty, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Uses the adapter's FillNew with the dates first and UserName last, and writes no header or
    ''' caption text, so the report shows only what its layout and the data carry.
    ''' </summary>
    Public Shared Function EmployeeProductionPayKronosReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal UserName As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Preview As Boolean)

        ' dsEmployeeProductionPay is also used by the pay, KronosData, summary and listing methods
        ' below, each filling a different table of it. Every call makes a new instance, so tables
        ' never mix across calls.
        Dim ds As New dsEmployeeProductionPay
        Dim ta As New dsEmployeeProductionPayTableAdapters.EmployeeProductionPayKronosExportTableAdapter
        Dim cr As New crptEmployeeProductionPayKronosExport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.FillNew(ds.EmployeeProductionPayKronosExportDataTable, StartDate, EndDate, UserName)

        'bind the report to the data table
        cr.SetDataSource(ds)



        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)




            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr

            ' The viewer receives a report with no text overrides, since this method writes none
            ' before returning it.
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' Unlike the other methods, the whole body is inside a Try. Any exception from the connection,
    ''' FillBy, binding or printing is shown in a message box, and the function then returns
    ''' Nothing, the same value a successful print returns.
    ''' </summary>
    Public Shared Function EmployeeProductionPayKronosKronosDataReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal UserName As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Preview As Boolean)

        Dim ds As New dsKronosDataExport
        Dim ta As New dsKronosDataExportTableAdapters.KronosExportTableAdapter
        Dim cr As New crptEmployeeProductionPayKronosExportKronosData
        Dim ftxt As TextObject
        Try
            'setup the connection strings
            ta.Connection.ConnectionString = Setup.CS

            'fill the data table with records
            ds.EnforceConstraints = False
            ' The select timeout is set on the adapter before FillBy so that it applies to this
            ' query; among the other methods, only the perfect attendance report sets it, with the
            ' same 600.
            ta.SelectCommandTimeout = 600
            ' FillBy takes StartDate, EndDate and UserName in the same order as FillNew in the
            ' method above, but against dsKronosDataExport and its KronosExport table.
            ta.FillBy(ds.KronosExportDataTable, StartDate, EndDate, UserName)


            'bind the report to the data table
            cr.SetDataSource(ds)



            If ReturnObject = 0 And Preview = False Then
                'send report to printer
                cr.PrintToPrinter(1, True, 0, 0)




                cr.Close()
                cr.Dispose()
                Return Nothing
            ElseIf ReturnObject = 1 Then
                cr.Close()
                cr.Dispose()
                Return ds
            ElseIf ReturnObject = 2 Then
                Return cr
            ElseIf ReturnObject = 3 Then
                Dim rptForm As New ReportViewer
                rptForm.CrystalReportViewer1.ReportSource = cr

                Return rptForm
            End If
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace as well as the message.
            ' After the box is dismissed, execution leaves the Try and falls off the end,
            ' returning Nothing.
            MsgBox(ex.ToString)
        End Try

    End Function

    ''' <summary>
    ''' A load sheet comes from two queries keyed by the same LoadID string, the sheet rows and the
    ''' warehouse zone rows, both held in one dsLoadSheet.
    ''' </summary>
    Public Shared Function LoadSheetReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal LoadID As String, ByVal Preview As Boolean)

        'ReturnObject 0 = printer, 1 = dataset, 2 = reportdoc, 3 = viewer

        Dim ds As New dsLoadSheet
        Dim ta As New dsLoadSheetTableAdapters.LoadSheetTableAdapter
        Dim taZones As New dsLoadSheetTableAdapters.WarehouseZonesTableAdapter
        Dim cr As New crptLoadSheetReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS
        taZones.Connection.ConnectionString = Setup.CS

        ' Constraints are off because the two tables are loaded by separate adapters into one
        ' dataset, and rows of either may lack matching rows in the other.
        ds.EnforceConstraints = False
        'fill the data table with records
        ta.Fill(ds.LoadSheetDataTable, LoadID)
        ' Zones are filled after the sheet rows; with constraint checking off, neither order
        ' triggers validation errors.
        taZones.Fill(ds.WarehouseZonesDataTable, LoadID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If


    End Function

    ''' <summary>
    ''' Same flow as LoadSheetReportPrint, except that the first adapter fills the LoadSheetWithSN
    ''' table of the same dataset type and a different report class is bound. The zone table and the
    ''' four headers are handled identically.
    ''' </summary>
    Public Shared Function LoadSheetWithSNReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal LoadID As String, ByVal Preview As Boolean)

        'ReturnObject 0 = printer, 1 = dataset, 2 = reportdoc, 3 = viewer

        Dim ds As New dsLoadSheet
        Dim ta As New dsLoadSheetTableAdapters.LoadSheetWithSNTableAdapter
        Dim taZones As New dsLoadSheetTableAdapters.WarehouseZonesTableAdapter
        Dim cr As New crptLoadSheetWithSNReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS
        taZones.Connection.ConnectionString = Setup.CS

        ds.EnforceConstraints = False
        'fill the data table with records
        ta.Fill(ds.LoadSheetWithSNDataTable, LoadID)
        taZones.Fill(ds.WarehouseZonesDataTable, LoadID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If


    End Function

    ''' <summary>
    ''' No header text is written. The filters reach Fill in a different order from the parameter
    ''' list: DepartmentID before SupervisorID, then ActiveOnly.
    ''' </summary>
    Public Shared Function EmploymentHistoryReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal ActiveOnly As Boolean, ByVal Preview As Boolean)

        Dim ds As New dsEmploymentHistory
        Dim ta As New dsEmploymentHistoryTableAdapters.EmploymentHistoryReport2TableAdapter
        Dim cr As New crptEmploymentHistoryReport2
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection

        ' Constraint checking is turned off before the connection string is set; only its position
        ' before Fill matters.
        ds.EnforceConstraints = False

        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.EmploymentHistoryReport2DataTable, DepartmentID, SupervisorID, ActiveOnly)


        'bind the report to the data table
        cr.SetDataSource(ds)

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' The date range reaches the report twice: as query filters for Fill and as the txtDateRange
    ''' caption written below.
    ''' </summary>
    Public Shared Function EmployeePerfectAttendanceReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal Preview As Boolean)

        Dim ds As New dsEmployeePerfectAttendance
        Dim ta As New dsEmployeePerfectAttendanceTableAdapters.EmployeePerfectAttendanceTableAdapter
        Dim cr As New crptEmployeePerfectAttendanceReport
        Dim ftxt As TextObject


        'setup the connection strings
        ds.EnforceConstraints = False
        ' The timeout is set before Fill, as in the Kronos data method. The connection string can
        ' follow these lines because no query runs until Fill.
        ta.SelectCommandTimeout = 600
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeePerfectAttendanceDataTable, StartDate, EndDate, DepartmentID, SupervisorID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ' Joining Date values with & converts each with the current culture's short date form,
        ' dropping the time when it is midnight. The caption's format therefore follows the
        ' machine's regional settings.
        ftxt.Text = StartDate & " - " & EndDate


        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' Adds EmployeeID and UserName filters to the supervisor and department ones. As in the
    ''' perfect attendance report, DepartmentID is passed to Fill before SupervisorID, although the
    ''' parameters list them the other way round.
    ''' </summary>
    Public Shared Function EmployeeTardeeReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal UserName As String, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeTardyData
        Dim ta As New dsEmployeeTardyDataTableAdapters.EmployeeTardeeDataTableAdapter
        Dim cr As New crptEmployeeTardeeDataReport
        Dim ftxt As TextObject


        'setup the connection strings
        ds.EnforceConstraints = False
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeTardeeDataDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID, UserName)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate


        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' ApprovedOnly is the last Fill argument; the other filters keep the same order as in the
    ''' tardiness report.
    ''' </summary>
    Public Shared Function EmployeeTimeSheetReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal ApprovedOnly As Boolean, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeTimeSheet
        Dim ta As New dsEmployeeTimeSheetTableAdapters.EmployeeTimeSheetDataTableTableAdapter
        Dim cr As New crptEmployeeTimeSheetReport
        Dim ftxt As TextObject


        'setup the connection strings
        ds.EnforceConstraints = False
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeTimeSheetDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID, ApprovedOnly)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate


        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Same filters as the time sheet report without ApprovedOnly. Constraint checking is left on
    ''' here, so a row breaking a constraint of dsEmployeePunchDetail makes Fill throw.
    ''' </summary>
    Public Shared Function EmployeePunchDetailReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal Preview As Boolean)

        Dim ds As New dsEmployeePunchDetail
        Dim ta As New dsEmployeePunchDetailTableAdapters.EmployeePunchDetailTableAdapter
        Dim cr As New crptEmployeePunchDetailReport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeePunchDetailDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate


        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' UserName is the third parameter but is passed last to Fill, after the department, supervisor
    ''' and employee IDs.
    ''' </summary>
    Public Shared Function EmployeeProductionPayReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal UserName As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeProductionPay
        Dim ta As New dsEmployeeProductionPayTableAdapters.EmployeeProductionPayTableAdapter
        Dim cr As New crptEmployeeProductionPayReport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeProductionPayDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID, UserName)


        'bind the report to the data table
        cr.SetDataSource(ds)


        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Matches EmployeeProductionPayReportPrint except for the adapter, table and report class; the
    ''' Fill argument order and the header and caption handling are the same.
    ''' </summary>
    Public Shared Function EmployeeProductionPayReportPrint_KronosData(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal UserName As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeProductionPay
        Dim ta As New dsEmployeeProductionPayTableAdapters.EmployeeProductionPayKronosDataTableAdapter
        Dim cr As New crptEmployeeProductionPayKronosDataReport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeProductionPayKronosDataDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID, UserName)


        'bind the report to the data table
        cr.SetDataSource(ds)


        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Fills the summary table of the shared pay dataset and binds the export report; no header or
    ''' date caption is written, so the report shows its layout text unchanged.
    ''' </summary>
    Public Shared Function EmployeeProductionPaySummaryReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal UserName As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal SupervisorID As Long, ByVal DepartmentID As Long, ByVal EmployeeID As Long, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeProductionPay
        Dim ta As New dsEmployeeProductionPayTableAdapters.EmployeeProductionPaySummaryTableAdapter
        Dim cr As New crptEmployeeProductionPaySummaryReportExport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.EmployeeProductionPaySummaryDataTable, StartDate, EndDate, DepartmentID, SupervisorID, EmployeeID, UserName)


        'bind the report to the data table
        cr.SetDataSource(ds)

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Takes no filters, so Fill loads whatever the listing query returns into
    ''' dsEmployeeProductionPay. All four headers are written, but there is no date caption.
    ''' </summary>
    Public Shared Function EmployeeListingReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeProductionPay
        Dim ta As New dsEmployeeProductionPayTableAdapters.EmployeeListingTableAdapter
        Dim cr As New crptEmployeeListingReport
        Dim ftxt As TextObject


        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeListingDataTable)


        'bind the report to the data table
        cr.SetDataSource(ds)


        'set the header text
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' Filters only by the two dates, which are also written as the txtDateRange caption;
    ''' constraint checking is turned off before Fill.
    ''' </summary>
    Public Shared Function EmployeeTimeOverrideReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeTimeOverride
        Dim ta As New dsEmployeeTimeOverrideTableAdapters.EmployeeTimeOverrideTableAdapter
        Dim cr As New crptEmployeeTimeOverrideReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection

        ds.EnforceConstraints = False

        'setup the connection strings

        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.EmployeeTimeOverrideDataTable, StartDate, EndDate)

        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

    ''' <summary>
    ''' DepartmentID is a String here. Fill receives it before Username and then a fixed 6 as its
    ''' last argument, which no parameter of this method controls.
    ''' </summary>
    Public Shared Function LineProductionDetailReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Username As String, ByVal DepartmentID As String, ByVal DepartmentName As String, ByVal Preview As Boolean)

        Dim ds As New dsLineProductionDetailReport
        Dim ta As New dsLineProductionDetailReportTableAdapters.LineProductionDetailReportTableAdapter
        Dim cr As New crptLineProductionDetailReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection

        ds.EnforceConstraints = False

        'setup the connection strings

        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records

        ta.Fill(ds.LineProductionDetailReportDataTable, StartDate, EndDate, DepartmentID, Username, 6)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ' The caption puts DepartmentName before the range: a department named Assembly gives
        ' "Assembly: " followed by the two dates joined by " - ". DepartmentName is only
        ' displayed; the filter uses DepartmentID.
        ftxt.Text = DepartmentName & ": " & StartDate & " - " & EndDate

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If
    End Function

    ''' <summary>
    ''' EmployeeID is a String and follows the two dates in the Fill call, so the rows are limited
    ''' to that ID within the range. The same range is written as the caption.
    ''' </summary>
    Public Shared Function EmployeeFMLADetailReportPrint(ByRef Setup As SetupClass, ByVal ReturnObject As Integer, ByVal EmployeeID As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Preview As Boolean)

        Dim ds As New dsEmployeeFMLADetail
        Dim ta As New dsEmployeeFMLADetailTableAdapters.EmployeeFMLADetailTableAdapter
        Dim cr As New crptEmployeeFMLADetailReport
        Dim ftxt As TextObject
        Dim fsnot As FieldObject
        Dim fastr As AreaSection

        ds.EnforceConstraints = False

        'setup the connection strings
        ta.Connection.ConnectionString = Setup.CS

        'fill the data table with records
        ta.Fill(ds.EmployeeFMLADetailDataTable, StartDate, EndDate, EmployeeID)


        'bind the report to the data table
        cr.SetDataSource(ds)

        'set the header text

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader1")
        ftxt.Text = Setup.Header1

        ftxt = cr.ReportDefinition.ReportObjects("txtHeader2")
        ftxt.Text = Setup.Header2
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader3")
        ftxt.Text = Setup.Header3
        ftxt = cr.ReportDefinition.ReportObjects("txtHeader4")
        ftxt.Text = Setup.Header4

        ftxt = cr.ReportDefinition.ReportObjects("txtDateRange")
        ftxt.Text = StartDate & " - " & EndDate

        If ReturnObject = 0 And Preview = False Then
            'send report to printer
            cr.PrintToPrinter(1, True, 0, 0)
            cr.Close()
            cr.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            cr.Close()
            cr.Dispose()
            Return ds
        ElseIf ReturnObject = 2 Then
            Return cr
        ElseIf ReturnObject = 3 Then
            Dim rptForm As New ReportViewer
            rptForm.CrystalReportViewer1.ReportSource = cr
            Return rptForm
        End If

    End Function

End Class
