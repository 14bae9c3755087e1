' Sets up and prints QR-code labels. On load, the form fills its controls from the shared
' PrinterPara values. After that, each change handler writes its value back into PrinterPara and
' rebuilds a preview bitmap through DrawBarCode. Printing and preview go through Print_BarCode,
' whose PrintPage handler hands the current QR bitmap and the text to PrinterBarCode. OK copies
' every control into PrinterPara, saves it to My.Settings and sets ClickOK. Closing the form any
' other way calls ReadPrintConfig instead.
Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec
Public Class Frm_Printer
    ''' <summary>
    ''' Restores the default values. Once loading has finished, each assignment that really changes
    ''' a control fires that control's change handler, which writes PrinterPara and redraws. The
    ''' font is rebuilt only after those redraws, so the preview keeps the old font until the next
    ''' DrawBarCode.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        NumPageWidth.Value = 170
        NumPageHeight.Value = 58
        NumericUpDown1.Value = 1
        numBarCodeSize.Value = 44
        NumBarcodeTop.Value = 3
        NumBarcodeLeft.Value = 8
        ComboBox1.SelectedIndex = 1
        NumStrTop.Value = 3
        NumStrLeft.Value = 6
        NumStrRowledge.Value = 0

        PrinterPara.fontName = "宋体"
        PrinterPara.fontSize = "7.5"
        PrinterPara.fontBolid = True
        ' Builds fontU from the three separate fields so that the Font object and its stored parts
        ' describe the same font.
        PrinterPara.fontU = New Font(PrinterPara.fontName, PrinterPara.fontSize, If(PrinterPara.fontBolid, FontStyle.Bold, FontStyle.Regular))
        txtData.Font = PrinterPara.fontU

    End Sub

    ''' <summary>
    ''' Copies every control into PrinterPara, including values the change handlers already wrote.
    ''' This matters because the NumStrTop handler never writes its value back. The font fields are
    ''' refreshed from fontU because the font dialog only replaces fontU.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        PrinterPara.打印机名称 = Combo_Print.Text
        PrinterPara.纸张宽度 = NumPageWidth.Value
        PrinterPara.纸张高度 = NumPageHeight.Value
        PrinterPara.二维码上边距 = NumBarcodeTop.Value
        PrinterPara.二维码左边距 = NumBarcodeLeft.Value
        PrinterPara.字串上边距 = NumStrTop.Value
        PrinterPara.字串左边距 = NumStrLeft.Value
        PrinterPara.字串行间距 = NumStrRowledge.Value
        PrinterPara.打印张数 = NumericUpDown1.Value
        PrinterPara.二维码大小 = numBarCodeSize.Value
        PrinterPara.纠错率 = ComboBox1.SelectedIndex
        PrinterPara.fontName = PrinterPara.fontU.Name
        PrinterPara.fontSize = PrinterPara.fontU.Size
        PrinterPara.fontBolid = PrinterPara.fontU.Bold
        SaveConfig()
        ' Set before Close so that FormClosed skips ReadPrintConfig.
        ClickOK = True
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Seeds the dialog with the current font so that cancelling leaves nothing changed.
        FontDialog1.Font = PrinterPara.fontU
        Try
            If (FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' Only fontU changes here. The preview picks up the new font on the next
                ' DrawBarCode.
                PrinterPara.fontU = FontDialog1.Font
                txtData.Font = PrinterPara.fontU
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Stays false while Load fills the controls, so the change handlers exit early instead of
    ''' writing PrinterPara and redrawing half-set values.
    ''' </summary>
    Private isLoad As Boolean = False
    ''' <summary>
    ''' Holds the most recent QR bitmap. PictureBox2 shows it and PrintPage prints it, and
    ''' DrawBarCode disposes the old one when it replaces it.
    ''' </summary>
    Private image As Bitmap
    Private Sub Frm_Printer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Runs only when OK was not clicked.
        If ClickOK = False Then
            ReadPrintConfig()
        End If


    End Sub

    ''' <summary>
    ''' The order matters here: list the printers, load the controls while isLoad is false, then set
    ''' isLoad and draw the preview once.
    ''' </summary>
    Private Sub Frm_Printer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        Me.Combo_Print.Items.Clear()
        Dim i As Integer
        Dim q As Integer
        Dim x As Boolean = False
        ' i counts the position in the list and q remembers where the saved printer name matched.
        ' For example, with printers A, B, C and a saved name of B, q ends as 1. If more than one
        ' name matches, the last match wins.
        For Each sString As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Me.Combo_Print.Items.Add(CType(sString, String))
            If sString.ToString = PrinterPara.打印机名称 Then
                x = True
                q = i
            End If
            i = i + 1
        Next
        ' With no printers installed, nothing is selected and Combo_Print.Text stays empty, which
        ' the print and preview buttons check for.
        If Me.Combo_Print.Items.Count > 0 Then
            If x Then
                Me.Combo_Print.SelectedIndex = q
            Else
                Me.Combo_Print.SelectedIndex = 0
            End If
        End If

        ' NumericUpDown.Value throws if a stored value falls outside the control's Minimum and
        ' Maximum.
        NumPageWidth.Value = PrinterPara.纸张宽度
        NumPageHeight.Value = PrinterPara.纸张高度
        NumBarcodeTop.Value = PrinterPara.二维码上边距
        NumBarcodeLeft.Value = PrinterPara.二维码左边距
        NumStrTop.Value = PrinterPara.字串上边距
        NumStrLeft.Value = PrinterPara.字串左边距
        NumStrRowledge.Value = PrinterPara.字串行间距
        NumericUpDown1.Value = PrinterPara.打印张数
        numBarCodeSize.Value = PrinterPara.二维码大小
        ' The error-correction level is kept as a plain list index. DrawBarCode passes that index
        ' straight to the encoder, so the order of ComboBox1's items must follow the encoder's
        ' levels.
        ComboBox1.SelectedIndex = PrinterPara.纠错率
        txtData.Font = PrinterPara.fontU

        ' Overwrites the stored name with the actual selection, so a saved printer that is no
        ' longer installed is replaced by the first one in the list.
        PrinterPara.打印机名称 = Combo_Print.Text
        Me.Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        ' PaperSize takes hundredths of an inch, so the defaults 170 by 58 give a 1.70 by 0.58
        ' inch label.
        Dim p As New PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Me.Print_BarCode.DefaultPageSettings.PaperSize = p
        txtData.Text = BarCode

        isLoad = True
        DrawBarCode()

        ' Sets the copy count once here. After that, only the NumericUpDown1 handler changes it.
        Me.Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The width is stored under the 纸张长度 setting and the height under 纸张宽度. Whatever reads these
    ''' settings back must use the same pairing.
    ''' </summary>
    Public Sub SaveConfig()
        My.Settings.打印机名称 = PrinterPara.打印机名称
        My.Settings.纸张长度 = PrinterPara.纸张宽度
        My.Settings.纸张宽度 = PrinterPara.纸张高度
        My.Settings.二维码上边距 = PrinterPara.二维码上边距
        My.Settings.二维码左边距 = PrinterPara.二维码左边距
        My.Settings.字串上边距 = PrinterPara.字串上边距
        My.Settings.字串左边距 = PrinterPara.字串左边距
        My.Settings.字串行间距 = PrinterPara.字串行间距
        My.Settings.打印张数 = PrinterPara.打印张数
        My.Settings.二维码大小 = PrinterPara.二维码大小
        My.Settings.纠错率 = PrinterPara.纠错率
        My.Settings.fontName = PrinterPara.fontName
        My.Settings.fontSize = PrinterPara.fontSize
        My.Settings.fontBolid = PrinterPara.fontBolid
        My.Settings.Save()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        DrawBarCode()

    End Sub
    ''' <summary>
    ''' Encodes the current text as a QR bitmap and composes the preview label. The QR code is drawn
    ''' at the left, and an "IMEI:" caption plus two rows of digits go to its right. Any exception
    ''' is shown in a message box rather than passed on.
    ''' </summary>
    Private Sub DrawBarCode()
        Try
            Dim enCoder As New QRCodeEncoder
            enCoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
            enCoder.QRCodeScale = 2
            enCoder.QRCodeVersion = 0
            ' Casts the list index to the encoder's error-correction level.
            enCoder.QRCodeErrorCorrect = ComboBox1.SelectedIndex
            enCoder.QRCodeBackgroundColor = Color.White
            enCoder.QRCodeForegroundColor = Color.Black

            ' The previous QR bitmap is kept so it can be disposed only after PictureBox2 has
            ' switched to the new one.
            Dim oldImage As Bitmap = image
            image = enCoder.Encode(txtData.Text)
            ' The paper size in hundredths of an inch is used as pixels, so the preview draws one
            ' pixel per 0.01 inch.
            Me.PictureBox1.Width = NumPageWidth.Value
            Me.PictureBox1.Height = NumPageHeight.Value

            Dim backgroundimage As New Bitmap(PictureBox1.Width, PictureBox1.Height)
            Dim g As Graphics = Graphics.FromImage(backgroundimage) '这里是关键
            With g
                .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                .Clear(Color.White)

                ' Scales the encoded bitmap into a square whose side is the size control, placed
                ' at the QR left and top margins.
                .DrawImage(image, New RectangleF(NumBarcodeLeft.Value, NumBarcodeTop.Value, numBarCodeSize.Value, numBarCodeSize.Value))
                Dim IMEI As String = Trim(txtData.Text)

                Dim ChrNum As Integer = IMEI.Length
                ' Cuts the text to 24 characters, or pads it with up to ten asterisks. A 15-digit
                ' value becomes 15 digits plus 9 asterisks. Text under 14 characters stays shorter
                ' than 24, and Mid then returns shorter or empty slices below.
                If ChrNum > 24 Then
                    IMEI = Mid(IMEI, 1, 24)
                ElseIf ChrNum < 24 Then
                    IMEI = Mid(IMEI & "**********", 1, 24)

                End If
                ' The text column starts after the QR code: its size plus both left margins, which
                ' is 44 + 6 + 8 = 58 with the defaults.
                .DrawString("IMEI:", PrinterPara.fontU, Brushes.Black, numBarCodeSize.Value + NumStrLeft.Value + NumBarcodeLeft.Value, NumStrTop.Value)
                Dim str = Mid(IMEI, 1, 6) & " " & Mid(IMEI, 7, 6)
                ' The first row holds characters 1 to 12 as two groups of six. It is shifted four
                ' font-size units right of the caption, so with the defaults x = 7.5 * 4 + 58 =
                ' 88.
                .DrawString(str, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + numBarCodeSize.Value + NumStrLeft.Value + NumBarcodeLeft.Value, NumStrTop.Value)
                str = Mid(IMEI, 13, 6) & " " & Mid(IMEI, 19, 6)
                ' The second row holds characters 13 to 24, one font line height plus the row
                ' spacing, minus 1, below the first row.
                .DrawString(str, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + numBarCodeSize.Value + NumStrLeft.Value + NumBarcodeLeft.Value, PrinterPara.fontU.Height + NumStrRowledge.Value - 1 + NumStrTop.Value)

            End With
            g.Dispose()
            ' The new image is assigned before the old one is disposed, so the box never holds a
            ' disposed image.
            Dim oldBackground As Image = PictureBox1.Image
            PictureBox1.Image = backgroundimage
            If oldBackground IsNot Nothing Then oldBackground.Dispose()

            PictureBox2.Image = image
            If oldImage IsNot Nothing AndAlso oldImage IsNot image Then oldImage.Dispose()


        Catch ex As Exception
            ' ToString includes the stack trace as well as the message.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Like the other value handlers below, this does nothing until loading ends, then stores the
    ''' new value in PrinterPara and redraws.
    ''' </summary>
    Private Sub NumPageWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumPageWidth.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.纸张宽度 = NumPageWidth.Value
        DrawBarCode()

    End Sub

    Private Sub NumPageHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumPageHeight.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.纸张高度 = NumPageHeight.Value
        DrawBarCode()

    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumBarcodeTop.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.二维码上边距 = NumBarcodeTop.Value
        DrawBarCode()

    End Sub

    Private Sub NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumBarcodeLeft.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.二维码左边距 = NumBarcodeLeft.Value
        DrawBarCode()

    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this handler only redraws. The top margin reaches PrinterPara only
    ''' when OK is clicked.
    ''' </summary>
    Private Sub NumericUpDown5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumStrTop.ValueChanged
        If isLoad = False Then Exit Sub
        DrawBarCode()

    End Sub

    Private Sub NumericUpDown6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumStrLeft.ValueChanged

        If isLoad = False Then Exit Sub
        PrinterPara.字串左边距 = NumStrLeft.Value
        DrawBarCode()

    End Sub

    Private Sub NumericUpDown7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumStrRowledge.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.字串行间距 = NumStrRowledge.Value
        DrawBarCode()

    End Sub

    ''' <summary>
    ''' Prints whatever the last DrawBarCode produced, together with the raw text box contents.
    ''' </summary>
    Private Sub Print_BarCode_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(image, txtData.Text, e)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' An empty printer name means no printer is installed or selected.
        If Combo_Print.Text = "" Then
            MsgBox(Info(info_Text.请选择打印机), MsgBoxStyle.Information, Info(info_Text.信息))
            Exit Sub
        End If
        PrinterPara.打印机名称 = Combo_Print.Text
        Me.Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        ' The paper size comes from the controls rather than PrinterPara, so unsaved edits show up
        ' in the preview.
        Dim p As New PaperSize("p", NumPageWidth.Value, NumPageHeight.Value)
        Me.Print_BarCode.DefaultPageSettings.PaperSize = p

        ' The preview dialog renders pages by raising PrintPage on Print_BarCode, and Using
        ' disposes the dialog when it closes.
        Using ppd As New PrintPreviewDialog
            ppd.Document = Print_BarCode
            ppd.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Reapplies the paper size together with the newly chosen printer, using the current controls.
    ''' </summary>
    Private Sub Combo_Print_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_Print.SelectedIndexChanged
        If isLoad = False Then Exit Sub
        PrinterPara.打印机名称 = Combo_Print.Text
        Me.Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        Dim p As New PaperSize("p", NumPageWidth.Value, NumPageHeight.Value)
        Me.Print_BarCode.DefaultPageSettings.PaperSize = p

    End Sub

    ''' <summary>
    ''' Printing uses the printer last applied to Print_BarCode and the paper size shown in the
    ''' size controls.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If Combo_Print.Text = "" Then
            MsgBox(Info(info_Text.请选择打印机), MsgBoxStyle.Information, Info(info_Text.信息))
            Exit Sub
        End If
        Dim p As New PaperSize("p", NumPageWidth.Value, NumPageHeight.Value)
        Me.Print_BarCode.DefaultPageSettings.PaperSize = p
        ' Sends as many copies as Copies holds, which is set in Load and by the quantity handler.
        Print_BarCode.Print()
    End Sub

    ''' <summary>
    ''' Sets the captions for the current language. Any language other than the two Chinese ones
    ''' falls back to English.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "打印设置"
            GroupBox2.Text = "打印设置"
            GroupBox3.Text = "打印机"
            Label12.Text = "打印机"
            Label14.Text = "纸张大小"
            Label8.Text = "打印张数"
            GroupBox4.Text = "二维码"
            Label9.Text = "大小"
            Label3.Text = "上边距"
            Label4.Text = "左边距"
            Label10.Text = "纠错率"
            GroupBox5.Text = "字串"
            Label5.Text = "上边距"
            Label6.Text = "左边距"
            Label7.Text = "行间距"
            Button1.Text = " 打印预览"
            Button7.Text = "打印"
            Button4.Text = "字体设置"
            Button3.Text = "恢复默认值"
            GroupBox1.Text = "二维码显示"
            Button2.Text = "生成二维码"
            Button5.Text = "确定"
            Button6.Text = "退出"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "打印設置"
            GroupBox2.Text = "打印設置"
            GroupBox3.Text = "打印機"
            Label12.Text = "打印機"
            Label14.Text = "紙張大小"
            Label8.Text = "打印張數"
            GroupBox4.Text = "二維碼"
            Label9.Text = "大小"
            Label3.Text = "上邊距"
            Label4.Text = "左邊距"
            Label10.Text = "糾錯率"
            GroupBox5.Text = "字串"
            Label5.Text = "上邊距"
            Label6.Text = "左邊距"
            Label7.Text = "行間距"
            Button1.Text = " 打印預覽"
            Button7.Text = "打印"
            Button4.Text = "字體設置"
            Button3.Text = "恢復默認值"
            GroupBox1.Text = "二維碼顯示"
            Button2.Text = "生成二維碼"
            Button5.Text = "確定"
            Button6.Text = "退出"


        Else
            Me.Text = "Print Setup"
            GroupBox2.Text = "Print Setup"
            GroupBox3.Text = "Printer"
            Label12.Text = "Printer"
            Label14.Text = "Paper Size"
            Label8.Text = "Quantity"
            GroupBox4.Text = "QR Code"
            Label9.Text = "Size"
            Label3.Text = "Top"
            Label4.Text = "Left"
            Label10.Text = "ErrCorrect"
            GroupBox5.Text = "Word"
            Label5.Text = "Top"
            Label6.Text = "Left"
            Label7.Text = "Spacing"
            Button1.Text = "Preview"
            Button7.Text = "Print"
            Button4.Text = "Font"
            Button3.Text = "Defaults"
            GroupBox1.Text = "QR Code"
            Button2.Text = "Creat a QR code"
            Button5.Text = "OK"
            Button6.Text = "Quit"
        End If

    End Sub
    ''' <summary>
    ''' Set only by the OK button and read when the form closes.
    ''' </summary>
    Private ClickOK As Boolean = False

    ''' <summary>
    ''' Also updates Copies so that the next Print or preview uses the new count.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.打印张数 = NumericUpDown1.Value
        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
        DrawBarCode()
    End Sub

    Private Sub NumericUpDown2_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBarCodeSize.ValueChanged
        If isLoad = False Then Exit Sub
        PrinterPara.二维码大小 = numBarCodeSize.Value
        DrawBarCode()
    End Sub

    ''' <summary>
    ''' Stores the index itself, matching how Load restores it and how DrawBarCode uses it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If isLoad = False Then Exit Sub
        PrinterPara.纠错率 = ComboBox1.SelectedIndex
        DrawBarCode()
    End Sub
End Class
