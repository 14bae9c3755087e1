''' <summary>
''' Keeps this PID options panel and entries 60, 61, 63, 64, 65 and 66 of BigConfig_1500.ConfigList
''' in step. On load it fills ComboBox2, sets captions for the current language and copies the
''' register values into the controls through ReadValue. WriteValue copies the controls back into
''' the same entries, field for field. That happens on close, and also when the form is re-enabled
''' while ReadValueFlag is false. ComboBox2's selection shows or hides Label2.
''' </summary>
Public Class Frm_PIDOption

#Region "窗体事件"
    ''' <summary>
    ''' Only the change to enabled does anything, and ReadValueFlag picks the direction: True
    ''' reloads the controls from the registers, False pushes the control values into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then      '窗体可用
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every close writes back, so edits made after the last enable reach the registers.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub


    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before ReadValue sets SelectedIndex, or a stored index past the
        ' item count throws and ends in the error box.
        AddComboItem(ComboBox2, DropVal_C, DropVal_TW, DropVal_E)

        Call Linguister()   '多语言
        Call ReadValue()    '读取数值
    End Sub

    ''' <summary>
    ''' 读取数值, 从寄存器中读出并显示到面板
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Entry 60 is read as a flag: only the value 1 checks the box, and any other value
            ' leaves it unchecked.
            CheckBox2.Checked = IIf((BigConfig_1500.ConfigList(60).IndataValue = 1), True, False)
            EditConfig_1.CValue = BigConfig_1500.ConfigList(61).IndataValue
            EditConfig_3.CValue = BigConfig_1500.ConfigList(64).IndataValue
            EditConfig_2.CValue = BigConfig_1500.ConfigList(63).IndataValue
            ' Setting SelectedIndex here also raises ComboBox2_SelectedIndexChanged, so Label2's
            ' visibility follows the loaded value.
            ComboBox2.SelectedIndex = BigConfig_1500.ConfigList(65).IndataValue
            EditConfig_4.CValue = BigConfig_1500.ConfigList(66).IndataValue
        Catch Excp As Exception
            ' A failure stops at the failing line, so controls set before it keep their new
            ' values.
            MsgBox(Me.Text + " - ReadValue() Error!", vbInformation + vbOKOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 把面板中的数值存入寄存器中
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Mirrors ReadValue, with each control going back to the entry it was read from.
            BigConfig_1500.ConfigList(60).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_1500.ConfigList(61).IndataValue = EditConfig_1.CValue
            BigConfig_1500.ConfigList(64).IndataValue = EditConfig_3.CValue
            BigConfig_1500.ConfigList(63).IndataValue = EditConfig_2.CValue
            ' With nothing selected, SelectedIndex is -1 and that value is stored unchanged.
            BigConfig_1500.ConfigList(65).IndataValue = ComboBox2.SelectedIndex
            BigConfig_1500.ConfigList(66).IndataValue = EditConfig_4.CValue
        Catch Excp As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", vbInformation + vbOKOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 窗体 - 多语言
    ''' </summary>
    Sub Linguister()
        ' Any language other than Simplified or Traditional Chinese falls through to the English
        ' captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese_S Then
            'Chinese_S
            GroupBox1.Text = "选项"
            CheckBox2.Text = "DC补偿使能"
            EditConfig_1.CName = "励磁电源输入电压"
            EditConfig_2.CName = "最大输出占空比"
            EditConfig_3.CName = "DC补偿系数"
            Label1.Text = "PID稳定度电位器选项"
            EditConfig_4.CName = "PID稳定度电位器范围"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_T Then
            'Chinese_T
            GroupBox1.Text = "選項"
            CheckBox2.Text = "DC補償使能"
            EditConfig_1.CName = "勵磁電源輸入電壓"
            EditConfig_2.CName = "最大輸出占空比"
            EditConfig_3.CName = "DC補償係數"
            Label1.Text = "PID穩定度電位器選項"
            EditConfig_4.CName = "PID穩定度電位器範圍"
        Else
            'English
            GroupBox1.Text = "Option"
            CheckBox2.Text = "DC Comp."
            EditConfig_1.CName = "Excitation Power Volt"
            EditConfig_2.CName = "Max. Out Duty Cycle"
            EditConfig_3.CName = "DC Comp. Coefficient"
            Label1.Text = "PID Stability Pote Select"
            EditConfig_4.CName = "PID Stably Pote Range"
        End If
    End Sub
#End Region

#Region "鼠标事件"
    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Hands over one PID resource per language and shows the tip on entry; MouseLeave hides it
        ' again.
        Set_Tip_Show(My.Resources.AVR_PID_cn, My.Resources.AVR_PID_tw, My.Resources.AVR_PID_en, 780, 620)
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Set_Tip_Hide()
    End Sub
#End Region

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Only indexes 0 and 1 change Label2, so any other index, such as -1, leaves its
        ' visibility as it was.
        Select Case ComboBox2.SelectedIndex
            Case 0
                Label2.Visible = True
            Case 1
                Label2.Visible = False
        End Select
    End Sub

End Class
