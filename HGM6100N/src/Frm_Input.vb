Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' Digital inputs 1-5: active type 1000[34-38], function 1000[58, 60, 62, 64, 66] and delay
''' 1000[59, 61, 63, 65, 67] (tenths of a second); the state of each input lights from bits 1-5 of
''' coil byte 6.
''' </summary>
Public Class Frm_Input

    ''' <summary>
    ''' Only the switch to enabled does anything; disabling the form has no effect. ReadValueFlag
    ''' then sets the direction: either the controls are reloaded from the shared BigConfig_1000
    ''' list, or the current control values are pushed into it.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before saving so no tick runs while the form closes. WriteValue puts
    ''' the user's edits into the shared configuration so they outlive this form.
    ''' </summary>
    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Timer1.Enabled = False
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo lists must be filled before ReadValue runs, because it sets SelectedIndex. On an
    ''' empty list any index throws, and the catch shows the error box.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The HGM6110N's list keeps function 07 reserved; every other model takes the 6120's.
        For Each Combo As ComboBox In New ComboBox() {Me.ComboBox1, Me.ComboBox2, Me.ComboBox3, Me.ComboBox4, Me.ComboBox5}
            ' This is an exact, case-sensitive match on the controller name. Any other spelling
            ' gets the 6120 list.
            If ContrConfigName = "HGM6110N/NC/CAN" Then
                AddComboItem(Combo, Input_10_C, Input_10_TW, Input_10_E)
            Else
                AddComboItem(Combo, Input_20_C, Input_20_TW, Input_20_E)
            End If
        Next
        ' The active-type lists do not depend on the controller model.
        For Each Combo As ComboBox In New ComboBox() {Me.ComboBox6, Me.ComboBox7, Me.ComboBox8, Me.ComboBox9, Me.ComboBox10}
            AddComboItem(Combo, InputAv_C, InputAv_TW, InputAv_E)
        Next
        Me.Linguister()
        ReadValue()
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()
        Try
            ' Each stored value is used directly as a list index. A value beyond a combo's item
            ' count throws, and the catch skips every assignment after it. For example, a bad
            ' value at 62 leaves ComboBox4 through EditConfig_5 showing their old values.
            Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(58).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(60).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_1000.ConfigList(62).IndataValue
            Me.ComboBox4.SelectedIndex = BigConfig_1000.ConfigList(64).IndataValue
            Me.ComboBox5.SelectedIndex = BigConfig_1000.ConfigList(66).IndataValue
            Me.ComboBox6.SelectedIndex = BigConfig_1000.ConfigList(34).IndataValue
            Me.ComboBox7.SelectedIndex = BigConfig_1000.ConfigList(35).IndataValue
            Me.ComboBox8.SelectedIndex = BigConfig_1000.ConfigList(36).IndataValue
            Me.ComboBox9.SelectedIndex = BigConfig_1000.ConfigList(37).IndataValue
            Me.ComboBox10.SelectedIndex = BigConfig_1000.ConfigList(38).IndataValue
            ' The delays are copied raw into CValue, so any scaling to seconds is left to the
            ' EditConfig_ control.
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(59).IndataValue
            Me.EditConfig_2.CValue = BigConfig_1000.ConfigList(61).IndataValue
            Me.EditConfig_3.CValue = BigConfig_1000.ConfigList(63).IndataValue
            Me.EditConfig_4.CValue = BigConfig_1000.ConfigList(65).IndataValue
            Me.EditConfig_5.CValue = BigConfig_1000.ConfigList(67).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' This mirrors ReadValue with the same index pairs. A combo with no selection gives
            ' -1, which is stored as it is.
            BigConfig_1000.ConfigList(58).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(60).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_1000.ConfigList(62).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_1000.ConfigList(64).IndataValue = Me.ComboBox4.SelectedIndex
            BigConfig_1000.ConfigList(66).IndataValue = Me.ComboBox5.SelectedIndex
            BigConfig_1000.ConfigList(34).IndataValue = Me.ComboBox6.SelectedIndex
            BigConfig_1000.ConfigList(35).IndataValue = Me.ComboBox7.SelectedIndex
            BigConfig_1000.ConfigList(36).IndataValue = Me.ComboBox8.SelectedIndex
            BigConfig_1000.ConfigList(37).IndataValue = Me.ComboBox9.SelectedIndex
            BigConfig_1000.ConfigList(38).IndataValue = Me.ComboBox10.SelectedIndex
            BigConfig_1000.ConfigList(59).IndataValue = Me.EditConfig_1.CValue
            BigConfig_1000.ConfigList(61).IndataValue = Me.EditConfig_2.CValue
            BigConfig_1000.ConfigList(63).IndataValue = Me.EditConfig_3.CValue
            BigConfig_1000.ConfigList(65).IndataValue = Me.EditConfig_4.CValue
            BigConfig_1000.ConfigList(67).IndataValue = Me.EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        Dim Name As String
        ' Any language other than Chinese or TW falls through to English.
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "开关量输入口"
            Name = "输入口"
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "開關量輸入口"
            Name = "輸入口"
        Else
            Me.GroupBox1.Text = "Digital Inputs"
            Name = "Input "
        End If
        ' The counter follows the array order, so Label1 reads "Input 1". Only the English prefix
        ' carries a space before the number.
        Dim i As Integer = 1
        For Each Lbl As Label In New Label() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5}
            Lbl.Text = Name & i
            i += 1
        Next
        For Each Ed As UserControl.EditConfig_ In New UserControl.EditConfig_() {Me.EditConfig_1, Me.EditConfig_2, Me.EditConfig_3, Me.EditConfig_4, Me.EditConfig_5}
            ' The nested IIf picks the caption by language and returns an Object, which is
            ' converted to String for CName.
            Ed.CName = IIf(Language = _Language.Chinese, "输入延时", IIf(Language = _Language.TW, "輸入延時", "Delay"))
        Next
    End Sub

    ''' <summary>Lights an input while its bit is set; all stay dark while the link fails.</summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The counter starts at 1, so Label6 follows bit 1 and Label10 bit 5.
        Dim i As Integer = 1
        For Each Lbl As Label In New Label() {Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10}
            ' VB's And does not short-circuit, so BitByteN is still evaluated while ComData_Err is
            ' set. The colour stays Silver in that case.
            Lbl.BackColor = IIf(ComData_Err = False And BitByteN(RealTimeByteData(6), i), Color.Lime, Color.Silver)
            i += 1
        Next
    End Sub
End Class
