Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' Relay outputs 1-4: function 1000[52-55]; the state of each output lights from bits 2-5 of coil
''' byte 7.
''' </summary>
Public Class Frm_Output

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            ' When the form is enabled again, ReadValueFlag picks the direction: true reloads the
            ' four selections from items 52-55, false stores the current selections back into
            ' them.
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the lamp refresh, then saves the last selections to items 52-55.
        Me.Timer1.Enabled = False
        WriteValue()
    End Sub

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The HGM6110N's list keeps function 06 reserved; every other model takes the 6120's.
        For Each Combo As ComboBox In New ComboBox() {Me.ComboBox1, Me.ComboBox2, Me.ComboBox3, Me.ComboBox4}
            ' The model name must match exactly; any other string, including an empty one, gets
            ' the 6120 list.
            If ContrConfigName = "HGM6110N/NC/CAN" Then
                AddComboItem(Combo, Output_10_C, Output_10_TW, Output_10_E)
            Else
                AddComboItem(Combo, Output_20_C, Output_20_TW, Output_20_E)
            End If
        Next
        Me.Linguister()
        ' The lists must be filled before ReadValue, because setting SelectedIndex past the item
        ' count throws and shows the error message.
        ReadValue()
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()
        Try
            ' Each stored value is used directly as a list index, so value 3 selects the fourth
            ' item; if one throws, the combos after it keep their old selection.
            Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(52).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(53).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_1000.ConfigList(54).IndataValue
            Me.ComboBox4.SelectedIndex = BigConfig_1000.ConfigList(55).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' An unselected combo gives -1, and that value is stored as it is.
            BigConfig_1000.ConfigList(52).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(53).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_1000.ConfigList(54).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_1000.ConfigList(55).IndataValue = Me.ComboBox4.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        Dim Name As String
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "继电器输出口"
            Name = "输出口"
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "繼電器輸出口"
            Name = "輸出口"
        Else
            Me.GroupBox1.Text = "Relay Outputs"
            Name = "Output "
        End If
        Dim i As Integer = 1
        For Each Lbl As Label In New Label() {Me.Label1, Me.Label2, Me.Label3, Me.Label4}
            ' Numbering starts at 1, so the labels read "Output 1" to "Output 4"; the Chinese
            ' names have no space before the digit.
            Lbl.Text = Name & i
            i += 1
        Next
    End Sub

    ''' <summary>Lights an output while its bit is set; all stay dark while the link fails.</summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer = 2
        For Each Lbl As Label In New Label() {Me.Label5, Me.Label6, Me.Label7, Me.Label8}
            ' i runs 2 to 5, so Label5 follows bit 2 and Label8 bit 5; And does not short-circuit,
            ' so BitByteN runs even while the link has failed.
            Lbl.BackColor = IIf(ComData_Err = False And BitByteN(RealTimeByteData(7), i), Color.Lime, Color.Silver)
            i += 1
        Next
    End Sub
End Class
