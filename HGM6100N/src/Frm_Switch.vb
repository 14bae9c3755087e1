' Binds three edit controls and one combo box to fixed entries in two shared configuration tables
' (Define_6100N.BigConfig_1000 and BigConfig_2000). On load it fills the combo, sets the captions
' for the current language, then reads the stored values. Each time the form is re-enabled, the
' shared ReadValueFlag decides whether the controls are refreshed from the tables or written into
' them. Closing the form always writes the controls back.
Imports NorleNix.Common
Public Class Frm_Switch

#Region "窗体创建事件"
    ''' <summary>
    ''' This only acts when the form becomes enabled; being disabled changes nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If Define_6100N.ReadValueFlag = True Then
                Me.ReadValue()
            Else
                Me.WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo's selected index is stored as-is in entry 79. So the order of these three
        ' items fixes what each stored number means, and they must be added before ReadValue sets
        ' SelectedIndex.
        Common_6100N.AddComboItem(ComboBox1, ParaSet_6100N.ATS_Action_C, ParaSet_6100N.ATS_Action_TW, ParaSet_6100N.ATS_Action_E)
        Me.Linguister()
        Me.ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_6100N.BigConfig_1000.ConfigList(4).IndataValue
            EditConfig_2.CValue = Define_6100N.BigConfig_1000.ConfigList(19).IndataValue
            EditConfig_3.CValue = Define_6100N.BigConfig_2000.ConfigList(41).IndataValue
            ' A stored value outside the item range throws; the values above are already read.
            ComboBox1.SelectedIndex = Define_6100N.BigConfig_1000.ConfigList(79).IndataValue
        Catch ex As Exception
            ' The error is shown but not rethrown, so the form stays usable with whatever controls
            ' were filled before the failure.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_6100N.BigConfig_1000.ConfigList(4).IndataValue = EditConfig_1.CValue
            Define_6100N.BigConfig_1000.ConfigList(19).IndataValue = EditConfig_2.CValue
            ' Keeps the stored value if nothing is selected.
            If ComboBox1.SelectedIndex >= 0 Then
                Define_6100N.BigConfig_1000.ConfigList(79).IndataValue = ComboBox1.SelectedIndex
            End If
            ' Entry 41 is written last, so an exception in an earlier assignment leaves this table
            ' entry unchanged.
            Define_6100N.BigConfig_2000.ConfigList(41).IndataValue = EditConfig_3.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

    '语言
    Public Sub Linguister()
        ' Any language other than Simplified or Traditional Chinese falls through to the English
        ' captions.
        If NorleNix.Common.Language = _Language.Chinese Then
            '中文
            GroupBox6.Text = "开关"

            Label1.Text = "手动模式ATS动作"
            EditConfig_1.CName = "开关转换延时"
            EditConfig_2.CName = "合闸时间"
            EditConfig_3.CName = "分闸时间"
        ElseIf NorleNix.Common.Language = _Language.TraditionalChinese Then
            '繁体
            GroupBox6.Text = "開關"

            Label1.Text = "手動模式ATS動作"
            EditConfig_1.CName = "開關轉換延時"
            EditConfig_2.CName = "合閘時間"
            EditConfig_3.CName = "分閘時間"
        Else
            '英文
            GroupBox6.Text = "Switch Settings"

            Label1.Text = "Manual Mode ATS"
            EditConfig_1.CName = "Transfer Delay"
            EditConfig_2.CName = "Close Time"
            EditConfig_3.CName = "Open Time"
        End If
    End Sub
End Class
