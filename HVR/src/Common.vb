' Holds the shared helpers for talking to the controller and for the UI built on it. OpenCom reads
' the link chosen in InitValue(2) and sets ComStyle, the serial port and the Modbus TCP client to
' match. ReadWriteData then sends Modbus requests over whichever link ComStyle names and unpacks
' the 16-bit registers into InData. Its waits end through the Tmr_Rxd Tick handler, and its frames
' use the running CRC that Calc_CRC and ShiftR keep in the shared CRCH/CRCL pair. The bit-test,
' display, text and settings helpers read InData-derived BitData and the InitValue array.
Imports System.Text
Imports HVR.Define
Imports NorleNix

Module Common
    Enum _QXLX
        读配置 = 0
        写配置 = 1
        控制 = 2
    End Enum

    ''' <summary>
    ''' 打开串口
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OpenCom() As Boolean
        ' InitValue(2) is "USB", "TCP/IP", "Cloud" or else a serial port name. Every branch closes
        ' the serial port unless it is the one wanted, and the USB and serial branches also drop
        ' any TCP client. The numeric ComStyle codes set here are what ReadWriteData later matches
        ' against NorleNix.Common._ComType.
        Try
            If InitValue(2) = "USB" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                NorleNix.Common.ComStyle = 2
                USB_Com = True
                NorleNix.Common.USB_Com = True
                If NorleNix.Common.TCPClient IsNot Nothing Then
                    If NorleNix.Common.TCPClient.Connected Then
                        NorleNix.Common.TCPClient.DisConnect()
                    End If
                    NorleNix.Common.TCPClient = Nothing
                End If
            ElseIf InitValue(2) = "TCP/IP" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                NorleNix.Common.ComStyle = 3
                USB_Com = False
                NorleNix.Common.USB_Com = False
                If NorleNix.Common.TCPClient IsNot Nothing Then
                    ' An already connected client is reused, so repeated calls do not reconnect.
                    If NorleNix.Common.TCPClient.Connected Then
                        NorleNix.Common.Com_Err = False
                        Return True
                    End If
                    ' While an asynchronous connect is still pending, the client is kept and False
                    ' is returned, so the attempt can finish.
                    If NorleNix.Common.TCPClient.AsynConnecting Then Return False
                    NorleNix.Common.TCPClient.DisConnect()
                    NorleNix.Common.TCPClient = Nothing
                End If
                Dim mIPAddr As String = FrmMain.IpAddr1.IpAddress
                ' Port 502 is the standard Modbus TCP port. Connect's outcome is not checked here;
                ' ReadWriteData's Connected test is what stops requests on a dead link.
                NorleNix.Common.TCPClient = New ModbusTCP(mIPAddr, 502)
                NorleNix.Common.TCPClient.Connect()
            ElseIf InitValue(2) = "Cloud" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                NorleNix.Common.ComStyle = 4
                USB_Com = False
                NorleNix.Common.USB_Com = False
            Else
                If NorleNix.Common.TCPClient IsNot Nothing Then
                    If NorleNix.Common.TCPClient.Connected Then
                        NorleNix.Common.TCPClient.DisConnect()
                    End If
                    NorleNix.Common.TCPClient = Nothing
                End If
                NorleNix.Common.ComStyle = 1
                USB_Com = False
                NorleNix.Common.USB_Com = False
                ' If the requested port is already open it is reused; a different open port is
                ' closed first, because SerialPort.PortName cannot be changed while open.
                If COM.IsOpen Then
                    If COM.PortName <> InitValue(2) Then
                        COM.Close()
                    Else
                        NorleNix.Common.Com_Err = False
                        Return True
                    End If
                ElseIf Com_Err And COM.PortName = InitValue(2) Then
                    Return False
                End If
                COM.PortName = InitValue(2)
                COM.Open()
            End If
            NorleNix.Common.Com_Err = False
            Return True
        Catch ex As Exception
            ' Setting Com_Err here is what makes the next call skip reopening the same port, and
            ' it makes ReadWriteData abort at once.
            NorleNix.Common.Com_Err = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' 将ushort转换为有符号的Int16
    ''' </summary>
    ''' <param name="Data">无符号ushort</param>
    ''' <returns>有符号Int16</returns>
    ''' <remarks></remarks>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reinterprets the bit pattern. Example: 65535 gives 65535 - 65536 = -1; 32768 gives
        ' -32768.
        If Data < 32768 Then
            Return CType(Data, Int16)
        Else
            Return CType(Data - 65536, Int16)
        End If
    End Function
    ''' <summary>
    ''' 将有符号的Int16转换为ushort
    ''' </summary>
    ''' <param name="Data">有符号Int16</param>
    ''' <returns>无符号ushort</returns>
    ''' <remarks></remarks>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' Inverse of Cint16. Example: -1 gives 65536 - 1 = 65535.
        If Data < 0 Then
            Return CType(65536 + Data, UInt16)
        Else
            Return CType(Data, UInt16)
        End If
    End Function
    ''' <summary>
    ''' 将uint转换为有符号的int（C#中可直接对uint操作，VB需要如此转换）
    ''' </summary>
    ''' <param name="Data">无符号uint</param>
    ''' <returns>有符号int</returns>
    ''' <remarks></remarks>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        ' Example: 4294967295 gives 4294967295 - 4294967296 = -1.
        If Data < 2147483648 Then
            Return CType(Data, Int32)
        Else
            Return CType(Data - 4294967296, Int32)
        End If
    End Function
    ''' <summary>
    ''' 将两个ushort拼装起来转化为有符号的int32
    ''' </summary>
    ''' <param name="H16">高16位ushort</param>
    ''' <param name="L16">低16位ushort</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        ' The product is taken as UInt32, so it cannot overflow. Example: H16 = &HFFFF and L16 =
        ' &HFFFE give 4294901760 + 65534 = 4294967294, which Cint32 maps to -2.
        Return Cint32(H16 * Convert.ToUInt32(65536) + L16)
    End Function

    ''' <summary>
    ''' 按通讯方式进行读写操作
    ''' </summary>
    ''' <param name="Addr">设备地址（USB时自动+1）</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">开始地址</param>
    ''' <param name="DataLeng">数据长度</param>
    ''' <param name="ByteNum">USB时不用写，（报文字节数目）。（仅接收返回数据特殊情况： [usb读1时返回实际值除以10] [modbus读0X12R时返回字节总数N]）</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Send starts as the 8-byte request frame and is later resized and reused as the reply
        ' buffer; Bff keeps the request for the cloud path.
        Dim Send(7) As Byte, Bff() As Byte
        Dim i As UInt16, j2 As UInt16, cp As UInt16, Num As UInt16
        Dim WS As Boolean
        ' Busytimes is the number of attempts, shared by all blocks of one call. Chartimes is the
        ' index of the first data byte in a reply.
        Dim Busytimes As Byte = 3, Chartimes As Byte = 3
        Dim FrmMax As UInt16
        ' kc is the register offset of the current block; it also offsets both the request start
        ' address and the InData index.
        Dim kc As UInt16 = 0

        ' Any runtime error jumps to L1, which reports whatever WS holds at that moment.
        On Error GoTo L1

        Com_Hold = True
        Do
            ' Over USB the device address is replaced by a rolling code 1..255: at 255 it wraps to
            ' 0 and is then incremented to 1.
            If ComStyle = NorleNix.Common._ComType.USB Then
                FrmMax = 93
                If NorleNix.Common.YzCode = 255 Then
                    NorleNix.Common.YzCode = 0
                End If
                NorleNix.Common.YzCode += 1
                Addr = NorleNix.Common.YzCode
            ElseIf ComStyle = NorleNix.Common._ComType.Cloud Then
                ' Cloud requests need YunMaoID. TCPYzCode runs 1..250 and goes from 250 back to 1.
                If Not YunMaoID = "" Then
                    If NorleNix.Common.TCPYzCode = 250 Then
                        NorleNix.Common.TCPYzCode = 0
                    End If
                    NorleNix.Common.TCPYzCode += 1
                    FrmMax = 93
                Else
                    Return False
                End If

            Else
                ' At most 120 registers per request on serial and TCP, and 93 on USB and cloud.
                FrmMax = 120
            End If

            ' Only function 3 reads are split. Example: 200 registers over serial give Num = 120
            ' for the first block.
            If DataLeng > FrmMax And FunNum = 3 Then
                Num = FrmMax
            Else
                Num = DataLeng
            End If

' Retry entry. On a retry ByteNum is already set, so the ByteNum <> 0 branch recomputes the same
' cp and Chartimes.
Label_L0:
            WS = False
            If Com_Err Then
                GoTo L1
            End If
            If ComStyle = NorleNix.Common._ComType.TCP Then   'TCP/IP
                If Not TCPClient Is Nothing Then
                    If Not TCPClient.Connected Then GoTo L1
                End If
            ElseIf ComStyle = NorleNix.Common._ComType.Cloud Then

            End If
            ' With no caller length, the reply length comes from the function. For 3 or 4 it is
            ' address, function and byte count, two bytes per register, then two CRC bytes: Num =
            ' 10 gives 25 bytes, with cp = 20 data bytes starting at index 3. For 5 or 6 the
            ' 8-byte echo carries 2 value bytes at index 4.
            If ByteNum = 0 Then
                If FunNum = 3 Or FunNum = 4 Then
                    ByteNum = Num * 2 + &H5
                    cp = ByteNum - &H5
                    Chartimes = 3
                ElseIf FunNum = 5 Then
                    ByteNum = &H8
                    cp = ByteNum - &H6
                    Chartimes = 4
                ElseIf FunNum = 6 Then
                    ByteNum = &H8
                    cp = ByteNum - &H6
                    Chartimes = 4
                End If
            Else
                ' A caller-given ByteNum is the whole reply length. Function 12 data start at
                ' index 2, 5 and 6 at index 4, and others at index 3 after address, function and
                ' count.
                If FunNum = 12 Then
                    cp = ByteNum - 4
                    Chartimes = 2
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    cp = ByteNum - 6
                    Chartimes = 4
                Else
                    cp = ByteNum - 5  '去掉起始目的地址、长度、校验
                    Chartimes = 3
                End If
            End If

            '串口写数据
            If Not ComStyle = NorleNix.Common._ComType.TCP Then
                ' RTU request: address, function, start register (plus kc) high then low, count
                ' high then low, CRC low byte first. TCP is skipped because the ModbusTCP client
                ' builds its own request.
                ReDim Send(7)
                Send(0) = Addr
                Send(1) = FunNum
                Send(2) = (StartAddr + kc) >> 8 'H(nDst)
                Send(3) = (StartAddr + kc) And &HFF 'L(nDst)
                Send(4) = Num >> 8
                Send(5) = Num And &HFF
                ' The CRC pair must start at 255/255 for every frame, since Calc_CRC only
                ' accumulates.
                CRCH = 255
                CRCL = 255

                Calc_CRC(Send(0))
                Calc_CRC(Send(1))
                Calc_CRC(Send(2))
                Calc_CRC(Send(3))
                Calc_CRC(Send(4))
                Calc_CRC(Send(5))
                Send(6) = CRCL
                Send(7) = CRCH
            End If
            Select Case ComStyle
                Case NorleNix.Common._ComType.USB
                    ' A failed USB write is retried once after 5 ms; a second failure aborts.
                    If USB_HID.WriteReport(Send) = 0 Then
                        Threading.Thread.Sleep(5)
                        If USB_HID.WriteReport(Send) = 0 Then GoTo L1
                    End If

                Case NorleNix.Common._ComType.COM
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 1000
                    ' Clearing both buffers keeps stale bytes from counting toward the BytesToRead
                    ' = ByteNum test below.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Send, 0, 8)

            End Select

            ' Functions other than 3 to 6 with no ByteNum leave the length at 0, so the call
            ' returns right after sending, while WS is still False.
            If ByteNum = 0 Then Return WS
            Bff = Send
            ReDim Send(ByteNum - 1)
            ' Tmr_Rxd is a Windows Forms timer whose Tick runs only through the message loop, so
            ' each wait loop below calls DoEvents; without it Tmr_Rxd_Flag would never be set.
            Tmr_Rxd_Flag = False
            If ComStyle = NorleNix.Common._ComType.Cloud Then
                Tmr_Rxd.Interval = NorleNix.Mod_HTTP.CloudRequstTimeOut
            Else
                Tmr_Rxd.Interval = 2000
            End If
            Tmr_Rxd.Enabled = True

            Select Case ComStyle
                Case NorleNix.Common._ComType.USB
                    While Tmr_Rxd_Flag = False
                        If USB_HID.ReadReport(Send) Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Case NorleNix.Common._ComType.TCP
                    If Not TCPClient Is Nothing Then
                        ' The client sends the request itself from start register, count and
                        ' function. A 5 s timeout spends one attempt and retries from Label_L0.
                        Tmr_Rxd.Interval = 5000
                        TCPClient.WriteAsyncData(StartAddr + kc, Num, FunNum, Nothing)
                        While Tmr_Rxd_Flag = False
                            If Not TCPClient Is Nothing Then
                                If TCPClient.ReadSuccess Then
                                    Send = TCPClient.ReadData
                                    Exit While
                                End If
                            End If
                            Application.DoEvents()
                        End While
                        If Tmr_Rxd_Flag Then

                            Busytimes -= 1
                            If Busytimes > 0 Then
                                GoTo Label_L0
                            Else
                                GoTo L1
                            End If
                        End If
                    Else
                        GoTo L1
                    End If
                    Tmr_Rxd.Enabled = False

                Case NorleNix.Common._ComType.COM
                    While Tmr_Rxd_Flag = False
                        ' Waits for exactly ByteNum bytes. On timeout, whatever has arrived is
                        ' read, and the CRC check below rejects a short reply.
                        If COM.BytesToRead = ByteNum Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead Then COM.Read(Send, 0, ByteNum)
                    COM.DiscardInBuffer()
                Case NorleNix.Common._ComType.Cloud
                    ' Sends the saved request frame with TCPYzCode. A reply shorter than ByteNum
                    ' is zero-padded, so the indexing below stays in range.
                    Mod_HTTP.Request_CloudData(Bff, TCPYzCode)
                    Cloud_RetrunData.ReadData_SuccessFlag = False
                    Cloud_RetrunData.Retrun_SuccessFlag = False
                    While Tmr_Rxd_Flag = False
                        If Cloud_RetrunData.Retrun_SuccessFlag Then
                            If Cloud_RetrunData.ReadData_SuccessFlag Then
                                Send = Cloud_RetrunData.ReadDataBuf
                                If Send.Length < ByteNum Then
                                    ReDim Preserve Send(ByteNum - 1)
                                End If
                            End If
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
            End Select

            ' For function 4, a function byte of 132 (4 with the Modbus exception bit 80h) or 0
            ' returns True (TCP replies hold only the data, no function byte). ErrorFunNumFlag is set and InData is left unchanged.
            If FunNum = 4 And ComStyle <> NorleNix.Common._ComType.TCP Then
                ErrorFunNumFlag = False
                If Send(1) = 132 Then
                    ErrorFunNumFlag = True
                    Com_Hold = False
                    Return True
                ElseIf Send(1) = &H0 Then
                    ErrorFunNumFlag = True
                    Com_Hold = False
                    Return True
                End If
            End If

            ' The CRC is recomputed over all but the last two bytes. Example: ByteNum 25 covers
            ' bytes 0..22.
            If ComStyle <> NorleNix.Common._ComType.TCP Then
                CRCH = 255
                CRCL = 255
                For j2 = 0 To ByteNum - 3
                    Calc_CRC(Send(j2))
                Next
            End If
            i = 0
            ' ReDim Preserve keeps the earlier blocks. Example: second block with cp = 160 and kc
            ' = 120 gives an upper bound of 80 - 1 + 120 = 199.
            ReDim Preserve InData(cp / 2 - 1 + kc)
            If ComStyle = NorleNix.Common._ComType.TCP Then
                ' TCP replies hold only the data, so pairs are read from index 0, big-endian.
                ' Example: &H01, &H2C gives 300.
                For j2 = 0 To cp - 1 Step 2
                    InData(i + j2 \ 2 + kc) = Send(j2)
                    InData(i + j2 \ 2 + kc) = (InData(i + j2 \ 2 + kc) << 8) + Send(j2 + 1)
                Next
                WS = True
            Else
                ' The CRC low byte comes before the high byte. Data pairs are taken from index
                ' Chartimes, past the header.
                If Send(ByteNum - 2) = CRCL And Send(ByteNum - 1) = CRCH Then
                    For j2 = 0 To cp - 1 Step 2
                        InData(i + j2 \ 2 + kc) = Send(j2 + Chartimes)
                        InData(i + j2 \ 2 + kc) = (InData(i + j2 \ 2 + kc) << 8) + Send(j2 + Chartimes + 1)
                    Next
                    WS = True
                End If
            End If

            ' A bad CRC or a timeout uses one of the three attempts; Busytimes is not reset
            ' between blocks.
            If Not WS Then
                Busytimes = Busytimes - 1
                If Busytimes > 0 Then
                    GoTo Label_L0
                Else
                    GoTo L1
                End If
            End If

            ' Example: 200 registers over serial give block 1 of 120 at StartAddr and block 2 of
            ' 80 at StartAddr + 120, filling InData(0..199). ByteNum is cleared so the next length
            ' is recomputed.
            If DataLeng > FrmMax And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                kc += FrmMax
                DataLeng -= FrmMax
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop

' Reached by normal exit and through On Error; ComData_Err always ends as the opposite of the
' returned result.
L1:
        If WS = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return WS
    End Function

    Public WithEvents Tmr_Rxd As New Timer
    ''' <summary>
    ''' One-shot: the handler also disables the timer, so each wait arms it again.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        NorleNix.Common.Tmr_Rxd_Flag = True : Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Modbus CRC-16 step: the byte is XORed into the low half, then each of 8 right shifts XORs
    ''' the reflected polynomial &amp;HA001 (split as &amp;HA0 high, &amp;H01 low) whenever the bit
    ''' shifted out was 1.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim Rel As Integer
        CRCL = CRCL Xor Va

        For Rel = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next Rel
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, moving VH's low bit into VL's top bit. Example:
    ''' VH = &amp;H01, VL = &amp;H00 give VH = 0, VL = &amp;H80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub

    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        ' InitValue(1) selects one of three text tables: 0, 2, or any other value for the third.
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        ElseIf InitValue(1) = 2 Then
            Return ParaSet.info_Text_TW(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' 赋值
    ''' </summary>
    ''' <param name="a">原值</param>
    ''' <param name="b">存入值</param>
    ''' <param name="c">指定位数</param>
    ''' <returns></returns>
    ''' <remarks>由要求指定位数存入的数赋值</remarks>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        ' d = Not 15 = &HFFF0. This clears the 4-bit field at bit c, adds b into it, shifts back
        ' and restores the low c bits. Example: a = &H1234, b = 5, c = 4 gives &H120 + 5 = &H125,
        ' then &H1250 + 4 = &H1254. b is added, not masked, so it must fit in 4 bits.
        Dim d As UInt16, j As UInt16
        d = 15
        d = Not d
        j = a >> c And d
        j = j + b
        Return (j << c) + (a Mod 2 ^ c)
    End Function

    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Only the low 4 bits of b pick the bit. Example: a = 1, b = 3 gives 9 when Checked;
        ' otherwise bit 3 is cleared and a stays 1.
        Return CType(IIf(Checked, a Or (1 << (b And &HF)), a And Not (1 << (b And &HF))), UInt16)
    End Function

    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub
    ''' <summary>
    ''' D \ 16 picks the BitData word, and the low 4 bits pick a bit with the two bytes swapped.
    ''' Example: D = 18 tests bit 10 of word 1, and D = 26 tests bit 2.
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean
        If D Mod 16 < 8 Then
            Return CType(IIf((BitData(D \ 16) >> (((D And &HF) Mod 16) + 8) And &H1) = 1, True, False), Boolean)
        Else
            Return CType(IIf((BitData(D \ 16) >> (((D And &HF) Mod 16) - 8) And &H1) = 1, True, False), Boolean)
        End If
    End Function
    Public Sub LedDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    Public Sub LedDisplayN2(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.BlackL
        Else
            Pbox.Image = My.Resources.ULightBlack
        End If
    End Sub
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub
    ''' <summary>
    ''' Unlike BitState, the bit number is used directly, with no byte swap.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return CType(IIf((BitData(D) >> (d1 And &HF) And &H1) = 1, True, False), Boolean)
    End Function
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            ' Substring(4) drops the first four characters of the table entry, so every entry must
            ' have at least four.
            Return MonitoringControl.Output_C(data).Substring(4)
        ElseIf InitValue(1) = 2 Then
            Return MonitoringControl.Output_TW(data).Substring(4)
        Else
            Return MonitoringControl.Output_E(data).Substring(4)
        End If
    End Function

    '将秒数转换为日时分秒的形式输出
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' Sec is scaled first, and Decimal Mod keeps fractions in the seconds part. Examples: 3725
        ' gives "1h 2min 5s"; 90061 gives "1d 1h 1min 1s"; Sec 5 with multiple 0.5 gives "2.5s".
        Dim c As Decimal
        c = multiple * Sec
        If c < 60 Then
            Return CType(c, String) & "s"
        ElseIf c < 3600 Then
            If c Mod 60 = 0 Then
                Return CType(Int(c) \ 60, String) & "min "
            Else
                Return CType(Int(c) \ 60, String) & "min " & CType(c Mod 60, String) & "s"
            End If
        ElseIf c < 86400 Then
            If Int(c Mod 3600) \ 60 = 0 Then
                If (c Mod 3600) Mod 60 = 0 Then
                    Return CType(Int(c) \ 3600, String) & "h "
                Else
                    Return CType(Int(c) \ 3600, String) & "h " & CType((c Mod 3600) Mod 60, String) & "s"
                End If
            Else
                If (c Mod 3600) Mod 60 = 0 Then
                    Return CType(Int(c) \ 3600, String) & "h " & CType(Int(c Mod 3600) \ 60, String) & "min "
                Else
                    Return CType(Int(c) \ 3600, String) & "h " & CType(Int(c Mod 3600) \ 60, String) & "min " & CType((c Mod 3600) Mod 60, String) & "s"
                End If
            End If
        Else
            Return CType(Int(c) \ 86400, String) & "d " & CType(Int(c Mod 86400) \ 3600, String) & "h " & CType(Int((c Mod 86400) Mod 3600) \ 60, String) & "min " & CType((c Mod 86400) Mod 3600 Mod 60, String) & "s"
        End If
    End Function


    '语言
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try

            ' Applies to the form and then to each of its MDI children.
            LanguageHelper.SetLanguage(languageName, frm)

            For Each OneFrom As Form In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, OneFrom)
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    '读配置文件
    Public Sub ReadInitValue()
        ' Index map: 0 model, 1 language, 2 link, 3 to 5 user settings, 6 update. Blank 0, 1, 2
        ' and 6 then get defaults; language 0 selects the first text table in Info.
        InitValue(0) = My.Settings.ModName
        InitValue(1) = My.Settings.Languange
        InitValue(2) = My.Settings.COM
        InitValue(3) = My.Settings.Technician1
        InitValue(4) = My.Settings.Technician2
        InitValue(5) = My.Settings.Engineer
        InitValue(6) = My.Settings.Update
        InitValue(0) = IIf(InitValue(0) = "", "HVR1000", InitValue(0))
        InitValue(1) = IIf(InitValue(1) = "", &H0, InitValue(1))
        InitValue(2) = IIf(InitValue(2) = "", "USB", CStr(InitValue(2)))
        InitValue(6) = IIf(InitValue(6) = "", &H0, InitValue(6))
        FrmMain.IpAddr1.IpAddress = IIf(My.Settings.IpAddress = "", "192.168.0.144", My.Settings.IpAddress)
    End Sub

    '写配置文件
    Public Sub SaveConfig()

        ' A blank update value is stored as 0, so the setting is never saved empty.
        If InitValue(6) = "" Then
            InitValue(6) = 0
        End If
        My.Settings.ModName = InitValue(0)
        My.Settings.Languange = InitValue(1)
        My.Settings.COM = InitValue(2)
        My.Settings.Technician1 = InitValue(3)
        My.Settings.Technician2 = InitValue(4)
        My.Settings.Engineer = InitValue(5)
        My.Settings.Update = InitValue(6)
        My.Settings.IpAddress = FrmMain.IpAddr1.IpAddress
        My.Settings.Save()
    End Sub


    '编写的i公用文本框函数 
    '参数 sender 控件
    '     MaxByte 最大长度 默认20个字符
    '因为ANSCI码一个汉字算2个字节所以比较长度时统一转成字节
    '英文算一个字符
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim TextString As Object
        Dim CutLenByte As Integer
        Dim ChkLenByte As Integer
        ' sender is used late-bound and must expose Text and SelectionStart. Bytes are counted in
        ' the system default code page.
        TextString = Encoding.Default.GetBytes(sender.Text)
        If TextString.Length > MaxByte Then

            '设置大概的 中间长度
            CutLenByte = Int(MaxByte / 2)
            ' Searches upward from half the limit for the first prefix whose byte count reaches or
            ' passes MaxByte. Example: MaxByte 20, one ASCII char plus 14 two-byte chars: I = 10
            ' gives 19 bytes, and I = 11 gives 21, so 10 characters (19 bytes) are kept.
            For I = CutLenByte To MaxByte
                '获取截取范围内的字符串字节
                ChkLenByte = Encoding.Default.GetBytes(Left(sender.Text, I)).Length

                If ChkLenByte = MaxByte Then
                    '赋值字符串
                    sender.Text = Left(sender.Text, I)
                    Exit Sub
                ElseIf ChkLenByte > MaxByte Then
                    '集体居多时
                    sender.Text = Left(sender.Text, I - 1)
                    Exit Sub
                End If
            Next
        End If

        ' The caret moves to the end whether or not the text was cut.
        sender.SelectionStart = sender.Text.Length

    End Sub

    Public Sub SetCurrentControl()
    End Sub

    Public Sub SetMonitoringControl()


    End Sub

    'Combobox设置了最大下拉名称长度后 需要调整DroplistWidth

    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' The width only grows: it starts at the current DropDownWidth and takes the widest item
        ' plus the scrollbar width when items exceed MaxDropDownItems. If measuring fails, the
        ' widest width found so far is still applied.
        Dim droplistWidth As Short = CShort(Com.DropDownWidth), currentLength As Short = 0
        Dim scrollbarWidth As Integer, itemFont As Font = Com.Font, itemObject As String
        Dim itemGraphics As Graphics = Com.CreateGraphics()

        ' 获取Combobox的垂直滚动条宽度，若没有滚动条则为0
        scrollbarWidth = CInt(IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0))
        Try
            ' 循环遍历每一项
            For Each itemObject In Com.Items
                If Not itemObject Is Nothing Then
                    ' 获取Item的长度
                    Dim testItem As String = CStr(itemObject)
                    Dim testItemSize As SizeF = itemGraphics.MeasureString(testItem.ToString().Trim(), itemFont)
                    currentLength = CShort(testItemSize.Width + scrollbarWidth)

                    ' 比较Item的长度，保存最长长度
                    If droplistWidth < currentLength Then
                        droplistWidth = currentLength
                    End If
                End If
            Next

            ' 调整下拉列表框的宽度
            Com.DropDownWidth = droplistWidth
        Catch ex As Exception
            ' 调整下拉列表框的宽度
            Com.DropDownWidth = droplistWidth
        Finally
            itemGraphics.Dispose()
        End Try
    End Sub
    Public Sub Check_MonitoringControl()
    End Sub
    ''' <summary>
    ''' num is in milliseconds: DateTime ticks are 100 ns, so 500 ms waits 5,000,000 ticks while
    ''' still pumping messages.
    ''' </summary>
    Public Sub DelayTime(ByVal num As Long)
        Dim firstTime As DateTime = DateTime.Now
        Do
            My.Application.DoEvents()
        Loop While DateTime.Now.Ticks - firstTime.Ticks < num * 10000L
    End Sub
    Public Function ReadMoudleInfo() As Boolean
        ' Reads one holding register, 122, from ModAddr. Any value other than the three listed
        ' falls back to the same name as 1000.
        If Not ReadWriteData(ModAddr, 3, 122, 1) Then Return False
        If InData(0) = 1000 Then
            CurrentMonitorModuleName = "HVR1000"
        ElseIf InData(0) = 620 Then
            CurrentMonitorModuleName = "HVR620"
        ElseIf InData(0) = 410 Then
            CurrentMonitorModuleName = "HVR410"
        ElseIf InData(0) = 610 Then
            CurrentMonitorModuleName = "HVR610"
        Else
            CurrentMonitorModuleName = "HVR1000"
        End If
        Return True
    End Function


    ''' <summary>
    ''' Sends &amp;HFE then QXLX, and waits up to 50,000,000 ticks (5 s) for a reply starting with
    ''' &amp;HFE. True only if its second byte is 1; no wait happens if ReadData is still Nothing,
    ''' and then the result is False.
    ''' </summary>
    Public Function PDQX(ByVal QXLX As Byte) As Boolean
        Dim FlagFinish As Boolean = False
        Dim buf(1) As Byte

        buf(0) = &HFE
        buf(1) = QXLX
        If TCPCloudClient Is Nothing Then Return False
        TCPCloudClient.WriteAsyncData(buf)

        Dim d1 As Long = Now.Ticks
        If Not TCPCloudClient Is Nothing And (Not TCPCloudClient.ReadData Is Nothing) Then
            While True
                If TCPCloudClient.ReadSuccess And TCPCloudClient.ReadData(0) = &HFE Then FlagFinish = True : Exit While
                If Now.Ticks - d1 > 50000000 Then Exit While
                Application.DoEvents()
            End While
        End If
        If FlagFinish = False Then
            Return False
        Else
            If TCPCloudClient.ReadData(1) = 1 Then Return True Else Return False
        End If
    End Function


    ''' <summary>
    ''' Reads the CloudStartiGMP6: link that QueryRegistry has the program started with:
    ''' CloudStartiGMP6:?url=(relay server URL)&amp;id=(modem ID)&amp;guid=(session)&amp;name=(controller),
    ''' each value URL-encoded. Any other argument is left alone.
    ''' </summary>
    Public Sub ReadCloudLink(ByVal link As String)
        If Not link.StartsWith("CloudStartiGMP6:", StringComparison.OrdinalIgnoreCase) Then Exit Sub
        ' With no "?", InStr gives 0 and the whole link is split, so the first key keeps the
        ' scheme and matches nothing: "CloudStartiGMP6:url=x" yields the key
        ' "cloudstartigmp6:url".
        For Each pair As String In Mid(link, InStr(link, "?") + 1).Split("&"c)
            ' Splitting at the first "=" only keeps values that contain "=" whole; keys match
            ' case-insensitively, and unknown keys are ignored.
            Dim kv() As String = pair.Split(New Char() {"="c}, 2)
            If kv.Length < 2 Then Continue For
            Select Case kv(0).ToLower
                Case "url" : Mod_HTTP.CloudServer_URL = Uri.UnescapeDataString(kv(1))
                Case "id" : Mod_HTTP.YunMaoID = Uri.UnescapeDataString(kv(1))
                Case "guid" : Mod_HTTP.GuidStr = Uri.UnescapeDataString(kv(1))
                Case "name" : Mod_HTTP.Cloud_ContrName = Uri.UnescapeDataString(kv(1))
            End Select
        Next
    End Sub

    Public Sub QueryRegistry(Optional ByVal TipError As Boolean = True)

        Dim strPath As String
        Try

            strPath = System.Diagnostics.Process.GetCurrentProcess.MainModule.FileName
            Dim regCU As Microsoft.Win32.RegistryKey
            ' The key is opened for writing, so lacking rights fails here and lands in the Catch
            ' blocks.
            regCU = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True)
            If regCU Is Nothing Then
' Registers a URL protocol under HKEY_CLASSES_ROOT: the empty "URL Protocol" value, an icon and an
' open command. CreateSubKey also opens existing keys, so re-entering through GoTo rebuilds every
' value.
CreatReg:
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon")
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command")
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True).SetValue("", "CloudStartiGMP6 Protocol")
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True).SetValue("URL Protocol", "")
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\DefaultIcon", True).SetValue("", strPath)
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell", True).SetValue("", "")
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open", True).SetValue("", "")

                ' The exe path and "%1" are each quoted, so the launching link arrives as a single
                ' argument.
                Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open\command", True).SetValue("", """" & strPath & """ ""%1""")

            Else
                regCU = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\DefaultIcon", True)
                If Not regCU Is Nothing Then
                    ' Values are rewritten only when the stored exe path differs, for example
                    ' after the program has moved.
                    If regCU.GetValue("") <> strPath Then
                        regCU.SetValue("", strPath)
                    End If
                Else
                    GoTo CreatReg
                End If

                regCU = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open\command", True)
                If Not regCU Is Nothing Then
                    If regCU.GetValue("") <> """" & strPath & """ ""%1""" Then
                        regCU.SetValue("", """" & strPath & """ ""%1""")
                    End If
                Else
                    GoTo CreatReg
                End If
            End If

            ' CloudSet is saved as True only after registration succeeds.
            My.Settings.CloudSet = True
            My.Settings.Save()

        Catch SecEx As System.Security.SecurityException
            ' Security errors show the localized run-as-administrator text, other errors show
            ' their own message, and TipError = False suppresses all messages.
            If TipError Then MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.信息))

        Catch HProEx As System.Security.HostProtectionException
            If TipError Then MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.信息))

        Catch ex As Exception
            If TipError Then MsgBox(ex.Message)

        End Try
    End Sub

End Module
