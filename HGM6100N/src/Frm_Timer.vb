' Shows start, stop and pulse timer settings and keeps them in step with two shared tables,
' BigConfig_1000 and BigConfig_2000. Loading sets the captions for the current Language and then
' fills the edit controls from the tables through ReadValue. Closing copies the controls back
' through WriteValue. When the form is enabled again, ReadValueFlag picks the direction of the
' copy. Both methods use the same control-to-slot pairs, so any pair changed in one must be
' changed in the other.
Imports NorleNix.Common

Public Class Frm_Timer


    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling does nothing. With ReadValueFlag set, the
    ''' controls are reloaded from the tables, which discards unsaved edits; otherwise the controls
    ''' are pushed into the tables.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else


                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the controls into the tables on close, so edits are kept without a separate save step;
    ''' WriteValue reports its own errors, so they do not stop the close.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before values are loaded, and ReadValue catches its own errors, so nothing
    ''' propagates out of this handler.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()

    End Sub

    ''' <summary>
    ''' Copies each stored IndataValue into the matching control's CValue. The slots do not follow
    ''' control order: EditConfig_1 takes slot 6, EditConfig_13 takes 5, EditConfig_8 takes 7, and
    ''' EditConfig_2 through EditConfig_7 take 9 to 14.
    ''' </summary>
    Private Sub ReadValue()
        Try

            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(6).IndataValue
            Me.EditConfig_13.CValue = BigConfig_1000.ConfigList(5).IndataValue
            Me.EditConfig_2.CValue = BigConfig_1000.ConfigList(9).IndataValue
            Me.EditConfig_3.CValue = BigConfig_1000.ConfigList(10).IndataValue
            Me.EditConfig_4.CValue = BigConfig_1000.ConfigList(11).IndataValue
            Me.EditConfig_5.CValue = BigConfig_1000.ConfigList(12).IndataValue
            Me.EditConfig_6.CValue = BigConfig_1000.ConfigList(13).IndataValue
            Me.EditConfig_7.CValue = BigConfig_1000.ConfigList(14).IndataValue
            Me.EditConfig_8.CValue = BigConfig_1000.ConfigList(7).IndataValue
            Me.EditConfig_9.CValue = BigConfig_1000.ConfigList(15).IndataValue

            Me.EditConfig_10.CValue = BigConfig_1000.ConfigList(16).IndataValue
            Me.EditConfig_11.CValue = BigConfig_1000.ConfigList(17).IndataValue
            Me.EditConfig_12.CValue = BigConfig_1000.ConfigList(18).IndataValue

            ' The two pulse settings come from the second table, slots 38 and 39.
            Me.EditConfig_18.CValue = BigConfig_2000.ConfigList(38).IndataValue
            Me.EditConfig_14.CValue = BigConfig_2000.ConfigList(39).IndataValue

        Catch ex As Exception
            ' An error, such as a slot outside ConfigList, stops the copy at that line, leaving
            ' earlier controls already updated; the user sees only a message box titled with the
            ' form text.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors ReadValue with the same pairs, writing each control's CValue back into the slot it
    ''' was read from.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(6).IndataValue = Me.EditConfig_1.CValue
            BigConfig_1000.ConfigList(5).IndataValue = Me.EditConfig_13.CValue
            BigConfig_1000.ConfigList(9).IndataValue = Me.EditConfig_2.CValue
            BigConfig_1000.ConfigList(10).IndataValue = Me.EditConfig_3.CValue
            BigConfig_1000.ConfigList(11).IndataValue = Me.EditConfig_4.CValue
            BigConfig_1000.ConfigList(12).IndataValue = Me.EditConfig_5.CValue
            BigConfig_1000.ConfigList(13).IndataValue = Me.EditConfig_6.CValue
            BigConfig_1000.ConfigList(14).IndataValue = Me.EditConfig_7.CValue
            BigConfig_1000.ConfigList(7).IndataValue = Me.EditConfig_8.CValue
            BigConfig_1000.ConfigList(15).IndataValue = Me.EditConfig_9.CValue

            BigConfig_1000.ConfigList(16).IndataValue = Me.EditConfig_10.CValue
            BigConfig_1000.ConfigList(17).IndataValue = Me.EditConfig_11.CValue
            BigConfig_1000.ConfigList(18).IndataValue = Me.EditConfig_12.CValue

            BigConfig_2000.ConfigList(38).IndataValue = Me.EditConfig_18.CValue
            BigConfig_2000.ConfigList(39).IndataValue = Me.EditConfig_14.CValue

        Catch ex As Exception
            ' A failure partway leaves the tables partly updated, because earlier assignments are
            ' not undone.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets group captions and each control's CName from Language: simplified Chinese for CH,
    ''' traditional Chinese for TW, and English for any other value. Only labels change; stored
    ''' values are untouched.
    ''' </summary>
    Public Sub Linguister()

        If (Language = _Language.CH) Then
            Me.GroupBox6.Text = "开机定时器"
            Me.EditConfig_1.CName = "开机延时"
            Me.EditConfig_13.CName = "燃油输出时间"
            Me.EditConfig_2.CName = "预热时间"
            Me.EditConfig_3.CName = "起动时间"
            Me.EditConfig_4.CName = "起动间隔时间"
            Me.EditConfig_5.CName = "安全运行时间"
            Me.EditConfig_6.CName = "开机怠速时间"
            Me.EditConfig_7.CName = "高速暖机时间"

            Me.GroupBox1.Text = "停机定时器"
            Me.EditConfig_8.CName = "停机延时"
            Me.EditConfig_9.CName = "高速散热时间"
            Me.EditConfig_10.CName = "停机怠速时间"
            Me.EditConfig_11.CName = "得电停机时间"
            Me.EditConfig_12.CName = "等待停稳时间"

            Me.GroupBox2.Text = "脉冲时间"
            Me.EditConfig_18.CName = "升速脉冲时间"
            Me.EditConfig_14.CName = "降速脉冲时间"

        ElseIf (Language = _Language.TW) Then
            Me.GroupBox6.Text = "開機定時器"
            Me.EditConfig_1.CName = "開機延時"
            Me.EditConfig_13.CName = "燃油輸出時間"
            Me.EditConfig_2.CName = "預熱時間"
            Me.EditConfig_3.CName = "起動時間"
            Me.EditConfig_4.CName = "起動間隔時間"
            Me.EditConfig_5.CName = "安全運行時間"
            Me.EditConfig_6.CName = "開機怠速時間"
            Me.EditConfig_7.CName = "高速暖機時間"

            Me.GroupBox1.Text = "停機定時器"
            Me.EditConfig_8.CName = "停機延時"
            Me.EditConfig_9.CName = "高速散熱時間"
            Me.EditConfig_10.CName = "停機怠速時間"
            Me.EditConfig_11.CName = "得電停機時間"
            Me.EditConfig_12.CName = "等待停穩時間"

            Me.GroupBox2.Text = "脈沖時間"
            Me.EditConfig_18.CName = "升速脈沖時間"
            Me.EditConfig_14.CName = "降速脈沖時間"
        Else
            Me.GroupBox6.Text = "Start Timers"
            Me.EditConfig_1.CName = "Start Delay"
            Me.EditConfig_13.CName = "Fuel Output Time"
            Me.EditConfig_2.CName = "Pre-heat Delay"
            Me.EditConfig_3.CName = "Cranking Time"
            Me.EditConfig_4.CName = "Crank Rest Time"
            Me.EditConfig_5.CName = "Safety On Delay"
            Me.EditConfig_6.CName = "Start Idle Time"
            Me.EditConfig_7.CName = "Warming Up Time"

            Me.GroupBox1.Text = "Stopping Timers"
            Me.EditConfig_8.CName = "Stop Delay"
            Me.EditConfig_9.CName = "Cooling Time"
            Me.EditConfig_10.CName = "Stop Idle Time"
            Me.EditConfig_11.CName = "ETS Solenoid Hold"
            Me.EditConfig_12.CName = "Fail to Stop Delay"

            Me.GroupBox2.Text = "Pulse Time"
            Me.EditConfig_18.CName = "Speed Raise Pulse"
            Me.EditConfig_14.CName = "Speed Drop Pulse"
        End If

    End Sub


End Class
