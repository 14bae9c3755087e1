''' <summary>
''' Edits mains settings kept in the shared BigConfig_2000 and BigConfig_1000 lists, each control
''' mapped to a fixed list index. Load adds the combo items, sets captions for the current language,
''' then copies stored values into the controls; the items must exist before ReadValue sets
''' SelectedIndex. When the form becomes enabled again, Define_6100N.ReadValueFlag picks the
''' direction: true reloads controls from the lists, false writes controls back. Closing the form
''' always writes back.
''' </summary>
Public Class Frm_Mains
    ''' <summary>
    ''' Only a change to enabled triggers a sync; a change to disabled does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_6100N.ReadValueFlag Then
                ReadValue()
            Else : WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, MainsOption_C, MainsOption_TW, MainsOption_E)
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' An exception stops the remaining assignments, and controls already set keep their new
    ''' values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The stored number is used directly as the index, so 0, 1 and 2 select the three
            ' options in the order they were added.
            ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_1.CValue = BigConfig_1000.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(3).IndataValue

            ' Only a stored 1 checks the box. If Checked changes here, CheckedChanged also runs
            ' and updates Panel3.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(45).IndataValue = 1, True, False)
            EditConfig_7.CValue = BigConfig_2000.ConfigList(46).IndataValue
            EditConfig_8.CValue = BigConfig_2000.ConfigList(47).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(3).IndataValue = EditConfig_4.CValue

            ' Writes 1 or 0, so a stored value such as 2 becomes 0 after a read and write.
            BigConfig_2000.ConfigList(45).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(46).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(47).IndataValue = EditConfig_8.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese settings gets the English captions.
    ''' </summary>
    Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            GroupBox6.Text = "市电"
            Label1.Text = "市电选项"
            EditConfig_1.CName = "市电正常延时"
            EditConfig_2.CName = "市电异常延时"
            EditConfig_3.CName = "市电欠压阈值"
            EditConfig_4.CName = "市电过压阈值"
            CheckBox1.Text = "电压互感器"
            EditConfig_7.CName = "初级电压"
            EditConfig_8.CName = "次级电压"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.LanguageTw Then
            GroupBox6.Text = "市電"
            Label1.Text = "市電選項"
            EditConfig_1.CName = "市電正常延時"
            EditConfig_2.CName = "市電异常延時"
            EditConfig_3.CName = "市電欠壓閾值"
            EditConfig_4.CName = "市電過壓閾值"
            CheckBox1.Text = "電壓互感器"
            EditConfig_7.CName = "初級電壓"
            EditConfig_8.CName = "次級電壓"

        Else
            GroupBox6.Text = "Mains"
            Label1.Text = "Mains Options"
            EditConfig_1.CName = "Normal Delay"
            EditConfig_2.CName = "Abnormal Delay"
            EditConfig_3.CName = "Under Volt Value"
            EditConfig_4.CName = "Over Volt Value"
            CheckBox1.Text = "PT Fitted"
            EditConfig_7.CName = "PT Primary"
            EditConfig_8.CName = "PT Secondary"

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Only the panel's enabled state is affected, since ReadValue and WriteValue still copy
        ' every value whether or not the box is checked.
        Panel3.Enabled = CheckBox1.Checked
    End Sub
End Class
