Imports NorleNix

''' <summary>
''' The HVR620 regulator: its page tree, its pages (HVR620.dll) in the MDI area, the reading and
''' writing of its parameter blocks (Define_HVR620) and the register I/O of its own work
''' (WorkMain_HVR620: monitor registers, run time, event log) on the open link.
''' </summary>
Public Class HVR620
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String)
        ContrConfigName = _Name
        ContrMonitorName = _Name
        ' Each new instance runs SetInitvalue again; HVR610 calls the same routine.
        Global.HVR620.Initvalue_HVR620.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' The three child keys, Module, TimeAdjust and DataAnalysis, must match the cases in
        ' TreeViewEvents; only their texts vary by language.
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("TimeAdjust", "日期/时间及累计数据")
                    .Add("DataAnalysis", "数据分析")
                End With
            Case _Language.Traditional
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("TimeAdjust", "日期/時間及累計數據")
                    .Add("DataAnalysis", "數據分析")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                    .Add("DataAnalysis", "Data Analysis")
                End With
        End Select
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>The open page is closed before the node's page is created; "Config" opens the first.</summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If Not fr Is Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Global.HVR620.Frm_Module()
            Case "TimeAdjust"
                fr = New Global.HVR620.Frm_TimeAdjust()
            Case "DataAnalysis"
                fr = New Global.HVR620.Frm_DataAnalysis()
        End Select
        WorkMain_HVR.ShowPage(e.Node.Text)
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        ' The same seven block numbers as HVR410, 1000 to 1900 without 1300, 1600 and 1700, but
        ' taken from Define_HVR620.
        WorkMain_HVR.Main_BigCycle({Global.HVR620.Define_HVR620.BigConfig_1000, Global.HVR620.Define_HVR620.BigConfig_1100,
                                    Global.HVR620.Define_HVR620.BigConfig_1200, Global.HVR620.Define_HVR620.BigConfig_1400,
                                    Global.HVR620.Define_HVR620.BigConfig_1500, Global.HVR620.Define_HVR620.BigConfig_1800,
                                    Global.HVR620.Define_HVR620.BigConfig_1900}, Sub(v) Global.HVR620.Define_HVR620.ReadValueFlag = v)
        ' This model's own work runs on every cycle, after the base cycle and after the shared
        ' block cycle.
        Global.HVR620.WorkMain_HVR620.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Reads holding registers with function code 3. When ReadWriteData fails the result is
    ''' Nothing, so callers must check for Nothing before they index it.
    ''' </summary>
    Public Overrides Function ReadRegisters(ByVal StartAddr As UShort, ByVal Count As UShort) As UShort()
        If Not Global.HVR.Common.ReadWriteData(ModAddr, 3, StartAddr, Count) Then Return Nothing
        ' Take returns the first Count values of InData; for example Count 4 gives InData(0) to
        ' InData(3). If InData holds fewer values, Take returns a shorter array instead of
        ' throwing.
        Return InData.Take(Count).ToArray()
    End Function

    ''' <summary>
    ''' Writes one register with function code 6. The Boolean from ReadWriteData is returned as it
    ''' stands, and no value is read back here.
    ''' </summary>
    Public Overrides Function WriteRegister(ByVal Addr As UShort, ByVal Value As UShort) As Boolean
        Return Global.HVR.Common.ReadWriteData(ModAddr, 6, Addr, Value)
    End Function
End Class
