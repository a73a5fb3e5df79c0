<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkstationSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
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
        Dim NameLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkstationSetup))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtWorkstationName = New System.Windows.Forms.TextBox()
        Me.chkClockInOutStation = New System.Windows.Forms.CheckBox()
        Me.btnBrowse1 = New System.Windows.Forms.Button()
        Me.txtCyrocExportFolder = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbLabelPrinterShipping = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbLabelPrinterSerial = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        NameLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        NameLabel.AutoSize = True
        NameLabel.Location = New System.Drawing.Point(23, 10)
        NameLabel.Name = "NameLabel"
        NameLabel.Size = New System.Drawing.Size(98, 13)
        NameLabel.TabIndex = 118
        NameLabel.Text = "Workstation Name:"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(535, 183)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(105, 25)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(424, 183)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 25)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtWorkstationName
        '
        Me.txtWorkstationName.Location = New System.Drawing.Point(127, 7)
        Me.txtWorkstationName.Name = "txtWorkstationName"
        Me.txtWorkstationName.Size = New System.Drawing.Size(247, 20)
        Me.txtWorkstationName.TabIndex = 0
        '
        'chkClockInOutStation
        '
        Me.chkClockInOutStation.AutoSize = True
        Me.chkClockInOutStation.Location = New System.Drawing.Point(26, 68)
        Me.chkClockInOutStation.Name = "chkClockInOutStation"
        Me.chkClockInOutStation.Size = New System.Drawing.Size(123, 17)
        Me.chkClockInOutStation.TabIndex = 119
        Me.chkClockInOutStation.Text = "Clock In/Out Station"
        Me.chkClockInOutStation.UseVisualStyleBackColor = True
        '
        'btnBrowse1
        '
        Me.btnBrowse1.Location = New System.Drawing.Point(540, 34)
        Me.btnBrowse1.Name = "btnBrowse1"
        Me.btnBrowse1.Size = New System.Drawing.Size(96, 21)
        Me.btnBrowse1.TabIndex = 454
        Me.btnBrowse1.Text = "Browse"
        Me.btnBrowse1.UseVisualStyleBackColor = True
        '
        'txtCyrocExportFolder
        '
        Me.txtCyrocExportFolder.Location = New System.Drawing.Point(127, 33)
        Me.txtCyrocExportFolder.Name = "txtCyrocExportFolder"
        Me.txtCyrocExportFolder.Size = New System.Drawing.Size(407, 20)
        Me.txtCyrocExportFolder.TabIndex = 453
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 452
        Me.Label3.Text = "Cyroc Export Folder:"
        '
        'cmbLabelPrinterShipping
        '
        Me.cmbLabelPrinterShipping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabelPrinterShipping.FormattingEnabled = True
        Me.cmbLabelPrinterShipping.Location = New System.Drawing.Point(127, 101)
        Me.cmbLabelPrinterShipping.Name = "cmbLabelPrinterShipping"
        Me.cmbLabelPrinterShipping.Size = New System.Drawing.Size(354, 21)
        Me.cmbLabelPrinterShipping.TabIndex = 480
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 479
        Me.Label1.Text = "Shipping Label Printer:"
        '
        'cmbLabelPrinterSerial
        '
        Me.cmbLabelPrinterSerial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabelPrinterSerial.FormattingEnabled = True
        Me.cmbLabelPrinterSerial.Location = New System.Drawing.Point(127, 128)
        Me.cmbLabelPrinterSerial.Name = "cmbLabelPrinterSerial"
        Me.cmbLabelPrinterSerial.Size = New System.Drawing.Size(354, 21)
        Me.cmbLabelPrinterSerial.TabIndex = 482
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 481
        Me.Label2.Text = "Serial Label Printer:"
        '
        'WorkstationSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 220)
        Me.Controls.Add(Me.cmbLabelPrinterSerial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbLabelPrinterShipping)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse1)
        Me.Controls.Add(Me.txtCyrocExportFolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkClockInOutStation)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(Me.txtWorkstationName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "WorkstationSetup"
        Me.Text = "Workstation Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtWorkstationName As System.Windows.Forms.TextBox
    Friend WithEvents chkClockInOutStation As System.Windows.Forms.CheckBox
    Friend WithEvents btnBrowse1 As System.Windows.Forms.Button
    Friend WithEvents txtCyrocExportFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLabelPrinterShipping As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbLabelPrinterSerial As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
