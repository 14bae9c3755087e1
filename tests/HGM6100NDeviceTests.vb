Imports System.IO
Imports Xunit
Imports NorleNix
Imports HGM6100N.Define_6100N
Imports HGM6100N.ParaSet_6100N

''' <summary>
''' The HGM6100N's device jobs through its own I/O and work cycle, as FrmMain runs them: over USB
''' to the device stand-in started as an HGM6100N.
''' </summary>
Public Class HGM6100NDeviceTests

    ''' <summary>The controller on the device with a page open, its cycle past its first poll, as after Connect.</summary>
    Private Shared Function Connected(ByVal page As String) As HGM6100N.HGM6100N
        Dev.Load(6100)
        Common.Language = Common._Language.Chinese
        Common.CancelFlag = False
        Assert.True(Open("USB"))
        Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
        Open(c, page)
        Cycle(c, Function() WorkNum = 1)
        Return c
    End Function

    Private Shared Function Info(ByVal t As info_Text) As String
        Return HGM6100N.Common_6100N.Info(t)
    End Function

    Private Shared Function Editor(ByVal name As String) As UserControl.EditConfig_
        Return Find(Of UserControl.EditConfig_)(Common.fr, name)
    End Function

    ''' <summary>Runs the cycle through its next poll of the device.</summary>
    Private Shared Sub Poll(ByVal c As Common)
        Cycle(c, Function() WorkNum = 1)
        Cycle(c, Function() True)
    End Sub

    ''' <summary>The text of a label of the open page once its own timer has shown it (at most 3 s).</summary>
    Private Shared Function Shown(ByVal label As String, ByVal text As String) As String
        Dim t0 As Date = Now
        Do While Find(Of Label)(Common.fr, label).Text <> text AndAlso Now < t0.AddSeconds(3)
            Application.DoEvents()
        Loop
        Return Find(Of Label)(Common.fr, label).Text
    End Function

    Private Shared Function ReadParameters(ByVal c As Common) As List(Of String)
        Common.ComCmd.RConfig = True
        Return Cycle(c, Function() Not Common.ComCmd.RConfig)
    End Function

    ''' <summary>Every block comes from the device and the open page shows it.</summary>
    <Fact>
    Public Sub ReadParametersShowsTheDevicesValues()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connected("Engine")
               Dev.Registers(1020) = 1250
               Dev.Registers(1106 + 47) = 77
               Dev.Registers(2000 + 49) = 250
               Assert.Equal({Info(info_Text.读取配置完成)}, ReadParameters(c))
               Assert.Equal(1250L, Editor("EditConfig_3").CValue)
               Assert.Equal(77US, BigConfig_1106.ConfigList(47).IndataValue)
               Assert.Equal(250US, BigConfig_2000.ConfigList(49).ModValue)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' A changed item reaches the device; a panel password that differs from the program's asks
    ''' for the module's password first.
    ''' </summary>
    <Theory>
    <InlineData(318, False)>
    <InlineData(4321, True)>
    Public Sub WriteParametersSendsTheChangedItem(ByVal panelPassword As Integer, ByVal asks As Boolean)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connected("Engine")
               Dev.Registers(1073) = CUShort(panelPassword)
               ReadParameters(c)
               Editor("EditConfig_3").CValue = 1300
               Dim asked As Boolean = False
               Common.ComCmd.WConfig = True
               Dim msgs As List(Of String) = Cycle(c, Function() Not Common.ComCmd.WConfig,
                                                   Sub(f)
                                                       asked = True
                                                       CType(f, HGM6100N.InPW).TextBox1.Text = CStr(panelPassword)
                                                       CType(f, HGM6100N.InPW).BtnOK.PerformClick()
                                                   End Sub)
               Assert.Equal(asks, asked)
               Assert.Equal({Info(info_Text.模块配置写入完成)}, msgs)
               Assert.Equal(1300US, Dev.Registers(1020))
               Return 0
           End Function)
    End Sub

    ''' <summary>A changed item whose first echo fails its CRC is sent again, and the write completes.</summary>
    <Fact>
    Public Sub WriteIsSentAgainAfterABadEcho()
        Assert.Equal(1, SpoilReplies(6, 1, Sub() Ui(Function()
                                                        Dim c As HGM6100N.HGM6100N = Connected("Engine")
                                                        ReadParameters(c)
                                                        Editor("EditConfig_3").CValue = 1300
                                                        Common.ComCmd.WConfig = True
                                                        Assert.Equal({Info(info_Text.模块配置写入完成)}, Cycle(c, Function() Not Common.ComCmd.WConfig))
                                                        Assert.Equal(1300US, Dev.Registers(1020))
                                                        Return 0
                                                    End Function)))
    End Sub

    ''' <summary>A wrong password is refused and the dialog declined; a cancel stops the write; nothing reaches the device.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub WriteRefusedLeavesTheDevice(ByVal cancel As Boolean)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connected("Engine")
               Dev.Registers(1073) = 4321
               ReadParameters(c)
               Editor("EditConfig_3").CValue = 1300
               Common.CancelFlag = cancel
               Common.ComCmd.WConfig = True
               Dim refused As New List(Of String)
               Dim msgs As List(Of String) = Cycle(c, Function() Not Common.ComCmd.WConfig,
                                                   Sub(f)
                                                       CType(f, HGM6100N.InPW).TextBox1.Text = If(cancel, "4321", "1111")
                                                       If Not cancel Then OkNextMessage(refused)
                                                       CType(f, HGM6100N.InPW).BtnOK.PerformClick()
                                                       If Not cancel Then f.DialogResult = DialogResult.Cancel
                                                   End Sub)
               Assert.Equal(If(cancel, {Info(info_Text.写入数据失败)}, {}), msgs)
               Assert.Equal(If(cancel, {}, {Info(info_Text.密码错误或无权操作)}), refused)
               Assert.Equal(1180US, Dev.Registers(1020))
               Assert.False(Common.Com_Hold)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' A silent device fails the poll before any block is read: the cycle drops the request and
    ''' hides the progress bar, and the blocks keep their values.
    ''' </summary>
    <Fact>
    Public Sub ReadFromASilentDeviceIsDropped()
        Dim c As HGM6100N.HGM6100N = Ui(Function() Connected("Engine"))
        Dev.Stop()
        Try
            Ui(Function()
                   Dev.Registers(1020) = 1250
                   Common.ProgressBar.Visible = True
                   Assert.Empty(ReadParameters(c))
                   Assert.True(Common.ComData_Err)
                   Assert.False(Common.ProgressBar.Visible)
                   Assert.Equal(1180US, BigConfig_1000.ConfigList(20).IndataValue)
                   Return 0
               End Function)
        Finally
            Dev.Start()
        End Try
    End Sub

    ''' <summary>Generator Status follows the device, and its icons start and stop the set.</summary>
    <Fact>
    Public Sub GeneratorStatusStartsAndStopsTheSet()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connected("GenStatus")
               Dim click = Sub(name As String)
                               GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                   .Invoke(Find(Of PictureBox)(Common.fr, name), {EventArgs.Empty})
                               Cycle(c, Function() Common.ComCmd.RemoteControl = 0)
                               Poll(c)
                           End Sub
               click("PictureBox27")
               Assert.True(Dev.Coils(72))
               Assert.Equal("1500 r/min", Shown("Label9", "1500 r/min"))
               click("PictureBox28")
               Assert.False(Dev.Coils(72))
               Assert.Equal("0 r/min", Shown("Label9", "0 r/min"))
               Return 0
           End Function)
    End Sub

    ''' <summary>The date/time and the run time are written to the device and shown again from it.</summary>
    <Fact>
    Public Sub TimeAdjustWritesAndShowsItBack()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connected("TimeAdjust")
               Dim page As Form = Common.fr
               Find(Of DateTimePicker)(page, "DateTimePicker1").Value = New Date(2031, 5, 6)
               Find(Of DateTimePicker)(page, "DateTimePicker2").Value = New Date(2031, 5, 6, 7, 8, 9)
               Find(Of Button)(page, "TimeSet_Command").PerformClick()
               Cycle(c, Function() Common.ComCmd.WriteJZData = 0)
               Find(Of NumericUpDown)(page, "NumericUpDown5").Value = 123456
               Find(Of NumericUpDown)(page, "NumericUpDown6").Value = 30
               Find(Of Button)(page, "RuntimeSet_Command").PerformClick()
               Cycle(c, Function() Common.ComCmd.WriteJZData = 0)
               Poll(c)
               Assert.Equal("2031-05-06(2)", Shown("Date_Label", "2031-05-06(2)"))
               Assert.StartsWith("07:08:", Find(Of Label)(page, "Time_Label").Text)
               Assert.Equal("123456:30:0", Find(Of Label)(page, "_Run_Label_0").Text)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' A .hgm file keeps the blocks and opening it shows them on the page; a name without .hgm is
    ''' not written, and a file without its password element is refused.
    ''' </summary>
    <Fact>
    Public Sub ParameterFileSavesAndOpens()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "hgm" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               Open(c, "Engine")
               Editor("EditConfig_3").CValue = 1400
               Assert.True(c.SaveFile(Path.Combine(dir, "a.hgm")))
               Assert.False(c.SaveFile(Path.Combine(dir, "a.xml")))
               Assert.False(File.Exists(Path.Combine(dir, "a.xml")))
               Editor("EditConfig_3").CValue = 1500
               Assert.True(c.LoadFile(Path.Combine(dir, "a.hgm")))
               Assert.Equal(1400L, Editor("EditConfig_3").CValue)
               File.WriteAllText(Path.Combine(dir, "b.hgm"), File.ReadAllText(Path.Combine(dir, "a.hgm")).Replace("IFWriteContrPassword", "X"))
               Assert.False(c.LoadFile(Path.Combine(dir, "b.hgm")))
               Return 0
           End Function)
    End Sub

    ''' <summary>An old parameter file's fields fill the blocks (item 20 times ten) and are saved as a new .hgm beside it.</summary>
    <Fact>
    Public Sub OldParameterFileIsConverted()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "hgm" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim old As String = Path.Combine(dir, "old.cfg")
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               Open(c, "Engine")
               Dim fields(153) As String
               For i As Integer = 0 To 153
                   fields(i) = Format(If(i < 84, BigConfig_1000.ConfigList(i).InitValue, If(i < 106, 0, i - 103)), "00000")
               Next
               fields(20) = "00150"
               Assert.True(c.ConvertConfigFile(old, "HGM6100N  " & String.Concat(fields)))
               Assert.Equal(1500US, BigConfig_1000.ConfigList(20).IndataValue)
               Assert.Equal(3US, BigConfig_1106.ConfigList(0).IndataValue)
               BigConfig_1000.ConfigList(20).IndataValue = 0
               Assert.True(c.LoadFile(Path.Combine(dir, "old_1.hgm")))
               Assert.Equal(1500US, BigConfig_1000.ConfigList(20).IndataValue)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Custom Theme opens a .upg file into the shown layout's pages, in place of the old ones, which
    ''' take no more pointer events; saves them again word for word, and keeps them in the theme's
    ''' block when the page closes.
    ''' </summary>
    <Fact>
    Public Sub CustomThemeFileOpensAndSaves()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "upg" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6110N/NC/CAN")
               BigConfig_3000.ConfigList(120).IndataValue = 1
               Dim page As Form = Open(c, "UserPage")
               Dim rows As UShort() = Find(Of TreeView)(page, "TreeView1").Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()) _
                   .Where(Function(n) Val(n.Name) > 0 AndAlso n.Tag <> HGM6100N.Enum_NodeType.FullPage_Alarm AndAlso n.Tag <> HGM6100N.Enum_NodeType.FullPage_UserPage) _
                   .Take(2).Select(Function(n) CUShort(Val(n.Name) * 256)).ToArray()
               Dim words As UShort() = rows.Concat(Enumerable.Repeat(0US, 58)).ToArray()
               IO.File.WriteAllLines(Path.Combine(dir, "a.upg"), words.Select(Function(v) CStr(v)))
               Dim oldPage As Control = Find(Of FlowLayoutPanel)(page, "FlowLayoutPanel2").Controls(0)
               Dim oldWindows As IntPtr() = {oldPage.Handle, Find(Of TableLayoutPanel)(oldPage, "TableLayoutPanel1").Controls(0).Handle}
               FileNextDialog(Path.Combine(dir, "a.upg"))
               Find(Of Button)(page, "Button2").PerformClick()
               ' The pointer then enters a window of the old layout: one still there takes the event.
               For Each target As Control In oldWindows.Select(Function(h) Control.FromHandle(h)).Where(Function(w) w IsNot Nothing)
                   target.GetType().GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
               Next
               Dim msgs As New List(Of String)
               FileNextDialog(Path.Combine(dir, "b.upg"), msgs)
               Find(Of Button)(page, "Button3").PerformClick()
               Assert.Equal({Info(info_Text.文件保存成功)}, msgs)
               Assert.Equal(words.Select(Function(v) CStr(v)), IO.File.ReadAllLines(Path.Combine(dir, "b.upg")).Where(Function(l) l <> ""))
               page.Close()
               Assert.Equal(words, BigConfig_3000.ConfigList.Take(60).Select(Function(i) i.IndataValue))
               Return 0
           End Function)
    End Sub

    ''' <summary>Over the cloud the blocks are read through the relay.</summary>
    <Fact>
    Public Sub CloudReadsTheBlocks()
        Ui(Function()
               Dev.Load(6100)
               Dev.Registers(1020) = 1260
               HVR.Common.ReadCloudLink("CloudStartiGMP6:?url=" & Uri.EscapeDataString("http://127.0.0.1:" & RelayPort & "/") & "&id=YM620&guid=s1&name=HGM6120N%2FNC%2FCAN")
               Assert.True(Open("Cloud"))
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               Open(c, "Engine")
               Assert.Equal({Info(info_Text.读取配置完成)}, ReadParameters(c))
               Assert.Equal(1260L, Editor("EditConfig_3").CValue)
               Return 0
           End Function)
    End Sub
End Class
