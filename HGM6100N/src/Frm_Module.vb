Imports NorleNix.Common

''' <summary>
''' Module settings: 1000[70] power-on mode, [71] module address, [72] language, [80] AC system,
''' [45] panel keys disabled, [73] password (written only with IFWriteContrPassword), and the
''' start-up picture, 2000[26] enabled and [27] delay.
''' </summary>
Public Class Frm_Module

    ''' <summary>
    ''' Only the switch to enabled acts. ReadValueFlag chooses between reloading the controls and
    ''' saving them.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' There is no timer on this form, so closing only saves the edits into the shared
    ''' configuration.
    ''' </summary>
    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The lists are filled before ReadValue assigns their indices. An index into an empty list
    ''' would throw and stop the remaining reads.
    ''' </summary>
    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddComboItem(Me.ComboBox1, SDModule_C, SDModule_TW, SDModule_E)
        AddComboItem(Me.ComboBox2, Language_C, Language_TW, Language_E)
        AddComboItem(Me.ComboBox3, MainsType_C, MainsType_TW, MainsType_E)
        Me.Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(70).IndataValue
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(71).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(72).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_1000.ConfigList(80).IndataValue
            ' Only a stored 1 checks the box. WriteValue stores 0 for unchecked, so any other
            ' stored value, such as 2, becomes 0 after a read and write round trip.
            Me.CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(45).IndataValue = 1, True, False)
            ' Setting Checked raises CheckedChanged only when the value actually changes. Only
            ' then are TextBox1's Enabled state and the shared flag updated from here.
            Me.CheckBox2.Checked = IFWriteContrPassword
            ' The password is padded to four digits, so 7 is shown as "0007".
            Me.TextBox1.Text = Format(BigConfig_1000.ConfigList(73).IndataValue, "0000")
            Me.CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(26).IndataValue = 1, True, False)
            Me.EditConfig_2.CValue = BigConfig_2000.ConfigList(27).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(70).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(71).IndataValue = Me.EditConfig_1.CValue
            BigConfig_1000.ConfigList(72).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_1000.ConfigList(80).IndataValue = Me.ComboBox3.SelectedIndex
            ' The checkboxes are stored as 1 or 0, matching the test in ReadValue.
            BigConfig_1000.ConfigList(45).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            ' Val gives 0 for an empty box.
            BigConfig_1000.ConfigList(73).IndataValue = Val(Me.TextBox1.Text)
            BigConfig_2000.ConfigList(26).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            BigConfig_2000.ConfigList(27).IndataValue = Me.EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "模块设置"
            Me.Label1.Text = "上电模式"
            Me.Label2.Text = "语言选择"
            Me.Label3.Text = "交流制式"
            Me.EditConfig_1.CName = "模块地址"
            Me.CheckBox1.Text = "面板按键禁止"
            Me.CheckBox2.Text = "口令设置"
            Me.GroupBox2.Text = "开机画面"
            Me.CheckBox3.Text = "开机画面使能"
            Me.EditConfig_2.CName = "开机画面延时"
            Me.Button1.Text = "选择图片..."
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "模塊設置"
            Me.Label1.Text = "上電模式"
            Me.Label2.Text = "語言選擇"
            Me.Label3.Text = "交流制式"
            Me.EditConfig_1.CName = "模塊地址"
            Me.CheckBox1.Text = "面板按鍵禁止"
            Me.CheckBox2.Text = "口令設置"
            Me.GroupBox2.Text = "開機畫面"
            Me.CheckBox3.Text = "開機畫面使能"
            Me.EditConfig_2.CName = "開機畫面延時"
            Me.Button1.Text = "選擇圖片..."
        Else
            Me.GroupBox1.Text = "Module Settings"
            Me.Label1.Text = "Power On Mode"
            Me.Label2.Text = "Language"
            Me.Label3.Text = "AC System"
            Me.EditConfig_1.CName = "Module Address"
            Me.CheckBox1.Text = "Panel Keys Disabled"
            Me.CheckBox2.Text = "Password"
            Me.GroupBox2.Text = "Start-up Picture"
            Me.CheckBox3.Text = "Start-up Picture Enabled"
            Me.EditConfig_2.CName = "Start-up Picture Delay"
            Me.Button1.Text = "Picture..."
        End If
    End Sub

    ''' <summary>
    ''' This handler ties the password box to the checkbox. It also sets the shared flag that
    ''' decides whether the password is written to the controller.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.TextBox1.Enabled = Me.CheckBox2.Checked
        IFWriteContrPassword = Me.CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Every key except digits and backspace is swallowed. This keeps the box numeric for Val.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> vbBack Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The picture goes to the module's 128 x 64 screen over USB only: it is cut to 64 rows of 16
    ''' bytes (one bit a dot, dark dots set, the leftmost the high bit) in PicData, and the next
    ''' write of the configuration sends it (ComCmd.WritePicture).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The connection is checked before the file dialog opens, so a non-USB link never loads a
        ' picture.
        If Not USB_Com Then
            MsgBox(Info(ParaSet_6100N.info_Text.只能通过USB连接后写入), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Exit Sub
        End If
        If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            Using src As New Bitmap(Me.OpenFileDialog1.FileName)
                ' The image is scaled to exactly 128 x 64 without keeping its aspect ratio. This
                ' bitmap stays outside the Using block because PictureBox1 keeps showing it after
                ' src is disposed.
                Dim bmp As New Bitmap(src, 128, 64)
                ' ReDim without Preserve makes a fresh, zeroed array. Only this picture's dark
                ' dots set bits, and nothing is left over from an earlier picture.
                ReDim PicData(63, 15)
                For y As Integer = 0 To 63
                    For x As Integer = 0 To 127
                        ' GetBrightness returns HSL lightness from 0 to 1. Pixels darker than half
                        ' become set dots.
                        If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then
                            ' x \ 8 picks the byte in the row, and the mask shifts right by x Mod
                            ' 8. For example, x = 10 gives byte 1 with mask &H20.
                            PicData(y, x \ 8) = PicData(y, x \ 8) Or (&H80 >> (x Mod 8))
                            ' Each pixel is rewritten as pure black or white, so the preview shows
                            ' exactly the dots that will be sent.
                            bmp.SetPixel(x, y, Color.Black)
                        Else
                            bmp.SetPixel(x, y, Color.White)
                        End If
                    Next
                Next
                Me.PictureBox1.Image = bmp
            End Using
            ' The send flag is set only when loading and conversion finish without an exception.
            ComCmd.WritePicture = True
        Catch ex As Exception
            MsgBox(Info(ParaSet_6100N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(ParaSet_6100N.info_Text.提示))
        End Try
    End Sub
End Class
