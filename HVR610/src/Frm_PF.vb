' Shows and edits the PF settings held in BigConfig_1400, with Panel1 gated by one item of
' BigConfig_1000. On load, labels are set for the current language and then ReadValue fills the
' controls. Each time the form is re-enabled, the global ReadValueFlag decides the direction:
' reload the controls from the list, or write them back. Closing the form always writes back. The
' check box handlers keep the fine-tuning modes apart and lock the PF editor, and the CValueChange
' handlers show raw values as an L/C power-factor string.
Imports System.Globalization.CultureInfo
Public Class Frm_PF

    ''' <summary>
    ''' Nothing happens when the form becomes disabled; only the transition back to enabled triggers
    ''' a read or a write.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Write-back on close does not depend on ReadValueFlag, so edits reach the list even if the
    ''' form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        WriteValue()

    End Sub

    ''' <summary>
    ''' Labels come first, then values; the assignments in ReadValue can raise the CheckedChanged
    ''' and CValueChange handlers, which refresh panels and the text boxes.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Panel1 is disabled while 1000(13) is 0 and enabled again when it is not.
            Panel1.Enabled = (BigConfig_1000.ConfigList.Item(13).IndataValue <> 0)
            ' Items 3, 60 and 61 pass through Cint16 here and through Cuint16 in WriteValue; every
            ' other numeric item is copied unchanged in both directions.
            EditConfig_1.CValue = NorleNix.SharedFun.Cint16(BigConfig_1400.ConfigList.Item(3).IndataValue)
            EditConfig_13.CValue = BigConfig_1400.ConfigList.Item(55).IndataValue
            EditConfig_12.CValue = BigConfig_1400.ConfigList.Item(56).IndataValue
            ' Only a stored 1 checks the box; any other value unchecks it. Checking can run
            ' CheckBox4_CheckedChanged, which may force the box back off.
            CheckBox4.Checked = IIf(BigConfig_1400.ConfigList.Item(57).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_1400.ConfigList.Item(58).IndataValue
            CheckBox5.Checked = IIf(BigConfig_1400.ConfigList.Item(59).IndataValue = 1, True, False)
            EditConfig_14.CValue = NorleNix.SharedFun.Cint16(BigConfig_1400.ConfigList.Item(60).IndataValue)
            EditConfig_15.CValue = NorleNix.SharedFun.Cint16(BigConfig_1400.ConfigList.Item(61).IndataValue)
            CheckBox6.Checked = IIf(BigConfig_1400.ConfigList.Item(62).IndataValue = 1, True, False)
            EditConfig_17.CValue = BigConfig_1400.ConfigList.Item(63).IndataValue
            EditConfig_16.CValue = BigConfig_1400.ConfigList.Item(64).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same item indices as ReadValue. Check boxes are stored as 1 or 0, which round-trips
    ''' through ReadValue's "= 1" test.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1400.ConfigList.Item(3).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig_1.CValue)
            BigConfig_1400.ConfigList.Item(55).IndataValue = EditConfig_13.CValue
            BigConfig_1400.ConfigList.Item(56).IndataValue = EditConfig_12.CValue
            BigConfig_1400.ConfigList.Item(57).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_1400.ConfigList.Item(58).IndataValue = EditConfig_11.CValue
            BigConfig_1400.ConfigList.Item(59).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_1400.ConfigList.Item(60).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig_14.CValue)
            BigConfig_1400.ConfigList.Item(61).IndataValue = NorleNix.SharedFun.Cuint16(EditConfig_15.CValue)
            BigConfig_1400.ConfigList.Item(62).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
            BigConfig_1400.ConfigList.Item(63).IndataValue = EditConfig_17.CValue
            BigConfig_1400.ConfigList.Item(64).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")


        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese options falls through to the English labels.
    ''' </summary>
    Public Sub Linguister()

        If NorleNix.Common.Language = NorleNix.Common._Language.SimpChinese Then
            EditConfig_1.CName = "PF控制"
            GroupBox5.Text = "PF微调设置"
            EditConfig_13.CName = "上限值"
            EditConfig_12.CName = "下限值"
            CheckBox4.Text = "开关量微调使能"
            EditConfig_11.CName = "调节速率"
            CheckBox5.Text = "电压微调使能"
            EditConfig_14.CName = "下限电压值"
            EditConfig_15.CName = "上限电压值"
            CheckBox6.Text = "电阻微调使能"
            EditConfig_17.CName = "下限电阻值"
            EditConfig_16.CName = "上限电阻值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TradChinese Then
            EditConfig_1.CName = "PF控制"
            GroupBox5.Text = "PF微調設置"
            EditConfig_13.CName = "上限值"
            EditConfig_12.CName = "下限值"
            CheckBox4.Text = "開關量微調使能"
            EditConfig_11.CName = "調節速率"
            CheckBox5.Text = "電壓微調使能"
            EditConfig_14.CName = "下限電壓值"
            EditConfig_15.CName = "上限電壓值"
            CheckBox6.Text = "電阻微調使能"
            EditConfig_17.CName = "下限電阻值"
            EditConfig_16.CName = "上限電阻值"

        Else
            EditConfig_1.CName = "PF Control"
            GroupBox5.Text = "PF Fine Tuning Set"
            EditConfig_13.CName = "Upper Limit"
            EditConfig_12.CName = "Lower Limit"
            CheckBox4.Text = "Digital Fine Tuning Enable"
            EditConfig_11.CName = "Adjustment Speed"
            CheckBox5.Text = "Voltage Fine Tuning Enable"
            EditConfig_14.CName = "Lower Limit Value"
            EditConfig_15.CName = "Upper Limit Value"
            CheckBox6.Text = "Resistance Fine Tuning Enable"
            EditConfig_17.CName = "Lower Limit Value"
            EditConfig_16.CName = "Upper Limit Value"

        End If
    End Sub


    ''' <summary>
    ''' If any of items 37, 27 or 47 is 1, the box is forced off. Setting Checked inside its own
    ''' handler raises CheckedChanged again, and that nested call runs with False. When checked,
    ''' this box clears CheckBox5 and CheckBox6 (0 converts to False), which runs their handlers
    ''' too, and it disables GroupBox8 and GroupBox9.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If (BigConfig_1400.ConfigList.Item(37).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(27).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(47).IndataValue = 1) Then
            sender.Checked = False
        End If
        Panel8.Enabled = sender.Checked
        If sender.Checked = True Then
            CheckBox5.Checked = 0
            CheckBox6.Checked = 0
        End If
        GroupBox8.Enabled = Not sender.Checked
        GroupBox9.Enabled = Not sender.Checked
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox4, blocked by items 39, 29 or 49. EditConfig_1 stays disabled while
    ''' either voltage or resistance tuning is checked, so this test reads both boxes, not just the
    ''' sender.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If (BigConfig_1400.ConfigList.Item(39).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(29).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(49).IndataValue = 1) Then
            sender.Checked = False
        End If
        Panel9.Enabled = sender.Checked
        If CheckBox5.Checked = True Or CheckBox6.Checked = True Then
            EditConfig_1.Enabled = False
        Else
            EditConfig_1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocked by items 42, 32 or 52. The EditConfig_1 lock repeats CheckBox5's test so that either
    ''' handler leaves the same state.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If (BigConfig_1400.ConfigList.Item(42).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(32).IndataValue = 1) Or (BigConfig_1400.ConfigList.Item(52).IndataValue = 1) Then
            sender.Checked = False
        End If
        Panel10.Enabled = sender.Checked
        If CheckBox5.Checked = True Or CheckBox6.Checked = True Then
            EditConfig_1.Enabled = False
        Else
            EditConfig_1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The case is chosen on CInt(CValue), but the text is formatted from CValue itself. Below 100
    ''' the text is value/100 with "L", and exactly 100 shows "1.00". Above 100 it is 2 − value/100
    ''' with "C", so 95 gives "0.95L" and 105 gives "0.95C".
    ''' </summary>
    Private Sub EditConfig_13_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_13.CValueChange


        Select Case CInt(sender.CValue)
            Case Is < 100
                sender.CView = Format(sender.CValue / 100, "0.00") & "L"
            Case 100
                sender.CView = Format(sender.CValue / 100, "0.00")
            Case Else
                sender.CView = Format((2 - sender.CValue / 100), "0.00") & "C"
        End Select
        ' The formatted text is mirrored into TextBox3 beside the editor.
        TextBox3.Text = sender.cview
    End Sub

    ''' <summary>
    ''' Same L/C rule as EditConfig_13, mirrored into TextBox2.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange

        Select Case CInt(sender.CValue)
            Case Is < 100
                sender.CView = Format(sender.CValue / 100, "0.00") & "L"
            Case 100
                sender.CView = Format(sender.CValue / 100, "0.00")
            Case Else
                sender.CView = Format((2 - sender.CValue / 100), "0.00") & "C"
        End Select
        TextBox2.Text = sender.cview

    End Sub

    ''' <summary>
    ''' Same L/C rule for the main PF value, mirrored into TextBox1; with the same formula, 80 gives
    ''' "0.80L" and 120 gives "0.80C".
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        Select Case CInt(sender.CValue)
            Case Is < 100
                sender.CView = Format(sender.CValue / 100, "0.00") & "L"
            Case 100
                sender.CView = Format(sender.CValue / 100, "0.00")
            Case Else
                sender.CView = Format((2 - sender.CValue / 100), "0.00") & "C"
        End Select
        TextBox1.Text = sender.cview
    End Sub

End Class
