' Keeps a status form in step with polled controller data. On each Timer1_Tick, InitDisplay resets
' everything to placeholders and stops when ComStyle is 4 or ComData_Err is set. Otherwise the
' tick formats word values from RealTimeData and bit flags from RealTimeByteData into labels,
' pictures and two message lists. Values in Define_6100N.BigConfig_1000 and BigConfig_2000 decide
' which readings are shown and which language tables supply input and output names. GetAlarmStr
' turns the set bits of one status byte into messages, and SetInitEngineStrongInfo blanks the
' engine reading group for both the reset path and the disabled-group path.
Imports NorleNix.Common

Imports NorleNix.SharedFun
Imports NorleNix.MySerialPort

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    '屏幕实时数据
    Private Sub InitDisplay()
        ' Puts each element into its no-data state: readings get placeholder text, indicators get
        ' gray or neutral images and the message lists are hidden. It reads no RealTimeData, so it
        ' is safe to run on every tick while communication is unavailable.
        Label9.Text = "- - -"
        Label10.Text = "- - -"
        Label11.Text = "- - -"
        SetInitEngineStrongInfo()
        Label32.Text = "- - -"
        Label33.Text = "- - -"
        Label34.Text = "- - -"
        ' Input names come from InputStr slots 0 to 4, in the same label order that the tick later
        ' fills from ConfigList entries 58, 60, 62, 64 and 66.
        Label56.Text = InputStr(0)
        Label66.Text = InputStr(1)
        Label55.Text = InputStr(2)
        Label54.Text = InputStr(3)
        Label53.Text = InputStr(4)
        PictureBox1.Image = My.Resources.开关_断
        PictureBox2.Image = My.Resources.开关_断
        PictureBox3.Image = My.Resources.开关_断
        PictureBox4.Image = My.Resources.开关_断
        PictureBox5.Image = My.Resources.开关_断
        Label42.Text = OutputStr(0)
        Label21.Text = OutputStr(1)
        Label22.Text = OutputStr(2)
        Label23.Text = OutputStr(3)
        PictureBox14.Image = My.Resources.Green_Ulight
        PictureBox15.Image = My.Resources.Green_Ulight
        PictureBox16.Image = My.Resources.Green_Ulight
        PictureBox17.Image = My.Resources.Green_Ulight
        Label91.Text = "- - -"
        Label92.Text = "- - -"
        Label90.Text = "- - -"
        PictureBox30.Image = My.Resources.Green_Ulight
        PictureBox31.Image = My.Resources.Green_Ulight
        PictureBox32.Image = My.Resources.Green_Ulight
        Label118.Text = "XX-XX-XX"
        Label120.Text = "XX:XX:XX"
        Label15.Text = "- - -"
        Label20.Text = "- - -"
        Label24.Text = "- - -"
        ' Both message lists stay hidden and Panel2 stays disabled until a tick gets past the
        ' communication check and re-enables them.
        Label43.Visible = False
        ListBox1.Visible = False
        Label46.Visible = False
        ListBox4.Visible = False
        Panel2.Enabled = False


        ' Every load and source icon goes back to its gray resource, so no stale state survives a
        ' communication loss.
        PictureBox10.Image = My.Resources.load_gray
        PictureBox11.Image = My.Resources.mains_CO_gray
        PictureBox12.Image = My.Resources.gem_CO_gray
        PictureBox18.Image = My.Resources.main_gray
        PictureBox19.Image = My.Resources.gen_gray
        PictureBox38.Image = My.Resources.Load_6110_Gray
        PictureBox37.Image = My.Resources.Close
        PictureBox36.Image = My.Resources.Open
        PictureBox34.Image = My.Resources.gen_gray

        PictureBox6.Image = My.Resources._auto
        PictureBox7.Image = My.Resources.start
        PictureBox8.Image = My.Resources.manual
        PictureBox9.Image = My.Resources._stop

        PictureBox20.Image = My.Resources.Led_Q_gray
        PictureBox21.Image = My.Resources.Led_Q_gray
        PictureBox22.Image = My.Resources.Led_Q_gray
        Label30.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on every timer interval and redraws the whole form from the latest polled buffers.
    ''' Nothing is cached between ticks except the ListBox contents and the blinking label colours.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Communication style 4 and a data error both send the form back to placeholders each
        ' tick, and the tick returns before any buffer is read.
        If ComStyle = 4 Then
            InitDisplay()
            Return
        ElseIf ComData_Err Then
            InitDisplay()
            Return
        End If

        ' Words 23, 24 and 25 are shown with unit suffixes. The second argument to GetMonitorValue
        ' differs between the speed label and the two voltage labels.
        Label9.Text = GetMonitorValue(RealTimeData(23), -1, False) & " r/min"
        Label10.Text = GetMonitorValue(RealTimeData(24), 1, False) & " V"
        Label11.Text = GetMonitorValue(RealTimeData(25), 1, False) & " V"
        ' When entry 0 of BigConfig_2000 is zero, GroupBox11 is disabled and its ten readings are
        ' blanked. Any nonzero value enables the group and fills the readings from words 58 to 66,
        ' 68 and 69.
        If Define_6100N.BigConfig_2000.ConfigList(0).ModValue = 0 Then
            GroupBox11.Enabled = Not True
            SetInitEngineStrongInfo()
        Else
            GroupBox11.Enabled = Not False
            Label1.Text = GetPressValue(RealTimeData(60), 1, False)
            Label2.Text = GetPressValue(RealTimeData(61), 1, False)
            Label6.Text = GetPressValue(RealTimeData(65), 1, False)
            Label4.Text = GetTempValue(RealTimeData(63), 1)
            Label5.Text = GetTempValue(RealTimeData(64), 1)
            Label38.Text = GetLevelValue(RealTimeData(58))
            Label3.Text = GetTempValue(RealTimeData(62), 1)
            Label40.Text = GetTempValue(RealTimeData(59), 1)
            Label7.Text = GetMonitorValue(RealTimeData(66), 1, False) & " L/h"
            ' Words 69 and 68 are passed to CU16toInt32 as a pair and combined into one value,
            ' which is then shown in litres.
            Label8.Text = CU16toInt32(RealTimeData(69), RealTimeData(68), False, 0) & " L"
        End If

        ' Configuration entries 81, 82 and 83 each gate one reading. A zero setting shows the
        ' placeholder instead of the value from word 17, 19 or 21.
        If Define_6100N.BigConfig_1000.ConfigList(81).ModValue = 0 Then
            Label32.Text = "- - -"
        Else
            Label32.Text = GetTempValue(RealTimeData(17), 0)
        End If
        If Define_6100N.BigConfig_1000.ConfigList(82).ModValue = 0 Then
            Label33.Text = "- - -"
        Else
            Label33.Text = GetPressValue(RealTimeData(19), 0, False)
        End If
        If Define_6100N.BigConfig_1000.ConfigList(83).ModValue = 0 Then
            Label34.Text = "- - -"
        Else
            Label34.Text = GetLevelValue(RealTimeData(21))
        End If

        ' The exact ContrConfigName string selects between the _10 and _20 input name tables. The
        ' configured value for each input is the index passed to GetLanString, which receives the
        ' three language tables.
        If ContrConfigName = "HGM6110N/NC/CAN" Then
            Label56.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(58).ModValue, _
                                        ParaSet_6100N.Input_10_C, ParaSet_6100N.Input_10_TW, ParaSet_6100N.Input_10_E)
            Label66.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(60).ModValue, _
                                        ParaSet_6100N.Input_10_C, ParaSet_6100N.Input_10_TW, ParaSet_6100N.Input_10_E)
            Label55.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(62).ModValue, _
                                        ParaSet_6100N.Input_10_C, ParaSet_6100N.Input_10_TW, ParaSet_6100N.Input_10_E)
            Label54.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(64).ModValue, _
                                        ParaSet_6100N.Input_10_C, ParaSet_6100N.Input_10_TW, ParaSet_6100N.Input_10_E)
            Label53.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(66).ModValue, _
                                        ParaSet_6100N.Input_10_C, ParaSet_6100N.Input_10_TW, ParaSet_6100N.Input_10_E)
        Else
            Label56.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(58).ModValue, _
                                        ParaSet_6100N.Input_20_C, ParaSet_6100N.Input_20_TW, ParaSet_6100N.Input_20_E)
            Label66.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(60).ModValue, _
                                        ParaSet_6100N.Input_20_C, ParaSet_6100N.Input_20_TW, ParaSet_6100N.Input_20_E)
            Label55.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(62).ModValue, _
                                        ParaSet_6100N.Input_20_C, ParaSet_6100N.Input_20_TW, ParaSet_6100N.Input_20_E)
            Label54.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(64).ModValue, _
                                        ParaSet_6100N.Input_20_C, ParaSet_6100N.Input_20_TW, ParaSet_6100N.Input_20_E)
            Label53.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(66).ModValue, _
                                        ParaSet_6100N.Input_20_C, ParaSet_6100N.Input_20_TW, ParaSet_6100N.Input_20_E)
        End If

        ' Bits 1 to 5 of byte 6 drive the five input pictures. Bit 0 of the same byte is read
        ' separately below.
        SetInputPic(RealTimeByteData(6), 1, PictureBox1)
        SetInputPic(RealTimeByteData(6), 2, PictureBox2)
        SetInputPic(RealTimeByteData(6), 3, PictureBox3)
        SetInputPic(RealTimeByteData(6), 4, PictureBox4)
        SetInputPic(RealTimeByteData(6), 5, PictureBox5)
        ' A set bit 0 shows the 急停_断 resource and a clear bit shows 急停_合.
        If BitByteN(RealTimeByteData(6), 0) Then
            PictureBox13.Image = My.Resources.急停_断
        Else
            PictureBox13.Image = My.Resources.急停_合
        End If

        ' Output names follow the same table choice as the inputs, using configuration entries 52
        ' to 55.
        If ContrConfigName = "HGM6110N/NC/CAN" Then
            Label42.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(52).ModValue, _
                                        ParaSet_6100N.Output_10_C, ParaSet_6100N.Output_10_TW, ParaSet_6100N.Output_10_E)
            Label21.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(53).ModValue, _
                                        ParaSet_6100N.Output_10_C, ParaSet_6100N.Output_10_TW, ParaSet_6100N.Output_10_E)
            Label22.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(54).ModValue, _
                                        ParaSet_6100N.Output_10_C, ParaSet_6100N.Output_10_TW, ParaSet_6100N.Output_10_E)
            Label23.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(55).ModValue, _
                                        ParaSet_6100N.Output_10_C, ParaSet_6100N.Output_10_TW, ParaSet_6100N.Output_10_E)
        Else
            Label42.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(52).ModValue, _
                                        ParaSet_6100N.Output_20_C, ParaSet_6100N.Output_20_TW, ParaSet_6100N.Output_20_E)
            Label21.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(53).ModValue, _
                                        ParaSet_6100N.Output_20_C, ParaSet_6100N.Output_20_TW, ParaSet_6100N.Output_20_E)
            Label22.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(54).ModValue, _
                                        ParaSet_6100N.Output_20_C, ParaSet_6100N.Output_20_TW, ParaSet_6100N.Output_20_E)
            Label23.Text = GetLanString(Define_6100N.BigConfig_1000.ConfigList(55).ModValue, _
                                        ParaSet_6100N.Output_20_C, ParaSet_6100N.Output_20_TW, ParaSet_6100N.Output_20_E)
        End If

        ' Byte 7 bits 2 to 5 map to the four labelled outputs. Bits 1 and 0 drive PictureBox35 and
        ' PictureBox39, which InitDisplay leaves unchanged.
        SetOutputPic(RealTimeByteData(7), 2, PictureBox14)
        SetOutputPic(RealTimeByteData(7), 3, PictureBox15)
        SetOutputPic(RealTimeByteData(7), 4, PictureBox16)
        SetOutputPic(RealTimeByteData(7), 5, PictureBox17)
        SetOutputPic(RealTimeByteData(7), 1, PictureBox35)
        SetOutputPic(RealTimeByteData(7), 0, PictureBox39)
        ' VB evaluates + before &, so the two words are added first. For example, words 42=1,
        ' 43=2345, 44=6 and 45=7 display as "12345:6:7".
        Label91.Text = RealTimeData(42) * 10000 + RealTimeData(43) & ":" & RealTimeData(44) & ":" & RealTimeData(45)
        ' Words 46 and 47 are combined the same way: 0 and 500 give 500, and 2 and 15 give 20015.
        Label92.Text = RealTimeData(46) * 10000 + RealTimeData(47)
        ' A zero in entry 21 of BigConfig_2000 shows words 30 and 31 as hours and minutes.
        ' Otherwise a date is built from entries 22 to 24 with 2000 added to the year, so 25, 3
        ' and 7 give "2025 - 03 - 07".
        If Define_6100N.BigConfig_2000.ConfigList(21).ModValue = 0 Then
            Label90.Text = RealTimeData(30) & " h " & RealTimeData(31) & " min"
        Else
            Label90.Text = Define_6100N.BigConfig_2000.ConfigList(22).ModValue + 2000 & _
                " - " & Format(Define_6100N.BigConfig_2000.ConfigList(23).ModValue, "00") & _
                " - " & Format(Define_6100N.BigConfig_2000.ConfigList(24).ModValue, "00")
        End If
        ' Byte 8 bits 2 to 4 drive the three pictures that InitDisplay resets to the green unlit
        ' image.
        SetOutputPic(RealTimeByteData(8), 2, PictureBox30)
        SetOutputPic(RealTimeByteData(8), 3, PictureBox31)
        SetOutputPic(RealTimeByteData(8), 4, PictureBox32)
        ' For each word, only its last two characters are taken, then Val and the "00" format pad
        ' them. For example, 2024 becomes "24" and 9 becomes "09". Words 72=24, 73=3, 74=9 and
        ' 75=6 give "2024-03-09(6)". Word 75 is appended unpadded.
        Label118.Text = "20" & Format(Val(Strings.Right(RealTimeData(72), 2)), "00") & "-" & _
            Format(Val(Strings.Right(RealTimeData(73), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(74), 2)), "00") & "(" & RealTimeData(75) & ")"
        ' The time uses the same last-two-digits padding, so words 8, 5 and 30 give "08:05:30".
        Label120.Text = Format(Val(Strings.Right(RealTimeData(76), 2)), "00") & ":" & Format(Val(Strings.Right(RealTimeData(77), 2)), "00") & ":" & Format(Val(Strings.Right(RealTimeData(78), 2)), "00")
        ' Words 50 and 51 hold tenths, so 245 is shown as "V 24.5".
        Label15.Text = "V " & Format(RealTimeData(50) / 10, "0.0")
        Label20.Text = "V " & Format(RealTimeData(51) / 10, "0.0")
        ' This second date follows the same rule using words 79 to 81, without the parenthesised
        ' part.
        Label24.Text = "20" & Format(Val(Strings.Right(RealTimeData(79), 2)), "00") & "-" & _
            Format(Val(Strings.Right(RealTimeData(80), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(81), 2)), "00")

        ' Both lists are rebuilt from scratch every tick, so they hold only the bits that are set
        ' now.
        ShutDownList.Clear()
        AlarmList.Clear()

        ' Each table is indexed by bit number, so it must have entries at every position from
        ' startID to endID. Here that means byte 1 and byte 2 bits 0 to 7, byte 5 bits 4 to 7,
        ' byte 7 bits 6 and 7, and byte 10 bits 0 and 1.
        GetAlarmStr(ShutDownList, RealTimeByteData(1), 0, 7, ParaSet_6100N.ShutDown1_C, ParaSet_6100N.ShutDown1_TW, ParaSet_6100N.ShutDown1_E)
        GetAlarmStr(ShutDownList, RealTimeByteData(2), 0, 7, ParaSet_6100N.ShutDown2_C, ParaSet_6100N.ShutDown2_TW, ParaSet_6100N.ShutDown2_E)
        GetAlarmStr(ShutDownList, RealTimeByteData(5), 4, 7, ParaSet_6100N.ShutDown3_C, ParaSet_6100N.ShutDown3_TW, ParaSet_6100N.ShutDown3_E)
        GetAlarmStr(ShutDownList, RealTimeByteData(7), 6, 7, ParaSet_6100N.ShutDown5_C, ParaSet_6100N.ShutDown5_TW, ParaSet_6100N.ShutDown5_E)
        GetAlarmStr(ShutDownList, RealTimeByteData(10), 0, 1, ParaSet_6100N.ShutDown4_C, ParaSet_6100N.ShutDown4_TW, ParaSet_6100N.ShutDown4_E)

        ' Alarms use all bits of bytes 3 and 4 but only bit 7 of byte 9. Bit 0 of byte 9 drives
        ' the pictures further down.
        GetAlarmStr(AlarmList, RealTimeByteData(3), 0, 7, ParaSet_6100N.Alarm1_C, ParaSet_6100N.Alarm1_TW, ParaSet_6100N.Alarm1_E)
        GetAlarmStr(AlarmList, RealTimeByteData(4), 0, 7, ParaSet_6100N.Alarm2_C, ParaSet_6100N.Alarm2_TW, ParaSet_6100N.Alarm2_E)
        GetAlarmStr(AlarmList, RealTimeByteData(9), 7, 7, ParaSet_6100N.Alarm3_C, ParaSet_6100N.Alarm3_TW, ParaSet_6100N.Alarm3_E)

        If ShutDownList.Count = 0 Then
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            Label43.Visible = True
            ListBox1.Visible = True

            ' The list count is compared first, then each item in turn. The ListBox is refilled
            ' only when its text actually differs, so an unchanged list keeps its scroll position
            ' and selection across ticks.
            Dim Bchanged = (ShutDownList.Count <> ListBox1.Items.Count)
            If Bchanged Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(ShutDownList.ToArray())
            Else
                For i As Integer = 0 To ShutDownList.Count - 1
                    If ShutDownList(i) <> ListBox1.Items(i).ToString() Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(ShutDownList.ToArray())
                        Exit For
                    End If
                Next

            End If

            ' The header shows the message count. Its colours swap between red and white on each
            ' tick, so it blinks at the timer rate while any shutdown is active.
            Label43.Text = LabelShutdown + "(" + ShutDownList.Count.ToString() + ")"
            If Label43.BackColor = Color.Red Then
                Label43.BackColor = Color.White
                Label43.ForeColor = Color.Red
            Else

                Label43.BackColor = Color.Red
                Label43.ForeColor = Color.White
            End If


        End If

        ' Alarms follow the same show, compare-then-refill and blink steps as shutdowns.
        If AlarmList.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            Label46.Visible = True
            ListBox4.Visible = True

            Dim Bchanged = (AlarmList.Count <> ListBox4.Items.Count)
            If Bchanged Then
                ListBox4.Items.Clear()
                ListBox4.Items.AddRange(AlarmList.ToArray())
            Else
                For i As Integer = 0 To AlarmList.Count - 1
                    If AlarmList(i) <> ListBox4.Items(i).ToString() Then
                        ListBox4.Items.Clear()
                        ListBox4.Items.AddRange(AlarmList.ToArray())
                        Exit For
                    End If
                Next
            End If
            Label46.Text = LabelAlarm + "(" + AlarmList.Count.ToString() + ")"
            ' The background alternates yellow and white while the text stays black in both
            ' states.
            If Label46.BackColor = Color.Yellow Then
                Label46.BackColor = Color.White
                Label46.ForeColor = Color.Black
            Else

                Label46.BackColor = Color.Yellow
                Label46.ForeColor = Color.Black
            End If

        End If
        ' Panel2 is re-enabled only after a tick has passed the communication check.
        Panel2.Enabled = True

        ' Bits 6 and 7 of byte 0 each turn PictureBox10 green when set. Only the check below, with
        ' both bits clear, turns it gray again. For example, bit 6 clear and bit 7 set leaves it
        ' green.
        If BitByteN(RealTimeByteData(0), 6) Then

            PictureBox11.Image = My.Resources.mains_CO_green
            PictureBox10.Image = My.Resources.load_green
        Else
            PictureBox11.Image = My.Resources.mains_CO_gray
        End If

        If BitByteN(RealTimeByteData(0), 7) Then
            PictureBox12.Image = My.Resources.gen_CO_green
            PictureBox10.Image = My.Resources.load_green
            PictureBox38.Image = My.Resources.Load_6110_Green
        Else
            PictureBox38.Image = My.Resources.Load_6110_Gray
            PictureBox12.Image = My.Resources.gem_CO_gray
        End If

        ' Because both branches above only ever set PictureBox10 green, this check is the one
        ' place it returns to gray.
        If Not BitByteN(RealTimeByteData(0), 6) And Not BitByteN(RealTimeByteData(0), 7) Then
            PictureBox10.Image = My.Resources.load_gray
        End If


        ' Bit 1 of byte 8 drives PictureBox18, and bit 0 of byte 9 drives both PictureBox19 and
        ' PictureBox34 together.
        If BitByteN(RealTimeByteData(8), 1) Then
            PictureBox18.Image = My.Resources.mains_green
        Else
            PictureBox18.Image = My.Resources.main_gray
        End If
        If BitByteN(RealTimeByteData(9), 0) Then
            PictureBox19.Image = My.Resources.gen_green
            PictureBox34.Image = My.Resources.gen_green
        Else
            PictureBox19.Image = My.Resources.gen_gray
            PictureBox34.Image = My.Resources.gen_gray
        End If
        ' Bits 1 to 3 of byte 5 light the three LED pictures red. Bits 4 to 7 of the same byte
        ' feed the shutdown list instead.
        If BitByteN(RealTimeByteData(5), 1) Then
            PictureBox20.Image = My.Resources.Led_Q_red
        Else
            PictureBox20.Image = My.Resources.Led_Q_gray
        End If
        If BitByteN(RealTimeByteData(5), 2) Then
            PictureBox21.Image = My.Resources.Led_Q_red
        Else
            PictureBox21.Image = My.Resources.Led_Q_gray
        End If
        If BitByteN(RealTimeByteData(5), 3) Then
            PictureBox22.Image = My.Resources.Led_Q_red
        Else
            PictureBox22.Image = My.Resources.Led_Q_gray
        End If

        Label30.Visible = True
        ' Word 34 indexes the status text. States 0, 2, 8, 9 and 14 never show a countdown. Any
        ' other state appends word 35 in seconds when it is nonzero, so 3 and 15 give the status
        ' text followed by "   15s".
        Select Case RealTimeData(34)
            Case 0, 2, 8, 9, 14
                Label30.Text = GetLanString(RealTimeData(34), ParaSet_6100N.GensStatus_C, ParaSet_6100N.GensStatus_TW, ParaSet_6100N.GensStatus_E)
            Case Else
                If RealTimeData(35) <> 0 Then
                    Label30.Text = GetLanString(RealTimeData(34), ParaSet_6100N.GensStatus_C, ParaSet_6100N.GensStatus_TW, ParaSet_6100N.GensStatus_E) & "   " & RealTimeData(35) & "s"
                Else
                    Label30.Text = GetLanString(RealTimeData(34), ParaSet_6100N.GensStatus_C, ParaSet_6100N.GensStatus_TW, ParaSet_6100N.GensStatus_E)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Adds one message per set bit of DataB, scanning bit positions startID to endID inclusive in
    ''' ascending order. The text comes from the table matching Language, and the third table is
    ''' used for any language other than the two checked. If startID is greater than endID, nothing
    ''' is added.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, _
                            ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)

        For i As Byte = startID To endID
            If BitByteN(DataB, i) Then
                If Language = _Language.LCID_C Then
                    StrList.Add(Str_C(i))
                ElseIf Language = _Language.LCID_TW Then
                    StrList.Add(Str_TW(i))
                Else
                    StrList.Add(Str_E(i))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Blanks the ten engine readings that the tick fills when the group is enabled. It is called
    ''' from InitDisplay and whenever the group is disabled, so values from an earlier tick do not
    ''' stay on screen.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()
        Label1.Text = "- - -"
        Label2.Text = "- - -"
        Label6.Text = "- - -"
        Label4.Text = "- - -"
        Label5.Text = "- - -"
        Label38.Text = "- - -"
        Label3.Text = "- - -"
        Label40.Text = "- - -"
        Label7.Text = "- - -"
        Label8.Text = "- - -"
    End Sub

End Class
