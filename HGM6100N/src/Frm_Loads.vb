' Edits a fixed set of entries in two shared configuration tables, BigConfig_1000 and
' BigConfig_2000, by tying each entry index to an editor control, combo box or check box. On load
' the form fills the combo boxes, applies the captions for the current language, then copies table
' values into the controls. On close it copies the controls back into the tables. When the form is
' re-enabled, ReadValueFlag decides which way the copy runs, and change handlers keep a derived
' ampere display and the visibility of the delay fields in step with the inputs.
Imports NorleNix

Public Class Frm_Loads

    ''' <summary>
    ''' Only the change to enabled acts. ReadValueFlag, which is not set in this class, decides
    ''' whether the tables refresh the controls or the controls are saved into the tables.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saving on close means edits reach the tables even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo items must exist before ReadValue sets SelectedIndex. An index past the item
        ' count throws, and ReadValue would then stop at its message box.
        AddComboItem(ComboBox1, DelayType_C, DelayType_TW, DelayType_E)
        AddComboItem(ComboBox2, Maintenance_Action_C, Maintenance_Action_TW, Maintenance_Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Each index here must match WriteValue exactly. An exception stops at the failing line, so
    ''' controls set before it keep their new values and later controls keep their old ones.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_3.CValue = BigConfig_1000.ConfigList(46).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(47).IndataValue
            EditConfig_5.CValue = BigConfig_1000.ConfigList(48).IndataValue
            ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged, so the stored delay
            ' type also decides which delay editor is shown.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(56).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(49).IndataValue
            EditConfig_7.CValue = BigConfig_1000.ConfigList(57).IndataValue

            ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(28).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(29).IndataValue
            EditConfig_1.CValue = BigConfig_2000.ConfigList(30).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(31).IndataValue
            ' Only the value 1 checks the box. Any other number unchecks it, and the next
            ' WriteValue stores 0 in its place.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(48).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(49).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' A failure partway through leaves the entries before the failing line written and the rest
    ''' unchanged. If a combo box has no selection, -1 is stored.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(46).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(47).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(48).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(56).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(49).IndataValue = EditConfig_6.CValue
            BigConfig_1000.ConfigList(57).IndataValue = EditConfig_7.CValue

            BigConfig_2000.ConfigList(28).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2000.ConfigList(29).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(30).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(31).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(48).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(49).IndataValue = EditConfig_8.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than CHN or TW falls through to English. Only captions change here, and
    ''' no stored values are touched.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.CHN Then
            GroupBox6.Text = "电流保护"
            EditConfig_3.CName = "电流互感器变比"
            EditConfig_4.CName = "满载电流"
            EditConfig_5.CName = "过流百分比"
            EditConfig_6.CName = "过流延时"
            Label2.Text = "过流类型"
            EditConfig_7.CName = "延时倍率"

            GroupBox1.Text = "过功率保护"
            Label1.Text = "过功率动作"
            EditConfig_2.CName = "过功率阈值"
            EditConfig_1.CName = "过功率返回值"
            EditConfig_9.CName = "过功率延时值"
            CheckBox1.Text = "有功功率带载百分比"
            EditConfig_8.CName = "额定有功功率"
        ElseIf Common.Language = Common._Language.TW Then
            GroupBox6.Text = "電流保護"
            EditConfig_3.CName = "電流互感器變比"
            EditConfig_4.CName = "滿載電流"
            EditConfig_5.CName = "過流百分比"
            EditConfig_6.CName = "過流延時"
            Label2.Text = "過流類型"
            EditConfig_7.CName = "延時倍率"

            GroupBox1.Text = "過功率保護"
            Label1.Text = "過功率動作"
            EditConfig_2.CName = "過功率閾值"
            EditConfig_1.CName = "過功率返回值"
            EditConfig_9.CName = "過功率延時值"
            CheckBox1.Text = "有功功率帶載百分比"
            EditConfig_8.CName = "額定有功功率"
        Else
            GroupBox6.Text = "Current Alarms"
            EditConfig_3.CName = "Current Transform"
            EditConfig_4.CName = "Full Load Rating"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Delay"
            Label2.Text = "Type"
            EditConfig_7.CName = "Multiply"

            GroupBox1.Text = "Overload Protection"
            Label1.Text = "Overload Action"
            EditConfig_2.CName = "Set Value"
            EditConfig_1.CName = "Return"
            EditConfig_9.CName = "Delay"
            CheckBox1.Text = "kW Load Percentage"
            EditConfig_8.CName = "Rated Power(W)"
        End If
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' Integer division truncates the amperes. A full load of 500 at 110% gives 500*110\100 =
        ' 550, shown as "110%(550A)". A full load of 333 at 105% gives 34965\100 = 349. The
        ' EditConfig_5 handler builds the same text, so a change to either input refreshes the
        ' view.
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & CStr(EditConfig_4.CValue * EditConfig_5.CValue \ 100) & "A" & ")"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & CStr(EditConfig_4.CValue * EditConfig_5.CValue \ 100) & "A" & ")"
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any index other than 0 or 1, including -1, leaves the current visibility unchanged.
        If ComboBox1.SelectedIndex = 0 Then
            EditConfig_6.Visible = True
            EditConfig_7.Visible = False
        ElseIf ComboBox1.SelectedIndex = 1 Then
            EditConfig_6.Visible = False
            EditConfig_7.Visible = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel4 accepts input only while the box is checked.
        Panel4.Enabled = CheckBox1.Checked
    End Sub
End Class
