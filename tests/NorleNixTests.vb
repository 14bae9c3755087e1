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
    ''' Controls.Find searches nested containers too, so a control inside a panel is found; indexing
    ''' (0) throws if no control has the name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The preview's QR code follows the error correction (24 bytes: version 2 at M, 3 at H, 2
    ''' pixels a module), and the printed label holds a QR code that reads back as the typed ID.
    ''' </summary>
    <Fact>
    Public Sub LabelPrintsTheQrCodeOfTheId()
        ' A 24-character ID; at 2 pixels a module the preview is twice the module count wide, 17
        ' plus 4 per version: 29 at version 3, 25 at version 2.
        Const id As String = "862104052345678ABCDEF123"
        Dim read As String = Ui(Function()
                                    ReadPrintConfig()
                                    Using frm As New Frm_Printer
                                        frm.Show()
                                        Find(Of TextBox)(frm, "txtData").Text = id
                                        ' Index 3 is level H; Button2 draws the preview, 58 pixels
                                        ' wide.
                                        Find(Of ComboBox)(frm, "ComboBox1").SelectedIndex = 3
                                        frm.Button2.PerformClick()
                                        Assert.Equal(29 * 2, frm.PictureBox2.Image.Width)
                                        ' Switching to index 1 (level M) redraws the preview with
                                        ' no button press, giving 50 pixels.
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
                                                ' The bounds and the margin are both the paper
                                                ' rectangle, so PrinterBarCode draws the label at
                                                ' its own size into the scaled Graphics.
                                                PrinterBarCode(frm.PictureBox2.Image, id, New PrintPageEventArgs(g, r, r, New PageSettings()))
                                            End Using
                                            ' Decode returns Nothing when it finds no code; the ?.
                                            ' then hands back Nothing, and the assert after Ui
                                            ' fails rather than an exception being thrown.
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
                   ' The font is set to Regular by hand so that the stored value can be checked as
                   ' not bold; Button5 is OK and stores every setting.
                   PrinterPara.fontU = New Font(PrinterPara.fontU, FontStyle.Regular)
                   frm.Button5.PerformClick()
               End Using
               ' Reload drops the in-memory values, so ReadPrintConfig reads what Button5 stored.
               NorleNix.My.MySettings.Default.Reload()
               ReadPrintConfig()
               ' The error correction is stored as the combo box index in text, so index 3 reads
               ' back as "3".
               Assert.Equal("3", PrinterPara.纠错率)
               Assert.Equal(12, PrinterPara.二维码左边距)
               Assert.False(PrinterPara.fontU.Bold)
               ' Reset brings back the default settings, whose font is bold, so later tests start
               ' from the defaults.
               NorleNix.My.MySettings.Default.Reset()
               ReadPrintConfig()
               Assert.True(PrinterPara.fontU.Bold)
               Return 0
           End Function)
    End Sub

    ''' <summary>Fills the add or edit dialog: name, type and eight points; then OK.</summary>
    Private Shared Sub FillCurve(ByVal f As Form, ByVal name As String, ByVal type As Curve_Type, ByVal xs() As Integer, ByVal ys() As Integer)
        ' Controls NumericUpDown1 to 8 take the X values and 9 to 16 the Y values, so point i uses
        ' numbers i+1 and i+9.
        Find(Of TextBox)(f, "TextBox1").Text = name
        ' The Curve_Type value is used directly as the list index.
        Find(Of ComboBox)(f, "ComboBox1").SelectedIndex = type
        For i As Integer = 0 To 7
            Find(Of NumericUpDown)(f, "NumericUpDown" & (i + 1)).Value = xs(i)
            Find(Of NumericUpDown)(f, "NumericUpDown" & (i + 9)).Value = ys(i)
        Next
        Find(Of Button)(f, "Button1").PerformClick()
    End Sub

    <Fact>
    Public Sub CurvesAreAddedEditedDeletedSavedAndReadBack()
        ' A unique temp file keeps runs apart; it starts with the three curve groups empty.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "curves_" & Guid.NewGuid.ToString("N") & ".xml")
        IO.File.WriteAllText(path, "<Curve><TempCurve /><PressCurve /><LevelCurve /></Curve>")
        Dim xs() As Integer = {0, 20, 40, 60, 80, 100, 120, 140}
        Dim ys() As Integer = {100, 115, 130, 145, 160, 175, 190, 205}
        Ui(Function()
               ' The file as Open File loads it.
               xmlDoc = New XmlDocument()
               xmlDoc.Load(path)
               CurveFileName = path
               Dim msg As New List(Of String)
               Using frm As New frm_SelectCurve
                   frm.Show()
                   ' The dialog opens modally and the click does not return until it closes, so
                   ' the answer is armed before each click; the timer then fills and confirms it.
                   OnNextDialog(Sub(f) FillCurve(f, "PT100", Curve_Type.TempCurve, xs, ys))
                   frm.ToolStripButton4.PerformClick()
                   OnNextDialog(Sub(f) FillCurve(f, "VDO", Curve_Type.PressCurve, xs, ys.Reverse().ToArray()))
                   frm.ToolStripButton4.PerformClick()
                   ' RowCount is one more than the number of curves: after reloading with one
                   ' curve it is 2.
                   Assert.Equal(3, frm.DataGridView1.RowCount)
                   ' Edit the second: new name, level type, last point.
                   frm.DataGridView1.CurrentCell = frm.DataGridView1.Rows(1).Cells(0)
                   ' The last point becomes (140, 90), checked after the reload.
                   OnNextDialog(Sub(f) FillCurve(f, "VDO 5bar", Curve_Type.LevelCurve, xs, {205, 190, 175, 160, 145, 130, 115, 90}))
                   frm.ToolStripButton5.PerformClick()
                   ' Delete the first, then save.
                   frm.DataGridView1.CurrentCell = frm.DataGridView1.Rows(0).Cells(0)
                   ' Delete asks for confirmation; OK accepts it and its text is kept for the
                   ' check below.
                   OkNextMessage(msg)
                   frm.ToolStripButton6.PerformClick()
                   ' The delete leaves ifTipSave set; saving with ToolStripButton2 shows a success
                   ' message and clears it.
                   Assert.True(ifTipSave)
                   OkNextMessage(msg)
                   frm.ToolStripButton2.PerformClick()
                   Assert.False(ifTipSave)
               End Using
               Assert.Equal({Mod_Info.Info(Mod_Info.info_Text.确定删除该曲线吗), Mod_Info.Info(Mod_Info.info_Text.文件保存成功)}, msg.ToArray())

               ' Read back from the file and pick the curve.
               xmlDoc = New XmlDocument()
               xmlDoc.Load(path)
               Using frm As New frm_SelectCurve
                   frm.Show()
                   Assert.Equal(2, frm.DataGridView1.RowCount)
                   ' Only the edited curve is left, so it is the first row, with its name in
                   ' column 2.
                   Assert.Equal("VDO 5bar", frm.DataGridView1.Rows(0).Cells(2).Value)
                   frm.DataGridView1.CurrentCell = frm.DataGridView1.Rows(0).Cells(0)
                   ' ToolStripButton10 takes the current row into selectCurve and closes the form
                   ' with OK.
                   frm.ToolStripButton10.PerformClick()
                   Assert.Equal(DialogResult.OK, frm.DialogResult)
               End Using
               Assert.Equal(Curve_Type.LevelCurve, selectCurve.CurveType)
               Assert.Equal("VDO 5bar", selectCurve.CurveNameNode.InnerText)
               Assert.Equal(New Point(140, 90), selectCurve.PointXY(7))
               ' TempCurve is empty because PT100 was deleted; PressCurve is empty because the
               ' edit moved VDO to LevelCurve.
               Assert.Equal(0, GetNode(xmlDoc, "Curve/TempCurve").ChildNodes.Count)
               Assert.Equal(0, GetNode(xmlDoc, "Curve/PressCurve").ChildNodes.Count)
               Return 0
           End Function)
        IO.File.Delete(path)
    End Sub

    ''' <summary>An empty name and a point left of the one before are refused with their message.</summary>
    <Fact>
    Public Sub CurveWithoutNameOrWithFallingXIsRefused()
        Ui(Function()
               xmlDoc = New XmlDocument()
               xmlDoc.LoadXml("<Curve><TempCurve /><PressCurve /><LevelCurve /></Curve>")
               ' A fresh CurveInfo gives the add dialog an empty curve to fill.
               selectCurve = New CurveInfo
               Dim msg As New List(Of String)
               Using f As New frm_AddCurve
                   f.Show()
                   ' Each OkNextMessage is armed before the OK press that raises its message box,
                   ' and collects its text.
                   OkNextMessage(msg)
                   ' The name is empty and X rises, so only the name check can refuse.
                   FillCurve(f, "", Curve_Type.TempCurve, {0, 1, 2, 3, 4, 5, 6, 7}, {0, 0, 0, 0, 0, 0, 0, 0})
                   OkNextMessage(msg)
                   ' X falls from 3 to 2 at the fifth point, so the order check refuses though a
                   ' name is given.
                   FillCurve(f, "PT100", Curve_Type.TempCurve, {0, 1, 2, 3, 2, 5, 6, 7}, {0, 0, 0, 0, 0, 0, 0, 0})
                   ' The dialog must not have closed with Yes after either refusal.
                   Assert.NotEqual(DialogResult.Yes, f.DialogResult)
               End Using
               Assert.Equal({Mod_Info.Info(Mod_Info.info_Text.请输入曲线名称), Mod_Info.Info(Mod_Info.info_Text.该点的坐标不能小于前一个坐标点)}, msg.ToArray())
               ' Neither refused curve was written to the document.
               Assert.Equal(0, GetNode(xmlDoc, "Curve/TempCurve").ChildNodes.Count)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Started from a CloudStartiGMP6: link, the program reads the model and a long block of
    ''' registers over Cloud (93 registers a request) through the relay.
    ''' </summary>
    <Fact>
    Public Sub CloudReadsRegistersThroughTheRelay()
        ' Dev is shared, so model 620 is loaded again; registers 2000 to 2149 hold 3i+1 (register
        ' 2100 holds 301).
        Dev.Load(620)
        For i As Integer = 0 To 149
            Dev.Registers(2000 + i) = CUShort(i * 3 + 1)
        Next
        Ui(Function()
               ' The link text carries the escaped relay URL, modem id YM620 that the relay puts
               ' in front of Dev, a session guid and the controller name, which ReadCloudLink
               ' places in Mod_HTTP.
               ReadCloudLink("CloudStartiGMP6:?url=" & Uri.EscapeDataString("http://127.0.0.1:" & RelayPort & "/") & "&id=YM620&guid=s1&name=HVR620")
               Assert.Equal("HVR620", Mod_HTTP.Cloud_ContrName)
               Assert.True(Open("Cloud"))
               CurrentMonitorModuleName = ""
               Assert.True(ReadMoudleInfo())
               Assert.Equal("HVR620", CurrentMonitorModuleName)
               ' At 93 registers a request, 150 registers take two requests, 93 and 57, joined
               ' into InData from index 0.
               Assert.True(ReadWriteData(ModAddr, 3, 2000, 150))
               For i As Integer = 0 To 149
                   Assert.Equal(CUShort(i * 3 + 1), InData(i))
               Next
               Return 0
           End Function)
    End Sub

    ''' <summary>A modem the relay does not know fails the read with the relay's message, in the language set.</summary>
    <Fact>
    Public Sub CloudUnknownModemFailsWithItsMessage()
        Ui(Function()
               ' The relay knows no modem YM999.
               ReadCloudLink("CloudStartiGMP6:?url=" & Uri.EscapeDataString("http://127.0.0.1:" & RelayPort & "/") & "&id=YM999&guid=s2&name=HVR620")
               Assert.True(Open("Cloud"))
               ' The language is set before the read so that the error text comes in that
               ' language; the Finally sets it back for later tests.
               NorleNix.Common.Language = NorleNix.Common._Language.繁体中文
               Try
                   Assert.False(ReadWriteData(ModAddr, 3, 122, 1))
                   Assert.True(NorleNix.Common.ComData_Err)
                   Assert.Equal("雲猫未注册", Mod_HTTP.Cloud_RetrunData.errorMsg)
               Finally
                   NorleNix.Common.Language = NorleNix.Common._Language.简体中文
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>截取 keeps the digits as they stand, in each of the three widths; 进位 adds one unit where anything is cut.</summary>
    <Fact>
    Public Sub DoubleNumCutsOrRoundsUp()
        ' 截取 keeps the digits as they stand: 1.96 with no decimals gives 1, not 2.
        Assert.Equal("1", SharedFun.GetDoubleNum(1.96D, 0, SharedFun.Add_Cut.截取))
        Assert.Equal("1.2", SharedFun.GetDoubleNum(1.296D, 1, SharedFun.Add_Cut.截取))
        Assert.Equal("1.29", SharedFun.GetDoubleNum(1.2996D, 2, SharedFun.Add_Cut.截取))
        ' The default mode is 进位: 1.296 has digits after the first decimal, so one tenth is added
        ' to 1.2, giving 1.3.
        Assert.Equal("1.3", SharedFun.GetDoubleNum(1.296D, 1))
    End Sub

    ''' <summary>An upload's text fields reach the server as given, the last one before a file too.</summary>
    <Fact>
    Public Sub UploadKeepsTheTextFieldsAsGiven()
        ' Port 0 lets the system choose a free port, which is freed at once for the HttpListener
        ' to take.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim url As String = "http://127.0.0.1:" & CType(free.LocalEndpoint, Net.IPEndPoint).Port & "/"
        free.Stop()
        Using server As New Net.HttpListener
            server.Prefixes.Add(url)
            server.Start()
            Dim parts As String() = Nothing
            Dim serve = Threading.Tasks.Task.Run(Sub()
                                                     Dim c = server.GetContext()
                                                     Dim body As String = New IO.StreamReader(c.Request.InputStream).ReadToEnd()
                                                     ' The boundary is the part of the Content-Type after
                                                     ' "="; splitting on CRLF, "--" and the boundary
                                                     ' leaves one piece for each part, its value after
                                                     ' the first blank line.
                                                     parts = body.Split({vbCrLf & "--" & c.Request.ContentType.Split("="c)(1)}, StringSplitOptions.None)
                                                     Dim ok As Byte() = Text.Encoding.UTF8.GetBytes("ok")
                                                     c.Response.OutputStream.Write(ok, 0, ok.Length)
                                                     c.Response.Close()
                                                 End Sub)
            ' One file part of three bytes follows the text fields.
            Dim file As New Mod_HTTP._FileInfo With {.fileKey = "f", .fileName = "a.jpg", .fileStream = New IO.MemoryStream({1, 2, 3})}
            ' The server answers "ok", and HttpUploadFile hands that text back.
            Assert.Equal("ok", HttpUploadFile(url, New Dictionary(Of String, String) From {{"a", "1"}, {"b", "2"}}, New List(Of Mod_HTTP._FileInfo) From {file}))
            serve.Wait()
            ' Field b is the one just before the file part, so any extra bytes between its value
            ' and the boundary would show here.
            Assert.Equal({"1", "2"}, parts.Take(2).Select(Function(p) p.Substring(p.IndexOf(vbCrLf & vbCrLf) + 4)))
        End Using
    End Sub
End Class
