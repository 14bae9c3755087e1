''' <summary>
''' Asks for the controller's own password when it differs from the program's: OK only when the
''' password typed is the module's (ModPassword); Cancel declines.
''' </summary>
Public Class InPW
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As New TextBox()
    Friend WithEvents BtnOK As New Button()
    Friend WithEvents BtnCancel As New Button()
    Friend Label1 As New Label()

    Public Sub New()
        Me.Label1.SetBounds(12, 15, 236, 20)
        Me.TextBox1.SetBounds(12, 40, 236, 20)
        Me.TextBox1.PasswordChar = "*"c
        ' Four characters at most, which BtnOK_Click reads as a number through Val.
        Me.TextBox1.MaxLength = 4
        Me.BtnOK.SetBounds(92, 72, 75, 25)
        Me.BtnCancel.SetBounds(173, 72, 75, 25)
        ' Cancel closes the dialog by itself. OK closes it only when BtnOK_Click sets
        ' DialogResult.
        Me.BtnCancel.DialogResult = DialogResult.Cancel
        ' Enter runs BtnOK_Click and Esc acts as Cancel.
        Me.AcceptButton = Me.BtnOK
        Me.CancelButton = Me.BtnCancel
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(260, 110)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.TextBox1, Me.BtnOK, Me.BtnCancel})
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.Text = "密码" : Me.Label1.Text = "请输入控制器密码" : Me.BtnOK.Text = "确定" : Me.BtnCancel.Text = "取消"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Me.Text = "密碼" : Me.Label1.Text = "請輸入控制器密碼" : Me.BtnOK.Text = "確定" : Me.BtnCancel.Text = "取消"
        Else
            Me.Text = "Password" : Me.Label1.Text = "Enter the controller's password" : Me.BtnOK.Text = "OK" : Me.BtnCancel.Text = "Cancel"
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' Val compares numerically, so leading zeros don't matter: "0012" matches 12.
        If Me.TextBox1.Text <> "" AndAlso Val(Me.TextBox1.Text) = Define_6100N.ModPassword Then
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Common_6100N.Info(ParaSet_6100N.info_Text.提示))
            ' On a mismatch the dialog stays open with the text selected so it can be retyped.
            Me.TextBox1.SelectAll()
        End If
    End Sub
End Class
