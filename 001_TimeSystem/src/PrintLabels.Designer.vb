<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintLabels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintLabels))
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtOrderID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLoadID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbLabelPrinterShipping = New System.Windows.Forms.ComboBox()
        Me.cmbLabelPrinterSerial = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDeleteLabels = New System.Windows.Forms.Button()
        Me.dgLabels = New System.Windows.Forms.DataGridView()
        Me.btnReprintSerialLabels = New System.Windows.Forms.Button()
        Me.chkShippingLabels = New System.Windows.Forms.CheckBox()
        Me.chkSerialLabels = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(209, 19)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(121, 29)
        Me.btnPrint.TabIndex = 472
        Me.btnPrint.Text = "Print Labels"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(743, 491)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 471
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtOrderID
        '
        Me.txtOrderID.Location = New System.Drawing.Point(68, 13)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Size = New System.Drawing.Size(120, 20)
        Me.txtOrderID.TabIndex = 474
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 473
        Me.Label1.Text = "Order ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLoadID
        '
        Me.txtLoadID.Location = New System.Drawing.Point(68, 39)
        Me.txtLoadID.Name = "txtLoadID"
        Me.txtLoadID.Size = New System.Drawing.Size(120, 20)
        Me.txtLoadID.TabIndex = 476
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 475
        Me.Label2.Text = "Load ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLabelPrinterShipping
        '
        Me.cmbLabelPrinterShipping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabelPrinterShipping.FormattingEnabled = True
        Me.cmbLabelPrinterShipping.Location = New System.Drawing.Point(495, 13)
        Me.cmbLabelPrinterShipping.Name = "cmbLabelPrinterShipping"
        Me.cmbLabelPrinterShipping.Size = New System.Drawing.Size(354, 21)
        Me.cmbLabelPrinterShipping.TabIndex = 478
        '
        'cmbLabelPrinterSerial
        '
        Me.cmbLabelPrinterSerial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabelPrinterSerial.FormattingEnabled = True
        Me.cmbLabelPrinterSerial.Location = New System.Drawing.Point(495, 40)
        Me.cmbLabelPrinterSerial.Name = "cmbLabelPrinterSerial"
        Me.cmbLabelPrinterSerial.Size = New System.Drawing.Size(354, 21)
        Me.cmbLabelPrinterSerial.TabIndex = 480
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnDeleteLabels)
        Me.GroupBox1.Controls.Add(Me.dgLabels)
        Me.GroupBox1.Controls.Add(Me.btnReprintSerialLabels)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(834, 407)
        Me.GroupBox1.TabIndex = 481
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Existing Serial Labels"
        '
        'btnDeleteLabels
        '
        Me.btnDeleteLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteLabels.Location = New System.Drawing.Point(563, 372)
        Me.btnDeleteLabels.Name = "btnDeleteLabels"
        Me.btnDeleteLabels.Size = New System.Drawing.Size(138, 29)
        Me.btnDeleteLabels.TabIndex = 476
        Me.btnDeleteLabels.Text = "Delete Serial Labels"
        Me.btnDeleteLabels.UseVisualStyleBackColor = True
        '
        'dgLabels
        '
        Me.dgLabels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgLabels.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLabels.Location = New System.Drawing.Point(6, 19)
        Me.dgLabels.Name = "dgLabels"
        Me.dgLabels.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgLabels.Size = New System.Drawing.Size(822, 347)
        Me.dgLabels.TabIndex = 474
        '
        'btnReprintSerialLabels
        '
        Me.btnReprintSerialLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReprintSerialLabels.Location = New System.Drawing.Point(707, 372)
        Me.btnReprintSerialLabels.Name = "btnReprintSerialLabels"
        Me.btnReprintSerialLabels.Size = New System.Drawing.Size(121, 29)
        Me.btnReprintSerialLabels.TabIndex = 473
        Me.btnReprintSerialLabels.Text = "RePrint Serial Labels"
        Me.btnReprintSerialLabels.UseVisualStyleBackColor = True
        '
        'chkShippingLabels
        '
        Me.chkShippingLabels.AutoSize = True
        Me.chkShippingLabels.Location = New System.Drawing.Point(385, 15)
        Me.chkShippingLabels.Name = "chkShippingLabels"
        Me.chkShippingLabels.Size = New System.Drawing.Size(104, 17)
        Me.chkShippingLabels.TabIndex = 482
        Me.chkShippingLabels.Text = "Shipping Labels:"
        Me.chkShippingLabels.UseVisualStyleBackColor = True
        '
        'chkSerialLabels
        '
        Me.chkSerialLabels.AutoSize = True
        Me.chkSerialLabels.Location = New System.Drawing.Point(385, 42)
        Me.chkSerialLabels.Name = "chkSerialLabels"
        Me.chkSerialLabels.Size = New System.Drawing.Size(89, 17)
        Me.chkSerialLabels.TabIndex = 483
        Me.chkSerialLabels.Text = "Serial Labels:"
        Me.chkSerialLabels.UseVisualStyleBackColor = True
        '
        'PrintLabels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 532)
        Me.Controls.Add(Me.chkSerialLabels)
        Me.Controls.Add(Me.chkShippingLabels)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbLabelPrinterSerial)
        Me.Controls.Add(Me.cmbLabelPrinterShipping)
        Me.Controls.Add(Me.txtLoadID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOrderID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintLabels"
        Me.Text = "Print Shipping & Serial Labels"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtOrderID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLoadID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLabelPrinterShipping As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLabelPrinterSerial As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgLabels As System.Windows.Forms.DataGridView
    Friend WithEvents btnReprintSerialLabels As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLabels As System.Windows.Forms.Button
    Friend WithEvents chkShippingLabels As System.Windows.Forms.CheckBox
    Friend WithEvents chkSerialLabels As System.Windows.Forms.CheckBox
End Class
