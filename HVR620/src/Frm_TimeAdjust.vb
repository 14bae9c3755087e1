' Shows an engine's accumulated run time and start count and lets the user write new values for
' both. Loading the form sets ComCmd.ReadMonitorData and ReadModdataCount, and Timer1 then redraws
' the labels from RealTimeData slots 110 to 113; closing the form clears the flag again. Each Set
' button fills JZDataBuf and then stores a nonzero request in ComCmd.WriteJZData. When ComStyle is
' 4, the write is also sent at once, and Button1 starts a read through Cloud_ReadMonitorData.
Imports NorleNix
Public Class Frm_TimeAdjust

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the shared Cloud_Load_Pic the form's PictureBox1, which Button1 makes visible
        ' while a read is running.
        Cloud_Load_Pic = PictureBox1
        If ComStyle = 4 Then Button1.Visible = True

        Linguister()

        ComCmd.ReadMonitorData = True
        ReadModdataCount = 6
        Timer1.Enabled = True
    End Sub

    Sub Linguister()
        If Language = _Language.Chinese Then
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
            Button1.Text = "读数据"

        ElseIf Language = _Language.CHT Then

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
            Button1.Text = "讀數據"
        Else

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
            Button1.Text = "Read Data"

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When ComData_Err is set, placeholders are shown instead of stale RealTimeData values.
        If ComData_Err Then
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
        Else
            ' Slots 110, 111 and 112 are joined with colons; slot 113 is the start count.
            _Run_Label_0.Text = CStr(RealTimeData(110)) & ":" & CStr(RealTimeData(111)) & ":" & CStr(RealTimeData(112))
            _Run_Label_1.Text = CStr(RealTimeData(113))
        End If
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub

        ' A nonzero WriteJZData means an earlier write is still pending, so the new click is
        ' ignored.
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(2)

        JZDataBuf(0) = NumericUpDown5.Value
        JZDataBuf(1) = NumericUpDown6.Value
        ' The third slot, which is the last field of the time display, is always written as zero.
        JZDataBuf(2) = 0

        ' The module address goes in the upper bits and the first slot in the lower ones; for
        ' example, ModAddr 1 gives 65536 + 110 = 65646.
        ComCmd.WriteJZData = (ModAddr << 16) + 110
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        JZDataBuf(0) = NumericUpDown1.Value
        ComCmd.WriteJZData = (ModAddr << 16) + 113
        If ComStyle = 4 Then Write_JZData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Cloud_ReadMonitorData_Flag Then Exit Sub

        If ComCmd.WriteJZData > 0 Then Exit Sub

        PictureBox1.Visible = True
        ' Setting this flag before the call makes the click handlers return early until the flag
        ' is cleared again.
        Cloud_ReadMonitorData_Flag = True
        Cloud_ReadMonitorData(True)
    End Sub
End Class
