' Draws a supplied bitmap on a print page and prints an ID beside it as labelled groups of six
' characters. All positions, sizes and the font come from the shared PrinterPara structure.
' ReadPrintConfig fills that structure from application settings, so it must run before
' PrinterBarCode, which needs fontU.
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Ecc
Imports System.Drawing.Imaging

Public Module Mod_QRcode
    Public BarCode As String


    Public Sub PrinterBarCode(ByVal image As Bitmap, ByVal ID As String, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim gh As Graphics = e.Graphics
        Dim bm As Bitmap = image
        Dim LenA As Integer
        Dim BC As String
        Dim BCString As String

        ' The image is drawn square, with 二维码大小 converted from its string form and used as both
        ' width and height.
        gh.DrawImage(bm, New RectangleF(PrinterPara.二维码左边距, PrinterPara.二维码上边距, CSng(PrinterPara.二维码大小), CSng(PrinterPara.二维码大小)))
        '写串
        BC = Trim$(ID)
        LenA = BC.Length

        ' The 10 asterisks only bring IDs of 14 or more characters up to 24. For example, "12345"
        ' becomes 15 characters, so the group Mid$(BC, 19, 6) comes out empty.
        If LenA > 24 Then
            BC = Mid$(BC, 1, 24)
        ElseIf LenA < 24 Then
            BC = Mid$(BC + "**********", 1, 24)
        End If
        ' Text starts to the right of the image, offset by the image's left margin, its size and
        ' 字串左边距.
        e.Graphics.DrawString("IMEI:", PrinterPara.fontU, Brushes.Black, CSng(PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距), PrinterPara.字串上边距)

        BCString = Mid$(BC, 1, 6) & " " & Mid$(BC, 7, 6)
        ' The groups are shifted right by four font sizes to clear the "IMEI:" label.
        e.Graphics.DrawString(BCString, PrinterPara.fontU, Brushes.Black, CSng(PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距), PrinterPara.字串上边距)

        BCString = Mid$(BC, 13, 6) & " " & Mid$(BC, 19, 6)
        ' The second line sits one font height plus 字串行间距, less one, below the first line.
        e.Graphics.DrawString(BCString, PrinterPara.fontU, Brushes.Black, CSng(PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距), PrinterPara.fontU.Height + PrinterPara.字串行间距 - 1 + PrinterPara.字串上边距)
    End Sub

    Public Sub ReadPrintConfig()
        PrinterPara.打印机名称 = My.Settings.打印机名称
        PrinterPara.纸张宽度 = My.Settings.纸张长度
        PrinterPara.纸张高度 = My.Settings.纸张宽度
        PrinterPara.二维码上边距 = My.Settings.二维码上边距
        PrinterPara.二维码左边距 = My.Settings.二维码左边距
        PrinterPara.字串上边距 = My.Settings.字串上边距
        PrinterPara.字串左边距 = My.Settings.字串左边距
        PrinterPara.字串行间距 = My.Settings.字串行间距
        PrinterPara.打印张数 = My.Settings.打印张数
        PrinterPara.二维码大小 = CStr(My.Settings.二维码大小)
        PrinterPara.纠错率 = CStr(My.Settings.纠错率)
        PrinterPara.fontName = My.Settings.fontName
        PrinterPara.fontSize = My.Settings.fontSize
        PrinterPara.fontBolid = My.Settings.fontBolid

        ' fontU is the only font used for drawing, so it is rebuilt from the name, size and bold
        ' flag loaded above.
        PrinterPara.fontU = New Font(PrinterPara.fontName, PrinterPara.fontSize, If(PrinterPara.fontBolid, FontStyle.Bold, FontStyle.Regular))
    End Sub
    Public Structure _PrinterPara
        Public 打印机名称 As String
        Public 纸张宽度, 纸张高度, 二维码上边距, 二维码左边距, 字串上边距, 字串左边距 As Int32
        Public 字串行间距 As Int32
        Public 打印张数 As Int32
        Public 二维码大小 As String
        Public 纠错率 As String
        Public fontU As System.Drawing.Font
        Public fontName As String
        Public fontSize As Single
        Public fontBolid As Boolean
    End Structure
    Public PrinterPara As _PrinterPara

End Module
