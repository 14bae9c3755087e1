' Wraps one IPv4 TCP socket to a fixed address and port, reporting progress through OnRetrunInfo
' as an id, a function byte and an InfoNum code. Connect only starts an asynchronous connect, and
' ConnectCallback later raises Ok_Connect or Err_ConErr. WriteAsyncData sends a request as hex
' text and starts a receive, which OnReceive publishes through ReadData and ReadSuccess for
' callers to poll. ReadSyncData instead blocks until a frame whose length comes from write_data
' has arrived.
Imports System.Net.Sockets
Imports System.Net
Imports System.Threading
Imports System.Text

' Its own namespace keeps the class apart from the shared field Common.TCPClient.
Namespace Cloud

Public Class TCPClient
    Dim tcpAsyCl As Socket
    ''' <summary>
    ''' Timeouts are in milliseconds. Because the field is Shared, a value set through any instance
    ''' applies to all, and only to sockets created by later Connect calls.
    ''' </summary>
    Shared _timeout As UInt16 = 1000
    Private Shared connectDone As New ManualResetEvent(False)

    Dim tcpSyncBuffer() As Byte
    Dim _connected As Boolean = False
    Dim _ip As String
    Dim _port As UInt16 = 9090
    Dim write_data() As Byte
    ''' <summary>
    ''' Upper bound 256 gives 257 bytes for the asynchronous receive. ReadSyncData resizes this
    ''' buffer to the expected frame length.
    ''' </summary>
    Dim tcpSyncClBuffer(256) As Byte
    Dim ReadByteLen As Byte = 2
    Dim StartByte As Byte = 9
    Dim DataByteLen As Byte = 2

    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)
    Public Event OnRetrunInfo As RetrunInfo

    Public AsynConnecting As Boolean = False
    Public ReadData() As Byte
    Public ReadSuccess As Boolean = False
    Public DataSuccess As Boolean = False


    Public ReadOnly Property Connected As Boolean
        Get
            If tcpAsyCl Is Nothing Then
                Return False
            End If
            Return tcpAsyCl.Connected
        End Get
    End Property

    Public Property Timeout As UInt16
        Get
            Return _timeout
        End Get
        Set(value As UInt16)
            _timeout = value
        End Set
    End Property


    Public Sub New(ByVal ip As String, ByVal port As UInt16)
        _ip = ip
        _port = port
    End Sub

    ' 连接tcp
    Public Function Connect() As Boolean
        ' Returns True once the attempt starts, not once it succeeds, so the outcome must be taken
        ' from the event. An address that does not parse raises Err_IP with id and function &HFF.
        Try
            ' 获取ip地址
            Dim address As IPAddress = Nothing
            ' 验证ip地址
            If Not IPAddress.TryParse(_ip, address) Then
                CallReturnInfo(&HFF, &HFF, TCPClient.InfoNum.Err_IP)
                Return False
            End If

            If Not tcpAsyCl Is Nothing Then
                tcpAsyCl.Close()
            End If
            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' These timeouts govern the blocking Receive in ReadSyncData. The Begin/End calls used
            ' elsewhere do not observe them.
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, _timeout)
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, _timeout)
            ' 创建EndPoint实体
            Dim enp As New IPEndPoint(address, _port)
            ' 异步开始连接到EndPoint
            AsynConnecting = True
            tcpAsyCl.BeginConnect(enp, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
            Return True

        Catch e As Exception
            _connected = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs on a thread-pool thread, so event handlers that touch controls must marshal to the UI
    ''' thread. On failure EndConnect rethrows the connect error, which is swallowed after
    ''' Err_ConErr.
    ''' </summary>
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        AsynConnecting = False
        Dim s As Socket = DirectCast(ar.AsyncState, Socket)
        If s.Connected Then
            CallReturnInfo(&HFF, &HFF, TCPClient.InfoNum.Ok_Connect)
            s.EndConnect(ar)
        Else
            CallReturnInfo(&H1, &HFF, TCPClient.InfoNum.Err_ConErr)
            Try
                If Not s Is Nothing Then
                    s.EndConnect(ar)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub

    ' 写数据
    Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean

    End Function

    ' 读数据
    Public Function ReadSyncData(ByRef inData() As Byte) As Boolean
        ' Byte 7 of the request selects the reply layout. For 3 and unknown codes, the frame is 9
        ' bytes plus two per count in byte 11, with data from offset 9, so a count of 4 reads 17
        ' bytes and returns 8. For 5 and 6, the frame is 12 bytes with 2 data bytes at offset 10.
        Select Case write_data(7)
            Case 3
                ReadByteLen = CByte(write_data(11) * 2 + 9)
                StartByte = 9
                DataByteLen = CByte(write_data(11) * 2)
            Case 6
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2

            Case Else
                ReadByteLen = CByte(write_data(11) * 2 + 9)
                StartByte = 9
                DataByteLen = CByte(write_data(11) * 2)
        End Select


        If (Not (tcpAsyCl Is Nothing)) AndAlso tcpAsyCl.Connected Then
            Try

                ReDim tcpSyncClBuffer(ReadByteLen - 1)
                Dim got As Integer = 0
                ' Receive may return fewer bytes than asked, so the loop runs until the frame is
                ' full. A return of 0 means the peer closed; it becomes an exception and reports
                ' Err_ReadFail, as a timeout does.
                While got < tcpSyncClBuffer.Length
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                    If n = 0 Then
                        Throw New SocketException(CInt(SocketError.ConnectionReset))
                    End If
                    got += n
                End While
                ReDim inData(DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                CallReturnInfo(write_data(7), write_data(7), TCPClient.InfoNum.Err_ReadFail)
                Return False
            End Try

        Else
            _connected = False
            CallReturnInfo(&H21, write_data(7), TCPClient.InfoNum.Err_ConErr)
            Return False
        End If

    End Function

    ' 写数据
    Public Sub WriteAsyncData(ByVal dataBuf() As Byte)
        ReadSuccess = False

        ' A missing or disconnected socket makes this call do nothing and raise no event.
        If (Not (tcpAsyCl Is Nothing)) AndAlso tcpAsyCl.Connected Then
            Try
                ' Discards bytes still queued from earlier replies, so the receive below sees only
                ' this answer.
                While tcpAsyCl.Available <> 0
                    Dim len As Integer = tcpAsyCl.Available
                    Dim bs(len - 1) As Byte
                    tcpAsyCl.Receive(bs)
                End While

                ' The payload is sent as text: {&H01, &H03} becomes "0103" plus CR LF, encoded as
                ' UTF-8.
                Dim sendMsg As String = BitConverter.ToString(dataBuf).Replace("-", "")
                sendMsg = sendMsg + vbCrLf
                Dim sendBytes() As Byte = Encoding.UTF8.GetBytes(sendMsg)
                tcpAsyCl.BeginSend(sendBytes, 0, sendBytes.Length, SocketFlags.None, New AsyncCallback(AddressOf OnSend), tcpAsyCl)   '使用异步发送


                For i As Integer = 0 To tcpSyncClBuffer.Length - 1
                    tcpSyncClBuffer(i) = 0
                Next
                DataSuccess = False
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), tcpAsyCl)

            Catch ex As Exception
                CallReturnInfo(&HFF, &HFF, InfoNum.Err_SendFail)
                ' After a send failure, a dropped socket triggers a new asynchronous connect.
                If Not tcpAsyCl.Connected Then
                    Connect()
                End If



            End Try

        End If
    End Sub

    Private Sub OnSend(ByVal result As IAsyncResult)
        Try
            DirectCast(result.AsyncState, Socket).EndSend(result)
        Catch ex As Exception
            CallReturnInfo(&HFF, &HFF, InfoNum.Err_SendFail)
        End Try
    End Sub

    ''' <summary>
    ''' Completes a single receive. ReadData copies the whole buffer rather than just the n bytes
    ''' received, and the bytes past n read as zero because WriteAsyncData cleared them first.
    ''' </summary>
    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim n As Integer = 0
        Try
            n = DirectCast(result.AsyncState, Socket).EndReceive(result)
        Catch ex As Exception
            n = 0
        End Try
        If n = 0 Then
            ReadSuccess = False
            CallReturnInfo(&HFF, &HFF, TCPClient.InfoNum.Err_ReadFail)
        Else
            ReDim ReadData(tcpSyncClBuffer.Length - 1)
            Array.Copy(tcpSyncClBuffer, 0, ReadData, 0, ReadData.Length)
            ReadSuccess = True
        End If

    End Sub

    Public Enum InfoNum
        Ok_Connect = 0
        Err_IP = 1
        Err_ConTimeout = 2
        Err_ConErr = 3
        Err_SendFail = 4
        Err_ReadFail = 5
    End Enum

    ' 断开tcp
    Public Sub DisConnect()
        Dispose()
    End Sub

    ' 摧毁tcp资源
    Protected Sub Dispose()
        ' Shutdown is tried only on a connected socket, but Close always runs. Clearing the
        ' reference makes Connected report False, and the next Connect builds a new socket.
        If (Not (tcpAsyCl Is Nothing)) Then
            If tcpAsyCl.Connected Then
                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)

                Catch e As Exception

                End Try
            End If
            tcpAsyCl.Close()
            tcpAsyCl = Nothing
        End If
    End Sub

End Class

End Namespace
