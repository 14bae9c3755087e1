' Edits a block of shared configuration entries, numbers 14 to 20 in
' Define_6100N.BigConfig_2000.ConfigList, through the controls on this form. Load fills the list
' boxes and then calls ReadValue to copy the stored values into the controls. WriteValue copies
' them back when the form closes, or when it is re-enabled while ReadValueFlag is False; a True
' flag re-reads them instead. ComboBox2's selection decides which item list ComboBox3 holds and
' which entry, 16 or 17, ComboBox3 maps to.
Imports System.Windows.Forms
Public Class Frm_Stop
   
    ''' <summary>
    ''' Runs on both enabling and disabling, but acts only when the form becomes enabled.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_6100N.ReadValueFlag = True Then
                ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Start_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call WriteValue()
    End Sub
    Private Sub Frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call Common_6100N.AddComboItem(ComboBox2, ParaSet_6100N.Cycle_C, ParaSet_6100N.Cycle_TW, ParaSet_6100N.Cycle_E)
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            Dim i As Integer
            ComboBox5.BeginUpdate()
            ' Item i sits at index i, so SelectedIndex equals the hour itself; for example, a
            ' stored 18 selects "18时". The list must be filled before ReadValue sets the index.
            For i = 0 To 23
                ComboBox5.Items.Add(i & "时")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i = 0 To 59
                ComboBox6.Items.Add(i & "分")
            Next
            ComboBox6.EndUpdate()
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Dim i As Integer
            ComboBox5.BeginUpdate()
            For i = 0 To 23
                ComboBox5.Items.Add(i & "時")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i = 0 To 59
                ComboBox6.Items.Add(i & "分")
            Next
            ComboBox6.EndUpdate()
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.EN Then
            Dim i As Integer
            ComboBox5.BeginUpdate()
            For i = 0 To 23
                ComboBox5.Items.Add(i)
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i = 0 To 59
                ComboBox6.Items.Add(i)
            Next
            ComboBox6.EndUpdate()
        End If
        ReadValue()

        Call Linguister()

    End Sub
    Private Sub ReadValue()
        Try
            ' Any nonzero stored value counts as checked.
            CheckBox1.Checked = IIf(Define_6100N.BigConfig_2000.ConfigList(14).IndataValue <> 0, True, False)
            ' Setting this index can raise ComboBox2_SelectedIndexChanged, which refills ComboBox3
            ' and resets it to 0. ComboBox3 is therefore assigned only after this line, or its
            ' stored value would be overwritten.
            ComboBox2.SelectedIndex = Define_6100N.BigConfig_2000.ConfigList(15).IndataValue

            If ComboBox2.SelectedIndex = 1 Then
                ComboBox3.SelectedIndex = Define_6100N.BigConfig_2000.ConfigList(17).IndataValue
            Else
                ' Entry 16 is stored one-based. A stored 1 selects index 0, and a stored 0 gives
                ' -1, which leaves ComboBox3 with no selection.
                ComboBox3.SelectedIndex = Define_6100N.BigConfig_2000.ConfigList(16).IndataValue - 1
            End If

            ComboBox5.SelectedIndex = Define_6100N.BigConfig_2000.ConfigList(18).IndataValue
            ComboBox6.SelectedIndex = Define_6100N.BigConfig_2000.ConfigList(19).IndataValue
            EditConfig_1.CValue = Define_6100N.BigConfig_2000.ConfigList(20).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Locks or unlocks the schedule controls so they follow the check box; it also runs when
        ' ReadValue sets Checked.
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub
    Private Sub WriteValue()
        Define_6100N.BigConfig_2000.ConfigList(14).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_6100N.BigConfig_2000.ConfigList(15).IndataValue = ComboBox2.SelectedIndex
        ' Only one of entries 16 and 17 is written per call; the other keeps its previous value.
        If ComboBox2.SelectedIndex = 1 Then
            Define_6100N.BigConfig_2000.ConfigList(17).IndataValue = ComboBox3.SelectedIndex
        Else
            ' Undoes the minus one in ReadValue, so index 0 is stored as 1.
            Define_6100N.BigConfig_2000.ConfigList(16).IndataValue = ComboBox3.SelectedIndex + 1
        End If
        Define_6100N.BigConfig_2000.ConfigList(18).IndataValue = ComboBox5.SelectedIndex
        Define_6100N.BigConfig_2000.ConfigList(19).IndataValue = ComboBox6.SelectedIndex
        Define_6100N.BigConfig_2000.ConfigList(20).IndataValue = EditConfig_1.CValue
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Indices 0 and 2 load the day list and index 1 loads the week list. Only index 2 hides
        ' Panel6. Each branch resets ComboBox3 to its first item.
        If ComboBox2.SelectedIndex = 0 Then
            ComboBox3.Items.Clear()
            Call Common_6100N.AddComboItem(ComboBox3, ParaSet_6100N.Day_C, ParaSet_6100N.Day_TW, ParaSet_6100N.Day_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox2.SelectedIndex = 1 Then
            ComboBox3.Items.Clear()
            Call Common_6100N.AddComboItem(ComboBox3, ParaSet_6100N.Week_C, ParaSet_6100N.Week_TW, ParaSet_6100N.Week_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox2.SelectedIndex = 2 Then
            ComboBox3.Items.Clear()
            Call Common_6100N.AddComboItem(ComboBox3, ParaSet_6100N.Day_C, ParaSet_6100N.Day_TW, ParaSet_6100N.Day_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sets the labels and the EditConfig_1 caption for the current language. Any language other
    ''' than CH or TW falls back to English.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            CheckBox1.Text = "自动开机禁止"
            Label2.Text = "循环选择"
            Label3.Text = "不开机时刻(日)"
            Label5.Text = "不开机时刻(时)"
            Label6.Text = "不开机时刻(分)"
            EditConfig_1.CName = "持续时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            CheckBox1.Text = "自動開機禁止"
            Label2.Text = "循環選擇"
            Label3.Text = "不開機時刻(日)"
            Label5.Text = "不開機時刻(時)"
            Label6.Text = "不開機時刻(分)"
            EditConfig_1.CName = "持續時間"
        Else
            CheckBox1.Text = "Auto Start Inhibit"
            Label2.Text = "Schedule Period"
            Label3.Text = "Time(Day)"
            Label5.Text = "Time(Hour)"
            Label6.Text = "Time(Minute)"
            EditConfig_1.CName = "Duration"
        End If
    End Sub

End Class
