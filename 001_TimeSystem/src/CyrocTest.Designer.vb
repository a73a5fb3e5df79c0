<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyrocTest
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
        Me.components = New System.ComponentModel.Container()
        Dim Label13 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Me.txtClientListeningPort = New System.Windows.Forms.TextBox()
        Me.txtServerListeningIP = New System.Windows.Forms.TextBox()
        Me.txtServerListeningPort = New System.Windows.Forms.TextBox()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.txtResponse = New System.Windows.Forms.TextBox()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Label13 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(16, 67)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(103, 13)
        Label13.TabIndex = 330
        Label13.Text = "Client Listening Port:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(16, 41)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(108, 13)
        Label12.TabIndex = 329
        Label12.Text = "Server Listening Port:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(16, 15)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(99, 13)
        Label11.TabIndex = 328
        Label11.Text = "Server Listening IP:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(16, 93)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(35, 13)
        Label1.TabIndex = 449
        Label1.Text = "Send:"
        '
        'txtClientListeningPort
        '
        Me.txtClientListeningPort.Location = New System.Drawing.Point(149, 64)
        Me.txtClientListeningPort.Name = "txtClientListeningPort"
        Me.txtClientListeningPort.Size = New System.Drawing.Size(105, 20)
        Me.txtClientListeningPort.TabIndex = 326
        Me.txtClientListeningPort.Text = "4060"
        '
        'txtServerListeningIP
        '
        Me.txtServerListeningIP.Location = New System.Drawing.Point(149, 12)
        Me.txtServerListeningIP.Name = "txtServerListeningIP"
        Me.txtServerListeningIP.Size = New System.Drawing.Size(105, 20)
        Me.txtServerListeningIP.TabIndex = 324
        Me.txtServerListeningIP.Text = "10.1.1.3"
        '
        'txtServerListeningPort
        '
        Me.txtServerListeningPort.Location = New System.Drawing.Point(149, 38)
        Me.txtServerListeningPort.Name = "txtServerListeningPort"
        Me.txtServerListeningPort.Size = New System.Drawing.Size(105, 20)
        Me.txtServerListeningPort.TabIndex = 325
        Me.txtServerListeningPort.Text = "4050"
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(279, 12)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(105, 25)
        Me.btnConnect.TabIndex = 332
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'txtResponse
        '
        Me.txtResponse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtResponse.Location = New System.Drawing.Point(12, 206)
        Me.txtResponse.Multiline = True
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.Size = New System.Drawing.Size(668, 315)
        Me.txtResponse.TabIndex = 446
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Location = New System.Drawing.Point(279, 43)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(105, 25)
        Me.btnDisconnect.TabIndex = 447
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'txtSend
        '
        Me.txtSend.Location = New System.Drawing.Point(149, 90)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(105, 20)
        Me.txtSend.TabIndex = 448
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(279, 87)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(105, 25)
        Me.btnSend.TabIndex = 450
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(279, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 25)
        Me.Button1.TabIndex = 451
        Me.Button1.Text = "Send"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(390, 118)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 25)
        Me.Button2.TabIndex = 452
        Me.Button2.Text = "Send"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(501, 118)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 25)
        Me.Button3.TabIndex = 453
        Me.Button3.Text = "Send"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(612, 118)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(105, 25)
        Me.Button4.TabIndex = 454
        Me.Button4.Text = "Send"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CyrocTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 533)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.btnDisconnect)
        Me.Controls.Add(Me.txtResponse)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.txtClientListeningPort)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.txtServerListeningIP)
        Me.Controls.Add(Me.txtServerListeningPort)
        Me.Controls.Add(Label11)
        Me.Name = "CyrocTest"
        Me.Text = "CyrocTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtClientListeningPort As System.Windows.Forms.TextBox
    Friend WithEvents txtServerListeningIP As System.Windows.Forms.TextBox
    Friend WithEvents txtServerListeningPort As System.Windows.Forms.TextBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents txtResponse As System.Windows.Forms.TextBox
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
