' Drives the HGM6100N controller family in the configuration tool. It builds the localized
' navigation tree and opens one maximized MDI child page per tree node. It also moves the four big
' parameter blocks (1000, 1106, 2000, 3000) between memory and XML .hgm files, and converts
' fixed-width firmware text into those blocks. The open page held in fr is shared state: saving,
' loading and converting each set Define_6100N.ReadValueFlag and then toggle fr.Enabled, so the
' page and the parameter lists agree before a write or after a read. SaveFile therefore needs a
' page to be open, and Main_Cycle chains the base cycle with this family's own cycle.
Option Strict Off
Imports System.IO
Imports System.Xml
Imports NorleNix

Public Class HGM6100N
    Inherits Common

    ''' <summary>
    ''' ContrMonitorName is always set; ContrConfigName only when ifSetContrName is True. Default
    ''' labels are applied before the sensor curve points are set up. CurrentDiffName is this
    ''' family's name, which chooses the form of the event log.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        CurrentDiffName = "HGM6100N"
        Initvalue_6100N.SetInitvalue()
        ' Only communication style 4 clears the HTTP module's read-config flag; other styles leave
        ' it unchanged.
        If ComStyle = 4 Then
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
        Mod_SersorPoint.Initial_CurvePoint()
    End Sub


    ''' <summary>
    ''' Rebuilds the tree from scratch in one of three label sets: Simplified Chinese, Traditional
    ''' Chinese, or English for any other language. Node keys are identical in all three, and
    ''' TreeViewEvents picks pages by key, so a new page needs the same key added in every branch
    ''' plus a case there.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    ' The Mains page appears only for the exact configuration name
                    ' HGM6120N/NC/CAN; any other name, even one differing only in case, omits it.
                    If ContrConfigName = "HGM6120N/NC/CAN" Then
                        .Add("Mains", "市电")
                    End If
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    .Add("UserPage", "自定义主题")
                End With

                ' The sensor children are looked up under the Sensor key, so this block must come
                ' after the one that adds Sensor, or the lookup finds nothing and the access
                ' fails.
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                End With

                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                    .Add("DataAdjust", "校准")
                End With

            Case _Language.Traditional
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If ContrConfigName = "HGM6120N/NC/CAN" Then
                        .Add("Mains", "市電")
                    End If
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                    .Add("UserPage", "自定義主題")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                End With

                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                    .Add("DataAdjust", "校準")

                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    If ContrConfigName = "HGM6120N/NC/CAN" Then
                        .Add("Mains", "Mains")
                    End If
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")
                    .Add("UserPage", "Custom Theme")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")

                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                    .Add("DataAdjust", "Calibration")

                End With
        End Select

        TV.ExpandAll()
        ' Starts on the Config root, which TreeViewEvents maps to the same page as Module.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Closes the page already open in fr, then builds a new page for the node's key. Group nodes
    ''' share their first child's page: Config opens the module page, Sensor the temperature curve,
    ''' Monitor the generator status, and Adjust the date/time page. Every key LoadTree adds has a
    ''' case here.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If Not fr Is Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module" '发电机配置
                fr = New Frm_Module()
            Case "Mains"
                fr = New Frm_Mains()
            Case "Gens"
                fr = New Frm_Gens()

            Case "Timer"
                fr = New Frm_Timer()
            Case "Engine"
                fr = New Frm_Engine()
            Case "Load"
                fr = New Frm_Loads()
            Case "Switch"
                fr = New Frm_Switch()
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor()
            Case "PressureSensor"
                fr = New Frm_PressureSensor()
            Case "LevelSensor"
                fr = New Frm_LevelSensor()
            Case "Input"
                fr = New Frm_Input()
            Case "Output"
                fr = New Frm_Output()
            Case "Scheduled Run"
                fr = New Frm_Start()
            Case "Scheduled Not Run"
                fr = New Frm_Stop()
            Case "Maintenance"
                fr = New Frm_Maintenance()


            Case "Monitor", "GenStatus" '模块监控
                fr = New Frm_GenStatus()
            Case "Electricity Display"
                fr = New Frm_Electric()
            Case "EventLog"
                fr = New Frm_Event()

            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust()
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent()
            Case "UserPage"
                fr = New Frm_UserPage_HGM6100N()

        End Select

        If fr Is Nothing Then
        Else
            ' Each page is titled with the node text, sized to its content, and shown maximized as
            ' an MDI child of Frm_MDI without a control box.
            fr.Text = e.Node.Text
            fr.AutoScroll = True
            fr.AutoSize = True
            fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
            fr.MdiParent = Frm_MDI
            fr.ControlBox = False
            fr.WindowState = FormWindowState.Maximized
            fr.Show()
        End If
    End Sub

    ''' <summary>
    ''' Writes a Controller root holding an Info header (program version, configuration name, and
    ''' the password-write flag as 1 or 0) and a Config element. Config holds one child per block,
    ''' named by the block's Name. Parameters are written in list order; LoadFile reads them back by
    ''' position, not by the N-names. Returns False without writing for a wrong name, and exceptions
    ''' from the writer are not caught here.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim ConfigTotalNum As Integer = 0
        Dim Ifsucc As Boolean = False
        ' Needs at least five characters and a last four of .hgm in any case: "a.HGM" passes,
        ' while ".hgm" (four characters) and "cfg.xml" return False.
        If Len(FileName) < 5 OrElse LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return (Ifsucc)

        '禁用主窗口控件，保证Parameter的正确
        Define_6100N.ReadValueFlag = False
        ' With ReadValueFlag False, toggling Enabled on the open page is the step that settles the
        ' parameters before writing. Because no Try surrounds this line, fr must not be Nothing
        ' here.
        fr.Enabled = False
        fr.Enabled = True

        Dim ConverSet As New XmlWriterSettings
        ConverSet.Indent = True
        Using writer As XmlWriter = XmlWriter.Create(FileName, ConverSet)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", IIf(Define_6100N.IFWriteContrPassword = True, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            '***********************************************
            writer.WriteStartElement(Define_6100N.BigConfig_1000.Name)
            ' The counter restarts for each block, so every block's children begin at N0001; the
            ' 0000 format pads the number, so the 12th item becomes N0012.
            ConfigTotalNum = 0
            For Each TempPara As Config In Define_6100N.BigConfig_1000.ConfigList
                ConfigTotalNum += 1
                writer.WriteStartElement("N" + Format(ConfigTotalNum, "0000"))
                writer.WriteAttributeString("Value", CStr(TempPara.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            '***********************************************
            writer.WriteStartElement(Define_6100N.BigConfig_1106.Name)
            ConfigTotalNum = 0
            For Each TempPara As Config In Define_6100N.BigConfig_1106.ConfigList
                ConfigTotalNum += 1
                writer.WriteStartElement("N" + Format(ConfigTotalNum, "0000"))
                writer.WriteAttributeString("Value", CStr(TempPara.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            '***********************************************
            writer.WriteStartElement(Define_6100N.BigConfig_2000.Name)
            ConfigTotalNum = 0
            For Each TempPara As Config In Define_6100N.BigConfig_2000.ConfigList
                ConfigTotalNum += 1
                writer.WriteStartElement("N" + Format(ConfigTotalNum, "0000"))
                writer.WriteAttributeString("Value", CStr(TempPara.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            '***********************************************
            writer.WriteStartElement(Define_6100N.BigConfig_3000.Name)
            ConfigTotalNum = 0
            For Each TempPara As Config In Define_6100N.BigConfig_3000.ConfigList
                ConfigTotalNum += 1
                writer.WriteStartElement("N" + Format(ConfigTotalNum, "0000"))
                writer.WriteAttributeString("Value", CStr(TempPara.IndataValue))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' Closes Config, then Controller; Ifsucc turns True only after both are closed and
            ' flushed.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
            Ifsucc = True
        End Using
        Return (Ifsucc)
    End Function

    ''' <summary>
    ''' Reads an .hgm file back into the password-write flag and the four blocks. Any failure is
    ''' caught and reported as False: a missing file, bad XML, no IFWriteContrPassword node, a child
    ''' without a Value attribute, or fr being Nothing. Blocks loaded before the failure keep their
    ''' new values, and the extension is not checked here.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        Dim XmlNode As XmlNode
        Try
            xmlDoc.Load(FileName)
            ' Val gives 0 for non-numeric text, so anything other than a numeric 1 clears the
            ' flag.
            XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword") : Define_6100N.IFWriteContrPassword = IIf(Val(XmlNode.InnerText) = 1, True, False)
            ' Each block is found by its own Name anywhere in the document, so element order in
            ' the file does not matter.
            LoadBigConfig(Define_6100N.BigConfig_1000, xmlDoc)
            LoadBigConfig(Define_6100N.BigConfig_1106, xmlDoc)
            LoadBigConfig(Define_6100N.BigConfig_2000, xmlDoc)
            LoadBigConfig(Define_6100N.BigConfig_3000, xmlDoc)

            ' This is the reverse of SaveFile: ReadValueFlag True before the toggle lets the open
            ' page take up the loaded values.
            Define_6100N.ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return (True)
        Catch ex As Exception
            Return (False)
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the children's Value attributes into ConfigList by position, whatever the children
    ''' are named; a missing block element leaves the list untouched. Extra children are ignored,
    ''' and entries with no matching child keep their old values. For example, a list of 3 with 5
    ''' children fills indexes 0 to 2 and then stops.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim ConfigTotalNum As Integer = 0
        Dim LoadNode As XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        If LoadNode Is Nothing Then Exit Sub
        For Each TempNode As XmlNode In LoadNode.ChildNodes
            If ConfigTotalNum > BigCon.ConfigList.Count - 1 Then Exit For
            ' Val turns non-numeric text into 0; a child without a Value attribute throws, and
            ' LoadFile catches it.
            BigCon.ConfigList(ConfigTotalNum).IndataValue = Val(TempNode.Attributes("Value").Value)
            ConfigTotalNum += 1
        Next
    End Sub


    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()

        WorkMain_6100N.Main_BigCycle()

    End Sub

#Region "固件转换"
    ''' <summary>
    ''' Converts a fixed-width firmware string into blocks 1000 and 1106 and saves the result as a
    ''' new .hgm file next to Filename. Each value is a 5-character field counted from character 11.
    ''' Item i of block 1000 starts at i*5+11, so item 1 reads characters 16 to 20. Item i of block
    ''' 1106 starts at (i+106)*5+11, so its item 0 reads characters 541 to 545. Blocks 2000 and 3000
    ''' are not touched and are saved as they stand.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            For i As Integer = 0 To Define_6100N.BigConfig_1000.ConfigList.Count - 1
                Define_6100N.BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
                ' Only item 20 is scaled by ten after reading: a field of 00015 is stored as 150.
                If i = 20 Then
                    Define_6100N.BigConfig_1000.ConfigList(i).IndataValue *= 10
                End If
            Next
            For i As Integer = 0 To Define_6100N.BigConfig_1106.ConfigList.Count - 1
                Define_6100N.BigConfig_1106.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 106) * 5 + 11, 5))
            Next
            ' The open page shows the converted values first, so that SaveFile's toggle of it keeps them.
            Define_6100N.ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ' Drops the last four characters, taken as the extension, so "cfg.bin" gives "cfg". A
            ' name shorter than four characters makes Mid throw, and the method then returns
            ' False.
            Dim FirstFilename As String = Mid(Filename, 1, Filename.Length - 4)
            Dim savenum As Integer = 1

            ' Picks the first free numbered name: if cfg_1.hgm and cfg_2.hgm exist, the output
            ' goes to cfg_3.hgm, so an existing file is not overwritten.
            While File.Exists(FirstFilename & "_" & savenum & ".hgm") = True
                savenum += 1
            End While
            ' The built name ends in .hgm and is at least six characters long, so SaveFile's name
            ' check passes; write errors surface as exceptions caught below.
            If SaveFile(FirstFilename & "_" & savenum & ".hgm") = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
End Class
