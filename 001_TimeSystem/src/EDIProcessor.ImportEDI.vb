Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Media
Imports System.Net.Mail
Imports nsoftware.IBizQB
Imports System.Windows.Forms

Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads one pipe-delimited EDI file line by line and inserts each record into the table named
    ''' by its first field. HDR starts a new order, and later lines attach to the most recent header
    ''' and detail IDs. DocType picks the field layout for HDR and DET lines. The inserts run in one
    ''' transaction, so a failure leaves none of the file's rows and the file where it was.
    ''' </summary>
    Private Sub ImportEDI(ByVal FileName As String, ByVal DocType As String)

        ' There is one command for each EDI table this import writes. Because each keeps its own
        ' parameter set, a branch below never has to clear another record type's values before it
        ' runs.
        Dim cmdEDI_HDR As New SqlCommand
        Dim cmdEDI_ADD As New SqlCommand
        Dim cmdEDI_CON As New SqlCommand
        Dim cmdEDI_HFX As New SqlCommand
        Dim cmdEDI_HTX As New SqlCommand
        ' The header and detail commands are the only two run with ExecuteScalar, because later
        ' lines need the identities they return. The other twelve use ExecuteNonQuery.
        Dim cmdEDI_DET As New SqlCommand
        Dim cmdEDI_DES As New SqlCommand
        Dim cmdEDI_DAD As New SqlCommand
        Dim cmdEDI_SDQ As New SqlCommand
        Dim cmdEDI_RFI As New SqlCommand
        Dim cmdEDI_SLN As New SqlCommand
        Dim cmdEDI_DFX As New SqlCommand
        Dim cmdEDI_DTX As New SqlCommand
        Dim cmdEDI_SUM As New SqlCommand

        ' Counts every line read, including blank, unknown and skipped lines, not just inserted
        ' rows.
        Dim ImportedRecords As Long = 0

        ' The reader is declared outside the Try so the Finally block can dispose it after any
        ' exception. Nothing means the file was never opened.
        Dim objStreamReader As StreamReader = Nothing
        Dim strLine As String
        ' Holds the pipe-split fields of the current line. Index 0 is the record type, and the
        ' meaning of each later index depends on that type.
        Dim LineInfo() As String
        Dim RecordType As String = "Success"
        ' The trimmed record type of the current line, compared in turn against the fourteen type
        ' names in the If chain below.
        Dim RecordValue As String = ""

        ' Zero means no header (or no detail line) has been inserted yet. The ElseIf guards below
        ' use this to skip child records that have no parent.
        Dim EDI_HDR_ID As Long = 0
        ' Set by each DET insert and reset to 0 by each HDR, so it names a detail row of the
        ' current header or none at all.
        Dim EDI_DET_ID As Long = 0
        ' Stays Nothing until BeginTransaction runs. The Catch checks it, so a failure before the
        ' transaction exists, such as a missing file, does not attempt a rollback.
        Dim Transaction As SqlTransaction = Nothing

        ' Stops before any database or file work when no file has been chosen.
        If FileName = "" Then
            ' The empty-name check returns before the Try, so no connection is opened and the
            ' Finally block does not run.
            MsgBox("You must select a File before importing.", MsgBoxStyle.OkOnly, "Cannot Import")
            Exit Sub
        End If

        ' Everything from here to Commit is one unit of work. Any exception goes to the Catch,
        ' which rolls back, and the Finally then releases the reader and the connection.
        Try

            ' The same FileInfo supplies the short name for the archive and later copies and
            ' deletes the file.
            Dim ImportFile As New FileInfo(FileName)

            ' Name has no folder part, so C:\In\PO123.txt gives PO123.txt. Only this short name
            ' goes into the archive file name.
            Dim ImportFileName As String = ImportFile.Name
            ' Reading Length throws FileNotFoundException when the file does not exist. That
            ' happens here, before the connection is opened or any transaction begins.
            Dim ImportFileSize As String = ImportFile.Length

            ' All fourteen commands share the one connection, which is opened once here and closed
            ' in Finally whether or not the import succeeds.
            cmdEDI_HDR.Connection = MDI.DBConn2
            ' Every command is bound to MDI.DBConn2, the connection that OpenDBConnection2 and
            ' CloseDBConnection2 act on below.
            cmdEDI_ADD.Connection = MDI.DBConn2
            cmdEDI_CON.Connection = MDI.DBConn2
            cmdEDI_HFX.Connection = MDI.DBConn2
            cmdEDI_HTX.Connection = MDI.DBConn2
            cmdEDI_DET.Connection = MDI.DBConn2
            cmdEDI_DES.Connection = MDI.DBConn2
            cmdEDI_DAD.Connection = MDI.DBConn2
            cmdEDI_SDQ.Connection = MDI.DBConn2
            cmdEDI_RFI.Connection = MDI.DBConn2
            cmdEDI_SLN.Connection = MDI.DBConn2
            cmdEDI_DFX.Connection = MDI.DBConn2
            cmdEDI_DTX.Connection = MDI.DBConn2
            cmdEDI_SUM.Connection = MDI.DBConn2
            ' The connection has to be open before BeginTransaction, which cannot start a
            ' transaction on a closed connection.
            OpenDBConnection2()
            ' Once this local transaction exists, SqlClient refuses to run a command on this
            ' connection unless that command's Transaction property is set. The loop below sets it
            ' on each command.
            Transaction = MDI.DBConn2.BeginTransaction()
            ' The array literal names all fourteen commands. A command added above but left out of
            ' this list would fail when executed inside the transaction.
            For Each cmdEDI As SqlCommand In {cmdEDI_HDR, cmdEDI_ADD, cmdEDI_CON, cmdEDI_HFX, cmdEDI_HTX, cmdEDI_DET, cmdEDI_DES, cmdEDI_DAD, cmdEDI_SDQ, cmdEDI_RFI, cmdEDI_SLN, cmdEDI_DFX, cmdEDI_DTX, cmdEDI_SUM}
                cmdEDI.Transaction = Transaction
            Next

            ' The trailing SELECT scope_identity() returns the new header's identity through
            ' ExecuteScalar. That value becomes the HDRID of every child row until the next HDR
            ' line.
            cmdEDI_HDR.CommandText = "INSERT INTO EDI_HDR (OrderID, PartnerGroup, PONumber, PODate, POType, VendorNumber, DeptNumber, Division, ShipmentDate, ArrivalDate, CancelDate, ShipmentStyle, FOB, TermsTypeCode, TermsDiscPerc, TermsDiscDueDate, TermsDiscDays, TermsNetDays, TermsDiscAmount, SCACCode, ShipmentSpeed, CarrierAccountNumber, RouteByDate,DocumentType,Completed,ManualControl, EnteredDate, EnteredBy, PocActionType860,PocCreationDate860,PocActionDesc860) VALUES (@OrderID, @PartnerGroup, @PONumber, @PODate, @POType, @VendorNumber, @DeptNumber, @Division, @ShipmentDate, @ArrivalDate, @CancelDate, @ShipmentStyle, @FOB, @TermsTypeCode, @TermsDiscPerc, @TermsDiscDueDate, @TermsDiscDays, @TermsNetDays, @TermsDiscAmount, @SCACCode, @ShipmentSpeed, @CarrierAccountNumber, @RouteByDate,@DocumentType,@Completed,@ManualControl, GETDATE(), @EnteredBy, @PocActionType860,@PocCreationDate860,@PocActionDesc860);SELECT scope_identity();"
            ' Each command's parameters are created once here and reused for every matching line.
            ' A value stays as last assigned until overwritten, so any column a record type does
            ' not set keeps its initial value.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@OrderID", SqlDbType.BigInt)).Value = 0
            ' EnteredBy is captured from MDI.CURRENTUSER once, when the parameters are built. The
            ' entry timestamp comes from GETDATE() on the server, not from a parameter.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            ' Dates, terms and amounts are all bound as text. File values pass through after
            ' trimming, with no parsing or checking on the client side.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PODate", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@POType", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@VendorNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@DeptNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@Division", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@ShipmentDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@ArrivalDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@CancelDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@ShipmentStyle", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@FOB", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsTypeCode", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsDiscPerc", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsDiscDueDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsDiscDays", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsNetDays", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@TermsDiscAmount", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@SCACCode", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@ShipmentSpeed", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@CarrierAccountNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@RouteByDate", SqlDbType.VarChar)).Value = ""
            ' DocType is fixed for the whole call, so every header in one file gets the same
            ' document type.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@DocumentType", SqlDbType.VarChar)).Value = DocType
            ' Headers always start with Completed set to False and OrderID set to 0.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@Completed", SqlDbType.Bit)).Value = False
            ' ManualControl is not assigned from the file anywhere in this method, so each header
            ' is inserted with an empty ManualControl.
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@ManualControl", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PocActionType860", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PocCreationDate860", SqlDbType.VarChar)).Value = ""
            cmdEDI_HDR.Parameters.Add(New SqlParameter("@PocActionDesc860", SqlDbType.VarChar)).Value = ""

            ' The header-level address insert. Its row count is not read, because no later line
            ' needs an ID from it.
            cmdEDI_ADD.CommandText = "INSERT INTO EDI_ADD (HDRID, PartnerGroup, PONumber, Entity, Name, AddressCode, AttentionTo, Address1, Address2, City, State, Zip, Country, ContactName, ContactPhone, ContactFax, ContactEmail, EnteredDate, EnteredBy) VALUES (@HDRID, @PartnerGroup, @PONumber, @Entity, @Name, @AddressCode, @AttentionTo, @Address1, @Address2, @City, @State, @Zip, @Country, @ContactName, @ContactPhone, @ContactFax, @ContactEmail, GETDATE(), @EnteredBy)"
            ' HDRID starts at 0. Because the ADD branch has no header guard, an ADD line before
            ' the first HDR is inserted with HDRID 0.
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Entity", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Name", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@AddressCode", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@AttentionTo", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Address1", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Address2", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@City", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@State", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Zip", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@Country", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@ContactName", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@ContactPhone", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@ContactFax", SqlDbType.VarChar)).Value = ""
            cmdEDI_ADD.Parameters.Add(New SqlParameter("@ContactEmail", SqlDbType.VarChar)).Value = ""

            ' Contact rows tied to the header, each holding an entity code and the name, phone,
            ' fax and email fields.
            cmdEDI_CON.CommandText = "INSERT INTO EDI_CON (HDRID, PartnerGroup, PONumber, Entity, ContactName, ContactPhone, ContactFax, ContactEmail, EnteredDate, EnteredBy) VALUES (@HDRID, @PartnerGroup, @PONumber, @Entity, @ContactName, @ContactPhone, @ContactFax, @ContactEmail, GETDATE(), @EnteredBy)"
            cmdEDI_CON.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_CON.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_CON.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@Entity", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@ContactName", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@ContactPhone", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@ContactFax", SqlDbType.VarChar)).Value = ""
            cmdEDI_CON.Parameters.Add(New SqlParameter("@ContactEmail", SqlDbType.VarChar)).Value = ""

            ' Header-level label and value pairs. The 855 export joins this table on the label
            ' TAG_ID to find a customer tag.
            cmdEDI_HFX.CommandText = "INSERT INTO EDI_HFX (HDRID, PartnerGroup, PONumber, Label, FlexValue, EnteredDate, EnteredBy) VALUES (@HDRID, @PartnerGroup, @PONumber, @Label, @FlexValue, GETDATE(), @EnteredBy)"
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@Label", SqlDbType.VarChar)).Value = ""
            cmdEDI_HFX.Parameters.Add(New SqlParameter("@FlexValue", SqlDbType.VarChar)).Value = ""

            ' Free-text header notes. The 855 export joins rows whose TextValue contains 'Tag
            ' Cust'.
            cmdEDI_HTX.CommandText = "INSERT INTO EDI_HTX (HDRID, PartnerGroup, PONumber, TextValue, EnteredDate, EnteredBy) VALUES (@HDRID, @PartnerGroup, @PONumber, @TextValue, GETDATE(), @EnteredBy)"
            cmdEDI_HTX.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_HTX.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_HTX.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_HTX.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_HTX.Parameters.Add(New SqlParameter("@TextValue", SqlDbType.VarChar)).Value = ""

            ' Like the header insert, this returns the new detail row's identity. DES, DAD, SDQ,
            ' RFI, SLN, DFX and DTX rows use it as their DETID.
            cmdEDI_DET.CommandText = "INSERT INTO EDI_DET (HDRID, PartnerGroup, PONumber, POLineNumber, Qty, Price, ConsumerPartNumber, VendorPartNumber, MfgPartNumber, UPCNumber, ShipmentDate, ArrivalDate, CancelDate, EnteredDate, EnteredBy,PocReasonCode860,PocQty860,PocPrice860,PocReasonDesc860) VALUES (@HDRID, @PartnerGroup, @PONumber, @POLineNumber, @Qty, @Price, @ConsumerPartNumber, @VendorPartNumber, @MfgPartNumber, @UPCNumber, @ShipmentDate, @ArrivalDate, @CancelDate, GETDATE(), @EnteredBy,@PocReasonCode860,@PocQty860,@PocPrice860,@PocReasonDesc860);SELECT scope_identity();"
            cmdEDI_DET.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DET.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@POLineNumber", SqlDbType.VarChar)).Value = ""
            ' Quantity and price are bound as text, so any numeric conversion happens in the
            ' database when the insert runs.
            cmdEDI_DET.Parameters.Add(New SqlParameter("@Qty", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@Price", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@ConsumerPartNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@VendorPartNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@MfgPartNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@UPCNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@ShipmentDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@ArrivalDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@CancelDate", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PocReasonCode860", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PocQty860", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PocPrice860", SqlDbType.VarChar)).Value = ""
            cmdEDI_DET.Parameters.Add(New SqlParameter("@PocReasonDesc860", SqlDbType.VarChar)).Value = ""
            ' The product description for the current detail line. Both HDRID and DETID are
            ' stored, so the row can be reached from either parent.
            cmdEDI_DES.CommandText = "INSERT INTO EDI_DES (HDRID,DETID, PartnerGroup, PONumber, ProductDesc, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @ProductDesc, GETDATE(), @EnteredBy)"
            cmdEDI_DES.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DES.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DES.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_DES.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_DES.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DES.Parameters.Add(New SqlParameter("@ProductDesc", SqlDbType.VarChar)).Value = ""

            ' The detail-level address. The 855 export joins rows with entity SO from this table
            ' to build a customer tag for each line.
            cmdEDI_DAD.CommandText = "INSERT INTO EDI_DAD (HDRID,DETID, PartnerGroup, PONumber, Entity, Name, AddressCode, Address1, Address2, City, State, Zip, ContactName, ContactPhone, ContactFax, ContactEmail, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @Entity, @Name, @AddressCode, @Address1, @Address2, @City, @State, @Zip, @ContactName, @ContactPhone, @ContactFax, @ContactEmail, GETDATE(), @EnteredBy)"
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@Entity", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@Name", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@AddressCode", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@Address1", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@Address2", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@City", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@State", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@Zip", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@ContactName", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@ContactPhone", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@ContactFax", SqlDbType.VarChar)).Value = ""
            cmdEDI_DAD.Parameters.Add(New SqlParameter("@ContactEmail", SqlDbType.VarChar)).Value = ""

            ' Holds exactly ten store and quantity pairs per SDQ line. Any fields past the tenth
            ' pair are ignored.
            cmdEDI_SDQ.CommandText = "INSERT INTO EDI_SDQ (HDRID,DETID, PartnerGroup, PONumber, StoreID01, Qty01, StoreID02, Qty02, StoreID03, Qty03, StoreID04, Qty04, StoreID05, Qty05, StoreID06, Qty06, StoreID07, Qty07, StoreID08, Qty08, StoreID09, Qty09, StoreID10, Qty10, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @StoreID01, @Qty01, @StoreID02, @Qty02, @StoreID03, @Qty03, @StoreID04, @Qty04, @StoreID05, @Qty05, @StoreID06, @Qty06, @StoreID07, @Qty07, @StoreID08, @Qty08, @StoreID09, @Qty09, @StoreID10, @Qty10, GETDATE(), @EnteredBy)"
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            ' All twenty store and quantity values are overwritten on every SDQ line, so no pair
            ' carries over from an earlier SDQ line.
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID01", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty01", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID02", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty02", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID03", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty03", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID04", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty04", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID05", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty05", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID06", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty06", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID07", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty07", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID08", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty08", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID09", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty09", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@StoreID10", SqlDbType.VarChar)).Value = ""
            cmdEDI_SDQ.Parameters.Add(New SqlParameter("@Qty10", SqlDbType.VarChar)).Value = ""

            ' One reference-code row for each RFI line, attached to the current detail.
            cmdEDI_RFI.CommandText = "INSERT INTO EDI_RFI (HDRID,DETID, PartnerGroup, PONumber, RFCode, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @RFCode, GETDATE(), @EnteredBy)"
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_RFI.Parameters.Add(New SqlParameter("@RFCode", SqlDbType.VarChar)).Value = ""

            ' One product-attribute row for each SLN line, attached to the current detail.
            cmdEDI_SLN.CommandText = "INSERT INTO EDI_SLN (HDRID,DETID, PartnerGroup, PONumber, ProductAttributes, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @ProductAttributes, GETDATE(), @EnteredBy)"
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_SLN.Parameters.Add(New SqlParameter("@ProductAttributes", SqlDbType.VarChar)).Value = ""

            ' Detail-level label and value pairs, stored with the PO line number given on the DFX
            ' line itself.
            cmdEDI_DFX.CommandText = "INSERT INTO EDI_DFX (HDRID,DETID, PartnerGroup, PONumber, POLineNumber, Label, FlexValue, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @POLineNumber, @Label, @FlexValue, GETDATE(), @EnteredBy)"
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@POLineNumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@Label", SqlDbType.VarChar)).Value = ""
            cmdEDI_DFX.Parameters.Add(New SqlParameter("@FlexValue", SqlDbType.VarChar)).Value = ""

            ' One free-text row for each DTX line, attached to the current detail.
            cmdEDI_DTX.CommandText = "INSERT INTO EDI_DTX (HDRID,DETID, PartnerGroup, PONumber, TextValue, EnteredDate, EnteredBy) VALUES (@HDRID,@DETID, @PartnerGroup, @PONumber, @TextValue, GETDATE(), @EnteredBy)"
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@DETID", SqlDbType.BigInt)).Value = 0
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_DTX.Parameters.Add(New SqlParameter("@TextValue", SqlDbType.VarChar)).Value = ""

            ' Stores the totals exactly as the file gives them. Nothing here compares them with
            ' the DET rows actually inserted.
            cmdEDI_SUM.CommandText = "INSERT INTO EDI_SUM (HDRID, PartnerGroup, PONumber, TotalLines,TotalQty,TotalPrice, EnteredDate, EnteredBy) VALUES (@HDRID, @PartnerGroup, @PONumber, @TotalLines,@TotalQty,@TotalPrice, GETDATE(), @EnteredBy)"
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@HDRID", SqlDbType.BigInt)).Value = 0
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@EnteredBy", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@PartnerGroup", SqlDbType.VarChar)).Value = ""
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@PONumber", SqlDbType.VarChar)).Value = ""
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@TotalLines", SqlDbType.VarChar)).Value = ""
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@TotalQty", SqlDbType.VarChar)).Value = ""
            ' Reading starts only after all fourteen commands are built, so an error during setup
            ' leaves nothing inserted.
            cmdEDI_SUM.Parameters.Add(New SqlParameter("@TotalPrice", SqlDbType.VarChar)).Value = ""


            ImportedRecords = 0

            ' Empty or unrecognised record types fall through every branch and are only counted.
            objStreamReader = New StreamReader(FileName)
            ' EndOfStream is checked before each ReadLine. An empty file therefore reads no lines,
            ' yet it still reaches the archive step and Commit.
            Do While objStreamReader.EndOfStream = False
                strLine = objStreamReader.ReadLine()
                ' A line with fewer fields than its branch indexes throws
                ' IndexOutOfRangeException. The Catch then ends the whole import, and the file is
                ' not archived.
                LineInfo = strLine.Split("|")
                ' A blank line splits into a single empty field, so it matches no record type.
                RecordValue = Trim(LineInfo(0))

                ' For 850 files an HDR line needs at least 23 fields (indexes 0 to 22). For 860
                ' files it needs at least 25 (indexes 0 to 24).
                If RecordValue = "HDR" Then
                    'cmdEDI_HDR
                    cmdEDI_HDR.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    ' Every record type reads the partner group from index 1 and the PO number
                    ' from index 2. Only the fields from index 3 onward differ by type.
                    cmdEDI_HDR.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_HDR.Parameters("@PODate").Value = Trim(LineInfo(3))
                    cmdEDI_HDR.Parameters("@POType").Value = Trim(LineInfo(4))
                    cmdEDI_HDR.Parameters("@VendorNumber").Value = Trim(LineInfo(5))
                    cmdEDI_HDR.Parameters("@DeptNumber").Value = Trim(LineInfo(6))
                    cmdEDI_HDR.Parameters("@Division").Value = Trim(LineInfo(7))
                    cmdEDI_HDR.Parameters("@ShipmentDate").Value = Trim(LineInfo(8))
                    cmdEDI_HDR.Parameters("@ArrivalDate").Value = Trim(LineInfo(9))
                    cmdEDI_HDR.Parameters("@CancelDate").Value = Trim(LineInfo(10))
                    cmdEDI_HDR.Parameters("@ShipmentStyle").Value = Trim(LineInfo(11))
                    cmdEDI_HDR.Parameters("@FOB").Value = Trim(LineInfo(12))
                    cmdEDI_HDR.Parameters("@TermsTypeCode").Value = Trim(LineInfo(13))
                    cmdEDI_HDR.Parameters("@TermsDiscPerc").Value = Trim(LineInfo(14))
                    cmdEDI_HDR.Parameters("@TermsDiscDueDate").Value = Trim(LineInfo(15))
                    cmdEDI_HDR.Parameters("@TermsDiscDays").Value = Trim(LineInfo(16))
                    cmdEDI_HDR.Parameters("@TermsNetDays").Value = Trim(LineInfo(17))
                    cmdEDI_HDR.Parameters("@TermsDiscAmount").Value = Trim(LineInfo(18))
                    cmdEDI_HDR.Parameters("@SCACCode").Value = Trim(LineInfo(19))
                    cmdEDI_HDR.Parameters("@ShipmentSpeed").Value = Trim(LineInfo(20))
                    ' Index 21 is the last field both header layouts share. From index 22 the
                    ' meaning depends on DocType.
                    cmdEDI_HDR.Parameters("@CarrierAccountNumber").Value = Trim(LineInfo(21))
                    ' For 850 the three Poc…860 columns are never assigned and stay empty. For 860
                    ' RouteByDate stays empty. Any other DocType leaves all four empty.
                    If DocType = "850" Then
                        ' An 850 HDR line with only 22 fields (indexes 0 to 21) fails here. All
                        ' earlier parameters are already assigned by then, but the insert has not
                        ' run.
                        cmdEDI_HDR.Parameters("@RouteByDate").Value = Trim(LineInfo(22))
                    ElseIf DocType = "860" Then
                        ' Index 22 holds the route-by date in an 850 header but the change action
                        ' type in an 860 header. Indexes 23 and 24 exist only in the 860 layout.
                        cmdEDI_HDR.Parameters("@PocActionType860").Value = Trim(LineInfo(22))
                        cmdEDI_HDR.Parameters("@PocCreationDate860").Value = Trim(LineInfo(23))
                        cmdEDI_HDR.Parameters("@PocActionDesc860").Value = Trim(LineInfo(24))
                    End If


                    ' scope_identity() comes back as a decimal, which CLng turns into the Long ID
                    ' used for the child rows.
                    EDI_HDR_ID = CLng(cmdEDI_HDR.ExecuteScalar)
                    ' Resetting the detail ID here makes detail-level records that appear before
                    ' this order's first DET be skipped. Otherwise they would attach to the
                    ' previous order's last line.
                    EDI_DET_ID = 0

                    ' Fields 2, 3 and 8 are the PO number, PO date and ship date. The same three
                    ' values go to the log and the on-screen response.
                    EDI.LogEDI(FileName, DocType & " EDI Record Created: " & EDI_HDR_ID & " PO Number: " & Trim(LineInfo(2)) & " PO Date: " & Trim(LineInfo(3)) & " Ship Date: " & Trim(LineInfo(8)), "")
                    ' The log entry and these screen lines are written before Commit. After a
                    ' later failure and rollback they still show headers that were not kept.
                    ' txtResponse is not cleared in this method, so text builds up across headers
                    ' and across calls.
                    txtResponse.Text = txtResponse.Text & "PO Number: " & Trim(LineInfo(2)) & vbNewLine
                    txtResponse.Text = txtResponse.Text & "PO Date: " & Trim(LineInfo(3)) & vbNewLine
                    txtResponse.Text = txtResponse.Text & "Ship Date: " & Trim(LineInfo(8)) & vbNewLine

                ElseIf RecordValue = "ADD" Then

                    ' ADD takes whatever header ID is current and has no header guard, unlike the
                    ' other record types.
                    cmdEDI_ADD.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_ADD.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_ADD.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' Index 3 is the entity code. The 855 export reads rows from this table with
                    ' entity SHIPTO for the ship-to address and RQ for a customer tag.
                    cmdEDI_ADD.Parameters("@Entity").Value = Trim(LineInfo(3))
                    cmdEDI_ADD.Parameters("@Name").Value = Trim(LineInfo(4))
                    cmdEDI_ADD.Parameters("@AddressCode").Value = Trim(LineInfo(5))
                    cmdEDI_ADD.Parameters("@AttentionTo").Value = Trim(LineInfo(6))
                    ' Address1 is at index 7 because AttentionTo takes index 6. An ADD line
                    ' therefore needs at least 17 fields (indexes 0 to 16).
                    cmdEDI_ADD.Parameters("@Address1").Value = Trim(LineInfo(7))
                    cmdEDI_ADD.Parameters("@Address2").Value = Trim(LineInfo(8))
                    cmdEDI_ADD.Parameters("@City").Value = Trim(LineInfo(9))
                    cmdEDI_ADD.Parameters("@State").Value = Trim(LineInfo(10))
                    cmdEDI_ADD.Parameters("@Zip").Value = Trim(LineInfo(11))
                    ' Country sits at index 12. DAD lines have no such field.
                    cmdEDI_ADD.Parameters("@Country").Value = Trim(LineInfo(12))
                    cmdEDI_ADD.Parameters("@ContactName").Value = Trim(LineInfo(13))
                    cmdEDI_ADD.Parameters("@ContactPhone").Value = Trim(LineInfo(14))
                    cmdEDI_ADD.Parameters("@ContactFax").Value = Trim(LineInfo(15))
                    cmdEDI_ADD.Parameters("@ContactEmail").Value = Trim(LineInfo(16))

                    cmdEDI_ADD.ExecuteNonQuery()

                ElseIf RecordValue = "CON" And EDI_HDR_ID <> 0 Then

                    ' Only reached once a header exists. CON lines before the first HDR are
                    ' skipped silently.
                    cmdEDI_CON.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' A CON line needs at least 8 fields (indexes 0 to 7). Index 3 is the entity
                    ' and 4 to 7 are the contact details.
                    cmdEDI_CON.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_CON.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_CON.Parameters("@Entity").Value = Trim(LineInfo(3))
                    cmdEDI_CON.Parameters("@ContactName").Value = Trim(LineInfo(4))
                    cmdEDI_CON.Parameters("@ContactPhone").Value = Trim(LineInfo(5))
                    cmdEDI_CON.Parameters("@ContactFax").Value = Trim(LineInfo(6))
                    cmdEDI_CON.Parameters("@ContactEmail").Value = Trim(LineInfo(7))

                    cmdEDI_CON.ExecuteNonQuery()

                ElseIf RecordValue = "HFX" And EDI_HDR_ID <> 0 Then

                    ' Only reached once a header exists. HFX lines before the first HDR are
                    ' skipped.
                    cmdEDI_HFX.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' An HFX line needs at least 5 fields. Index 3 is the label and index 4 the
                    ' value.
                    cmdEDI_HFX.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_HFX.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_HFX.Parameters("@Label").Value = Trim(LineInfo(3))
                    cmdEDI_HFX.Parameters("@FlexValue").Value = Trim(LineInfo(4))

                    cmdEDI_HFX.ExecuteNonQuery()

                ElseIf RecordValue = "HTX" And EDI_HDR_ID <> 0 Then

                    ' Only reached once a header exists. HTX lines before the first HDR are
                    ' skipped.
                    cmdEDI_HTX.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' An HTX line needs at least 4 fields, and the whole note is taken from index
                    ' 3.
                    cmdEDI_HTX.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_HTX.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_HTX.Parameters("@TextValue").Value = Trim(LineInfo(3))

                    cmdEDI_HTX.ExecuteNonQuery()

                ElseIf RecordValue = "DET" And EDI_HDR_ID <> 0 Then

                    ' A DET line needs at least 13 fields. For 860 files it needs at least 17,
                    ' because of the four change fields read below.
                    cmdEDI_DET.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_DET.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_DET.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' The PO line number is stored as text exactly as given. It is not checked
                    ' against other DET lines, so a repeated number creates a second row.
                    cmdEDI_DET.Parameters("@POLineNumber").Value = Trim(LineInfo(3))
                    cmdEDI_DET.Parameters("@Qty").Value = Trim(LineInfo(4))
                    cmdEDI_DET.Parameters("@Price").Value = Trim(LineInfo(5))
                    cmdEDI_DET.Parameters("@ConsumerPartNumber").Value = Trim(LineInfo(6))
                    cmdEDI_DET.Parameters("@VendorPartNumber").Value = Trim(LineInfo(7))
                    cmdEDI_DET.Parameters("@MfgPartNumber").Value = Trim(LineInfo(8))
                    cmdEDI_DET.Parameters("@UPCNumber").Value = Trim(LineInfo(9))
                    ' Indexes 10 to 12 are the line-level ship, arrival and cancel dates. They are
                    ' stored apart from the header dates at indexes 8 to 10 of the HDR line.
                    cmdEDI_DET.Parameters("@ShipmentDate").Value = Trim(LineInfo(10))
                    cmdEDI_DET.Parameters("@ArrivalDate").Value = Trim(LineInfo(11))
                    cmdEDI_DET.Parameters("@CancelDate").Value = Trim(LineInfo(12))
                    ' For 850 files the four Poc…860 detail columns are never assigned and stay
                    ' empty.
                    If DocType = "860" Then
                        ' In 860 files, indexes 13 to 16 carry the change reason code, quantity,
                        ' price and description. An 850 DET line with only 13 fields never reaches
                        ' these reads.
                        cmdEDI_DET.Parameters("@PocReasonCode860").Value = Trim(LineInfo(13))
                        cmdEDI_DET.Parameters("@PocQty860").Value = Trim(LineInfo(14))
                        cmdEDI_DET.Parameters("@PocPrice860").Value = Trim(LineInfo(15))
                        cmdEDI_DET.Parameters("@PocReasonDesc860").Value = Trim(LineInfo(16))
                    End If

                    ' From here on, detail-level records attach to this line until the next DET or
                    ' HDR.
                    EDI_DET_ID = CLng(cmdEDI_DET.ExecuteScalar)

                ElseIf RecordValue = "DES" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' DES through DTX need both a current header and a current detail line. Each
                    ' one attaches to the most recent DET of the current order.
                    cmdEDI_DES.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_DES.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_DES.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_DES.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_DES.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' A DES line needs at least 4 fields, and the whole description is taken from
                    ' index 3.
                    cmdEDI_DES.Parameters("@ProductDesc").Value = Trim(LineInfo(3))

                    cmdEDI_DES.ExecuteNonQuery()


                ElseIf RecordValue = "DAD" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' Same field order as a header ADD, but without AttentionTo and Country, so
                    ' the indexes shift by one from City onward.
                    cmdEDI_DAD.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_DAD.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_DAD.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_DAD.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_DAD.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_DAD.Parameters("@Entity").Value = Trim(LineInfo(3))
                    cmdEDI_DAD.Parameters("@Name").Value = Trim(LineInfo(4))
                    cmdEDI_DAD.Parameters("@AddressCode").Value = Trim(LineInfo(5))
                    ' Address1 is at index 6 here, one position earlier than in an ADD line,
                    ' because DAD has no AttentionTo field.
                    cmdEDI_DAD.Parameters("@Address1").Value = Trim(LineInfo(6))
                    cmdEDI_DAD.Parameters("@Address2").Value = Trim(LineInfo(7))
                    cmdEDI_DAD.Parameters("@City").Value = Trim(LineInfo(8))
                    cmdEDI_DAD.Parameters("@State").Value = Trim(LineInfo(9))
                    cmdEDI_DAD.Parameters("@Zip").Value = Trim(LineInfo(10))
                    ' The contact details occupy indexes 11 to 14, so a DAD line needs at least 15
                    ' fields.
                    cmdEDI_DAD.Parameters("@ContactName").Value = Trim(LineInfo(11))
                    cmdEDI_DAD.Parameters("@ContactPhone").Value = Trim(LineInfo(12))
                    cmdEDI_DAD.Parameters("@ContactFax").Value = Trim(LineInfo(13))
                    cmdEDI_DAD.Parameters("@ContactEmail").Value = Trim(LineInfo(14))

                    cmdEDI_DAD.ExecuteNonQuery()

                ElseIf RecordValue = "SDQ" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' Field layout is StoreIDnn at index 2n+1 and Qtynn at index 2n+2. For
                    ' example, pair 05 is read from fields 11 and 12, and pair 10 from fields 21
                    ' and 22, so the line needs 23 fields.
                    cmdEDI_SDQ.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_SDQ.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_SDQ.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_SDQ.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_SDQ.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_SDQ.Parameters("@StoreID01").Value = Trim(LineInfo(3))
                    cmdEDI_SDQ.Parameters("@Qty01").Value = Trim(LineInfo(4))
                    cmdEDI_SDQ.Parameters("@StoreID02").Value = Trim(LineInfo(5))
                    cmdEDI_SDQ.Parameters("@Qty02").Value = Trim(LineInfo(6))
                    cmdEDI_SDQ.Parameters("@StoreID03").Value = Trim(LineInfo(7))
                    cmdEDI_SDQ.Parameters("@Qty03").Value = Trim(LineInfo(8))
                    cmdEDI_SDQ.Parameters("@StoreID04").Value = Trim(LineInfo(9))
                    cmdEDI_SDQ.Parameters("@Qty04").Value = Trim(LineInfo(10))
                    cmdEDI_SDQ.Parameters("@StoreID05").Value = Trim(LineInfo(11))
                    cmdEDI_SDQ.Parameters("@Qty05").Value = Trim(LineInfo(12))
                    cmdEDI_SDQ.Parameters("@StoreID06").Value = Trim(LineInfo(13))
                    cmdEDI_SDQ.Parameters("@Qty06").Value = Trim(LineInfo(14))
                    cmdEDI_SDQ.Parameters("@StoreID07").Value = Trim(LineInfo(15))
                    cmdEDI_SDQ.Parameters("@Qty07").Value = Trim(LineInfo(16))
                    cmdEDI_SDQ.Parameters("@StoreID08").Value = Trim(LineInfo(17))
                    cmdEDI_SDQ.Parameters("@Qty08").Value = Trim(LineInfo(18))
                    cmdEDI_SDQ.Parameters("@StoreID09").Value = Trim(LineInfo(19))
                    cmdEDI_SDQ.Parameters("@Qty09").Value = Trim(LineInfo(20))
                    cmdEDI_SDQ.Parameters("@StoreID10").Value = Trim(LineInfo(21))
                    cmdEDI_SDQ.Parameters("@Qty10").Value = Trim(LineInfo(22))

                    ' One SDQ line makes one row. A detail line with more than ten stores needs
                    ' several SDQ lines, each stored as its own row under the same DETID.
                    cmdEDI_SDQ.ExecuteNonQuery()


                ElseIf RecordValue = "RFI" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' Needs at least 4 fields; RFCode is field 3.
                    cmdEDI_RFI.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_RFI.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_RFI.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_RFI.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_RFI.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' RFI takes only index 3. Any extra fields on the line are ignored.
                    cmdEDI_RFI.Parameters("@RFCode").Value = Trim(LineInfo(3))


                    cmdEDI_RFI.ExecuteNonQuery()

                ElseIf RecordValue = "SLN" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' Needs at least 4 fields; ProductAttributes is field 3.
                    cmdEDI_SLN.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' Like every detail-level record, SLN attaches to the last DET read. An SLN
                    ' placed ahead of its DET would be stored under the previous line of the same
                    ' order.
                    cmdEDI_SLN.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_SLN.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_SLN.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_SLN.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_SLN.Parameters("@ProductAttributes").Value = Trim(LineInfo(3))

                    cmdEDI_SLN.ExecuteNonQuery()

                ElseIf RecordValue = "DFX" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' A DFX line needs at least 6 fields. Indexes 4 and 5 are the label and the
                    ' value.
                    cmdEDI_DFX.Parameters("@HDRID").Value = EDI_HDR_ID
                    cmdEDI_DFX.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_DFX.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_DFX.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_DFX.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' The line number is taken from the DFX line itself, not from the preceding
                    ' DET. The two can differ while DETID still links the row to the current
                    ' detail.
                    cmdEDI_DFX.Parameters("@POLineNumber").Value = Trim(LineInfo(3))
                    cmdEDI_DFX.Parameters("@Label").Value = Trim(LineInfo(4))
                    cmdEDI_DFX.Parameters("@FlexValue").Value = Trim(LineInfo(5))

                    cmdEDI_DFX.ExecuteNonQuery()

                ElseIf RecordValue = "DTX" And EDI_HDR_ID <> 0 And EDI_DET_ID <> 0 Then

                    ' Needs at least 4 fields; TextValue is field 3.
                    cmdEDI_DTX.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' The DTX text attaches to the last DET read in the current order.
                    cmdEDI_DTX.Parameters("@DETID").Value = EDI_DET_ID
                    cmdEDI_DTX.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_DTX.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_DTX.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    cmdEDI_DTX.Parameters("@TextValue").Value = Trim(LineInfo(3))

                    cmdEDI_DTX.ExecuteNonQuery()

                ElseIf RecordValue = "SUM" And EDI_HDR_ID <> 0 Then

                    ' SUM needs only a header, so it is stored even for an order with no DET
                    ' lines.
                    cmdEDI_SUM.Parameters("@HDRID").Value = EDI_HDR_ID
                    ' SUM does not change EDI_HDR_ID or EDI_DET_ID, so lines after it still attach
                    ' to the same header and detail until the next HDR or DET.
                    cmdEDI_SUM.Parameters("@EnteredBy").Value = MDI.CURRENTUSER
                    cmdEDI_SUM.Parameters("@PartnerGroup").Value = Trim(LineInfo(1))
                    cmdEDI_SUM.Parameters("@PONumber").Value = Trim(LineInfo(2))
                    ' For example, SUM|P|PO1|2|5|52.50 stores TotalLines 2, TotalQty 5 and
                    ' TotalPrice 52.50, all as text.
                    cmdEDI_SUM.Parameters("@TotalLines").Value = Trim(LineInfo(3))
                    cmdEDI_SUM.Parameters("@TotalQty").Value = Trim(LineInfo(4))
                    cmdEDI_SUM.Parameters("@TotalPrice").Value = Trim(LineInfo(5))

                    cmdEDI_SUM.ExecuteNonQuery()

                End If

                ' Incremented once per line regardless of which branch ran, if any.
                ImportedRecords = ImportedRecords + 1
            Loop
            ' The reader must be released before CopyTo and Delete, because Delete cannot remove a
            ' file that is still open.
            objStreamReader.Dispose()

            ' If the archive folder does not exist, the file is neither copied nor deleted and
            ' stays where it was.
            If Directory.Exists(txtEDIArchiveFolder.Text) = True Then
                ' Path.Combine adds a path separator between the folder and the name when needed.
                ' Replace strips every ".txt" from the name, and ".txt" is always added
                ' back. The date and time parts are not zero-padded: PO123.txt imported at 9:07:04
                ' becomes PO123_<year>-<month>-<day>_9-7-4.txt. Now is read once, so all parts
                ' come from the same moment. If that name is already taken, a counter is appended
                ' so the earlier archive copy is kept.
                Dim ArchiveTime As DateTime = Now
                Dim ArchiveName As String = Path.Combine(txtEDIArchiveFolder.Text, Replace(ImportFileName, ".txt", "") & "_" & ArchiveTime.Year & "-" & ArchiveTime.Month & "-" & ArchiveTime.Day & "_" & ArchiveTime.Hour & "-" & ArchiveTime.Minute & "-" & ArchiveTime.Second)
                Dim ArchivePath As String = ArchiveName & ".txt"
                ' For example, if the timestamped name already exists, the loop tries the same
                ' name with _1, then _2, and so on until it finds a free name.
                Dim ArchiveCopy As Integer = 0
                Do While File.Exists(ArchivePath)
                    ArchiveCopy = ArchiveCopy + 1
                    ArchivePath = ArchiveName & "_" & ArchiveCopy & ".txt"
                Loop
                ' False makes CopyTo throw instead of overwriting, and the loop above has already
                ' picked a name that did not exist.
                ImportFile.CopyTo(ArchivePath, False)
                ' The delete runs only after the copy returns. A failed copy jumps to the Catch
                ' and leaves the original file in place.
                ImportFile.Delete()
            End If
            ' Commit runs after the move, so a failed copy or delete also rolls back every insert.
            ' Because the delete happens first, a failure in Commit itself leaves the file already
            ' archived and removed from its original folder.
            Transaction.Commit()
        Catch ex As Exception
            ' Rows inserted before the failure are rolled back, and the full exception text is
            ' shown. The reader is disposed in Finally.
            If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then Transaction.Rollback()
            MessageBox.Show(ex.ToString)
        Finally
            ' The reader may already have been disposed after the loop, and disposing a
            ' StreamReader a second time has no further effect.
            If objStreamReader IsNot Nothing Then
                objStreamReader.Dispose()
            End If
            ' Runs on success and on failure, so the shared connection is always closed after an
            ' import attempt.
            CloseDBConnection2()
        End Try

    End Sub

End Class
