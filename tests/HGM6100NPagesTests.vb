Imports Xunit
Imports NorleNix

''' <summary>
''' The HGM6100N's module, input, output, maintenance and event log pages against the device
''' stand-in (USB), with the controller's work cycle run as FrmMain's timer runs it.
''' </summary>
Public Class HGM6100NPagesTests

    ''' <summary>The link and the controller as FrmMain makes them, with no command pending.</summary>
    Private Shared Function Connect() As HGM6100N.HGM6100N
        Dev.Load(6100)
        Assert.True(Open("USB"))
        Common.Language = Common._Language.Chinese
        Common.TopLable = New Label()
        Common.ProgressBar = New ProgressBar()
        Common.BtnCancel = New Button()
        Common.ComCmd = New Common._ComCmd()
        Dim c As New HGM6100N.HGM6100N("HGM6120N/NC/CAN")
        HGM6100N.My.MyProject.Forms.Frm_MDI.Show()
        Return c
    End Function

    ''' <summary>Runs the work cycle until the command is done (its flag cleared), answering its closing message with OK.</summary>
    Private Shared Function RunCycle(ByVal c As Common, ByVal pending As Func(Of Boolean)) As List(Of String)
        Dim msgs As List(Of String) = Cycle(c, Function() Not pending())
        Assert.False(pending())
        Return msgs
    End Function

    Private Shared Function GetValue(ByVal ctl As Control) As Long
        If TypeOf ctl Is ComboBox Then Return CType(ctl, ComboBox).SelectedIndex
        Return CType(ctl, UserControl.EditConfig_).CValue
    End Function

    Private Shared Sub SetValue(ByVal ctl As Control, ByVal value As Long)
        If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).SelectedIndex = CInt(value) Else CType(ctl, UserControl.EditConfig_).CValue = value
    End Sub

    ''' <summary>
    ''' A read of the configuration shows the device's value on the open page; an item changed on
    ''' the page reaches its register with the next write.
    ''' </summary>
    <Theory>
    <InlineData("Module", "EditConfig_2", 2027, 25, 5)>
    <InlineData("Input", "EditConfig_3", 1063, 35, 150)>
    <InlineData("Output", "ComboBox4", 1055, 9, 12)>
    <InlineData("Maintenance", "ComboBox1", 2021, 1, 0)>
    Public Sub PageReadsAndWritesItsItem(ByVal key As String, ByVal name As String, ByVal register As Integer, ByVal onDevice As Integer, ByVal written As Integer)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connect()
               Dim ctl As Control = Find(Of Control)(Open(c, key), name)
               Dev.Registers(register) = CUShort(onDevice)
               Common.ComCmd.RConfig = True
               RunCycle(c, Function() Common.ComCmd.RConfig)
               Assert.Equal(CLng(onDevice), GetValue(ctl))
               SetValue(ctl, written)
               Common.ComCmd.WConfig = True
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.模块配置写入完成)}, RunCycle(c, Function() Common.ComCmd.WConfig).ToArray())
               Assert.Equal(CUShort(written), Dev.Registers(register))
               Common.fr.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>The password typed on the module page reaches the device with a write only while Password is ticked.</summary>
    <Fact>
    Public Sub ModulePasswordIsWrittenOnlyWhenTicked()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connect()
               Dim page As HGM6100N.Frm_Module = CType(Open(c, "Module"), HGM6100N.Frm_Module)
               page.TextBox1.Text = "1234"
               page.EditConfig_1.CValue = 7
               Common.ComCmd.WConfig = True
               RunCycle(c, Function() Common.ComCmd.WConfig)
               Assert.Equal({7US, 1US, 318US}, Dev.Registers.Skip(1071).Take(3).ToArray())
               page.CheckBox2.Checked = True
               Common.ComCmd.WConfig = True
               RunCycle(c, Function() Common.ComCmd.WConfig)
               Assert.Equal(1234US, Dev.Registers(1073))
               page.CheckBox2.Checked = False
               page.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' The start-up picture chosen on the module page goes to the device with the write, 64 rows of
    ''' 16 bytes, dark dots set; without USB it is refused with the message.
    ''' </summary>
    <Fact>
    Public Sub ModulePageSendsTheStartupPicture()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "pic_" & Guid.NewGuid.ToString("N") & ".png")
        Using bmp As New Bitmap(128, 64)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.FillRectangle(Brushes.Black, 0, 0, 12, 2)
            End Using
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connect()
               Dim page As HGM6100N.Frm_Module = CType(Open(c, "Module"), HGM6100N.Frm_Module)
               FileNextDialog(file)
               page.Button1.PerformClick()
               Assert.True(Common.ComCmd.WritePicture)
               Common.ComCmd.WConfig = True
               RunCycle(c, Function() Common.ComCmd.WConfig)
               Dim expected(1023) As Byte
               expected(0) = &HFF : expected(1) = &HF0 : expected(16) = &HFF : expected(17) = &HF0
               Assert.Equal(expected, Dev.Picture.Take(1024).ToArray())
               Common.USB_Com = False
               Common.ComCmd.WritePicture = False
               Dim msgs As New List(Of String)
               OkNextMessage(msgs)
               page.Button1.PerformClick()
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.只能通过USB连接后写入)}, msgs.ToArray())
               Assert.False(Common.ComCmd.WritePicture)
               page.Close()
               Return 0
           End Function)
        IO.File.Delete(file)
    End Sub

    ''' <summary>The monitor pages show what the work cycle polls: the electricity values and the active input.</summary>
    <Fact>
    Public Sub MonitorPagesShowTheDevice()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connect()
               Dim Poll = Function(page As Form)
                              Dim t0 As Date = Now
                              Do While Now < t0.AddSeconds(1.5)
                                  c.Main_Cycle()
                                  Application.DoEvents()
                              Loop
                              Return page
                          End Function
               Dim elec As HGM6100N.Frm_Electric = Poll(Open(c, "Electricity Display"))
               Assert.Equal({"50.0 Hz", "0.0 Hz", "52 A", "0.94"}, {elec.ListView1.Items(6).SubItems(1).Text, elec.ListView2.Items(6).SubItems(1).Text,
                                                                elec.ListView3.Items(0).SubItems(1).Text, elec.ListView3.Items(9).SubItems(1).Text})
               Dim input As HGM6100N.Frm_Input = Poll(Open(c, "Input"))
               Assert.Equal({Color.Silver, Color.Lime, Color.Silver}, {input.Label6.BackColor, input.Label7.BackColor, input.Label8.BackColor})
               input.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' The event log page reads the device's records (newest first; an alarm's with what it found),
    ''' saves them to a file, clears the device's log after the confirmation, and then has nothing
    ''' to save.
    ''' </summary>
    <Fact>
    Public Sub EventLogIsReadSavedAndCleared()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "events_" & Guid.NewGuid.ToString("N") & ".txt")
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = Connect()
               Dim page As HGM6100N.Frm_Event = CType(Open(c, "EventLog"), HGM6100N.Frm_Event)
               page.Button1.PerformClick()
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.读历史记录成功)}, RunCycle(c, Function() Common.ComCmd.ReadEventLog).ToArray())
               Assert.Equal({"手动停机|2026-10-08|09:20:05", "高温报警停机|2026-10-08|09:15:20", "手动开机|2026-10-08|08:30:00"},
                            page.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" & i.SubItems(4).Text).ToArray())
               With HGM6100N.Define_6100N.EventRecord(1)
                   Assert.Equal({"400", "98", "1500", "26.8", "33"}, {.发电UAB, .水温温度值, .转速, .电池电压, .有功功率})
               End With

               Dim msgs As New List(Of String)
               FileNextDialog(file, msgs)
               page.Button2.PerformClick()
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.保存历史记录成功)}, msgs.ToArray())
               Assert.Equal(4, IO.File.ReadAllLines(file).Length)
               Assert.Contains("高温报警停机", IO.File.ReadAllLines(file)(2))

               OnNextDialog(Sub(f) f.DialogResult = DialogResult.Yes)
               page.Button3.PerformClick()
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.清除历史记录成功)}, RunCycle(c, Function() Common.ComCmd.ClrEventLog).ToArray())
               Assert.Equal({0US, 0US}, Dev.Registers.Skip(10000).Take(2).ToArray())
               Assert.Empty(page.ListView1.Items)

               msgs.Clear()
               OkNextMessage(msgs)
               page.Button2.PerformClick()
               Assert.Equal({HGM6100N.Common_6100N.Info(HGM6100N.ParaSet_6100N.info_Text.没有要保存的内容)}, msgs.ToArray())
               page.Close()
               Return 0
           End Function)
        IO.File.Delete(file)
    End Sub
End Class
