Imports NorleNix

''' <summary>
''' The HVR610 regulator: its Power Factor page (HVR610.dll) in the MDI area, over the blocks 1000
''' and 1400 that Define_HVR620 holds, read and written on the open link.
''' </summary>
Public Class HVR610
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String)
        ContrConfigName = _Name
        ContrMonitorName = _Name
        ' HVR610 has no definitions of its own here; it sets up the HVR620 initial values and
        ' works on Define_HVR620 blocks.
        Global.HVR620.Initvalue_HVR620.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                ' The tree holds one child, PF, under Config.
                TV.Nodes("Config").Nodes.Add("PF", "功率因数")
            Case _Language.Traditional
                TV.Nodes.Add("Config", "模塊配置")
                TV.Nodes("Config").Nodes.Add("PF", "功率因數")
            Case Else
                TV.Nodes.Add("Config", "Module")
                TV.Nodes("Config").Nodes.Add("PF", "Power Factor")
        End Select
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If Not fr Is Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            ' Config and PF both open Frm_PF, the only page of this model.
            Case "Config", "PF"
                fr = New Global.HVR610.Frm_PF()
        End Select
        WorkMain_HVR.ShowPage(e.Node.Text)
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        ' Only blocks 1000 and 1400 are cycled, and the lambda writes Define_HVR620.ReadValueFlag,
        ' the same flag the HVR620 class sets.
        WorkMain_HVR.Main_BigCycle({Global.HVR620.Define_HVR620.BigConfig_1000, Global.HVR620.Define_HVR620.BigConfig_1400}, Sub(v) Global.HVR620.Define_HVR620.ReadValueFlag = v)
    End Sub
End Class
