' STAND-IN for the controller device (an HVR regulator or an HGM6100N genset controller), which
' cannot be had here. It holds a simulated controller's registers and coils and answers
'  - Modbus TCP (MBAP header) on 127.0.0.1, port 502, and
'  - Modbus RTU frames with CRC in UDP datagrams on 127.0.0.1, port RtuPort: the path that the
'    USB HID stand-in and the cloud relay stand-in carry.
' Every answer is computed from the request and the registers it holds. Register 122 holds the
' model code given as the first argument (1000, 620, 410, 610, ...). The values of a model's other
' registers and coils come from Registers<model>.txt beside the program, where there is one. Started
' as an HGM6100N (6100), it applies the remote-control commands (function 5 to coils 0-6), keeps a
' clock in registers 72-78, takes run time, starts and energy written at 192-199 into 42-49, and
' keeps the start-up picture that functions 9 and 10 write (Picture).
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Device
    Public Const RtuPort As Integer = 5020
    Public Registers(65535) As UShort
    Public Coils(65535) As Boolean
    ''' <summary>The HGM6100N's start-up picture: the bytes function 10 writes, at their offsets.</summary>
    Public Picture(65535) As Byte
    Private tcp As TcpListener
    Private udp As UdpClient
    Private ReadOnly gate As New Object

    Private clockOffset As TimeSpan

    Public Sub New(ByVal model As UShort)
        Me.Load(model)
    End Sub

    ''' <summary>Clears the registers and coils and fills them as the model's file gives them.</summary>
    Public Sub Load(ByVal model As UShort)
        SyncLock Me.gate
            Array.Clear(Me.Registers, 0, Me.Registers.Length)
            Array.Clear(Me.Coils, 0, Me.Coils.Length)
            Array.Clear(Me.Picture, 0, Me.Picture.Length)
            Me.clockOffset = TimeSpan.Zero
            Me.Registers(122) = model
            Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Registers" & model & ".txt")
            If Not IO.File.Exists(file) Then Exit Sub
            For Each line As String In IO.File.ReadAllLines(file)
                Dim f() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length = 3 AndAlso f(0) = "c" Then
                    Me.Coils(CInt(f(1))) = (f(2) = "1")
                ElseIf f.Length = 2 AndAlso IsNumeric(f(0)) Then
                    Me.Registers(CInt(f(0))) = CUShort(f(1))
                End If
            Next
        End SyncLock
    End Sub

    Private ReadOnly Property IsHGM6100N As Boolean
        Get
            Return Me.Registers(122) = 6100
        End Get
    End Property

    ''' <summary>The HGM6100N's clock, registers 72-78: year (two digits), month, day, weekday, h, min, s.</summary>
    Private Sub ShowClock()
        Dim t As Date = Now + Me.clockOffset
        Dim f() As Integer = {t.Year Mod 100, t.Month, t.Day, t.DayOfWeek, t.Hour, t.Minute, t.Second}
        For i As Integer = 0 To 6
            Me.Registers(72 + i) = CUShort(f(i))
        Next
    End Sub

    ''' <summary>Sets one field of the clock; a day past the month's end is held back to its last day.</summary>
    Private Sub SetClock(ByVal reg As Integer, ByVal value As Integer)
        Me.ShowClock()
        Me.Registers(reg) = CUShort(value)
        Dim r() As UShort = Me.Registers
        Dim y As Integer = 2000 + r(72) Mod 100, m As Integer = Math.Max(1, Math.Min(12, CInt(r(73))))
        Dim d As Integer = Math.Max(1, Math.Min(Date.DaysInMonth(y, m), CInt(r(74))))
        Try
            Me.clockOffset = New Date(y, m, d, r(76), r(77), r(78)) - Now
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An HGM6100N's remote control (function 5, coil = command): 0 start, 1 stop, 3 auto, 4 manual,
    ''' 5 generator switch, 6 mains switch. The state shows in registers 7-13, 23, 34 and 46-47 and
    ''' in coils 6/7 (mains/generator on load), 41-43 (auto/manual/stop mode), 57 (fuel), 72 (generator
    ''' normal).
    ''' </summary>
    Private Sub RemoteControl(ByVal command As Integer)
        Dim running As Boolean = Me.Coils(72)
        Select Case command
            Case 0, 1
                running = (command = 0)
                If running AndAlso Not Me.Coils(72) Then
                    Dim starts As Integer = Me.Registers(46) * 10000 + Me.Registers(47) + 1
                    Me.Registers(46) = CUShort(starts \ 10000)
                    Me.Registers(47) = CUShort(starts Mod 10000)
                End If
                Me.Coils(72) = running
                Me.Coils(57) = running
                If Not running Then Me.Coils(7) = False
                For i As Integer = 7 To 12
                    Me.Registers(i) = CUShort(If(running, If(i < 10, 230, 400), 0))
                Next
                Me.Registers(13) = CUShort(If(running, 500, 0))
                Me.Registers(23) = CUShort(If(running, 1500, 0))
                Me.Registers(34) = CUShort(If(running, 9, 0))
            Case 3, 4
                Me.Coils(41) = (command = 3)
                Me.Coils(42) = (command = 4)
                Me.Coils(43) = False
            Case 5
                If running Then Me.Coils(7) = Not Me.Coils(7)
                If Me.Coils(7) Then Me.Coils(6) = False
            Case 6
                Me.Coils(6) = Not Me.Coils(6)
                If Me.Coils(6) Then Me.Coils(7) = False
        End Select
    End Sub

    ''' <summary>Starts both listeners on background threads.</summary>
    Public Sub Start(Optional ByVal tcpPort As Integer = 502, Optional ByVal rtuPort As Integer = RtuPort)
        Me.tcp = New TcpListener(IPAddress.Loopback, tcpPort)
        Me.tcp.Start()
        Me.udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, rtuPort))
        Dim t1 As New Thread(AddressOf Me.AcceptLoop) With {.IsBackground = True}
        Dim t2 As New Thread(AddressOf Me.RtuLoop) With {.IsBackground = True}
        t1.Start()
        t2.Start()
    End Sub

    Public Sub [Stop]()
        Try
            Me.tcp.Stop()
            Me.udp.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Answers one PDU (function code first, no address, no CRC). Functions 1, 3, 4, 5 and 6,
    ''' and the HGM6100N's picture functions as ReadWritePic sends them, each echoed: 9 with a
    ''' command (0 erases the picture, 1 and 2 begin and end it), 10 with an offset, a count and
    ''' that many bytes. Anything else gets exception 1, an address past the end exception 2.
    ''' </summary>
    Public Function Answer(ByVal pdu() As Byte) As Byte()
        Dim fn As Byte = pdu(0)
        If pdu.Length < 5 Then Return {CByte(fn Or &H80), 3}
        If fn = 10 AndAlso Me.IsHGM6100N AndAlso pdu.Length = 4 + pdu(3) Then
            SyncLock Me.gate
                Array.Copy(pdu, 4, Me.Picture, (CInt(pdu(1)) << 8) + pdu(2), pdu(3))
            End SyncLock
            Return pdu
        End If
        Dim start As Integer = (CInt(pdu(1)) << 8) + pdu(2)
        Dim n As Integer = (CInt(pdu(3)) << 8) + pdu(4)
        SyncLock Me.gate
            Select Case fn
                Case 3, 4
                    If n < 1 OrElse n > 125 Then Return {CByte(fn Or &H80), 3}
                    If start + n > 65536 Then Return {CByte(fn Or &H80), 2}
                    If Me.IsHGM6100N AndAlso start <= 78 AndAlso start + n > 72 Then Me.ShowClock()
                    Dim r(1 + n * 2) As Byte
                    r(0) = fn
                    r(1) = CByte(n * 2)
                    For i As Integer = 0 To n - 1
                        r(2 + i * 2) = CByte(Me.Registers(start + i) >> 8)
                        r(3 + i * 2) = CByte(Me.Registers(start + i) And &HFF)
                    Next
                    Return r
                Case 1
                    If n < 1 OrElse n > 2000 Then Return {CByte(fn Or &H80), 3}
                    If start + n > 65536 Then Return {CByte(fn Or &H80), 2}
                    Dim r(1 + (n + 7) \ 8) As Byte
                    r(0) = fn
                    r(1) = CByte((n + 7) \ 8)
                    For i As Integer = 0 To n - 1
                        If Me.Coils(start + i) Then r(2 + i \ 8) = r(2 + i \ 8) Or CByte(1 << (i Mod 8))
                    Next
                    Return r
                Case 5
                    If n <> &HFF00 AndAlso n <> 0 Then Return {CByte(fn Or &H80), 3}
                    If Me.IsHGM6100N AndAlso start <= 6 Then
                        Me.RemoteControl(start)
                    Else
                        Me.Coils(start) = (n = &HFF00)
                    End If
                    Return pdu.Take(5).ToArray()
                Case 6
                    Me.Registers(start) = CUShort(n)
                    If Me.IsHGM6100N AndAlso start >= 72 AndAlso start <= 78 Then Me.SetClock(start, n)
                    If Me.IsHGM6100N AndAlso start >= 192 AndAlso start <= 199 Then Me.Registers(start - 150) = CUShort(n)
                    Return pdu.Take(5).ToArray()
                Case 9
                    If Not Me.IsHGM6100N Then Return {CByte(fn Or &H80), 1}
                    If n = 0 Then Array.Clear(Me.Picture, 0, Me.Picture.Length)
                    Return pdu.Take(5).ToArray()
                Case Else
                    Return {CByte(fn Or &H80), 1}
            End Select
        End SyncLock
    End Function

    ''' <summary>Answers one RTU frame (address, PDU, CRC low byte first); Nothing when the CRC is wrong.</summary>
    Public Function AnswerRtu(ByVal frame() As Byte) As Byte()
        If frame.Length < 4 Then Return Nothing
        Dim crc As UShort = Crc16(frame, frame.Length - 2)
        If frame(frame.Length - 2) <> (crc And &HFF) OrElse frame(frame.Length - 1) <> (crc >> 8) Then Return Nothing
        Dim pdu As Byte() = Me.Answer(frame.Skip(1).Take(frame.Length - 3).ToArray())
        Dim r(pdu.Length + 2) As Byte
        r(0) = frame(0)
        Array.Copy(pdu, 0, r, 1, pdu.Length)
        crc = Crc16(r, r.Length - 2)
        r(r.Length - 2) = CByte(crc And &HFF)
        r(r.Length - 1) = CByte(crc >> 8)
        Return r
    End Function

    ''' <summary>Modbus CRC-16: seed FFFF, polynomial A001.</summary>
    Public Shared Function Crc16(ByVal data() As Byte, ByVal count As Integer) As UShort
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) = 1 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return CUShort(crc)
    End Function

    Private Sub RtuLoop()
        Try
            Do
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                Dim frame As Byte() = Me.udp.Receive(from)
                Dim reply As Byte() = Me.AnswerRtu(frame)
                If reply IsNot Nothing Then Me.udp.Send(reply, reply.Length, from)
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim c As TcpClient = Me.tcp.AcceptTcpClient()
                Dim t As New Thread(Sub() Me.Serve(c)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>One Modbus TCP connection: MBAP header (transaction, protocol, length, unit), then the PDU.</summary>
    Private Sub Serve(ByVal c As TcpClient)
        Try
            Using s As NetworkStream = c.GetStream()
                Do
                    Dim head As Byte() = ReadAll(s, 7)
                    If head Is Nothing Then Exit Do
                    Dim pdu As Byte() = ReadAll(s, ((CInt(head(4)) << 8) + head(5)) - 1)
                    If pdu Is Nothing Then Exit Do
                    Dim ans As Byte() = Me.Answer(pdu)
                    Dim r(6 + ans.Length) As Byte
                    Array.Copy(head, r, 4)
                    r(4) = CByte((ans.Length + 1) >> 8)
                    r(5) = CByte((ans.Length + 1) And &HFF)
                    r(6) = head(6)
                    Array.Copy(ans, 0, r, 7, ans.Length)
                    s.Write(r, 0, r.Length)
                Loop
            End Using
        Catch ex As Exception
        End Try
        c.Close()
    End Sub

    Private Shared Function ReadAll(ByVal s As NetworkStream, ByVal n As Integer) As Byte()
        If n < 1 Then Return Nothing
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = s.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function
End Class

Module DeviceMain
    ''' <summary>
    ''' Device.exe [model [relayPort modemId ...]] : runs until stopped. With a port, the cloud
    ''' relay stand-in serves the device on http://127.0.0.1:relayPort/ for the modem IDs given.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim model As UShort = If(args.Length > 0, CUShort(args(0)), CUShort(1000))
        Dim d As New Device(model)
        d.Start()
        Console.WriteLine("Device stand-in, model " & model & ": Modbus TCP on 127.0.0.1:502, RTU over UDP on 127.0.0.1:" & Device.RtuPort)
        If args.Length > 1 Then
            Dim r As New Relay(d, args.Skip(2).ToArray())
            r.Start(CInt(args(1)))
            Console.WriteLine("Cloud relay stand-in on http://127.0.0.1:" & args(1) & "/ for the modem IDs " & String.Join(" ", args.Skip(2)))
        End If
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
