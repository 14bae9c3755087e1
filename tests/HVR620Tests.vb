Imports System.Reflection
Imports Xunit
Imports NorleNix

''' <summary>
''' The HVR620 as FrmMain joins it: its controller's pages against the device stand-in started as
''' 620 (Registers620.txt: two event records, run time 1234:56:12, 78 starts), the commands carried
''' out by the controller's work cycle.
''' </summary>
Public Class HVR620Tests

    ''' <summary>
    ''' Connects from FrmMain, which chooses the module the device names; the page of the node. The
    ''' tests run the work cycle themselves (Link.Cycle), in place of FrmMain's timer.
    ''' </summary>
    Private Shared Function Connect(ByVal link As String, ByVal key As String) As Form
        ' Registers set 620 is loaded into Dev before connecting. Each test therefore starts from
        ' the same device contents, whatever an earlier test wrote, and the module FrmMain picks
        ' must come out as HVR620.
        Dev.Load(620)
        Common.Language = Common._Language.Chinese
        ' With FrmMain's timer off, a command flag set by a page waits until the test calls Cycle,
        ' so the test decides when each step of the work cycle runs.
        Main.Timer1.Enabled = False
        ' The call is fully qualified because this class's own Connect, which takes two arguments,
        ' hides the module member of the same name.
        Global.Tests.Link.Connect(link)
        Assert.Equal("HVR620", Main.cboModule.Text)
        Return Open(HVR.Define.CurrentContr, key)
    End Function

    ''' <summary>Leaves FrmMain without a controller (which closes the page) and the stand-in as Link starts it.</summary>
    Private Shared Sub Leave()
        ' Choosing a module with no controller leaves FrmMain empty, which closes the page Connect
        ' opened.
        Main.cboModule.Text = "HVR1000"
        ' This turns back on the timer Connect stopped, so later tests find FrmMain cycling by
        ' itself again.
        Main.Timer1.Enabled = True
        ' Set 620 is reloaded so registers written by this test do not carry over to the next one.
        Dev.Load(620)
    End Sub

    ''' <summary>
    ''' Cycle takes the controller typed as Common, so the current one is handed over in that form.
    ''' </summary>
    Private Shared Function Contr() As Common
        Return HVR.Define.CurrentContr
    End Function

    ''' <summary>
    ''' Each row's first four cells are joined with "|", and an empty cell gives an empty field. A
    ''' whole grid then compares in one assertion, and a snapshot can be checked against the grid
    ''' after a command.
    ''' </summary>
    Private Shared Function Rows(ByVal page As HVR620.Frm_DataAnalysis) As String()
        Return page.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", Enumerable.Range(0, 4).Select(Function(i) CStr(r.Cells(i).Value)))).ToArray()
    End Function

    ''' <summary>Read Log asks the cycle for the records, which the grid shows newest first.</summary>
    Private Shared Function ReadLog(ByVal page As HVR620.Frm_DataAnalysis) As List(Of String)
        ' Button1 only raises the command. Cycle runs the controller until ReadMoreEventLog_Big
        ' clears and returns the message texts it met, so an empty list means no message box was
        ' shown.
        page.Button1.PerformClick()
        Return Cycle(Contr(), Function() Not Common.ComCmd.ReadMoreEventLog_Big)
    End Function

    ''' <summary>
    ''' The records come from the device, newest first; a record's Data opens its samples, and Curves
    ''' draws the chosen readings of those samples.
    ''' </summary>
    <Fact>
    Public Sub EventLogRecordsAndARecordsDetail()
        Ui(Function()
               Try
                   Dim page As HVR620.Frm_DataAnalysis = Connect("TCP/IP", "DataAnalysis")
                   ' A good read shows no message at all; the rows then come back newest first.
                   Assert.Empty(ReadLog(page))
                   Assert.Equal({"1|2|5|2024-06-01", "2|1|3|2024-05-06"}, Rows(page))
                   ' Button1 is enabled again once the read has finished.
                   Assert.True(page.Button1.Enabled)

                   ' These settings choose what each chart series draws. The assertions below read
                   ' series 0 and 2 only; Series1 is set to -1 and is not checked.
                   HVR620.My.MySettings.Default.Series0 = 0
                   HVR620.My.MySettings.Default.Series1 = -1
                   HVR620.My.MySettings.Default.Series2 = 3
                   ' The values are filled inside the dialog callbacks and asserted only after
                   ' Cycle returns.
                   Dim samples As String() = Nothing, uab As Double() = Nothing, freq As Double() = Nothing
                   ' Cycle hands each form it meets to this callback. Here that form is the
                   ' record's Frm_Data, which lists the samples.
                   Dim detail = Sub(f As Form)
                                    Dim d As HVR620.Frm_Data = CType(f, HVR620.Frm_Data)
                                    Try
                                        ' From each sample row, cells 1 and 5 are kept as "a|b".
                                        samples = d.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value) & "|" & CStr(r.Cells(5).Value)).ToArray()
                                        ' This is registered before Button1 is clicked, so the
                                        ' curve form that Button1 opens is met by this handler.
                                        OnNextDialog(Sub(c)
                                                         Try
                                                             Dim chart As AxTeeChart.AxTChart = CType(c, HVR620.Frm_DataCurve).AxTChart1
                                                             uab = Enumerable.Range(0, 4).Select(Function(i) chart.Series(0).PointValue(i)).ToArray()
                                                             ' The frequency is rounded to two places because the
                                                             ' chart holds doubles, and 50.01 would not compare
                                                             ' exactly otherwise.
                                                             freq = Enumerable.Range(0, 4).Select(Function(i) Math.Round(chart.Series(2).PointValue(i), 2)).ToArray()
                                                         Finally
                                                             ' The form is closed in Finally, so a throw while
                                                             ' reading the chart does not leave it open.
                                                             c.Close()
                                                         End Try
                                                     End Sub)
                                        d.Button1.PerformClick()
                                    Finally
                                        ' Frm_Data is closed in Finally as well, so a failure in
                                        ' the curve step still closes it.
                                        d.Close()
                                    End Try
                                End Sub
                   ' The private click handler is invoked directly. Cell (4, 1) is column 4 of the
                   ' second row, the older record, since rows are newest first.
                   GetType(HVR620.Frm_DataAnalysis).GetMethod("DataGridView1_CellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, {page.DataGridView1, New DataGridViewCellEventArgs(4, 1)})
                   ' Cycle runs until ReadMoreEventLog_Small clears, passing detail for the forms
                   ' that open on the way.
                   Assert.Empty(Cycle(Contr(), Function() Not Common.ComCmd.ReadMoreEventLog_Small, detail))
                   Assert.Equal({"400.0|3", "401.0|3", "442.0|5", "448.0|6"}, samples)
                   Assert.Equal({400.0, 401.0, 442.0, 448.0}, uab)
                   Assert.Equal({50.0, 50.01, 49.98, 50.0}, freq)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>Clear asks first: OK empties the device's log and the grid, Cancel leaves both.</summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ClearAfterTheConfirmation(ByVal ok As Boolean)
        Ui(Function()
               Try
                   Dim page As HVR620.Frm_DataAnalysis = Connect("USB", "DataAnalysis")
                   ReadLog(page)
                   Dim asked As New List(Of String)
                   ' The handler is set before the click so the confirmation is answered when it
                   ' appears; it records the question and gives OK or Cancel.
                   OnNextDialog(Sub(f)
                                    asked.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                    f.DialogResult = If(ok, DialogResult.OK, DialogResult.Cancel)
                                End Sub)
                   page.Button3.PerformClick()
                   ' Cycle carries out the clear, if one was raised, and returns once
                   ' ClrMoreEventLog is false.
                   Cycle(Contr(), Function() Not Common.ComCmd.ClrMoreEventLog)
                   Assert.Equal({HVR620.Common_HVR620.Info(HVR620.ParaSet_HVR620.info_Text.清除历史记录提示)}, asked)
                   ' Register 11500 reads 2 with the two records loaded; it becomes 0 only after
                   ' OK.
                   Assert.Equal(If(ok, 0US, 2US), Dev.Registers(11500))
                   ' The grid follows the device: it is emptied on OK and keeps both rows on
                   ' Cancel.
                   Assert.Equal(If(ok, 0, 2), page.DataGridView1.Rows.Count)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>Export writes the grid's headers and records to the CSV file the user names.</summary>
    <Fact>
    Public Sub ExportWritesTheRecords()
        ' A fresh GUID in the name keeps runs from sharing a file; Finally deletes it.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "log_" & Guid.NewGuid.ToString("N") & ".CSV")
        Ui(Function()
               Try
                   Dim page As HVR620.Frm_DataAnalysis = Connect("USB", "DataAnalysis")
                   ReadLog(page)
                   Dim msgs As New List(Of String)
                   ' The next save dialog is answered with this path, and the message shown
                   ' afterwards is collected.
                   FileNextDialog(file, msgs)
                   page.Button2.PerformClick()
                   Assert.Equal({HVR620.Common_HVR620.Info(HVR620.ParaSet_HVR620.info_Text.保存历史记录成功)}, msgs)
                   ' The first line is the header row, followed by the records in grid order.
                   Assert.Equal({"序号,事件类型,事件项目,运行时长", "1,2,5,2024-06-01", "2,1,3,2024-05-06"}, IO.File.ReadAllLines(file))
               Finally
                   Leave()
                   ' File.Delete does not throw when the file was never written, so a failed
                   ' export still cleans up.
                   IO.File.Delete(file)
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>Set writes the run time to its registers; the page shows it again.</summary>
    <Fact>
    Public Sub RunTimeIsWrittenAndShown()
        ' The run time fills three registers from 110. For example, "4321:7:0" splits into 4321, 7
        ' and 0, which are compared with registers 110, 111 and 112.
        Const reg As Integer = 110, shown As String = "4321:7:0", label As String = "_Run_Label_0"
        Ui(Function()
               Try
                   Dim page As Form = Connect("USB", "TimeAdjust")
                   Find(Of NumericUpDown)(page, "NumericUpDown5").Value = 4321
                   Find(Of NumericUpDown)(page, "NumericUpDown6").Value = 7
                   Find(Of Button)(page, "RuntimeSet_Command").PerformClick()
                   Dim t0 As Date = Now
                   ' The predicate sleeps and pumps messages so the label can update. It stops on
                   ' the shown text or after 5 s, so a missing update fails at the assertion
                   ' instead of hanging.
                   Cycle(Contr(), Function()
                                      Threading.Thread.Sleep(20)
                                      Application.DoEvents()
                                      Return Find(Of Label)(page, label).Text = shown OrElse Now > t0.AddSeconds(5)
                                  End Function)
                   Assert.Equal(shown, Find(Of Label)(page, label).Text)
                   Assert.Equal(shown.Split(":"c).Select(Function(s) CUShort(s)).ToArray(), Dev.Registers.Skip(reg).Take(shown.Split(":"c).Length).ToArray())
                   ' WriteJZData back at 0 shows the write command has ended.
                   Assert.Equal(0, Common.ComCmd.WriteJZData)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>Over the cloud a Set writes at once, reads the registers back and says so.</summary>
    <Fact>
    Public Sub StartsOverTheCloudAreWrittenAtOnce()
        Ui(Function()
               Try
                   ' The cloud link is pointed at the relay on RelayPort before Connect("Cloud")
                   ' uses it.
                   HVR.Common.ReadCloudLink("CloudStartiGMP6:?url=" & Uri.EscapeDataString("http://127.0.0.1:" & RelayPort & "/") & "&id=YM620&guid=s1&name=HVR620")
                   Dim page As Form = Connect("Cloud", "TimeAdjust")
                   Find(Of NumericUpDown)(page, "NumericUpDown1").Value = 99
                   Dim msgs As New List(Of String)
                   OkNextMessage(msgs)
                   ' No Cycle follows this click: the write, the read-back and the message all
                   ' happen inside it.
                   Find(Of Button)(page, "RunNumSet_Command").PerformClick()
                   Assert.Equal({HVR620.Common_HVR620.Info(HVR620.ParaSet_HVR620.info_Text.写数据成功)}, msgs)
                   Assert.Equal(99US, Dev.Registers(113))
                   ' RealTimeData holds the value read back from register 113.
                   Assert.Equal(99US, HVR620.Define_HVR620.RealTimeData(113))
                   Assert.Equal(0, Common.ComCmd.WriteJZData)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Read shows the Module page's items from the device; Write sends the changed ones alone
    ''' (J1939-75 off, alarm data interval 3.5 s).
    ''' </summary>
    <Fact>
    Public Sub ModulePageItemsOnTheDevice()
        Ui(Function()
               Try
                   Dim page As Form = Connect("USB", "Module")
                   ' RConfig is raised directly, as FrmMain's Read would raise it, and Cycle then
                   ' carries the read out.
                   Common.ComCmd.RConfig = True
                   Assert.Equal({HVR.Common.Info(HVR.ParaSet.info_Text.读取配置完成)}, Cycle(Contr(), Function() Not Common.ComCmd.RConfig))
                   Assert.Equal(1L, Find(Of UserControl.EditConfig_)(page, "EditConfig_1").CValue)
                   Assert.Equal("1234", Find(Of TextBox)(page, "TextBox1").Text)
                   Assert.Equal(20L, Find(Of UserControl.EditConfig_)(page, "EditConfig_2").CValue)
                   Assert.True(Find(Of CheckBox)(page, "CheckBox2").Checked)

                   Dim before As UShort() = CType(Dev.Registers.Clone(), UShort())
                   Find(Of CheckBox)(page, "CheckBox2").Checked = False
                   Find(Of UserControl.EditConfig_)(page, "EditConfig_2").CValue = 35
                   Common.ComCmd.WConfig = True
                   Assert.Equal(HVR.Common.Info(HVR.ParaSet.info_Text.模块配置写入完成), Cycle(Contr(), Function() Not Common.ComCmd.WConfig).Last())
                   ' Exactly two registers change: 0x1803 becomes 0 from CheckBox2, and 0x1804
                   ' becomes 35 from EditConfig_2.
                   Assert.Equal({&H1803, &H1804}, Changed(before))
                   Assert.Equal({0US, 35US}, Dev.Registers.Skip(&H1803).Take(2).ToArray())
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Without a Read Log the grid has no rows, so Export answers with one message; OkNextMessage
    ''' clicks it and keeps its text.
    ''' </summary>
    <Fact>
    Public Sub ExportWithNoRecordsSaysSo()
        Ui(Function()
               Try
                   Dim page As HVR620.Frm_DataAnalysis = Connect("USB", "DataAnalysis")
                   Dim msgs As New List(Of String)
                   OkNextMessage(msgs)
                   page.Button2.PerformClick()
                   Assert.Equal({HVR620.Common_HVR620.Info(HVR620.ParaSet_HVR620.info_Text.没有要保存的内容)}, msgs)
               Finally
                   Leave()
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' With the device silent, a log read, a record's detail and a clear end with their command
    ''' cleared, the grid as it was and no detail window; the page knows the link failed.
    ''' </summary>
    <Theory>
    <InlineData("read")>
    <InlineData("detail")>
    <InlineData("clear")>
    Public Sub SilentDeviceEndsTheCommand(ByVal job As String)
        ' The outer Try restarts Dev even when Ui throws, so a silent device is not left behind
        ' for later tests.
        Try
            Ui(Function()
                   Try
                       Dim page As HVR620.Frm_DataAnalysis = Connect("USB", "DataAnalysis")
                       ' The detail and clear jobs need rows first. The read job starts with an
                       ' empty grid, which must stay empty.
                       If job <> "read" Then ReadLog(page)
                       Dim shown As String() = Rows(page)
                       ' Dev is stopped only after the log has been read, so only the job under
                       ' test meets the silent device.
                       Dev.Stop()
                       Dim dialogs As Integer = 0
                       Select Case job
                           Case "read" : page.Button1.PerformClick()
                           ' Cell (4, 0) is the Data cell of the newest record.
                           Case "detail" : GetType(HVR620.Frm_DataAnalysis).GetMethod("DataGridView1_CellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, {page.DataGridView1, New DataGridViewCellEventArgs(4, 0)})
                           ' The flag is raised directly, so no confirmation is asked here.
                           Case "clear" : Common.ComCmd.ClrMoreEventLog = True
                       End Select
                       ' Cycle waits until all three command flags are clear. Any form it meets
                       ' increments dialogs, which must stay 0.
                       Assert.Empty(Cycle(Contr(), Function() Not (Common.ComCmd.ReadMoreEventLog_Big Or Common.ComCmd.ReadMoreEventLog_Small Or Common.ComCmd.ClrMoreEventLog), Sub(f) dialogs += 1))
                       Assert.Equal(0, dialogs)
                       Assert.Equal(shown, Rows(page))
                       Assert.True(page.Button1.Enabled)
                       ' A failed job still hides the progress bar, and ComData_Err records that
                       ' the link failed.
                       Assert.False(Common.ProgressBar.Visible)
                       Assert.True(Common.ComData_Err)
                   Finally
                       Leave()
                   End Try
                   Return 0
               End Function)
        Finally
            Dev.Start()
        End Try
    End Sub
End Class
