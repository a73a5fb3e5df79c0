' Wraps a TcpClient as a polled text channel. The constructor connects at once and starts a 50 ms
' DispatcherTimer whose handler moves any waiting bytes from the stream into a string buffer.
' Callers check DataReady and then read GetData, which hands back the buffer and empties it.
' SendData writes ASCII text ending in a CR. An exception while connecting, sending or reading
' only sets Connected to False, and nothing reconnects.
Imports System.Net.Sockets
Imports System.Text
Imports System.Windows.Threading

Public Class MyTCPClient

    Private mIPAddress As String = ""
    Private mPort As Integer = 0
    Private mSocket As TcpClient
    Private mStream As NetworkStream

    Private mControlTimer As New DispatcherTimer
    Private mConnected As Boolean = False
    Private mReadString As String
    Private mDataReady As Boolean

    Public Sub New(ByVal IPAddress As String, ByVal Port As Integer)
        mIPAddress = IPAddress
        mPort = Port

        Connect()

        AddHandler mControlTimer.Tick, AddressOf ControlThread
        mControlTimer.Interval = New TimeSpan(0, 0, 0, 0, 50)
        mControlTimer.Start()
    End Sub

    ' Subs
    Private Sub Connect()
        mSocket = New TcpClient
        ' Each poll reads at most 255 bytes, so longer replies arrive over several ticks and are
        ' joined in the buffer.
        mSocket.ReceiveBufferSize = 255

        Try
            mSocket.Connect(mIPAddress, mPort)

            If mSocket.Connected = True Then
                mStream = mSocket.GetStream()
                mConnected = True
            Else
                mConnected = False
            End If
        Catch ex As Exception
            mConnected = False
        End Try
    End Sub

    Public Sub Disconnect()

        ' Stopping the timer first keeps the poll handler from touching the stream after Close.
        mControlTimer.Stop()
        Try
            mSocket.Close()
        Catch ex As Exception

        End Try

        mConnected = False

    End Sub

    Public Sub SendData(ByVal data As String)
        Try
            ' For example SENDAP, a tab and STRING is 13 characters, sent as 14 bytes with the CR;
            ' characters outside ASCII are sent as question marks. If the connect failed, mStream
            ' is Nothing and the failure lands in the Catch.
            Dim msg As String = data & vbCr
            Dim buffer As [Byte]() = Encoding.ASCII.GetBytes(msg)
            mStream.Write(buffer, 0, buffer.Length)
        Catch ex As Exception
            mConnected = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the thread that created the client, since DispatcherTimer raises Tick through that
    ''' thread's dispatcher.
    ''' </summary>
    Private Sub ControlThread()

        ' disable timer
        mControlTimer.IsEnabled = False

        'Enter the listening loop.
        If Connected Then
            ' make sure data is in the socket
            Try
                If mStream.DataAvailable Then
                    ' read the incoming data
                    Dim Data(mSocket.ReceiveBufferSize - 1) As Byte        ' data holder
                    Dim numBytesRead As Integer                            ' count of data read
                    numBytesRead = mStream.Read(Data, 0, mSocket.ReceiveBufferSize)

                    ' convert to string
                    Dim strRead As String
                    ' Chunks are kept as received, including whitespace and the trailing CR.
                    strRead = Encoding.ASCII.GetString(Data, 0, numBytesRead)

                    mReadString = mReadString & strRead
                    mDataReady = True
                End If
            Catch ex As Exception
                mConnected = False
            End Try
        End If

        ' re-enable timer
        mControlTimer.IsEnabled = True

    End Sub

    Public ReadOnly Property Connected() As Boolean
        Get
            Return mConnected
        End Get
    End Property

    Public ReadOnly Property DataReady() As Boolean
        Get
            Return mDataReady
        End Get
    End Property

    Public Property GetData() As String
        Get
            mDataReady = False
            GetData = mReadString
            mReadString = ""
        End Get
        Set(ByVal value As String)

        End Set
    End Property


End Class
