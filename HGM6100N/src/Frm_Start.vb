' Edits a scheduled-start setting held in BigConfig_2000.ConfigList entries 6 to 13. ReadValue
' copies those entries into the controls, and WriteValue copies the controls back. Load fills the
' lists and captions before calling ReadValue, because setting SelectedIndex needs a populated
' list. Values are written back when the form closes. When the form is re-enabled, they are
' re-read or written depending on ReadValueFlag.
Imports NorleNix.Common

Public Class Frm_Start

    ''' <summary>
    ''' Only re-enabling acts, and disabling does nothing. A True ReadValueFlag reloads the controls
    ''' from the config list, and otherwise the current control state is stored.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Start_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim icount As Integer

        ' ComboBox1 and ComboBox2 need their items before ReadValue assigns their SelectedIndex.
        AddComboItem(ComboBox1, DaiZai_C, DaiZai_TW, DaiZai_E)
        AddComboItem(ComboBox2, Cycle_C, Cycle_TW, Cycle_E)
        Linguister()

        If Language = _Language.cn Then

            ComboBox5.BeginUpdate()
            ' Item index equals the value, so index 0 to 23 maps directly to the hour in entry 11,
            ' and minutes 0 to 59 map to entry 12. A Language other than cn, tw or en leaves both
            ' lists empty.
            For icount = 0 To 23
                ComboBox5.Items.Add(icount & "时")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For icount = 0 To 59
                ComboBox6.Items.Add(icount & "分")
            Next
            ComboBox6.EndUpdate()

        ElseIf Language = _Language.tw Then

            ComboBox5.BeginUpdate()
            For icount = 0 To 23
                ComboBox5.Items.Add(icount & "時")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For icount = 0 To 59
                ComboBox6.Items.Add(icount & "分")
            Next
            ComboBox6.EndUpdate()
        ElseIf Language = _Language.en Then

            ComboBox5.BeginUpdate()
            For icount = 0 To 23
                ComboBox5.Items.Add(icount)
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For icount = 0 To 59
                ComboBox6.Items.Add(icount)
            Next
            ComboBox6.EndUpdate()
        End If

        ReadValue()
    End Sub


    Private Sub ReadValue()
        Try
            ' A stored value outside a list's range makes a SelectedIndex assignment throw. The
            ' catch then shows a message, and the remaining assignments are skipped.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(6).IndataValue = 1, True, False)
            ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(7).IndataValue
            ' When this index changes, the ComboBox2 handler rebuilds ComboBox3 before ComboBox3
            ' is assigned below.
            ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(8).IndataValue
            If ComboBox2.SelectedIndex = 1 Then
                ComboBox3.SelectedIndex = BigConfig_2000.ConfigList(10).IndataValue
            Else
                ' Entry 10 is zero-based but entry 9 is one-based, so a stored 5 in entry 9
                ' selects index 4.
                ComboBox3.SelectedIndex = BigConfig_2000.ConfigList(9).IndataValue - 1
            End If
            ComboBox5.SelectedIndex = BigConfig_2000.ConfigList(11).IndataValue
            ComboBox6.SelectedIndex = BigConfig_2000.ConfigList(12).IndataValue
            EditConfig_1.CValue = BigConfig_2000.ConfigList(13).IndataValue

        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking only disables the schedule controls; WriteValue still saves their values.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub WriteValue()
        BigConfig_2000.ConfigList(6).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_2000.ConfigList(7).IndataValue = ComboBox1.SelectedIndex
        BigConfig_2000.ConfigList(8).IndataValue = ComboBox2.SelectedIndex

        ' Only one of entries 9 and 10 is written, and the other keeps its earlier value.
        If (ComboBox2.SelectedIndex = 1) Then
            BigConfig_2000.ConfigList(10).IndataValue = ComboBox3.SelectedIndex
        Else
            ' Stores one-based, so index 4 is saved as 5.
            BigConfig_2000.ConfigList(9).IndataValue = ComboBox3.SelectedIndex + 1
        End If
        BigConfig_2000.ConfigList(11).IndataValue = ComboBox5.SelectedIndex
        BigConfig_2000.ConfigList(12).IndataValue = ComboBox6.SelectedIndex
        BigConfig_2000.ConfigList(13).IndataValue = EditConfig_1.CValue
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Modes 0 and 2 both list days, but mode 2 hides Panel6. Each branch resets ComboBox3 to
        ' its first item. Any other index, such as -1, leaves ComboBox3 untouched.
        If (ComboBox2.SelectedIndex = 0) Then
            ComboBox3.Items.Clear()
            AddComboItem(ComboBox3, Day_C, Day_TW, Day_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf (ComboBox2.SelectedIndex = 1) Then
            ComboBox3.Items.Clear()
            AddComboItem(ComboBox3, Week_C, Week_TW, Week_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf (ComboBox2.SelectedIndex = 2) Then
            ComboBox3.Items.Clear()
            AddComboItem(ComboBox3, Day_C, Day_TW, Day_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = False
        End If
    End Sub

#Region "Linguister"
    ''' <summary>
    ''' Any language other than cn and tw gets the English captions.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.cn Then
            CheckBox1.Text = "定时开机"

            Label1.Text = "带载设置"

            Label2.Text = "循环选择"

            Label3.Text = "开机时刻(日)"
            Label5.Text = "开机时刻(时)"
            Label6.Text = "开机时刻(分)"

            EditConfig_1.CName = "持续运行时间"
        ElseIf Language = _Language.tw Then
            CheckBox1.Text = "定時開機"

            Label1.Text = "帶載設置"

            Label2.Text = "循環選擇"

            Label3.Text = "開機時刻(日)"
            Label5.Text = "開機時刻(時)"
            Label6.Text = "開機時刻(分)"

            EditConfig_1.CName = "持續運行時間"
        Else
            CheckBox1.Text = "Scheduled Run"

            Label1.Text = "Run Mode"

            Label2.Text = "Schedule Period"

            Label3.Text = "Time(Day)"
            Label5.Text = "Time(Hour)"
            Label6.Text = "Time(Minute)"

            EditConfig_1.CName = "Duration"
        End If
    End Sub
#End Region
End Class
