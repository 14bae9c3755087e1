Imports NorleNix.Common
Public Class Frm_Module
    ''' <summary>
    ''' Re-enabling the form syncs in the direction ReadValueFlag chooses: true reloads the controls
    ''' from BigConfig_1800, false pushes the current control values into it.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing the form writes the controls back, so edits made here are kept in BigConfig_1800.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub


    ''' <summary>
    ''' ConfigList indices 0, 1 and 2 hold the module address, the password and the alarm interval,
    ''' and WriteValue uses the same indices, so both must change together. If an assignment throws,
    ''' for example when the list has fewer than three entries, the controls set before it keep
    ''' their new values and only a message box is shown.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = Define_HVR410.IFWriteContrPassword
            EditConfig_1.CValue = BigConfig_1800.ConfigList(0).IndataValue '模块地址
            ' The "0000" format pads to four digits, so a stored 42 shows as "0042".
            TextBox1.Text = Format(BigConfig_1800.ConfigList(1).IndataValue, "0000")  'ContrlPassword
            EditConfig_2.CValue = BigConfig_1800.ConfigList(2).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1800.ConfigList(0).IndataValue = EditConfig_1.CValue '模块地址
            ' Val gives 0 for empty text, and TextChanged caps the text at 9999, so the stored
            ' password stays within 0–9999.
            BigConfig_1800.ConfigList(1).IndataValue = Val(TextBox1.Text)
            BigConfig_1800.ConfigList(2).IndataValue = EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        If Language = _Language.CommonChinese Then
            GroupBox6.Text = "模块设置"
            EditConfig_1.CName = "模块地址"
            CheckBox1.Text = "口令设置"
            EditConfig_2.CName = "报警数据记录间隔"
        ElseIf Language = _Language.TaiWan Then
            GroupBox6.Text = "模塊設置"
            EditConfig_1.CName = "模塊地址"
            CheckBox1.Text = "口令設置"
            EditConfig_2.CName = "報警數據記錄間隔"
        Else
            GroupBox6.Text = "Module Settings"
            EditConfig_1.CName = "Module Address"
            CheckBox1.Text = "Password"
            EditConfig_2.CName = "Alarm Data Interv"
        End If
    End Sub

#Region "前面板-控制器口令输入  20100901"

    Private Const charSet As String = "0123456789"

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' And binds tighter than Or, so this reads (not a digit and not backspace) or '%' or "'".
        ' Every key other than a digit or backspace is therefore swallowed.
        If charSet.IndexOf(e.KeyChar) = -1 And Not e.KeyChar = Chr(&H8) Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Typing 12345 makes Val 12345, so the text is reset to "9999". That reset raises
        ' TextChanged again, but the value is no longer above 9999.
        If Val(TextBox1.Text) > 9999 Then TextBox1.Text = 9999
    End Sub

    ''' <summary>
    ''' ReadValue sets CheckBox1.Checked, which runs this handler whenever the value changes. That
    ''' keeps the enabled state of the password controls matched to the flag.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked

        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True ' 允许写访问控制器 'PD线程中用来控制‘1与JS不能同时发的问题’
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If
    End Sub

    ''' <summary>
    ''' Starts False with the text masked, so the first click reveals the password.
    ''' </summary>
    Private isOpen As Boolean = False
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub

#End Region

End Class
