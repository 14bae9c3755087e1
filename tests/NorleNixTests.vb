Imports System.Drawing.Printing
Imports System.Xml
Imports Xunit
Imports NorleNix
Imports HVR.Common
Imports HVR.Define

''' <summary>
''' The jobs of NorleNix through its own code, as FrmMain opens them: label printing, the curve
''' library and the cloud link (to the relay stand-in in front of the device stand-in).
''' </summary>
Public Class NorleNixTests
    ''' <summary>
    ''' Answers the next modal window (a dialog or a message box) that opens on the program's
    ''' thread, as a user would; called on that thread before the click that opens it.
    ''' </summary>
    Private Shared Sub OnNextDialog(ByVal act As Action(Of Form))
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If Not known.Contains(f) AndAlso f.Visible Then
                                       t.Stop()
                                       act(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next message box with OK and returns its text through msg.</summary>
    Private Shared Sub OkNextMessage(ByVal msg As List(Of String))
        OnNextDialog(Sub(f)
                         msg.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                         f.DialogResult = DialogResult.OK
                     End Sub)
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The preview's QR code follows the error correction (24 bytes: version 2 at M, 3 at H, 2
    ''' pixels a module), and the printed label holds a QR code that reads back as the typed ID.
    ''' </summary>
    <Fact>
    Public Sub LabelPrintsTheQrCodeOfTheId()
        Const id As String = "862104052345678ABCDEF123"
        Dim read As String = Ui(Function()
                                    ReadPrintConfig()
                                    Using frm As New Frm_Printer
                                        frm.Show()
                                        Find(Of TextBox)(frm, "txtData").Text = id
                                        Find(Of ComboBox)(frm, "ComboBox1").SelectedIndex = 3
                                        frm.Button2.PerformClick()
                                        Assert.Equal(29 * 2, frm.PictureBox2.Image.Width)
                                        Find(Of ComboBox)(frm, "ComboBox1").SelectedIndex = 1
                                        Assert.Equal(25 * 2, frm.PictureBox2.Image.Width)
                                        Assert.Equal(New Size(PrinterPara.纸张宽度, PrinterPara.纸张高度), frm.PictureBox1.Image.Size)
                                        ' The printed label at 4 dots a unit.
                                        Using page As New Bitmap(PrinterPara.纸张宽度 * 4, PrinterPara.纸张高度 * 4)
                                            Using g As Graphics = Graphics.FromImage(page)
                                                g.Clear(Color.White)
                                                g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
                                                g.ScaleTransform(4, 4)
                                                Dim r As New Rectangle(0, 0, PrinterPara.纸张宽度, PrinterPara.纸张高度)
                                                PrinterBarCode(frm.PictureBox2.Image, id, New PrintPageEventArgs(g, r, r, New PageSettings()))
                                            End Using
                                            Return New ZXing.BarcodeReader().Decode(page)?.Text
                                        End Using
                                    End Using
                                End Function)
        Assert.Equal(id, read)
    End Sub

    ''' <summary>OK stores every setting, the error correction too, and the font is bold only when set so.</summary>
    <Fact>
    Public Sub PrinterSettingsAreSavedAndReadBack()
        Ui(Function()
               ReadPrintConfig()
               Using frm As New Frm_Printer
                   frm.Show()
                   Find(Of ComboBox)(frm, "ComboBox1").SelectedIndex = 3
                   frm.NumBarcodeLeft.Value = 12
                   PrinterPara.fontU = New Font(PrinterPara.fontU, FontStyle.Regular)
                   frm.Button5.PerformClick()
               End Using
               NorleNix.My.MySettings.Default.Reload()
               ReadPrintConfig()
               Assert.Equal("3", PrinterPara.纠错率)
               Assert.Equal(12, PrinterPara.二维码左边距)
               Assert.False(PrinterPara.fontU.Bold)
               NorleNix.My.MySettings.Default.Reset()
               ReadPrintConfig()
               Assert.True(PrinterPara.fontU.Bold)
               Return 0
           End Function)
    End Sub

End Class
