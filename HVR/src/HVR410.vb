Imports NorleNix

''' <summary>
''' The HVR410 regulator: its page tree, its pages (HVR410.dll) in the MDI area, and the reading and
''' writing of its parameter blocks (Define_HVR410) on the open link.
''' </summary>
Public Class HVR410
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String)
        ContrConfigName = _Name
        ContrMonitorName = _Name
        Global.HVR410.Initvalue_HVR410.SetInitvalue()
    End Sub

    ''' <summary>
    ''' The tree is cleared first, so a second call rebuilds it instead of adding nodes again. The
    ''' node keys Config, Module and PIDOption are the same in every language and only the text
    ''' changes; TreeViewEvents selects on these keys, so a renamed key must be renamed there too.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("PIDOption", "PID选项")
                End With
            Case _Language.Traditional
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("PIDOption", "PID選項")
                End With
            ' Any language other than the two Chinese ones gets the English texts.
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("PIDOption", "PID Options")
                End With
        End Select
        TV.ExpandAll()
        ' Node 0 is Config, which TreeViewEvents maps to the same page as Module.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>The open page is closed before the node's page is created; "Config" opens the first.</summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If Not fr Is Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Global.HVR410.Frm_Module()
            Case "PIDOption"
                fr = New Global.HVR410.Frm_PIDOption()
        End Select
        ' ShowPage runs last, after the Select has created the node's page, and is given the
        ' language-dependent node text rather than the key.
        WorkMain_HVR.ShowPage(e.Node.Text)
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        ' The base cycle runs first. Seven blocks, 1000 to 1900, are passed in this order; 1300,
        ' 1600 and 1700 are not among them. Main_BigCycle gets the flag setter as a lambda, so
        ' each call it makes with a value writes Define_HVR410.ReadValueFlag.
        WorkMain_HVR.Main_BigCycle({Global.HVR410.Define_HVR410.BigConfig_1000, Global.HVR410.Define_HVR410.BigConfig_1100,
                                    Global.HVR410.Define_HVR410.BigConfig_1200, Global.HVR410.Define_HVR410.BigConfig_1400,
                                    Global.HVR410.Define_HVR410.BigConfig_1500, Global.HVR410.Define_HVR410.BigConfig_1800,
                                    Global.HVR410.Define_HVR410.BigConfig_1900}, Sub(v) Global.HVR410.Define_HVR410.ReadValueFlag = v)
    End Sub
End Class
