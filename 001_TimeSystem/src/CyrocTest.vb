''' <summary>
''' Drives a test form for MyTCPClient. Connect builds a client that connects to the typed address
''' and port. The send buttons push typed or generated text through SendData. A one-second timer
''' polls the client and appends any received text to the response box, where every action is also
''' logged with a timestamp.
''' </summary>
Public Class CyrocTest

    Private mTC As MyTCPClient

    Private Sub btnConnect_Click(sender As System.Object, e As System.EventArgs) Handles btnConnect.Click
        txtResponse.Text = txtResponse.Text & Now() & " Connect Attempt..." & vbCrLf
        ' Each click builds a new client, which connects inside its constructor; a failed socket
        ' connect is caught there and only leaves Connected False, so the log shows just the
        ' attempt.
        mTC = New MyTCPClient(txtServerListeningIP.Text, txtServerListeningPort.Text)
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    Private Sub btnDisconnect_Click(sender As System.Object, e As System.EventArgs) Handles btnDisconnect.Click
        ' mTC is Nothing until Connect has been clicked, so the buttons here do nothing before
        ' a connect.
        If mTC Is Nothing Then Exit Sub
        mTC.Disconnect()
        txtResponse.Text = txtResponse.Text & Now() & " Disconnected" & vbCrLf

    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        If mTC Is Nothing Then Exit Sub
        mTC.SendData(txtSend.Text)
        txtResponse.Text = txtResponse.Text & Now() & " Sent: " & txtSend.Text & vbCrLf
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The timer is paused while polling so the next tick cannot overlap this one; reading
        ' GetData returns everything buffered since the last read and clears DataReady.
        Timer1.Enabled = False
        If mTC.Connected Then
            If mTC.DataReady Then
                txtResponse.Text = txtResponse.Text & Now() & " Received: " & mTC.GetData & vbCrLf
            End If
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If mTC Is Nothing Then Exit Sub
        Dim msg As String
        msg = "SENDAP" & vbTab & "STRING"
        mTC.SendData(msg)
        txtResponse.Text = txtResponse.Text & Now() & " Sent: " & "SENDAP + TAB + " & "STRING" & vbCrLf
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If mTC Is Nothing Then Exit Sub
        Dim msg As String
        msg = ""
        Dim count As Double
        count = 0
        ' The loop body runs as count goes from 1 to 11, so msg ends as eleven copies of the ten
        ' digits, 110 characters, and the client appends a CR when sending.
        Do
            msg = msg & "0123456789"
            count = count + 1
        Loop Until count > 10
        mTC.SendData("SENDAP" & vbTab & msg)
        txtResponse.Text = txtResponse.Text & Now() & " Sent: " & "SENDAP + TAB + " & msg & vbCrLf
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If mTC Is Nothing Then Exit Sub
        Dim msg As String
        msg = ""
        Dim count As Double
        count = 0
        ' Runs 101 times, so msg is 1010 characters.
        Do
            msg = msg & "0123456789"
            count = count + 1
        Loop Until count > 100
        mTC.SendData("SENDAP" & vbTab & msg)
        txtResponse.Text = txtResponse.Text & Now() & " Sent: " & "SENDAP + TAB + " & msg & vbCrLf
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If mTC Is Nothing Then Exit Sub
        Dim msg As String
        msg = ""
        Dim count As Double
        count = 0
        ' Runs 1001 times, so msg is 10010 characters.
        Do
            msg = msg & "0123456789"
            count = count + 1
        Loop Until count > 1000
        mTC.SendData("SENDAP" & vbTab & msg)
        txtResponse.Text = txtResponse.Text & Now() & " Sent: " & "SENDAP + TAB + " & msg & vbCrLf
    End Sub
End Class
