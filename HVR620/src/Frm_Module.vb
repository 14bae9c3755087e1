''' <summary>
''' Mirrors module settings between the form's controls and the shared BigConfig_1800.ConfigList
''' entries 0, 1, 3 and 4, plus the global IFWriteContrPassword flag. On load it applies captions
''' for the current language and then fills the controls. Each time the form becomes enabled, the
''' global ReadValueFlag decides whether controls are refreshed from the list or written back to it,
''' and closing always writes them back. TextBox1 holds a number of up to four digits that is
''' editable only while CheckBox1 is ticked, and PictureBox1 toggles whether that number is masked.
''' </summary>
Public Class Frm_Module

    Private Const charSet As String = "0123456789"
    Private isOpen As Boolean = False

    ''' <summary>
    ''' Only the change to enabled triggers a sync; becoming disabled does nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing pushes the current control values into the list, so edits are kept without a
    ''' separate save step.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call WriteValue()

    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()

    End Sub

    Private Sub Frm_Moudle_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

    End Sub

    ''' <summary>
    ''' If any step throws, for example because ConfigList has fewer than five entries, a message
    ''' box is shown and the controls not yet assigned keep their old values. Setting CheckBox1 also
    ''' runs CheckBox1_CheckedChanged, which enables or disables the password controls to match.
    ''' </summary>
    Private Sub ReadValue()

        Try
            CheckBox1.Checked = IFWriteContrPassword
            EditConfig_1.CValue = BigConfig_1800.ConfigList(0).IndataValue
            ' The four-digit format pads short values, so 42 is shown as "0042".
            TextBox1.Text = Format(BigConfig_1800.ConfigList(1).IndataValue, "0000")
            EditConfig_2.CValue = BigConfig_1800.ConfigList(4).IndataValue
            ' Only exactly 1 ticks the box; any other value leaves it unticked.
            CheckBox2.Checked = IIf(BigConfig_1800.ConfigList(3).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' CheckBox1 is not written here, because CheckBox1_CheckedChanged already stores it in
    ''' IFWriteContrPassword.
    ''' </summary>
    Private Sub WriteValue()

        Try
            BigConfig_1800.ConfigList(0).IndataValue = EditConfig_1.CValue
            ' Val reads the leading digits and returns 0 for empty text, so a blank box stores 0.
            BigConfig_1800.ConfigList(1).IndataValue = Val(TextBox1.Text)
            BigConfig_1800.ConfigList(4).IndataValue = EditConfig_2.CValue
            BigConfig_1800.ConfigList(3).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
            GroupBox6.Text = "模块设置"
            EditConfig_1.CName = "模块地址"
            CheckBox1.Text = "口令设置"
            EditConfig_2.CName = "报警数据记录间隔"
            CheckBox2.Text = "J1939-75发送使能"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
            GroupBox6.Text = "模塊設置"
            EditConfig_1.CName = "模塊地址"
            CheckBox1.Text = "口令設置"
            EditConfig_2.CName = "報警數據記錄間隔"
            CheckBox2.Text = "J1939-75發送使能"
        Else
            GroupBox6.Text = "Module Settings"
            EditConfig_1.CName = "Module Address"
            CheckBox1.Text = "Password"
            EditConfig_2.CName = "Alarm Data Interv."
            CheckBox2.Text = "J1939-75"
        End If
    End Sub

    ''' <summary>
    ''' Only digits and backspace reach the box; any other typed key is swallowed.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If (charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack) Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If

    End Sub

Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    ' Typing "12345" resets the text to "9999". That assignment raises TextChanged again, which
    ' then sees 9999 and stops.
    If Val(TextBox1.Text) > 9999 Then
        TextBox1.Text = 9999
    End If

End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True

        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If

    End Sub


    ''' <summary>
    ''' isOpen starts False. Each click alternates between showing the text with Chr(0), which
    ''' clears the mask, and hiding it behind "*".
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = Chr(0)
        End If

    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        ' The alpha of 10 gives only a faint hover tint.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub
End Class
