' Speaks Modbus TCP to one device over one socket and reports results through the OnRetrunInfo
' event instead of exceptions. Connect starts an asynchronous connect whose callback raises
' Ok_Connect or Err_ConErr. CreateReadHeader then builds each request, which is sent either
' synchronously with WriteSyncData and then ReadSyncData, or asynchronously with WriteAsyncData,
' whose OnReceive callback fills ReadData and sets ReadSuccess. Both paths share write_data, the
' expected-length fields and the receive buffer, so only one request can be outstanding at a time.
Imports System.Net
Imports System.Net.Sockets

Public Class ModbusTCP
    Private Shared connectDone As New Threading.ManualResetEvent(False)
    Private tcpAsyCl As Socket
    Private tcpSyncBuffer As Byte()

    Private _connected As Boolean
    Private _ip As String
    ''' <summary>
    ''' Default port, replaced by the constructor's argument.
    ''' </summary>
    Private _port As UInt16 = 502
    ''' <summary>
    ''' Shared, so setting Timeout on any instance changes it for all of them; it reaches a socket
    ''' only when Connect runs.
    ''' </summary>
    Private Shared _timeout As UInt16 = 1000

    ''' <summary>
    ''' Last frame sent; the read side works out the reply layout from its function code (byte 7)
    ''' and the low byte of its quantity (byte 11).
    ''' </summary>
    Private write_data() As Byte
    Private tcpSyncClBuffer(256) As Byte
    ''' <summary>
    ''' Bytes received so far into tcpSyncClBuffer by the asynchronous read.
    ''' </summary>
    Private recCount As Integer = 0

    ''' <summary>
    ''' Set together per request: the total reply length, the offset of the payload in the reply,
    ''' and the payload length.
    ''' </summary>
    Private ReadByteLen As UInt16 = 2
    Private StartByte As UInt16 = 9
    Private DataByteLen As UInt16 = 2
    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)

    Public Event OnRetrunInfo As RetrunInfo

    ''' <summary>
    ''' True from BeginConnect until ConnectCallback runs.
    ''' </summary>
    Public AsynConnecting As Boolean = False
    Public ReadData() As Byte
    ''' <summary>
    ''' Cleared at the start of each WriteAsyncData and set True only after a full reply has been
    ''' copied into ReadData.
    ''' </summary>
    Public ReadSuccess As Boolean = False
    Public RecTimes As Byte = 0
    Public Enum InfoNum
        Ok_Connect
        Err_IP
        Err_ConTimeout
        Err_ConErr
        Err_SendFail
        Err_ReadFail
    End Enum
    ''' <summary>
    ''' Reports the socket's state as of its latest operation, so a peer that has gone away shows up
    ''' only after a send or receive fails.
    ''' </summary>
    Public ReadOnly Property Connected() As Boolean

        Get
            If tcpAsyCl Is Nothing = False Then
                Return tcpAsyCl.Connected
            Else
                Return False
            End If
        End Get

    End Property
    Public Property Timeout() As UInt16

        Get

            Return _timeout

        End Get

        Set(value As UInt16)

            _timeout = value

        End Set

    End Property
    ''' <summary>
    ''' constructor Modbus TCP.
    ''' </summary>


    Public Sub New(ByVal ip As String, ByVal port As UInt16)

        ' Stores the endpoint only; nothing connects until Connect is called.
        _ip = ip
        _port = port


    End Sub

    ''' <summary>
    ''' Connect to the Modbus TCP server.
    ''' </summary>

    Public Function Connect() As Boolean
        ' Returns True as soon as the connect is started, not when it succeeds; the outcome
        ' arrives later through ConnectCallback's event on a thread-pool thread. _ip must be a
        ' literal address, because a host name fails TryParse and gives Err_IP.
        Try

            Dim serverIPAddress As IPAddress = Nothing

            If Not IPAddress.TryParse(_ip, serverIPAddress) Then
                CallReturnInfo(&HFF, &HFF, InfoNum.Err_IP)
                Return False
            End If

            ' A reconnect replaces the old socket, so callbacks still pending on it fail.
            If tcpAsyCl Is Nothing = False Then tcpAsyCl.Close()
            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' These timeouts bound only the synchronous Send and Receive; the Begin calls do not
            ' use them.
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, CInt(_timeout))
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, CInt(_timeout))
            Dim Ip_Port As New IPEndPoint(serverIPAddress, CInt(_port))
            AsynConnecting = True
            tcpAsyCl.BeginConnect(Ip_Port, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
            Return True


        Catch ex As Exception

            _connected = False
            Return False

        End Try
    End Function
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        AsynConnecting = False
        Dim socket As Socket = CType(ar.AsyncState, Socket)
        ' EndConnect throws for a failed connect, so success is checked first and the failure path
        ' swallows the exception.
        If socket.Connected Then
            CallReturnInfo(255, 255, InfoNum.Ok_Connect)
            socket.EndConnect(ar)

        Else
            CallReturnInfo(1, 255, InfoNum.Err_ConErr)


            Try

                If Not socket Is Nothing Then
                    socket.EndConnect(ar)
                End If
            Catch ex As Exception

            End Try


        End If
    End Sub

    ''' <summary>
    ''' Handlers run on the calling thread, which is a thread-pool thread when called from a socket
    ''' callback.
    ''' </summary>
    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)

        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub

    ''' <summary>
    ''' Generate a modbus MBAP Header for a modbus read request.
    ''' </summary>


    Private Function CreateReadHeader(ByVal id As UInt16, ByVal startAddress As UInt64, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing) As Byte()
        ' Starts every frame with the MBAP header: a big-endian transaction ID (callers pass the
        ' function code), protocol 0 and a one-byte length. With dataBuf, its bytes except the
        ' last two follow the header, so a 10-byte dataBuf gives a 14-byte frame of length 8.
        ' Beyond 257 bytes, CByte overflows. Without dataBuf, it builds a 12-byte request for unit
        ' 0: id 3, start 100 and length 2 give 00 03 00 00 00 06 00 03 00 64 00 02.
        Dim Result() As Byte

        If dataBuf Is Nothing = False Then
            ReDim Result(6 + dataBuf.Length - 2 - 1)
            Result(0) = CByte(id >> 8)
            Result(1) = CByte(id And &HFF)
            Result(2) = CByte(0)
            Result(3) = CByte(0)
            Result(4) = CByte(0)
            Result(5) = CByte(dataBuf.Length - 2)

            For i As Integer = 0 To dataBuf.Length - 2 - 1
                Result(6 + i) = dataBuf(i)
            Next
        Else
            ReDim Result(11)
            Result(0) = CByte(id >> 8)
            Result(1) = CByte(id And &HFF)
            Result(2) = CByte(0)
            Result(3) = CByte(0)
            Result(4) = CByte(0)
            Result(5) = CByte(6)
            Result(6) = CByte(&H0)
            Result(7) = CByte(FunNum)             '功能码
            ' The start address must fit in 16 bits; a larger one makes CByte throw.
            Result(8) = CByte(startAddress >> 8)
            Result(9) = CByte(startAddress And &HFF)
            Result(10) = CByte(length >> 8)
            Result(11) = CByte(length And &HFF)
        End If

        Return Result

    End Function


    ''' <summary>
    ''' Sends only; True means Send returned, and the reply has to be fetched by ReadSyncData.
    ''' </summary>
    Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
        If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected() Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try

                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                WriteSyncData = False
                CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
            End Try

        Else
            _connected = False
            WriteSyncData = False
            CallReturnInfo(&H2, FunNum, InfoNum.Err_ConErr)
        End If
    End Function
    ''' <summary>
    ''' Requires a prior write, since write_data is read before any check. For function 3, a
    ''' quantity of 2 expects 13 bytes, with 4 data bytes from offset 9. Functions 5 and 6 expect
    ''' the 12-byte echo and take the value field at offset 10.
    ''' </summary>
    Public Function ReadSyncData(ByRef inData As Byte()) As Boolean
        Dim ua As Byte
        Select Case write_data(7)
            Case 3
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
            Case 6

                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select

        If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected() Then
            Try

                ReDim tcpSyncClBuffer(ReadByteLen - 1)


                Dim got As Integer = 0
                ' Receive can return fewer bytes than asked for, so it loops until the buffer is
                ' full. A return of 0 means the peer closed, and it is turned into an exception so
                ' the Catch reports Err_ReadFail; each Receive also fails after the timeout set in
                ' Connect.
                While got < tcpSyncClBuffer.Length
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                    If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                    got += n
                End While
                ReDim inData(DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
 
                Return True

            Catch ex As Exception
                ReadSyncData = False
                CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
            End Try
        Else
            _connected = False
            ReadSyncData = False
            CallReturnInfo(&H21, write_data(7), InfoNum.Err_ConErr)
        End If

    End Function

    ''' <summary>
    ''' Returns right away; the caller polls ReadSuccess or watches for Err_ReadFail. When the
    ''' socket is not connected, nothing is sent and no event is raised.
    ''' </summary>
    Public Sub WriteAsyncData(ByVal startAddress As UInt64, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing)
        ReadSuccess = False
        Dim ua As Byte
        If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected() Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum, dataBuf)
            Try

                ' Leftover bytes from an earlier late or abandoned reply would otherwise be read
                ' as the start of this one.
                While tcpAsyCl.Available <> 0

                    Dim RBuf(tcpAsyCl.Available - 1) As Byte

                    tcpAsyCl.Receive(RBuf)
                End While
                ' The reply is held by the socket until the BeginReceive below is posted, so
                ' computing the lengths after sending loses nothing.
                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, New AsyncCallback(AddressOf OnSend), tcpAsyCl)
                Select Case write_data(7)
                    Case 3, 4
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                    Case 5, 6

                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case &H9
                        ReadByteLen = 14
                        StartByte = 12
                        DataByteLen = 2
                    Case &HA
                        ' Byte 12 exists only in frames built from dataBuf; if it is 4, the reply
                        ' is 17 bytes and everything after the 6-byte header (11 bytes) is
                        ' returned.
                        ReadByteLen = write_data(12) + 13
                        StartByte = 6
                        DataByteLen = write_data(12) + 7


                    Case Else
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                End Select

                ReDim tcpSyncClBuffer(ReadByteLen - 1)
                For i As Integer = 0 To ReadByteLen - 1 Step 1
                    tcpSyncClBuffer(i) = 0
                Next

                RecTimes = 0
                ' Must be reset before BeginReceive, because OnReceive adds to it.
                recCount = 0
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), tcpAsyCl)
            Catch ex As Exception

                CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
                ' Connect only starts a reconnect; this request is not retried.
                If tcpAsyCl.Connected = False Then Connect()
            End Try
        End If


    End Sub
    Private Sub OnSend(ByVal result As IAsyncResult)
        If result.IsCompleted = False Then
            CallReturnInfo(&HFF, &HFF, ModbusTCP.InfoNum.Err_SendFail)
        End If
        Try
            CType(result.AsyncState, Socket).EndSend(result)
        Catch ex As Exception
            CallReturnInfo(&HFF, &HFF, ModbusTCP.InfoNum.Err_SendFail)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps posting receives at offset recCount until the buffer is full: expecting 13 bytes and
    ''' getting 9 posts a receive for 4 more at offset 9. A zero count or an exception means the
    ''' peer closed or the read failed.
    ''' </summary>
    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim n As Integer = 0
        Try
            n = CType(result.AsyncState, Socket).EndReceive(result)
        Catch ex As Exception
            n = 0
        End Try
        If n > 0 Then
            recCount += n
            If recCount < tcpSyncClBuffer.Length Then
                Try
                    CType(result.AsyncState, Socket).BeginReceive(tcpSyncClBuffer, recCount, tcpSyncClBuffer.Length - recCount, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), result.AsyncState)
                    Return
                Catch ex As Exception
                    n = 0
                End Try
            End If
        End If

        If result.IsCompleted = False OrElse n = 0 Then
            ReadSuccess = False
            CallReturnInfo(&HFF, &HFF, ModbusTCP.InfoNum.Err_ReadFail)
        Else
            ' ReadSuccess is set after ReadData is filled, so a poller that sees True finds the
            ' payload in place.
            ReDim ReadData(DataByteLen - 1)
            Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
            ReadSuccess = True
        End If
    End Sub
    Public Sub DisConnect()

        Dispose()

    End Sub
    ''' <summary>
    ''' Dispose of the client.
    ''' </summary>

    Protected Sub Dispose()


        ' Shutdown is tried only on a connected socket. Clearing the field afterwards makes
        ' Connected report False, so WriteSyncData then reports Err_ConErr while WriteAsyncData
        ' does nothing.
        If tcpAsyCl Is Nothing = False Then

            If tcpAsyCl.Connected Then

                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)

                Catch

                End Try

            End If


            tcpAsyCl.Close()

            tcpAsyCl = Nothing
        End If


    End Sub


End Class
