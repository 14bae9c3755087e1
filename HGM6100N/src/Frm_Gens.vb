' Generator settings page that copies values between the shared BigConfig_1000 and BigConfig_2000
' configuration lists and its controls. On load it fills the option list and captions, then reads.
' When the form is enabled again, the global ReadValueFlag decides whether it reads or writes.
' Closing always writes back. WriteValue also derives configuration entry 74 from the chosen
' option.
Imports System.Windows.Forms
Imports NorleNix.Common

Public Class Frm_Gens

    ''' <summary>
    ''' Acts only when the form becomes enabled, not when it is disabled.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the form's edits into the shared lists even if no enable cycle happened after the last
    ''' change.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue runs. Otherwise the SelectedIndex assignment is
        ' out of range, and the Catch skips every field after it.
        AddComboItem(Me.ComboBox1, GensOption_C, GensOption_TW, GensOption_E)
        '----------语言-----------
        Linguister()

        ReadValue()
    End Sub
    Private Sub ReadValue()

        ' One failing assignment aborts the rest of the copy, so the later controls keep their old
        ' values.
        Try
            Me.ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(2).IndataValue

            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(21).IndataValue
            Me.EditConfig_2.CValue = BigConfig_1000.ConfigList(22).IndataValue
            Me.EditConfig_3.CValue = BigConfig_1000.ConfigList(23).IndataValue
            Me.EditConfig_4.CValue = BigConfig_1000.ConfigList(24).IndataValue
            ' The control numbers and entry numbers are crossed here. EditConfig_6, the
            ' over-frequency field, uses entry 28, and EditConfig_5 uses entry 27.
            Me.EditConfig_6.CValue = BigConfig_1000.ConfigList(28).IndataValue
            Me.EditConfig_5.CValue = BigConfig_1000.ConfigList(27).IndataValue


            ' Only a stored value of exactly 1 ticks the box. Any other number leaves it
            ' unchecked.
            Me.CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(42).IndataValue = 1, True, False) '电压互感器使能
            Me.EditConfig_7.CValue = BigConfig_2000.ConfigList(43).IndataValue '初级电压
            Me.EditConfig_8.CValue = BigConfig_2000.ConfigList(44).IndataValue '次级电压


        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(2).IndataValue = Me.ComboBox1.SelectedIndex

            BigConfig_1000.ConfigList(21).IndataValue = Me.EditConfig_1.CValue
            BigConfig_1000.ConfigList(22).IndataValue = Me.EditConfig_2.CValue
            BigConfig_1000.ConfigList(23).IndataValue = Me.EditConfig_3.CValue
            BigConfig_1000.ConfigList(24).IndataValue = Me.EditConfig_4.CValue
            BigConfig_1000.ConfigList(28).IndataValue = Me.EditConfig_6.CValue
            BigConfig_1000.ConfigList(27).IndataValue = Me.EditConfig_5.CValue


            ' Entry 74 is recomputed from its current value and the option choice. Index 0 passes
            ' True to SetStartValue, and any other index passes False. For example, selecting
            ' index 2 passes False.
            If BigConfig_2000.ConfigList(2).IndataValue = 0 Then
                BigConfig_1000.ConfigList(74).IndataValue = SetStartValue(BigConfig_1000.ConfigList(74).IndataValue, True)
            Else
                BigConfig_1000.ConfigList(74).IndataValue = SetStartValue(BigConfig_1000.ConfigList(74).IndataValue, False)
            End If

            ' Stores the tick as 1 or 0, which matches the test that ReadValue makes.
            BigConfig_2000.ConfigList(42).IndataValue = IIf(Me.CheckBox1.Checked = True, 1, 0) '电压互感器使能
            BigConfig_2000.ConfigList(43).IndataValue = Me.EditConfig_7.CValue '初级电压
            BigConfig_2000.ConfigList(44).IndataValue = Me.EditConfig_8.CValue '次级电压

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        ' Any language setting other than the two Chinese variants falls through to English
        ' captions.
        If Language = _Language.chinese Then
            Me.GroupBox6.Text = "发电"
            Me.Label1.Text = "发电选项"
            Me.EditConfig_1.CName = "发电机极数"
            Me.EditConfig_2.CName = "发电异常延时"
            Me.EditConfig_3.CName = "过压停机阈值"
            Me.EditConfig_4.CName = "欠压停机阈值"
            Me.EditConfig_6.CName = "过频停机阈值"
            Me.EditConfig_5.CName = "欠频停机阈值"
            Me.CheckBox1.Text = "电压互感器"
            Me.EditConfig_7.CName = "初级电压"
            Me.EditConfig_8.CName = "次级电压"
        ElseIf Language = _Language.tai_wan Then
            Me.GroupBox6.Text = "發電"
            Me.Label1.Text = "發電選項"
            Me.EditConfig_1.CName = "發電機極數"
            Me.EditConfig_2.CName = "發電异常延時"
            Me.EditConfig_3.CName = "過壓停機閾值"
            Me.EditConfig_4.CName = "欠壓停機閾值"
            Me.EditConfig_6.CName = "超頻停機閾值"
            Me.EditConfig_5.CName = "欠頻停機閾值"
            Me.CheckBox1.Text = "電壓互感器"
            Me.EditConfig_7.CName = "初級電壓"
            Me.EditConfig_8.CName = "次級電壓"

        Else
            Me.GroupBox6.Text = "Generator"
            Me.Label1.Text = "Generator Options"
            Me.EditConfig_1.CName = "Generator Poles"
            Me.EditConfig_2.CName = "Abnormal Delay"
            Me.EditConfig_3.CName = "Over Volt Shutdown"
            Me.EditConfig_4.CName = "Under Volt Shutdown"
            Me.EditConfig_6.CName = "Over Freq Shutdown"
            Me.EditConfig_5.CName = "Under Freq Shutdown"
            Me.CheckBox1.Text = "PT Fitted"
            Me.EditConfig_7.CName = "PT Primary"
            Me.EditConfig_8.CName = "PT Secondary"
        End If
    End Sub

    ''' <summary>
    ''' Forces an even value by rounding odd entries up, so 5 becomes 6. If assigning CValue raises
    ''' this event again, the now-even value ends the loop.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        '设置极对
        Dim NV As Long = Me.EditConfig_1.CValue Mod 2
        If (NV <> 0) Then Me.EditConfig_1.CValue += 1
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The two PT fields are editable only while the box is ticked. This also follows changes
        ' made by ReadValue, because setting Checked raises this event when the state changes.
        Me.Panel3.Enabled = Me.CheckBox1.Checked
    End Sub
End Class
