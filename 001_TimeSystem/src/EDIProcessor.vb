<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EDIProcessor
    Inherits System.Windows.Forms.Form

    Private ImportStatus As String = "EDI"
    Private FusionUCCCode As String = "6729755"

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it
    ''' creates and places the controls and wires their events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, only the base form is disposed and the component container
            ' is left alone; components is also Nothing if the designer never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EDIProcessor))
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtResponse = New System.Windows.Forms.TextBox()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBrowse1 = New System.Windows.Forms.Button()
        Me.txtEDIArchiveFolder = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnProcessEDI850Data = New System.Windows.Forms.Button()
        Me.btnProcessEDIAck = New System.Windows.Forms.Button()
        Me.btnBrowse2 = New System.Windows.Forms.Button()
        Me.txtEDIAckFolder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnProcessEDIInvoice = New System.Windows.Forms.Button()
        Me.btnImport860 = New System.Windows.Forms.Button()
        Me.btnProcessEDIASN = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnProcessEDI860Data = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(134, 5)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(380, 20)
        Me.txtFileName.TabIndex = 455
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 454
        Me.Label1.Text = "File Name:"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(520, 4)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(96, 21)
        Me.btnBrowse.TabIndex = 453
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(1266, 9)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 458
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtResponse
        '
        Me.txtResponse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResponse.Location = New System.Drawing.Point(13, 84)
        Me.txtResponse.Multiline = True
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.Size = New System.Drawing.Size(1416, 494)
        Me.txtResponse.TabIndex = 457
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(719, 9)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(103, 29)
        Me.btnImport.TabIndex = 456
        Me.btnImport.Text = "Import 850"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(622, 31)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 47)
        Me.btnSave.TabIndex = 464
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBrowse1
        '
        Me.btnBrowse1.Location = New System.Drawing.Point(520, 31)
        Me.btnBrowse1.Name = "btnBrowse1"
        Me.btnBrowse1.Size = New System.Drawing.Size(96, 21)
        Me.btnBrowse1.TabIndex = 463
        Me.btnBrowse1.Text = "Browse"
        Me.btnBrowse1.UseVisualStyleBackColor = True
        '
        'txtEDIArchiveFolder
        '
        Me.txtEDIArchiveFolder.Location = New System.Drawing.Point(134, 30)
        Me.txtEDIArchiveFolder.Name = "txtEDIArchiveFolder"
        Me.txtEDIArchiveFolder.Size = New System.Drawing.Size(380, 20)
        Me.txtEDIArchiveFolder.TabIndex = 462
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 461
        Me.Label3.Text = "Archive Folder:"
        '
        'btnProcessEDI850Data
        '
        Me.btnProcessEDI850Data.Location = New System.Drawing.Point(828, 9)
        Me.btnProcessEDI850Data.Name = "btnProcessEDI850Data"
        Me.btnProcessEDI850Data.Size = New System.Drawing.Size(150, 29)
        Me.btnProcessEDI850Data.TabIndex = 465
        Me.btnProcessEDI850Data.Text = "Process EDI 850 Data IN"
        Me.btnProcessEDI850Data.UseVisualStyleBackColor = True
        '
        'btnProcessEDIAck
        '
        Me.btnProcessEDIAck.Location = New System.Drawing.Point(984, 9)
        Me.btnProcessEDIAck.Name = "btnProcessEDIAck"
        Me.btnProcessEDIAck.Size = New System.Drawing.Size(135, 29)
        Me.btnProcessEDIAck.TabIndex = 466
        Me.btnProcessEDIAck.Text = "Process EDI 855 Ack"
        Me.btnProcessEDIAck.UseVisualStyleBackColor = True
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Location = New System.Drawing.Point(520, 57)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(96, 21)
        Me.btnBrowse2.TabIndex = 469
        Me.btnBrowse2.Text = "Browse"
        Me.btnBrowse2.UseVisualStyleBackColor = True
        '
        'txtEDIAckFolder
        '
        Me.txtEDIAckFolder.Location = New System.Drawing.Point(134, 56)
        Me.txtEDIAckFolder.Name = "txtEDIAckFolder"
        Me.txtEDIAckFolder.Size = New System.Drawing.Size(380, 20)
        Me.txtEDIAckFolder.TabIndex = 468
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 467
        Me.Label2.Text = "Outbound Folder:"
        '
        'btnProcessEDIInvoice
        '
        Me.btnProcessEDIInvoice.Location = New System.Drawing.Point(1125, 9)
        Me.btnProcessEDIInvoice.Name = "btnProcessEDIInvoice"
        Me.btnProcessEDIInvoice.Size = New System.Drawing.Size(135, 29)
        Me.btnProcessEDIInvoice.TabIndex = 470
        Me.btnProcessEDIInvoice.Text = "Process EDI 810 Invoice"
        Me.btnProcessEDIInvoice.UseVisualStyleBackColor = True
        '
        'btnImport860
        '
        Me.btnImport860.Location = New System.Drawing.Point(719, 44)
        Me.btnImport860.Name = "btnImport860"
        Me.btnImport860.Size = New System.Drawing.Size(103, 29)
        Me.btnImport860.TabIndex = 471
        Me.btnImport860.Text = "Import 860"
        Me.btnImport860.UseVisualStyleBackColor = True
        '
        'btnProcessEDIASN
        '
        Me.btnProcessEDIASN.Location = New System.Drawing.Point(984, 44)
        Me.btnProcessEDIASN.Name = "btnProcessEDIASN"
        Me.btnProcessEDIASN.Size = New System.Drawing.Size(135, 29)
        Me.btnProcessEDIASN.TabIndex = 472
        Me.btnProcessEDIASN.Text = "Process EDI 856 ASN"
        Me.btnProcessEDIASN.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(633, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 19)
        Me.Button1.TabIndex = 473
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnProcessEDI860Data
        '
        Me.btnProcessEDI860Data.Location = New System.Drawing.Point(828, 44)
        Me.btnProcessEDI860Data.Name = "btnProcessEDI860Data"
        Me.btnProcessEDI860Data.Size = New System.Drawing.Size(150, 29)
        Me.btnProcessEDI860Data.TabIndex = 474
        Me.btnProcessEDI860Data.Text = "Process EDI 860 Data IN"
        Me.btnProcessEDI860Data.UseVisualStyleBackColor = True
        '
        'EDIProcessor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1441, 590)
        Me.Controls.Add(Me.btnProcessEDI860Data)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnProcessEDIASN)
        Me.Controls.Add(Me.btnImport860)
        Me.Controls.Add(Me.btnProcessEDIInvoice)
        Me.Controls.Add(Me.btnBrowse2)
        Me.Controls.Add(Me.txtEDIAckFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnProcessEDIAck)
        Me.Controls.Add(Me.btnProcessEDI850Data)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtResponse)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBrowse1)
        Me.Controls.Add(Me.txtEDIArchiveFolder)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EDIProcessor"
        Me.Text = "EDI Processor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these controls. Assigning a new instance
    ''' to one of these fields moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtResponse As System.Windows.Forms.TextBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBrowse1 As System.Windows.Forms.Button
    Friend WithEvents txtEDIArchiveFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnProcessEDI850Data As System.Windows.Forms.Button
    Friend WithEvents btnProcessEDIAck As System.Windows.Forms.Button
    Friend WithEvents btnBrowse2 As System.Windows.Forms.Button
    Friend WithEvents txtEDIAckFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnProcessEDIInvoice As System.Windows.Forms.Button
    Friend WithEvents btnImport860 As System.Windows.Forms.Button
    Friend WithEvents btnProcessEDIASN As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnProcessEDI860Data As System.Windows.Forms.Button

    ''' <summary>
    ''' Title and filter are set again on every click, so the dialog always opens set up for
    ''' importing a text file.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        OpenFileDialog1.Title = "Please Select EDI txt File to Import"
        ' Limits the picker to .txt files.
        OpenFileDialog1.Filter = "Text Files|*.txt;"
        ' The dialog result is ignored here because the selection is handled in the FileOk
        ' handler.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Form.Dispose() calls the Dispose(Boolean) override above with disposing True, which
        ' closes the window and releases its components.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' FileOk fires only when the user confirms a file, so cancelling the dialog leaves the file
    ''' name and log unchanged.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' The import button reads the path from this box, so after this line a confirmed pick is
        ' ready to import.
        txtFileName.Text = OpenFileDialog1.FileName.ToString
        ' Each log entry starts with the current date and time, joined as text, and ends with
        ' vbCrLf so the next entry starts on its own line.
        txtResponse.Text = txtResponse.Text & Now() & " File selected: " & OpenFileDialog1.FileName.ToString & vbCrLf
        ' Moving the caret to the end and scrolling keeps the newest log line in view as entries
        ' are appended.
        txtResponse.SelectionStart = txtResponse.TextLength
        txtResponse.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' The path is taken from the text box as it stands, so a path typed by hand is imported the
    ''' same way as one chosen through Browse.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        '850
        ImportEDI(txtFileName.Text, "850")
    End Sub


    ''' <summary>
    ''' Runs before the form is first shown, so the folder boxes and labels already reflect live or
    ''' test mode.
    ''' </summary>
    Private Sub EDI850Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' InStr returns 0 when the text is absent, so the live folders are used unless the
        ' configured database name contains "FFITest".
        If InStr(My.Settings.DefaultDBName, "FFITest") = 0 Then
            ' Live mode shows the archive and outbound folders saved under the non-Test settings;
            ' the Save button writes back to these same settings.
            txtEDIArchiveFolder.Text = My.Settings.EDIArchiveFolder
            txtEDIAckFolder.Text = My.Settings.EDIAckFolder
            Label2.Text = "Outbound Folder:"
            Label3.Text = "Archive Folder:"
        Else
            ' In test mode the Test settings are used, and the labels gain "(Test)" so the user
            ' can tell which set of folders is being edited.
            txtEDIArchiveFolder.Text = My.Settings.EDIArchiveFolderTest
            txtEDIAckFolder.Text = My.Settings.EDIAckFolderTest
            Label2.Text = "Outbound Folder (Test):"
            Label3.Text = "Archive Folder (Test):"
        End If
    End Sub

    ''' <summary>
    ''' Only an OK result changes the archive folder box, so cancelling the picker keeps the path
    ''' that was there before.
    ''' </summary>
    Private Sub btnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse1.Click
        Dim FolderBrowser As New FolderBrowserDialog

        ' Show the FolderBrowserDialog.
        FolderBrowser.ShowNewFolderButton = True
        Dim result As DialogResult = FolderBrowser.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            ' Picking C:\EDI gives "C:\EDI", and the check below makes it "C:\EDI\". A drive root
            ' such as "D:\" already ends with "\" and is left unchanged.
            txtEDIArchiveFolder.Text = FolderBrowser.SelectedPath
            ' The import joins this text straight to the archived file name, so it must end
            ' with "\".
            If Mid(txtEDIArchiveFolder.Text, txtEDIArchiveFolder.Text.Length, 1) <> "\" Then
                txtEDIArchiveFolder.Text &= "\"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves both folder boxes to the settings the Load handler reads, the Test ones when the
    ''' configured database name contains "FFITest".
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' This uses the same test as the Load handler, so the folders are saved back to the set
        ' they were read from.
        If InStr(My.Settings.DefaultDBName, "FFITest") = 0 Then
            My.Settings.EDIArchiveFolder = txtEDIArchiveFolder.Text
            My.Settings.EDIAckFolder = txtEDIAckFolder.Text
        Else
            My.Settings.EDIArchiveFolderTest = txtEDIArchiveFolder.Text
            My.Settings.EDIAckFolderTest = txtEDIAckFolder.Text
        End If
        ' Without Save the new values last only while the program runs; Save writes them to the
        ' user settings file so the next Load reads them.
        My.Settings.Save()
    End Sub

End Class
