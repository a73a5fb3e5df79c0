<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BOLReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BOLReport))
        Me.txtShipmentID = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.chkShowInvoiceAmount = New System.Windows.Forms.CheckBox
        Me.chkMasterBOL = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtShipmentID
        '
        Me.txtShipmentID.Location = New System.Drawing.Point(88, 12)
        Me.txtShipmentID.Name = "txtShipmentID"
        Me.txtShipmentID.Size = New System.Drawing.Size(127, 20)
        Me.txtShipmentID.TabIndex = 456
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 455
        Me.Label14.Text = "Shipment ID:"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(23, 127)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 29)
        Me.btnPrint.TabIndex = 453
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(132, 127)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 454
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'chkShowInvoiceAmount
        '
        Me.chkShowInvoiceAmount.AutoSize = True
        Me.chkShowInvoiceAmount.Location = New System.Drawing.Point(56, 49)
        Me.chkShowInvoiceAmount.Name = "chkShowInvoiceAmount"
        Me.chkShowInvoiceAmount.Size = New System.Drawing.Size(130, 17)
        Me.chkShowInvoiceAmount.TabIndex = 457
        Me.chkShowInvoiceAmount.Text = "Show Invoice Amount"
        Me.chkShowInvoiceAmount.UseVisualStyleBackColor = True
        '
        'chkMasterBOL
        '
        Me.chkMasterBOL.AutoSize = True
        Me.chkMasterBOL.Location = New System.Drawing.Point(56, 82)
        Me.chkMasterBOL.Name = "chkMasterBOL"
        Me.chkMasterBOL.Size = New System.Drawing.Size(82, 17)
        Me.chkMasterBOL.TabIndex = 458
        Me.chkMasterBOL.Text = "Master BOL"
        Me.chkMasterBOL.UseVisualStyleBackColor = True
        '
        'BOLReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 168)
        Me.Controls.Add(Me.chkMasterBOL)
        Me.Controls.Add(Me.chkShowInvoiceAmount)
        Me.Controls.Add(Me.txtShipmentID)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BOLReport"
        Me.Text = "BOL Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtShipmentID As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chkShowInvoiceAmount As System.Windows.Forms.CheckBox
    Friend WithEvents chkMasterBOL As System.Windows.Forms.CheckBox
End Class
