' Drives a request-and-reply exchange with the controller and builds screen-level tasks on top of
' it. ReadWriteData works over USB HID, an RS232 port or a cloud HTTP relay, and ReadWritePic
' works over USB HID. Both build framed requests whose CRC Calc_CRC accumulates in the shared
' CRCH/CRCL pair, wait for a reply under the Tmr_Rxd timeout, check its CRC, retry on failure and
' split long transfers into chunks. Decoded registers land in the shared InData array, which the
' event-log, clear and password routines read right after each call, and Com_Hold is raised while
' a transfer runs. Language helpers pick Chinese, TW or English text from matching arrays, and the
' BigConfig wrappers turn a failed block transfer into a UI reset and a message.
Imports NorleNix
Imports NorleNix.Common

Module Common_6100N
    '把关于串口通讯的东西写在这个模块里，不得写在其他地方，保证一个界面一个文件
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0) As Boolean
        Dim OutData() As Byte
        Dim InBuf() As Byte
        Dim CharLeng As UShort
        Dim StartAddr_Leng As UShort = 0
        Dim DataLeng_Byte As UShort = 0
        Dim DataNum As UShort
        Dim i As UShort
        ' Three failed attempts in total end the call; the counter is not reset between chunks, so
        ' the whole transfer shares this budget.
        Dim LoopCount As Short = 3
        ' Index of the first payload byte in the reply: after address, code and byte count for
        ' reads, or after the echoed register address for codes 5 and 6.
        Dim DataOffset As Byte = 3
        ReadWriteData = False
        On Error GoTo Close

        ' Raised for the duration of the transfer and cleared only in the Close block.
        Com_Hold = True
Read_Again:
        If USB_Com Then
            ' Over USB the caller's Addr is replaced by a rolling sequence number from 1 to 255,
            ' bumped again for every chunk.
            DataLeng_Byte = 93 '一包数据最多能读取93个寄存器
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        ElseIf ComStyle = ComStyleType.HTTP Then

            ' A cloud transfer needs a device ID, and without one the call fails at once through
            ' Close. TCPYzCode rolls from 1 to 250 and is passed along with the request.
            If YunMaoID = "" Then GoTo Close
            If TCPYzCode = 250 Then TCPYzCode = 0
            TCPYzCode += 1
            DataLeng_Byte = 93 '一包数据最多能读取93个寄存器
        Else
            DataLeng_Byte = 93 '一包数据最多能读取93个寄存器
        End If
Read_More:

        ' Only code 3 is capped at 93 registers per request, so a 200-register read becomes
        ' requests of 93, 93 and 14.
        If DataLeng > DataLeng_Byte And FunNum = 3 Then
            DataNum = DataLeng_Byte
        Else
            DataNum = DataLeng
        End If
Read_Next:
        ReadWriteData = False
        ' Each retry re-checks the shared port error flag and, for TCP, the client connection
        ' before sending again.
        If Com_Err Then GoTo Close
        If ComStyle = ComStyleType.TCPIPClient Then
            If Not (TCPClient Is Nothing) Then
                If TCPClient.Connected = False Then
                    GoTo Close
                End If
            End If
        ElseIf ComStyle = ComStyleType.HTTP Then


        End If

        ' Reply length for the known codes: code 3 with 2 registers gives 2*2+5 = 9 bytes
        ' (address, code, byte count, 4 data bytes, 2 CRC), so CharLeng is 4. Code 1 packs 8 coils
        ' per byte, so 10 coils give 7 bytes with 2 data bytes.
        If ByteNum = 0 Then
            If FunNum = 1 Then
                If DataNum <= 8 Then
                    ByteNum = 6
                ElseIf DataNum > 8 And DataNum <= 16 Then
                    ByteNum = 7
                Else
                    ByteNum = DataNum \ 8 + IIf(DataNum Mod 8 <> 0, 1, 0) + 5
                End If
                CharLeng = ByteNum - 5
                DataOffset = 3
            ElseIf FunNum = 3 Or FunNum = 4 Then
                ByteNum = DataNum * 2 + 5
                CharLeng = ByteNum - 5
                DataOffset = 3
            ElseIf FunNum = 5 Then
                ByteNum = 8
                CharLeng = ByteNum - 6
                DataOffset = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                CharLeng = ByteNum - 6
                DataOffset = 4
            End If
        Else
            ' A caller-supplied length is taken as is, and only the data length and offset are
            ' derived; code 12 has a two-byte header.
            If FunNum = 12 Then
                CharLeng = ByteNum - 4
                DataOffset = 2
            ElseIf FunNum = 5 Or FunNum = 6 Then
                CharLeng = ByteNum - 6
                DataOffset = 4
            Else
                CharLeng = ByteNum - 5
                DataOffset = 3
            End If
        End If
        '发送固定为8个数据
        ReDim OutData(7)
        ' The start register is StartAddr plus this chunk's offset, high byte first. The count
        ' field carries DataNum, which for codes 5 and 6 is the value being written.
        OutData(0) = Addr
        OutData(1) = FunNum
        OutData(2) = (StartAddr + StartAddr_Leng) >> 8
        OutData(3) = (StartAddr + StartAddr_Leng) And 255
        OutData(4) = DataNum >> 8
        OutData(5) = DataNum And 255
        ' The CRC registers start at 255/255, Calc_CRC folds in the six header bytes, and the
        ' result is appended low byte first.
        CRCH = 255
        CRCL = 255
        Calc_CRC(OutData(0))
        Calc_CRC(OutData(1))
        Calc_CRC(OutData(2))
        Calc_CRC(OutData(3))
        Calc_CRC(OutData(4))
        Calc_CRC(OutData(5))
        OutData(6) = CRCL
        OutData(7) = CRCH
        If ComStyle = ComStyleType.USB_HID Then
            ' A zero result from WriteReport is retried once after 5 ms before the call gives up.
            If USB_HID_6100N.WriteReport(OutData) = 0 Then
                System.Threading.Thread.Sleep(5)

                If USB_HID_6100N.WriteReport(OutData) = 0 Then
                    GoTo Close
                End If
            End If
        ElseIf ComStyle = ComStyleType.RS232 Then
            COM.WriteTimeout = 1000
            COM.ReadTimeout = 2000
            ' Stale bytes are discarded so that the byte count polled below belongs to this reply
            ' only.
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(OutData, 0, 8)
        ElseIf ComStyle = ComStyleType.HTTP Then

        End If
        ' With no expected reply length (a code outside 1, 3, 4, 5 and 6 and no ByteNum given),
        ' the call ends right after sending.
        If ByteNum = 0 Then Exit Function
        ' The sent frame is kept in InBuf because the HTTP branch forwards it to the cloud instead
        ' of writing it here.
        InBuf = OutData
        ReDim OutData(ByteNum - 1)   '接收
        ' Tmr_Rxd sets Tmr_Rxd_Flag when its interval elapses. Each wait loop below polls that
        ' flag, and DoEvents keeps the UI responsive meanwhile.
        Tmr_Rxd_Flag = False
        If ComStyle = ComStyleType.HTTP Then
            Tmr_Rxd.Interval = CloudRequstTimeOut
        Else
            Tmr_Rxd.Interval = 2000
        End If
        Tmr_Rxd.Enabled = True
        Select Case ComStyle

            Case ComStyleType.USB_HID
                Do While Tmr_Rxd_Flag = False
                    If USB_HID_6100N.ReadReport(OutData) = True Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Case ComStyleType.RS232
                Do While Tmr_Rxd_Flag = False
                    ' The serial reply is read only when exactly ByteNum bytes are waiting; with
                    ' any other count at timeout, OutData stays the zero-filled buffer that goes
                    ' on to the CRC check.
                    If COM.BytesToRead = ByteNum Then
                        Exit Do
                    End If

                    Application.DoEvents()
                Loop

                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = ByteNum Then COM.Read(OutData, 0, ByteNum)
            Case ComStyleType.HTTP
                ' The request goes out through the cloud service with the sequence number. The
                ' reply flags are then cleared and polled until Retrun_SuccessFlag is set,
                ' CancelFlag aborts, or the cloud timeout fires.
                Request_CloudData(InBuf, TCPYzCode)
                Cloud_RetrunData.ReadData_SuccessFlag = False
                Cloud_RetrunData.Retrun_SuccessFlag = False
                Do While Tmr_Rxd_Flag = False
                    If CancelFlag Then
                        Tmr_Rxd.Enabled = False
                        GoTo Close
                    End If
                    If Cloud_RetrunData.Retrun_SuccessFlag Then
                        If Cloud_RetrunData.ReadData_SuccessFlag Then
                            OutData = Cloud_RetrunData.ReadDataBuf
                            ' A short cloud reply is padded with zeros up to ByteNum so the CRC
                            ' indexing below stays within bounds.
                            If OutData.Length < ByteNum Then
                                ReDim Preserve OutData(ByteNum - 1)
                            End If
                        End If
                        Exit Do
                    End If
                    Application.DoEvents()
                Loop

                Tmr_Rxd.Enabled = False
        End Select

        CRCH = 255
        CRCL = 255
        ' The CRC runs over all but the last two bytes and must match them, low byte first.
        For i = 0 To ByteNum - 3
            Calc_CRC(OutData(i))
            Application.DoEvents()
        Next i
        ' InData grows to hold this chunk at StartAddr_Leng, and Preserve keeps the earlier
        ' chunks; the second 93-register chunk fills indexes 93 to 185.
        ReDim Preserve InData(CharLeng / 2 - 1 + StartAddr_Leng)
        If OutData(ByteNum - 2) = CRCL And OutData(ByteNum - 1) = CRCH Then
            If FunNum = 1 Then
                For i = 0 To CharLeng - 1
                    RealTimeByteData(i) = OutData(i + DataOffset)
                Next i
            Else
                For i = 0 To CharLeng - 1 Step 2
                    ' Two reply bytes make one register, high byte first, so 0x12 then 0x34 gives
                    ' 0x1234.
                    InData(i \ 2 + StartAddr_Leng) = OutData(i + DataOffset)
                    InData(i \ 2 + StartAddr_Leng) = (InData(i \ 2 + StartAddr_Leng) << 8) + OutData(i + DataOffset + 1)
                Next i
            End If
            ReadWriteData = True
        End If
        If ReadWriteData = False Then
            LoopCount = LoopCount - 1
            If LoopCount <= 0 Then GoTo Close
            GoTo Read_Next
        End If
        ' For codes other than 1, 5 and 6, a remaining length above 93 moves on to the next chunk.
        ' The offset advances, the remainder shrinks, and ByteNum is reset so the reply length is
        ' recomputed.
        If (DataLeng > DataLeng_Byte And FunNum <> 1) And FunNum <> 5 And FunNum <> 6 Then '5与6命令返回正常也会执行这句，导致只操作了一个参数；
            StartAddr_Leng += DataLeng_Byte
            DataLeng -= DataLeng_Byte
            ByteNum = 0
            GoTo Read_Again
        End If
Close:
        ' ComData_Err mirrors the final result for callers that check it after the call.
        If ReadWriteData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
    End Function

    ''' <summary>
    ''' Sends picture-transfer frames over USB HID and checks each reply's CRC, using the same
    ''' shared three-failure retry and chunking as ReadWriteData but with 52 units per chunk. Code 9
    ''' is an 8-byte command frame whose count field carries DataLeng. Code 10 carries DataNum raw
    ''' bytes taken from the hex string passed in ByteNum.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        Dim OutData(0) As Byte
        Dim DataNum As UShort
        Dim i As UShort
        Dim DataLeng_Byte As UShort
        Dim StartAddr_Leng As UShort = 0
        Dim LoopCount As Byte = 3
        On Error GoTo Close

        Com_Hold = True
Read_Again:
        ' During a picture write each chunk advances the progress bar by 4, wrapping back to 2
        ' once the bar reaches 97.
        If ComCmd.WritePicture Then
            If ProgressBar.Value < 97 Then
                ProgressBar.Value += 4
            Else
                ProgressBar.Value = 2
            End If
        End If
        If YzCode = 255 Then YzCode = 0
        YzCode += 1
        Addr = YzCode
        ' With 52 per chunk, 120 data bytes go out as chunks of 52, 52 and 16 at offsets 0, 52 and
        ' 104.
        DataLeng_Byte = 52
        If DataLeng > DataLeng_Byte Then
            DataNum = DataLeng_Byte
        Else
            DataNum = DataLeng
        End If
Read_Next:
        ReadWritePic = False
        If Com_Err Then GoTo Close
        If FunNum = 9 Then
            ReDim OutData(7)
            OutData(0) = Addr
            OutData(1) = FunNum
            OutData(2) = (StartAddr + StartAddr_Leng) >> 8
            OutData(3) = (StartAddr + StartAddr_Leng) And 255
            OutData(4) = DataNum >> 8
            OutData(5) = DataNum And 255
            CRCH = 255
            CRCL = 255
            For i = 0 To 5
                Calc_CRC(OutData(i))
            Next i
            OutData(6) = CRCL
            OutData(7) = CRCH
        ElseIf FunNum = 10 Then
            ' Code 10 frame: address, code, chunk offset (StartAddr is not used here), byte count,
            ' the data bytes, then the CRC, for 7 + DataNum bytes in all.
            ReDim OutData(6 + DataNum)
            OutData(0) = Addr
            OutData(1) = FunNum
            OutData(2) = StartAddr_Leng >> 8
            OutData(3) = StartAddr_Leng And 255
            OutData(4) = DataNum
            If DataNum = 0 Then
                OutData(5) = CByte("&h" & ByteNum.Substring(2 * StartAddr_Leng, 2))
            ElseIf DataNum >= 1 Then
                For i = 0 To DataNum - 1
                    ' Each byte comes from two hex characters, so the string offset is twice the
                    ' chunk offset: offset 52 starts at character 104.
                    OutData(5 + i) = CByte("&h" & ByteNum.Substring(2 * i + StartAddr_Leng * 2, 2))
                Next i
            End If
            CRCH = 255
            CRCL = 255
            ' The CRC covers the five header bytes plus the data, indexes 0 to 4 + DataNum.
            For i = 0 To 6 + DataNum - 2
                Calc_CRC(OutData(i))
            Next i
            OutData(5 + DataNum) = CRCL
            OutData(6 + DataNum) = CRCH
        End If
        ' Only USB sends are made here, while the reply is read from the HID device in every case.
        If USB_Com Then
            If USB_HID_6100N.WriteReport(OutData) = 0 Then
                GoTo Close
            End If
        End If
        '接收
        If FunNum = 9 Then
            ' The reply is expected to be the same length as the request frame.
            ReDim OutData(7)
        ElseIf FunNum = 10 Then
            ReDim OutData(6 + DataNum)
        End If
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True
        Do While Tmr_Rxd_Flag = False
            If USB_HID_6100N.ReadReport(OutData) = True Then Exit Do
            If Tmr_Rxd_Flag Then Exit Do
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        CRCH = 255
        CRCL = 255
        For i = 0 To OutData.Length - 3
            Calc_CRC(OutData(i))
            Application.DoEvents()
        Next i
        ' Validity is judged only by the CRC over the whole reply buffer.
        If OutData(OutData.Length - 2) = CRCL And OutData(OutData.Length - 1) = CRCH Then
            ReadWritePic = True
        End If
        If ReadWritePic = False Then
            LoopCount = LoopCount - 1
            If LoopCount <= 0 Then GoTo Close
            GoTo Read_Next
        End If
        If DataLeng > DataLeng_Byte Then
            StartAddr_Leng += DataLeng_Byte
            DataLeng -= DataLeng_Byte
            GoTo Read_Again
        End If
Close:
        If ReadWritePic = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
    End Function

    ''' <summary>
    ''' Looks up one message by its info_Text index in the table for the current language, with
    ''' English as the fallback for any other setting.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_6100N.info_Text) As String
        If Common.Language = NorleNix.Common._Language.Chinese Then
            Return ParaSet_6100N.info_Text_C(inftxt)
        ElseIf Common.Language = NorleNix.Common._Language.TW Then
            Return ParaSet_6100N.info_Text_TW(inftxt)
        Else
            Return ParaSet_6100N.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces the combo's items with the array that matches the current language, English being
    ''' the fallback.
    ''' </summary>
    Sub AddComboItem(ByRef Combo As System.Windows.Forms.ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Common.Language = NorleNix.Common._Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Common.Language = NorleNix.Common._Language.TW Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec times multiple with the largest units first, dropping zero parts below one day:
    ''' 125 gives "2min 5s", 3605 gives "1h 5s" and 3600 gives "1h ". From one day up every unit is
    ''' printed, so 90061 gives "1d 1h 1min 1s". A fractional product keeps its fraction in the
    ''' seconds, so Sec 5 with multiple 0.1 gives "0.5s".
    ''' </summary>
    Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim temp As Decimal

        temp = multiple * Sec

        If temp < 60 Then
            Return temp & "s"
        ElseIf temp < 3600 Then
            If temp Mod 60 = 0 Then
                Return Int(temp) \ 60 & "min "
            Else
                Return Int(temp) \ 60 & "min " & temp Mod 60 & "s"
            End If
        ElseIf temp < 3600 * 24 Then
            If Int(temp Mod 3600) \ 60 = 0 Then
                If (temp Mod 3600) Mod 60 = 0 Then
                    Return Int(temp) \ 3600 & "h "
                Else
                    Return Int(temp) \ 3600 & "h " & (temp Mod 3600) Mod 60 & "s"
                End If
            Else
                If temp Mod 3600 Mod 60 = 0 Then
                    Return Int(temp) \ 3600 & "h " & Int(temp Mod 3600) \ 60 & "min "
                Else
                    Return Int(temp) \ 3600 & "h " & Int(temp Mod 3600) \ 60 & "min " & temp Mod 3600 Mod 60 & "s"
                End If
            End If
        Else
            Return Int(temp) \ (3600 * 24) & "d " & Int(temp Mod (3600 * 24)) \ 3600 & "h " & Int(temp Mod (3600 * 24) Mod 3600) \ 60 & "min " & temp Mod (3600 * 24) Mod 3600 Mod 60 & "s"
        End If
    End Function

#Region "Deal with Loading"
    ''' <summary>
    ''' Reply timeout shared by both transfer functions; its Elapsed handler sets the flag that
    ''' their wait loops poll.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' Maps a code to its partner for the selected or unselected state. Selected turns 0 into 2, 3
    ''' into 5 and 6 into 4; unselected turns 1 and 2 into 0, 4 into 6 and 5 into 3. Any other code
    ''' comes back unchanged, so 1 stays 1 when selected.
    ''' </summary>
    Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        If selected Then '1->true->ZC
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        Else '0->false->BC
            Select Case num
                Case 1
                    Return 0
                Case 2
                    Return 0
                Case 4
                    Return 6
                Case 5
                    Return 3
                Case Else
                    Return num
            End Select
        End If
    End Function

    ''' <summary>
    ''' Marks the timeout and stops the timer so it fires once per wait.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
#End Region

#Region "------------Eventlog-------------"
    ''' <summary>
    ''' ReadOverEvent fires whenever an event-log read ends, whether it succeeded or not.
    ''' </summary>
    Public Event ReadOverEvent()
    Public Event Clear_Event()

    ''' <summary>
    ''' Reads the event log. Register 0x2710 holds the record count and 0x2711 a position, then
    ''' count*4 registers from 0x2712 hold four-register records. In each record the first
    ''' register's high byte is the type (0 start/stop, 1 alarm) and its low byte the event number.
    ''' The other three registers pack year, month, day, hour, minute and second one byte each.
    ''' </summary>
    Function ReadEventlog() As Boolean
        Dim Have_Num As Int16
        Dim Start_Num As Int16
        Dim i As Int16
        Dim j As Int16
        Dim TempStr As String

        Const ALARM As Byte = 1
        Const START_OR_STOP As Byte = 0

        Try


            ProgressBar.Value = 40
            '读取事件
            If Not (ReadWriteData(ModAddr, &H3, &H2710, 2)) Then Return False
            ProgressBar.Value = 60
            Have_Num = InData(0)         '记录条数
            Start_Num = InData(1)    '最后一条记录位置
            If Have_Num = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(Have_Num - 1)
            If Not (ReadWriteData(ModAddr, &H3, &H2712, Have_Num * &H4)) Then Return False
            ProgressBar.Value = 85
            j = 0
            For i = 0 To Have_Num * 4 - 1 Step 4
                Select Case InData(i) >> 8
                    Case START_OR_STOP '开关机事件记录
                        EventRecord(j).EventType = Info(ParaSet_6100N.info_Text.开停机事件)
                        TempStr = GetLanString(InData(i) Mod &H100, ParaSet_6100N.StartEvent_C, ParaSet_6100N.StartEvent_TW, ParaSet_6100N.StartEvent_E)
                    Case ALARM '停机报警事件记录
                        EventRecord(j).EventType = Info(ParaSet_6100N.info_Text.停机报警事件)
                        ' Alarm numbers are shifted down by 1 before indexing the text table, so
                        ' alarm 1 selects the first entry.
                        TempStr = GetLanString(InData(i) Mod &H100 - 1, ParaSet_6100N.EventShutDown_6100CAN_C, ParaSet_6100N.EventShutDown_6100CAN_TW, ParaSet_6100N.EventShutDown_6100CAN_E)
                    Case Else
                        EventRecord(j).EventType = " "
                        TempStr = " "
                End Select
                ' An empty text ends decoding, and later records keep their default values.
                If Len(TempStr) = 0 Then Exit For
                EventRecord(j).EventItem = TempStr
                ' The two-digit year gets a "20" prefix, and Right(...,2) keeps at most two digits
                ' per field.
                EventRecord(j).EventDate = "20" & Right(Format((InData(i + 1) >> 8), "00"), 2) & "-" & Right(Format(InData(i + 1) Mod &H100, "00"), 2) & "-" & Right(Format(InData(i + 2) >> 8, "00"), 2)
                EventRecord(j).EventTime = Format(InData(i + 2) Mod &H100, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format((InData(i + 3) Mod &H100), "00")
                j += 1
            Next i
            ProgressBar.Value = 95
            '对数组重新排序
            If Have_Num < &H63 Then
                Array.Reverse(EventRecord)
            Else
                If Start_Num = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, Start_Num)
                    Array.Reverse(EventRecord, Start_Num, Have_Num - Start_Num)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try

    End Function

    ''' <summary>
    ''' Works like ReadEventlog but with 21-register records, where alarm records also carry
    ''' measured values. The alarm text table depends on whether CurrentDiffName is HGM6100CAN, and
    ''' the split reordering starts at 80 records.
    ''' </summary>
    Function ReadMoreEventlog() As Boolean
        Dim Have_Num As Int16
        Dim Start_Num As Int16
        Dim i As Int16
        Dim j As Int16
        Dim TempStr As String

        Const ALARM As Byte = 1
        Const START_OR_STOP As Byte = 0

        Try


            ProgressBar.Value = 40
            '读取事件
            If Not (ReadWriteData(ModAddr, &H3, &H2710, 2)) Then Return False
            ProgressBar.Value = 60
            Have_Num = InData(0)         '记录条数
            Start_Num = InData(1)    '最后一条记录位置
            If Have_Num = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(Have_Num - 1)
            ' At 21 registers per record, even 5 records (105 registers) need two requests.
            If Not (ReadWriteData(ModAddr, &H3, &H2712, Have_Num * 21)) Then Return False
            ProgressBar.Value = 85
            j = 0
            For i = 0 To Have_Num * 21 - 1 Step 21
                Select Case InData(i) >> 8
                    Case START_OR_STOP '开关机事件记录
                        EventRecord(j).EventType = Info(ParaSet_6100N.info_Text.开停机事件)
                        TempStr = GetLanString(InData(i) Mod &H100, ParaSet_6100N.StartEvent_C, ParaSet_6100N.StartEvent_TW, ParaSet_6100N.StartEvent_E)
                    Case ALARM
                        EventRecord(j).EventType = Info(ParaSet_6100N.info_Text.停机报警事件)
                        If CurrentDiffName = "HGM6100CAN" Then
                            TempStr = GetLanString(InData(i) Mod &H100 - 1, ParaSet_6100N.EventShutDown_6100CAN_C, ParaSet_6100N.EventShutDown_6100CAN_TW, ParaSet_6100N.EventShutDown_6100CAN_E)
                        Else
                            TempStr = GetLanString(InData(i) Mod &H100 - 1, ParaSet_6100N.EventShutDown_6100N_C, ParaSet_6100N.EventShutDown_6100N_TW, ParaSet_6100N.EventShutDown_6100N_E)
                        End If

                        ' Registers 4 to 14 of an alarm record are copied as they are, except 7
                        ' and 11, which are tenths formatted to one decimal (500 becomes 50.0).
                        ' Registers 15 to 20 go through the conversion helpers.
                        EventRecord(j).市电UAB = InData(i + 4)
                        EventRecord(j).市电UBC = InData(i + 5)
                        EventRecord(j).市电UCA = InData(i + 6)
                        EventRecord(j).市电频率 = Format(InData(i + 7) / 10, "0.0")
                        EventRecord(j).发电UAB = InData(i + 8)
                        EventRecord(j).发电UBC = InData(i + 9)
                        EventRecord(j).发电UCA = InData(i + 10)
                        EventRecord(j).发电频率 = Format(InData(i + 11) / 10, "0.0")
                        EventRecord(j).A相电流 = InData(i + 12)
                        EventRecord(j).B相电流 = InData(i + 13)
                        EventRecord(j).C相电流 = InData(i + 14)
                        EventRecord(j).水温温度值 = GetMonitorValue(InData(i + 15))
                        EventRecord(j).油压值 = GetMonitorValue(InData(i + 16))
                        EventRecord(j).液位值 = GetMonitorValue(InData(i + 17))
                        EventRecord(j).转速 = GetMonitorValue(InData(i + 18))
                        EventRecord(j).电池电压 = GetMonitorValue(InData(i + 19), 1)
                        EventRecord(j).有功功率 = Cint16(InData(i + 20))


                    Case Else
                        EventRecord(j).EventType = " "
                        TempStr = " "
                End Select
                If Len(TempStr) = 0 Then Exit For
                EventRecord(j).EventItem = TempStr
                EventRecord(j).EventDate = "20" & Right(Format((InData(i + 1) >> 8), "00"), 2) & "-" & Right(Format(InData(i + 1) Mod &H100, "00"), 2) & "-" & Right(Format(InData(i + 2) >> 8, "00"), 2)
                EventRecord(j).EventTime = Format(InData(i + 2) Mod &H100, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format((InData(i + 3) Mod &H100), "00")
                j += 1
            Next i
            ProgressBar.Value = 95
            '对数组重新排序

            If Have_Num < &H50 Then
                Array.Reverse(EventRecord)
            Else
                If Start_Num = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, Start_Num)
                    Array.Reverse(EventRecord, Start_Num, Have_Num - Start_Num)
                End If
            End If


            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()

        End Try

    End Function


    ''' <summary>
    ''' Writes 0 with function 6 to the count register 0x2710 and the position register 0x2711 that
    ''' the log readers use. Clear_Event is raised only when both writes succeed.
    ''' </summary>
    Function ClearEvent() As Boolean
        If Not (ReadWriteData(ModAddr, 6, &H2710, 0)) Then Return False
        If Not (ReadWriteData(ModAddr, 6, &H2711, 0)) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function


#End Region

#Region "--------------Read ModulePassword-------------"

    ''' <summary>
    ''' Values repeat: pwerror and lost_conn equal 通讯失败 and cancel equals 密码错误, so comparisons
    ''' cannot tell those pairs apart.
    ''' </summary>
    Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
        pwerror = 0
        lost_conn = 0
        cancel = 2
    End Enum

    ''' <summary>
    ''' Reads register 73 of the config block into ModPassword. A mismatch with ContrPassword asks
    ''' the user through InPW, and only an OK result counts as correct.
    ''' </summary>
    Function ReadModulePassword() As ReadPWResult
        If Not (ReadWriteData(ModAddr, &H3, Mod_Enum_6100N.Addr_Config_1000 + 73, 1)) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Dim myPW As New InPW
            If myPW.ShowDialog() = DialogResult.OK Then
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        Else
            Return ReadPWResult.密码正确
        End If
    End Function

#End Region

#Region "-----------Deal with picture----------------"

    ''' <summary>
    ''' Upload sequence: command 9 with count 0, command 9 with count 1, the whole picture as code
    ''' 10 chunks, then command 9 with count 2. The first failing step returns False, and nothing
    ''' after it is sent.
    ''' </summary>
    Function WritePicture() As Boolean
        Dim PictureStr As String
        Dim i As Integer
        Dim j As Integer
        ProgressBar.Value = 0
        '开始写入数据
        If Not (ReadWritePic(0, 9, 0, 0)) Then '写入擦除内存命令
            Return False
        End If
        If Not (ReadWritePic(0, 9, 0, 1)) Then '写入命令代码
            Return False
        End If
        ' PicData is flattened row by row into two hex digits per byte (10 becomes "0A", 255
        ' "FF"), so the byte count passed below is half the string length.
        PictureStr = ""
        For i = 0 To PicData.GetLength(0) - 1  '写入数据
            For j = 0 To PicData.GetLength(1) - 1
                PictureStr = PictureStr & Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next
        If Not (ReadWritePic(0, 10, 0, Len(PictureStr) / 2, PictureStr)) Then Return False '数据记录
        ProgressBar.Value = 90
        If Not (ReadWritePic(0, 9, 0, 2)) Then Return False  '写入命令代码
        ProgressBar.Value = 100
        Return True
    End Function

#End Region

#Region "读写大块的参数"
    ''' <summary>
    ''' Runs the block's ReadConfig. On failure it resets WorkNum, clears the read command flag,
    ''' hides the progress bar, restores the initial password and shows the read-failure message.
    ''' </summary>
    Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig = False Then
            WorkNum = 0
            Common.ComCmd.RConfig = False
            ProgressBar.Visible = False
            WorkMain_6100N.RestoreInitPassword()
            MsgBox(Info(ParaSet_6100N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same pattern for ReadModValue, but on failure it clears the write command flag and shows the
    ''' write-failure message.
    ''' </summary>
    Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadModValue = False Then
            WorkNum = 0
            Common.ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    '写配置文件
    Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        ' Both progress positions are passed through to the block's WriteConfig, and a failure
        ' also hides the cancel button before the message.
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            Common.ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function
#End Region
End Module
