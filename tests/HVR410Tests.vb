Imports System.Reflection
Imports Xunit
Imports NorleNix

''' <summary>
''' The HVR410 and HVR610 controllers as FrmMain joins them: the model the device names, its tree,
''' its pages' read and write of their items through the work cycle on FrmMain's timer, and the
''' blocks read from and written to the device stand-in.
''' </summary>
Public Class HVR410Tests

    ''' <summary>
    ''' Gives one of FrmMain's commands, answers its message boxes with OK while the cycle on
    ''' FrmMain's timer carries it out, and returns their texts.
    ''' </summary>
    Private Shared Function Command(ByVal handler As String, Optional ByVal cancel As Boolean = False) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = DialogResult.OK
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Click(handler)
            ' The user's answer Yes to BtnCancel's question.
            If cancel Then Common.CancelFlag = True
            Dim t0 As Date = Now
            Do While (Common.ComCmd.RConfig OrElse Common.ComCmd.WConfig) AndAlso Now < t0.AddSeconds(30)
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            Loop
        Finally
            t.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>The blocks the model's controller reads and writes.</summary>
    Private Shared Function Blocks(ByVal model As UShort) As HGM6100N.BigConfig()
        If model = 410 Then
            Return {HVR410.Define_HVR410.BigConfig_1000, HVR410.Define_HVR410.BigConfig_1100, HVR410.Define_HVR410.BigConfig_1200,
                    HVR410.Define_HVR410.BigConfig_1400, HVR410.Define_HVR410.BigConfig_1500, HVR410.Define_HVR410.BigConfig_1800,
                    HVR410.Define_HVR410.BigConfig_1900}
        End If
        Return {HVR620.Define_HVR620.BigConfig_1000, HVR620.Define_HVR620.BigConfig_1400}
    End Function

    ''' <summary>Leaves FrmMain without a controller and the stand-in as Link starts it (model 620).</summary>
    Private Shared Sub Leave()
        Main.cboModule.Text = "HVR1000"
        Common.Language = Common._Language.Chinese
        Dev.Load(620)
    End Sub

    <Theory>
    <InlineData(410, "USB", Common._Language.Chinese, "PIDOption", "PID选项")>
    <InlineData(610, "TCP/IP", Common._Language.English, "PF", "Power Factor")>
    <InlineData(410, "TCP/IP", Common._Language.TW, "Module", "模塊設置")>
    Public Sub ModelNamedByTheDeviceGetsItsControllerAndTree(ByVal model As UShort, ByVal link As String, ByVal lang As Common._Language, ByVal key As String, ByVal text As String)
        Dev.Load(model)
        Ui(Function()
               Try
                   Common.Language = lang
                   Connect(link)
                   Assert.Equal("HVR" & model, Main.cboModule.Text)
                   Assert.Equal("HVR" & model, HVR.Define.CurrentContr.GetType().Name)
                   Assert.Equal(text, Main.TreeView1.Nodes("Config").Nodes(key).Text)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Read shows the device's value on the page and fills the blocks from the device; a value
    ''' changed on the page is written to its register alone; a new connection reads it back.
    ''' </summary>
    <Theory>
    <InlineData(410, "USB", "Module", "EditConfig_2", &H1802, 20)>
    <InlineData(410, "TCP/IP", "PIDOption", "EditConfig_4", &H1500 + 66, 1200)>
    <InlineData(610, "USB", "PF", "EditConfig_13", &H1400 + 55, 120)>
    Public Sub PageReadsAndWritesItsItems(ByVal model As UShort, ByVal link As String, ByVal key As String, ByVal editor As String, ByVal reg As Integer, ByVal value As Integer)
        Dev.Load(model)
        Ui(Function()
               Try
                   Connect(link)
                   Dim ed As UserControl.EditConfig_ = Find(Of UserControl.EditConfig_)(Open(HVR.Define.CurrentContr, key), editor)
                   Assert.NotEqual(CLng(value), ed.CValue)
                   Assert.Equal({HVR.Common.Info(HVR.ParaSet.info_Text.读取配置完成)}, Command("btnRead_Click"))
                   Assert.Equal(CLng(value), ed.CValue)
                   For Each b As HGM6100N.BigConfig In Blocks(model)
                       For i As Integer = 0 To b.ConfigList.Count - 1
                           Assert.Equal(Dev.Registers(b.Addr + i), b.ConfigList(i).IndataValue)
                       Next
                   Next

                   Dim before As UShort() = CType(Dev.Registers.Clone(), UShort())
                   ed.CValue = value + 1
                   Assert.Equal(HVR.Common.Info(HVR.ParaSet.info_Text.模块配置写入完成), Command("btnWrite_Click").Last())
                   Assert.Equal({reg}, Changed(before))
                   Assert.Equal(CUShort(value + 1), Dev.Registers(reg))

                   Connect(link)
                   ed = Find(Of UserControl.EditConfig_)(Open(HVR.Define.CurrentContr, key), editor)
                   Assert.NotEqual(CLng(value + 1), ed.CValue)
                   Command("btnRead_Click")
                   Assert.Equal(CLng(value + 1), ed.CValue)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>The Power Factor page is enabled while 1000(13) is not 0, after each read.</summary>
    <Fact>
    Public Sub PowerFactorPageFollowsTheControlItem()
        Dev.Load(610)
        Ui(Function()
               Try
                   Connect("USB")
                   Dim panel As Panel = Find(Of Panel)(Open(HVR.Define.CurrentContr, "PF"), "Panel1")
                   Command("btnRead_Click")
                   Assert.True(panel.Enabled)
                   Dev.Registers(&H1000 + 13) = 0
                   Command("btnRead_Click")
                   Assert.False(panel.Enabled)
                   Dev.Registers(&H1000 + 13) = 1
                   Command("btnRead_Click")
                   Assert.True(panel.Enabled)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' The PID page lists its potentiometer choices and shows the help picture beside the mouse
    ''' while the mouse is over it.
    ''' </summary>
    <Fact>
    Public Sub PidPageChoicesAndHelpPicture()
        Ui(Function()
               Try
                   Common.Language = Common._Language.Chinese
                   Main.cboModule.Text = "HVR410"
                   Dim frm As Form = Open(HVR.Define.CurrentContr, "PIDOption")
                   Dim choices As ComboBox = Find(Of ComboBox)(frm, "ComboBox2")
                   Assert.Equal(HVR410.ParaSet_HVR410.DropVal_C, choices.Items.Cast(Of String)().ToArray())
                   Dim pic As PictureBox = Find(Of PictureBox)(frm, "PictureBox1")
                   Dim raise = Sub(name As String) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
                   raise("OnMouseEnter")
                   Assert.True(HVR410.Define_HVR410.FrmTip.Visible)
                   Assert.NotNull(HVR410.Define_HVR410.FrmTip.BackgroundImage)
                   Assert.False(HVR410.Define_HVR410.FrmTip.Bounds.Contains(Cursor.Position))
                   raise("OnMouseLeave")
                   Assert.False(HVR410.Define_HVR410.FrmTip.Visible)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>A password past 9999 typed on the Module page is taken as 9999.</summary>
    <Fact>
    Public Sub PasswordPastItsRangeIsRefused()
        Ui(Function()
               Try
                   Main.cboModule.Text = "HVR410"
                   Dim frm As Form = Open(HVR.Define.CurrentContr, "Module")
                   Find(Of CheckBox)(frm, "CheckBox1").Checked = True
                   Dim box As TextBox = Find(Of TextBox)(frm, "TextBox1")
                   box.Text = "12345"
                   Assert.Equal("9999", box.Text)
                   frm.Close()
                   Assert.Equal(9999US, HVR410.Define_HVR410.BigConfig_1800.ConfigList(1).IndataValue)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' A silent device fails the read and the write, a cancel stops the write: each with its
    ''' message, the command cleared and the device left as it was.
    ''' </summary>
    <Theory>
    <InlineData("btnRead_Click", True, False, HVR.ParaSet.info_Text.读取数据失败)>
    <InlineData("btnWrite_Click", True, False, HVR.ParaSet.info_Text.写入数据失败)>
    <InlineData("btnWrite_Click", False, True, HVR.ParaSet.info_Text.写入数据失败)>
    Public Sub FailedCommandsLeaveTheDevice(ByVal handler As String, ByVal silent As Boolean, ByVal cancel As Boolean, ByVal message As Integer)
        Dev.Load(410)
        Try
            Ui(Function()
                   Try
                       Connect("USB")
                       Find(Of UserControl.EditConfig_)(Open(HVR.Define.CurrentContr, "Module"), "EditConfig_2").CValue = 33
                       Dim before As UShort() = CType(Dev.Registers.Clone(), UShort())
                       If silent Then Dev.Stop()
                       Assert.Equal(HVR.Common.Info(CType(message, HVR.ParaSet.info_Text)), Command(handler, cancel).Last())
                       Assert.False(Common.ComCmd.RConfig Or Common.ComCmd.WConfig)
                       Assert.Empty(Changed(before))
                   Finally
                       Leave()
                   End Try
                   Return 0
               End Function)
        Finally
            If silent Then Dev.Start()
        End Try
    End Sub
End Class
