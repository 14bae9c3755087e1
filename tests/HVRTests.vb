Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Xunit
Imports HVR.Common
Imports HVR.Define

''' <summary>The jobs of HVR through its own code: settings, the links, register I/O.</summary>
Public Class HVRTests

    ''' <summary>
    ''' Stores the model name, a second value and the link, plus FrmMain's IP box, then blanks them
    ''' in memory, reloads the stored settings and expects ReadInitValue to bring each one back;
    ''' FrmMain's controls are touched, so the body runs through Ui on the program's thread.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreSavedAndReadBack()
        Ui(Function()
               InitValue(0) = "HVR410" : InitValue(1) = "2" : InitValue(2) = "TCP/IP"
               HVR.My.MyProject.Forms.FrmMain.IpAddr1.IpAddress = "127.0.0.1"
               SaveConfig()
               ' Blanking the values first means the asserts can only pass if ReadInitValue
               ' restores them from storage; InitValue(1) is not blanked, so its assert only shows
               ' it was kept.
               InitValue(0) = "" : InitValue(2) = "" : HVR.My.MyProject.Forms.FrmMain.IpAddr1.IpAddress = ""
               ' Reload drops the in-memory settings so that ReadInitValue sees only what
               ' SaveConfig stored.
               HVR.My.MySettings.Default.Reload()
               ReadInitValue()
               Assert.Equal("HVR410", InitValue(0))
               Assert.Equal("2", InitValue(1))
               Assert.Equal("TCP/IP", InitValue(2))
               Assert.Equal("127.0.0.1", HVR.My.MyProject.Forms.FrmMain.IpAddr1.IpAddress)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Runs once for each link name given below.
    ''' </summary>
    <Theory>
    <InlineData("TCP/IP")>
    <InlineData("USB")>
    Public Sub ConnectsAndReadsTheModel(ByVal linkName As String)
        ' Dev is shared and another test may have loaded a different model, so model 620 is loaded
        ' again; the device then reports the name HVR620.
        Dev.Load(620)
        Ui(Function()
               Assert.True(Open(linkName))
               ' Clearing the name first means the assert can only pass if ReadMoudleInfo wrote
               ' it.
               CurrentMonitorModuleName = ""
               Assert.True(ReadMoudleInfo())
               Assert.Equal("HVR620", CurrentMonitorModuleName)
               Return 0
           End Function)
    End Sub

    ''' <summary>Function 6 writes and echoes the value; function 3 reads it back.</summary>
    <Theory>
    <InlineData("TCP/IP")>
    <InlineData("USB")>
    Public Sub WritesAndReadsRegisters(ByVal linkName As String)
        Ui(Function()
               Assert.True(Open(linkName))
               ' For function 6 the fourth argument is the value written, not a count; the echo
               ' lands in InData(0), and Dev.Registers(300) shows the write reached the device.
               Assert.True(ReadWriteData(ModAddr, 6, 300, &H1234))
               Assert.Equal(&H1234US, InData(0))
               Assert.Equal(&H1234US, Dev.Registers(300))
               Return 0
           End Function)
    End Sub

    ''' <summary>A long read is split (93 registers a frame over USB, 120 over TCP) and joined.</summary>
    <Theory>
    <InlineData("TCP/IP")>
    <InlineData("USB")>
    Public Sub LongReadsAreJoined(ByVal linkName As String)
        ' Each register holds seven times its offset (register 1100 holds 700), so a frame joined
        ' in the wrong place or order shows as a mismatch.
        For i As Integer = 0 To 249
            Dev.Registers(1000 + i) = CUShort(i * 7)
        Next
        Ui(Function()
               Assert.True(Open(linkName))
               ' 250 registers take three frames over USB (93, 93, 64) and three over TCP (120,
               ' 120, 10), all joined into InData from index 0.
               Assert.True(ReadWriteData(ModAddr, 3, 1000, 250))
               For i As Integer = 0 To 249
                   Assert.Equal(CUShort(i * 7), InData(i))
               Next
               Return 0
           End Function)
    End Sub

    ''' <summary>Over TCP a reply holds only data, so a data byte of 84h is no exception.</summary>
    <Fact>
    Public Sub TcpFunction4ReadsDataNotAnException()
        ' The high byte is 84h, which in an RTU reply would be function 4 with 80h added; over TCP
        ' the test expects it read as plain data.
        Dev.Registers(400) = &H8400
        Ui(Function()
               Assert.True(Open("TCP/IP"))
               Assert.True(ReadWriteData(ModAddr, 4, 400, 1))
               ' No exception must be flagged for this reply.
               Assert.False(ErrorFunNumFlag)
               Assert.Equal(&H8400US, InData(0))
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Two registers from 65535 run past the top of the register space; the read still returns
    ''' True, and the exception is reported through ErrorFunNumFlag.
    ''' </summary>
    <Fact>
    Public Sub UsbFunction4ExceptionIsFlagged()
        Ui(Function()
               Assert.True(Open("USB"))
               Assert.True(ReadWriteData(ModAddr, 4, 65535, 2))
               Assert.True(ErrorFunNumFlag)
               Return 0
           End Function)
    End Sub

    ''' <summary>A reply whose CRC is wrong is retried, then the read fails.</summary>
    <Fact>
    Public Sub BadCrcFails()
        ' The first three replies to function 3 get the low bit of their last CRC byte flipped;
        ' the read fails with ComData_Err set, and a count of exactly 3 together with the failure
        ' means the program gave up before a fourth, unspoiled reply could arrive.
        Assert.Equal(3, SpoilReplies(3, 3, Sub() Ui(Function()
                                                        Assert.True(Open("USB"))
                                                        Assert.False(ReadWriteData(ModAddr, 3, 0, 10))
                                                        Assert.True(NorleNix.Common.ComData_Err)
                                                        Return 0
                                                    End Function)))
    End Sub

    ''' <summary>A write whose first echo fails its CRC is sent again and succeeds.</summary>
    <Fact>
    Public Sub WriteIsSentAgainAfterABadEcho()
        ' Only the first function 6 echo is spoiled, so the second send gets a good echo, the
        ' write succeeds and InData(0) holds the echoed value.
        Assert.Equal(1, SpoilReplies(6, 1, Sub() Ui(Function()
                                                        Assert.True(Open("USB"))
                                                        Assert.True(ReadWriteData(ModAddr, 6, 300, &H4321))
                                                        Assert.Equal(&H4321US, InData(0))
                                                        Return 0
                                                    End Function)))
    End Sub

    ''' <summary>A TCP reply that arrives in two segments is read whole.</summary>
    <Fact>
    Public Sub TcpReplyInTwoSegmentsIsReadWhole()
        Dev.Registers(1000) = &H1234 : Dev.Registers(1001) = &H5678
        ' Dev is stopped so that the server below can take port 502, the Modbus TCP port.
        Dev.Stop()
        Dim fake As New TcpListener(IPAddress.Loopback, 502)
        fake.Start()
        Dim t As New Thread(Sub()
                                Try
                                    Using c As TcpClient = fake.AcceptTcpClient(), s As NetworkStream = c.GetStream()
                                        Dim req(11) As Byte
                                        ' Each request is 12 bytes: a 7-byte header (transaction
                                        ' id, protocol id, length, unit id) and a 5-byte body of
                                        ' function, start address and count.
                                        Do While s.Read(req, 0, 12) = 12
                                            ' Only the 5-byte body goes to Dev.Answer; the reply
                                            ' body gets a header built from the request.
                                            Dim ans As Byte() = Dev.Answer(req.Skip(7).Take(5).ToArray())
                                            ' Bytes 0-3 of the request (transaction and protocol
                                            ' ids) are copied, the length is 0 high and the body
                                            ' length plus one for the unit id low, then the
                                            ' request's unit id; a 6-byte body gives a length of 7
                                            ' and a 13-byte frame.
                                            Dim r As Byte() = req.Take(4).Concat({CByte(0), CByte(ans.Length + 1), req(6)}).Concat(ans).ToArray()
                                            ' The first 9 bytes go alone and the rest only 300 ms
                                            ' later, so the reader must keep reading until the
                                            ' whole frame is in.
                                            s.Write(r, 0, 9)
                                            Thread.Sleep(300)
                                            s.Write(r, 9, r.Length - 9)
                                        Loop
                                    End Using
                                Catch ex As Exception
                                End Try
                            End Sub) With {.IsBackground = True}
        t.Start()
        Try
            Ui(Function()
                   ' A client left connected by an earlier test would still be talking to Dev;
                   ' dropping it makes Open connect to this server.
                   If NorleNix.Common.TCPClient IsNot Nothing Then NorleNix.Common.TCPClient.DisConnect()
                   Assert.True(Open("TCP/IP"))
                   Assert.True(ReadWriteData(ModAddr, 3, 1000, 2))
                   Assert.Equal({&H1234US, &H5678US}, InData.Take(2))
                   NorleNix.Common.TCPClient.DisConnect()
                   Return 0
               End Function)
        Finally
            ' Stopping the listener frees port 502 before Dev.Start takes it again; the Finally
            ' keeps later tests working even when an assert fails.
            fake.Stop()
            Dev.Start()
        End Try
    End Sub

    ''' <summary>
    ''' With Dev stopped nothing answers on USB, so the reply timer runs out, the read returns False
    ''' and ComData_Err is set.
    ''' </summary>
    <Fact>
    Public Sub NoAnswerFails()
        Dev.Stop()
        Try
            Ui(Function()
                   Assert.True(Open("USB"))
                   Assert.False(ReadWriteData(ModAddr, 3, 0, 10))
                   Assert.True(NorleNix.Common.ComData_Err)
                   Return 0
               End Function)
        Finally
            Dev.Start()
        End Try
    End Sub

    <Fact>
    Public Sub ClosedLinkFails()
        Ui(Function()
               Assert.True(Open("TCP/IP"))
               ' The link is dropped after a successful open, so the read meets a closed client
               ' and must fail with ComData_Err.
               NorleNix.Common.TCPClient.DisConnect()
               Assert.False(ReadWriteData(ModAddr, 3, 122, 1))
               Assert.True(NorleNix.Common.ComData_Err)
               Return 0
           End Function)
    End Sub

    <Fact>
    Public Sub CrcIsModbus()
        Ui(Function()
               ' Both bytes start at 255, the FFFFh preset of the Modbus CRC-16; the six bytes fed
               ' in form a read of ten registers from address 0 at unit 1, whose CRC is C5h low,
               ' CDh high.
               CRCH = 255 : CRCL = 255
               For Each b As Byte In New Byte() {1, 3, 0, 0, 0, 10}
                   Calc_CRC(b)
               Next
               Assert.Equal(&HC5, CInt(CRCL))
               Assert.Equal(&HCD, CInt(CRCH))
               Return 0
           End Function)
    End Sub

    ''' <summary>A permission check with no cloud client is refused.</summary>
    <Fact>
    Public Sub PermissionWithoutACloudClientIsRefused()
        ' With no cloud client set up, PDQX(1) must return False.
        Assert.False(PDQX(1))
    End Sub
End Class
