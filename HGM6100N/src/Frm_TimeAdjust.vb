' Lets the user view and set a module's clock, accumulated run time, start count and active
' energy. While the form is open, ComCmd.ReadMonitorData stays True so monitor data keeps being
' read, and Timer1 redraws the current-module labels from RealTimeData. Each Set button fills
' JZDataBuf with the values to write, then posts the request in ComCmd.WriteJZData; for ComStyle 4
' it also calls Write_JZData at once. A new write is refused while one is still pending or while a
' cloud read is running.
Imports NorleNix.Common

Public Class Frm_TimeAdjust
    ''' <summary>
    ''' Turns off the monitor reading that Load switched on, so it does not continue after the form
    ''' is gone.
    ''' </summary>
    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub
    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hands PictureBox1 to the cloud routines; Button1_Click makes it visible when a cloud
        ' read starts.
        Cloud_RWData_6100N.Cloud_Load_Pic = PictureBox1
        ' The Read Data button is offered only for ComStyle 4, the same style under which the Set
        ' buttons call Write_JZData directly.
        If ComStyle = 4 Then Button1.Visible = True
        Linguister()
        ComCmd.ReadMonitorData = True
        ReadModdataCount = 6
        Timer1.Enabled = True
        ' Both pickers start at the PC clock, so pressing Set without editing writes the current
        ' date and time.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now

    End Sub
    ''' <summary>
    ''' Sets captions for simplified Chinese, traditional Chinese, or English for any other language
    ''' value; each branch sets the same controls, so a new control needs a caption in all three.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.CN Then
            Groupbox2.Text = "日期/时间"
            _Frame2_88.Text = "设置模块日期/时间"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "时间"
            TimeSet_Command.Text = "设置"
            PCTime_Command.Text = "与电脑时间同步"
            _Frame2_90.Text = "当前模块"
            _Label68_2.Text = "模块日期(yyyy-mm-dd)"
            _Label68_4.Text = "模块时间(hh:mm:ss)"

            Groupbox3.Text = "累计运行"
            GroupBox1.Text = "时间"
            Label1.Text = "小时"
            Label2.Text = "分钟"
            RuntimeSet_Command.Text = "设置"
            Label8.Text = "开机次数"
            RunNumSet_Command.Text = "设置"
            _Frame2_94.Text = "当前模块"
            _Label66_7.Text = "累计运行时间"
            _Label66_8.Text = "累计开机次数"

            Groupbox4.Text = "累计电能"
            Label9.Text = "有功电能"
            RunEnergySet_Command.Text = "设置"
            GroupBox5.Text = "当前模块"
            _Label66_10.Text = "有功电能"
            Button1.Text = "读数据"
        ElseIf Language = _Language.TW Then
            Groupbox2.Text = "日期/時間"
            _Frame2_88.Text = "設置模塊日期/時間"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "時間"
            TimeSet_Command.Text = "設置"
            PCTime_Command.Text = "與電腦時間同步"
            _Frame2_90.Text = "當前模塊"
            _Label68_2.Text = "模塊日期(yyyy-mm-dd)"
            _Label68_4.Text = "模塊時間(hh:mm:ss)"

            Groupbox3.Text = "累計運行"
            GroupBox1.Text = "時間"
            Label1.Text = "小時"
            Label2.Text = "分鐘"
            RuntimeSet_Command.Text = "設置"
            Label8.Text = "開機次數"
            RunNumSet_Command.Text = "設置"
            _Frame2_94.Text = "當前模塊"
            _Label66_7.Text = "累計運行時間"
            _Label66_8.Text = "累計開機次數"

            Groupbox4.Text = "累計電能"
            Label9.Text = "有功電能"
            RunEnergySet_Command.Text = "設置"
            GroupBox5.Text = "當前模塊"
            _Label66_10.Text = "有功電能"
            Button1.Text = "讀數據"
        Else
            Groupbox2.Text = "Date/Time"
            _Frame2_88.Text = "Set Value"
            _Label68_0.Text = "Date"
            _Label68_1.Text = "Time"
            TimeSet_Command.Text = "Set"
            PCTime_Command.Text = "Use PC Time"
            _Frame2_90.Text = "Current Module"
            _Label68_2.Text = "Date(yyyy-mm-dd)"
            _Label68_4.Text = "Time(hh:mm:ss)"

            Groupbox3.Text = "Engine Run"
            GroupBox1.Text = "Time"
            Label1.Text = "h"
            Label2.Text = "min"
            RuntimeSet_Command.Text = "Set"
            Label8.Text = "Starts"
            RunNumSet_Command.Text = "Set"
            _Frame2_94.Text = "Current Module"
            _Label66_7.Text = "Total Run Time"
            _Label66_8.Text = "Total Start Times"

            Groupbox4.Text = "Total Energy"
            Label9.Text = "kW Energy"
            RunEnergySet_Command.Text = "Set"
            GroupBox5.Text = "Current Module"
            _Label66_10.Text = "kW Energy"
            Button1.Text = "Read Data"
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' On a communication error every reading shows placeholders instead of whatever
        ' RealTimeData still holds.
        If ComData_Err Then
            Date_Label.Text = "XXXX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
            _Run_Label_2.Text = "---"
            Exit Sub
        End If

        ' Only the last two characters of each value are used and padded to two digits, e.g. year
        ' 24, month 5, day 9, weekday 3 gives "2024-05-09(3)".
        Date_Label.Text = "20" & _
                 Format(Val(Strings.Right(RealTimeData(72), 2)), "00") & "-" & _
                 Format(Val(Strings.Right(RealTimeData(73), 2)), "00") & "-" & _
                 Format(Val(Strings.Right(RealTimeData(74), 2)), "00") & "(" & _
                 RealTimeData(75) & ")"

        Time_Label.Text = Format(Val(Strings.Right(RealTimeData(76), 2)), "00") & ":" & _
        Format(Val(Strings.Right(RealTimeData(77), 2)), "00") & ":" & _
         Format(Val(Strings.Right(RealTimeData(78), 2)), "00")

        ' Hours arrive as two words, high times 10000 plus low, e.g. 1 and 2345 with 30 and 15
        ' shows "12345:30:15".
        _Run_Label_0.Text = CStr(RealTimeData(42) * 10000 + RealTimeData(43)) & ":" & CStr(RealTimeData(44)) & ":" & CStr(RealTimeData(45))

        ' Start count and energy use the same high/low word split as the hours.
        _Run_Label_1.Text = CStr(RealTimeData(46) * 10000 + RealTimeData(47))
        _Run_Label_2.Text = CStr(RealTimeData(48) * 10000 + RealTimeData(49))
    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click

        ' Refuses to write while a cloud read runs or while an earlier write is still pending
        ' (WriteJZData nonzero).
        If Cloud_ReadMonitorData_Flag Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(6)
        ' Keeps only the two-digit year: "2024".Substring(2) is "24", stored as 24, matching the
        ' "20" prefix added when displaying.
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday.
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second
        ' Packs the module address into the upper 16 bits and the register address into the lower,
        ' e.g. ModAddr 1 gives &H10000 plus the date/time address.
        ComCmd.WriteJZData = (ModAddr << 16) + Mod_Enum_6100N.AddrAdjustDateTime
        If ComStyle = 4 Then Write_JZData()

    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(6)
        ' Same seven-value layout as TimeSet_Command_Click, taken from the PC clock instead of the
        ' pickers.
        JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
        JZDataBuf(1) = Now.Month
        JZDataBuf(2) = Now.Day
        JZDataBuf(3) = Now.DayOfWeek
        JZDataBuf(4) = Now.Hour
        JZDataBuf(5) = Now.Minute
        JZDataBuf(6) = Now.Second

        ComCmd.WriteJZData = (ModAddr << 16) + Mod_Enum_6100N.AddrAdjustDateTime
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(3)
        ' Splits hours into the high/low words that Timer1_Tick recombines, e.g. 12345 becomes 1
        ' and 2345.
        JZDataBuf(0) = NumericUpDown5.Value \ 10000
        JZDataBuf(1) = NumericUpDown5.Value Mod 10000
        ' Minutes are reduced modulo 60, so 75 is written as 15; the fourth word is always written
        ' as zero.
        JZDataBuf(2) = NumericUpDown6.Value Mod 60
        JZDataBuf(3) = 0
        ' Run time register &HC0; with ModAddr 2 the request value is &H200C0.
        ComCmd.WriteJZData = (ModAddr << 16) + &HC0
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)
        ' Start count uses the same 10000-based split as the run hours and goes to register &HC4.
        JZDataBuf(0) = NumericUpDown1.Value \ 10000
        JZDataBuf(1) = NumericUpDown1.Value Mod 10000
        ComCmd.WriteJZData = (ModAddr << 16) + &HC4
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub RunEnergySet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunEnergySet_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)
        ' Energy is split the same way and goes to register &HC6, matching how RealTimeData(48)
        ' and (49) are recombined for display.
        JZDataBuf(0) = NumericUpDown2.Value \ 10000
        JZDataBuf(1) = NumericUpDown2.Value Mod 10000
        ComCmd.WriteJZData = (ModAddr << 16) + &HC6
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        PictureBox1.Visible = True
        ' Setting the flag before starting the read also makes every Set button refuse to write
        ' until the flag is cleared.
        Cloud_ReadMonitorData_Flag = True
        Cloud_ReadMonitorData(True)
    End Sub
End Class
