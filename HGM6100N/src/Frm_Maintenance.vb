Imports NorleNix.Common

''' <summary>
''' Maintenance: type 2000[21] (running time or date), time 1000[50] in hours, due date 2000[22-24]
''' (year from 2000, month, day), action 1000[51] and password 2000[25]; the countdown shows monitor
''' registers 30 (hours) and 31 (minutes).
''' </summary>
Public Class Frm_Maintenance

    ''' <summary>
    ''' Only the switch to enabled acts. ReadValueFlag chooses between reloading the controls and
    ''' saving them into the shared configuration.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped first so no countdown update runs during close. The edits are then
    ''' saved.
    ''' </summary>
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Timer1.Enabled = False
        WriteValue()
    End Sub

    ''' <summary>
    ''' Both combos are filled before ReadValue sets their indices. Otherwise those assignments
    ''' throw.
    ''' </summary>
    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddComboItem(Me.ComboBox1, TimeType_C, TimeType_TW, TimeType_E)
        AddComboItem(Me.ComboBox2, Maintenance_Action_C, Maintenance_Action_TW, Maintenance_Action_E)
        Me.Linguister()
        ReadValue()
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()
        Try
            ' Setting this index raises SelectedIndexChanged, which enables either the hours
            ' editor or the date picker to match the stored type.
            Me.ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(21).IndataValue
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(50).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(51).IndataValue
            ' The password is padded to four digits, so 42 is shown as "0042".
            Me.TextBox1.Text = Format(BigConfig_2000.ConfigList(25).IndataValue, "0000")
            ' Last, as a stored day that no month has throws here.
            Me.DateTimePicker1.Value = New Date(2000 + BigConfig_2000.ConfigList(22).IndataValue, BigConfig_2000.ConfigList(23).IndataValue, BigConfig_2000.ConfigList(24).IndataValue)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' This is the inverse of ReadValue. The year is stored as an offset from 2000, and the month
    ''' and day as they are.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(21).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(50).IndataValue = Me.EditConfig_1.CValue
            BigConfig_1000.ConfigList(51).IndataValue = Me.ComboBox2.SelectedIndex
            ' Val reads the digits back, so "0042" is stored as 42 and an empty box as 0.
            BigConfig_2000.ConfigList(25).IndataValue = Val(Me.TextBox1.Text)
            BigConfig_2000.ConfigList(22).IndataValue = Me.DateTimePicker1.Value.Year - 2000
            BigConfig_2000.ConfigList(23).IndataValue = Me.DateTimePicker1.Value.Month
            BigConfig_2000.ConfigList(24).IndataValue = Me.DateTimePicker1.Value.Day
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "维护设置"
            Me.Label1.Text = "维护类型"
            Me.EditConfig_1.CName = "维护时间"
            Me.Label2.Text = "维护到期日期"
            Me.Label3.Text = "维护时间到动作"
            Me.Label4.Text = "维护密码"
            Me.GroupBox2.Text = "维护倒计时"
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "維護設置"
            Me.Label1.Text = "維護類型"
            Me.EditConfig_1.CName = "維護時間"
            Me.Label2.Text = "維護到期日期"
            Me.Label3.Text = "維護時間到動作"
            Me.Label4.Text = "維護密碼"
            Me.GroupBox2.Text = "維護倒計時"
        Else
            Me.GroupBox1.Text = "Maintenance"
            Me.Label1.Text = "Maintenance Type"
            Me.EditConfig_1.CName = "Maintenance Time"
            Me.Label2.Text = "Due Date"
            Me.Label3.Text = "Action"
            Me.Label4.Text = "Password"
            Me.GroupBox2.Text = "Maintenance Due In"
        End If
    End Sub

    ''' <summary>Running time (0) edits the hours, date (1) the due date.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any index other than 0 or 1, such as -1 with nothing selected, disables both editors.
        Me.EditConfig_1.Enabled = (Me.ComboBox1.SelectedIndex = 0)
        Me.DateTimePicker1.Enabled = (Me.ComboBox1.SelectedIndex = 1)
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Every key except digits and backspace is swallowed by setting Handled. This keeps typed
        ' input numeric for Val in WriteValue.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> vbBack Then e.Handled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' During a link error, or when ComStyle is 4, a placeholder replaces the live counters.
        If ComData_Err Or ComStyle = 4 Then
            Me.Label6.Text = "- - -"
        Else
            ' The two registers are shown raw, with no conversion between hours and minutes.
            Me.Label6.Text = RealTimeData(30) & " h " & RealTimeData(31) & " min"
        End If
    End Sub
End Class
