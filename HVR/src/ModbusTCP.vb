' A Modbus TCP client over a single socket. `Connect` starts an asynchronous connect, and the
' outcome arrives later in `ConnectCallback`. Every request is the 12-byte frame from
' `CreateReadHeader`, which is kept in `write_data`. Its function code selects the expected reply
' length, data offset and data length. `WriteSyncData` followed by `ReadSyncData` sends and then
' blocks for the reply. `WriteAsyncData` sends and receives through callbacks that fill `ReadData`
' and set `ReadSuccess`. Errors and connection results are reported through `OnRetrunInfo` as an
' id, a function code and an `InfoNum` value.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Public Class ModbusTCP
    ''modbus  TCP socket 
    Private tcpAsyCl As System.Net.Sockets.Socket     'tcp异步客户端对象   
    Private tcpSyncBuffer() As Byte   ''tcp 同步 接收缓冲区
    Private _connected As Boolean = False
    Private _ip As String     ''设备 IP 地址
    ''' <summary>
    ''' 502 is the standard Modbus TCP port, and the constructor overwrites it.
    ''' </summary>
    Private _port As UShort = 502       '端口
    Private write_data() As Byte    '写数据 发送后 方便 验证数据
    ''' <summary>
    ''' The buffer is resized to the exact expected reply length before every receive.
    ''' </summary>
    Private tcpSyncClBuffer(256) As Byte
    Private ReadByteLen As UShort = 2   '读取字节长度
    Private StartByte As UShort = 9    '启始字节
    Private DataByteLen As UShort = 2   '数据字节长度
    Private Shared connectDone As New ManualResetEvent(False)
    Public AsynConnecting As Boolean = False '异步正在连接
    Public ReadData() As Byte    '异步数据缓存
    Public ReadSuccess As Boolean = False   '数据接收成功
    Private asyncReceived As Integer = 0
    ''' <summary>
    ''' This field is shared, so setting `Timeout` on any instance affects them all. It is only
    ''' copied into the socket's send and receive timeouts (milliseconds) in `Connect`, so it
    ''' applies to sockets created afterwards. The receive timeout covers the blocking `Receive`
    ''' calls, not `BeginReceive`.
    ''' </summary>
    Private Shared _timeout As UShort = 1000

    Public Delegate Sub RetrunInfo(ByVal id As UShort, ByVal funNum As Byte, ByVal ErrorNum As Byte)
    Public Event OnRetrunInfo As RetrunInfo     '返回信息
    Public Sub New(ByVal ip As String, ByVal port As UShort)
        Me._ip = ip
        Me._port = port
    End Sub
    ''' <summary>
    ''' Returns True once the connect has started, not once it succeeds. An invalid IP returns False
    ''' before the existing socket is touched.
    ''' </summary>
    Public Function Connect() As Boolean
        Try
            Dim address As System.Net.IPAddress = Nothing
            If System.Net.IPAddress.TryParse(Me._ip, address) = False Then
                ' '给窗体返回信息 编号255 表示TCP  255 功能码这里没有用 255 返回到严重错误
                CallReturnInfo(255, 255, InfoNum.Err_IP)
                Return False
            End If
            Me.Dispose()
            Me.tcpAsyCl = New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            tcpAsyCl.SetSocketOption(System.Net.Sockets.SocketOptionLevel.Socket, System.Net.Sockets.SocketOptionName.SendTimeout, _timeout)
            tcpAsyCl.SetSocketOption(System.Net.Sockets.SocketOptionLevel.Socket, System.Net.Sockets.SocketOptionName.ReceiveTimeout, _timeout)
            Dim point As New System.Net.IPEndPoint(address, Me._port)
            Me.AsynConnecting = True
            Me.tcpAsyCl.BeginConnect(point, AddressOf ConnectCallback, Me.tcpAsyCl)
            Return True
        Catch ex As Exception
            Me._connected = False
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs on a thread-pool thread, so `OnRetrunInfo` handlers called from here run off the UI
    ''' thread. Success reports id 255 with `Ok_Connect`, and failure reports id 1 with
    ''' `Err_ConErr`.
    ''' </summary>
    Private Sub ConnectCallback(ByVal ar As System.IAsyncResult)
        Me.AsynConnecting = False
        Dim s As Socket = CType(ar.AsyncState, Socket)
        If s.Connected = True Then
            CallReturnInfo(255, 255, InfoNum.Ok_Connect)   '连接上
            s.EndConnect(ar)
        Else
            CallReturnInfo(1, 255, InfoNum.Err_ConErr)
            Try
                If (Not s Is Nothing) Then
                    s.EndConnect(ar)
                End If
            Catch ex As Exception
            End Try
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
    ''' <summary>
    ''' Raises the event synchronously on whichever thread detected the result. A subclass can
    ''' override this to intercept reports.
    ''' </summary>
    Protected Overridable Sub CallReturnInfo(ByVal id As UShort, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub
    ''' <summary>
    ''' Builds the Modbus TCP frame. Bytes 0-1 hold the transaction id, 2-3 protocol 0, 4-5 the
    ''' length 6 (unit byte plus 5 PDU bytes), 6 unit 0, then the function code, the start address
    ''' and the quantity or value, all big-endian. For example, id 3, start 16, length 4, code 3
    ''' gives 00 03 00 00 00 06 00 03 00 10 00 04.
    ''' </summary>
    Private Function CreateReadHeader(ByVal id As UShort, ByVal startAddress As UShort, ByVal length As UShort, ByVal FunNum As Byte) As Byte()
        Dim bytes() As Byte = New Byte(11) {}
        bytes(0) = CByte(id >> 8)
        bytes(1) = CByte(id And 255)
        bytes(2) = 0
        bytes(3) = 0
        bytes(4) = 0
        bytes(5) = 6
        bytes(6) = 0
        bytes(7) = FunNum
        bytes(8) = CByte(startAddress >> 8)
        bytes(9) = CByte(startAddress And 255)
        bytes(10) = CByte(length >> 8)
        bytes(11) = CByte(length And 255)
        Return bytes
    End Function
    '' '' 写同步数据  startAddress 起始地址   length 起始地址后 多长的数据   FunNum 是功能
    Public Function WriteSyncData(ByVal startAddress As UShort, ByVal length As UShort, ByVal FunNum As Byte) As Boolean
        If (Not (tcpAsyCl Is Nothing)) AndAlso tcpAsyCl.Connected = True Then
            ' The function code is also passed as the transaction id.
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
                Return False
            End Try
        Else
            Me._connected = False
            CallReturnInfo(2, FunNum, InfoNum.Err_ConErr)
            Return False
        End If
    End Function
    ''读取同步数据 
    Public Function ReadSyncData(ByRef inData() As Byte) As Boolean
        Try
        ' The reply layout comes from the function code of the last request sent, so a
        ' `WriteSyncData` call must come first.
        Select Case write_data(7)
            Case 3
                ' The reply is 9 header bytes plus 2 per register, read from byte 11 only. For
                ' example, 4 registers give 17 bytes, with data at offset 9 and 8 bytes long.
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2

            ' For codes 5 and 6 the reply is a 12-byte echo of the request, and the 2 bytes at
            ' offsets 10-11 are the value that was written.
            Case 6
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            ' Any other code is treated with the same layout as a register read.
            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select
        Catch ex As Exception
            CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
            Return False
        End Try


        If (Not (tcpAsyCl Is Nothing)) AndAlso tcpAsyCl.Connected = True Then
            Try
                ' TCP may deliver the reply in pieces, so the loop keeps receiving until the
                ' buffer is full. A zero-byte read means the peer closed the connection and
                ' becomes `Err_ReadFail`, as does a receive timeout.
                ReDim tcpSyncClBuffer(0 To (ReadByteLen - 1))
                Dim got As Integer = 0
                Do While got < tcpSyncClBuffer.Length
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                    If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                    got += n
                Loop
                ReDim inData(0 To DataByteLen - 1)
                ' For code 3 with 4 registers, bytes 9 to 16 become `inData(0..7)`, two big-endian
                ' bytes per register.
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)

                Return True
            Catch ex As Exception
                CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
                Return False
            End Try
        Else
            Me._connected = False
            CallReturnInfo(33, write_data(7), InfoNum.Err_ConErr)
            Return False
        End If
    End Function

    '' 开始发送异步数据
    Public Sub WriteAsyncData(ByVal startAddress As UShort, ByVal length As UShort, ByVal FunNum As Byte)
        ' Cleared first, so anyone polling sees False until this request's full reply has been
        ' copied.
        Me.ReadSuccess = False
        If (Not (tcpAsyCl Is Nothing)) AndAlso tcpAsyCl.Connected = True Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try
                ' The receive is started right after the send, without waiting for `OnSend`. When
                ' the socket is not connected the method does nothing and raises no event.
                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, AddressOf OnSend, Me.tcpAsyCl)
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

                '开始接收数据
                ReDim tcpSyncClBuffer(0 To (ReadByteLen - 1))
                asyncReceived = 0
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, AddressOf OnReceive, Me.tcpAsyCl)
            Catch ex As Exception
                ' Reports the send failure, then reconnects only if the socket has dropped.
                CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
                If Not tcpAsyCl.Connected Then
                    Me.Connect()
                End If
            End Try
        End If
    End Sub
    '发送完数据回调函数
    Private Sub OnSend(ByVal result As System.IAsyncResult)
        Dim sent As Boolean = False
        Try
            CType(result.AsyncState, Socket).EndSend(result)
            sent = True
        Catch ex As Exception
        End Try
        If sent = False Then
            CallReturnInfo(255, 255, InfoNum.Err_SendFail)  '主要是SendFail 还是  ReadFail 功能码 是255表示 不确定

        End If
    End Sub
    ''' <summary>
    ''' Adds each chunk to `asyncReceived` and posts another `BeginReceive` at that offset until the
    ''' buffer is full. For example, a code-6 reply of 12 bytes that arrives as 8 bytes waits for 4
    ''' more at offset 8. A zero-byte read or an exception reports `Err_ReadFail`.
    ''' </summary>
    Private Sub OnReceive(ByVal result As System.IAsyncResult)
        Dim n As Integer = 0
        Try
            Dim s As Socket = CType(result.AsyncState, Socket)
            n = s.EndReceive(result)
            If n > 0 Then
                asyncReceived += n
                If asyncReceived < tcpSyncClBuffer.Length Then
                    s.BeginReceive(tcpSyncClBuffer, asyncReceived, tcpSyncClBuffer.Length - asyncReceived, SocketFlags.None, AddressOf OnReceive, s)
                    Return
                End If
            End If
        Catch ex As Exception
            n = 0
        End Try
        ' Here `n` is the last chunk, so a nonzero value means the buffer was filled.
        If n = 0 Then
            Me.ReadSuccess = False
            CallReturnInfo(255, 255, InfoNum.Err_ReadFail)  ''都是255 主要根据错误号就行了  前者 TCP:255  功能码:255  5 读取错误
        Else
            ReDim Me.ReadData(0 To DataByteLen - 1)
            Array.Copy(Me.tcpSyncClBuffer, StartByte, Me.ReadData, 0, Me.ReadData.Length)  '截取数据   
            ' `ReadData` is filled before `ReadSuccess` turns True, so a poller that sees True
            ' finds the data already copied.
            Me.ReadSuccess = True
        End If
    End Sub
    Public Sub DisConnect()
        Dispose()
    End Sub
    ''' <summary>
    ''' Reports the socket's state as of its last operation; it does not probe the connection.
    ''' </summary>
    Public ReadOnly Property Connected() As Boolean
        Get
            If (Not (tcpAsyCl Is Nothing)) Then
                Return tcpAsyCl.Connected
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Shuts down the socket only if it is connected and ignores errors, then closes it and clears
    ''' the field. After that, `Connected` returns False and the synchronous calls report
    ''' `Err_ConErr`.
    ''' </summary>
    Protected Sub Dispose()
        If (Not (Me.tcpAsyCl Is Nothing)) Then
            If Me.tcpAsyCl.Connected Then
                Try
                    Me.tcpAsyCl.Shutdown(SocketShutdown.Both)
                Catch ex As Exception
                End Try
            End If
            Me.tcpAsyCl.Close()
            Me.tcpAsyCl = Nothing
        End If
    End Sub
    Public Property Timeout() As UShort
        Get
            Return _timeout
        End Get
        Set(ByVal Value As UShort)
            _timeout = Value
        End Set
    End Property
End Class
