Imports NorleNix

''' <summary>
''' The work of the regulator controllers (HVR410, HVR610, HVR620): the MDI area their pages open in, and
''' the reading and writing of a model's parameter blocks through ReadWriteData on the open link.
''' </summary>
Module WorkMain_HVR
    Public Frm_MDI_HVR As New Frm_MDI_Template

    ''' <summary>
    ''' Carries out a pending read (ComCmd.RConfig) or write (ComCmd.WConfig) of the blocks. After a
    ''' read the open page shows the blocks, before a write it puts its values into them (the
    ''' model's ReadValueFlag, set through ReadValueFlag, and a toggle of fr.Enabled). A write first
    ''' reads what the device holds and sends only the items that differ; CancelFlag stops it.
    ''' </summary>
    Public Sub Main_BigCycle(ByVal Blocks() As HGM6100N.BigConfig, ByVal ReadValueFlag As Action(Of Boolean))
        Dim PageValue = Sub(Read As Boolean)
                            ReadValueFlag(Read)
                            If NorleNix.Common.fr IsNot Nothing Then
                                NorleNix.Common.fr.Enabled = False
                                NorleNix.Common.fr.Enabled = True
                            End If
                            ReadValueFlag(False)
                        End Sub
        Dim n As Integer = Blocks.Length
        If NorleNix.Common.ComCmd.RConfig Then
            NorleNix.Common.ProgressBar.Visible = True
            For i As Integer = 0 To n - 1
                NorleNix.Common.ProgressBar.Value = i * 100 \ n
                If Not ReadConfig(Blocks(i), False) Then
                    EndCommand()
                    MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
            Next
            EndCommand()
            PageValue(True)
            MsgBox(Info(ParaSet.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        ElseIf NorleNix.Common.ComCmd.WConfig Then
            PageValue(False)
            NorleNix.Common.ProgressBar.Visible = True
            For i As Integer = 0 To n - 1
                NorleNix.Common.ProgressBar.Value = i * 20 \ n
                If Not ReadConfig(Blocks(i), True) Then
                    EndCommand()
                    MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
            Next
            NorleNix.Common.BtnCancel.Visible = True
            For i As Integer = 0 To n - 1
                If Not WriteConfig(Blocks(i), 20 + i * 80 \ n, 80 \ n) Then
                    EndCommand()
                    MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
            Next
            EndCommand()
            NorleNix.Common.CancelFlag = False
            MsgBox(Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End If
    End Sub

    Private Sub EndCommand()
        NorleNix.Common.ComCmd.RConfig = False
        NorleNix.Common.ComCmd.WConfig = False
        NorleNix.Common.ProgressBar.Visible = False
        NorleNix.Common.ProgressBar.Value = 0
        NorleNix.Common.BtnCancel.Visible = False
    End Sub

    ''' <summary>
    ''' Reads the block from the device (ReadWriteData joins a block longer than a frame) into
    ''' ModValue, and into IndataValue as well unless OnlyModValue.
    ''' </summary>
    Public Function ReadConfig(ByVal Big As HGM6100N.BigConfig, ByVal OnlyModValue As Boolean) As Boolean
        If Not ReadWriteData(ModAddr, 3, Big.Addr, Big.ConfigList.Count) Then Return False
        For i As Integer = 0 To Big.ConfigList.Count - 1
            Big.ConfigList(i).ModValue = InData(i)
            If Not OnlyModValue Then Big.ConfigList(i).IndataValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes each item whose IndataValue differs from ModValue (function 6), moving the progress
    ''' bar from BarValue over AvgBar; False when a write fails or CancelFlag is set.
    ''' </summary>
    Public Function WriteConfig(ByVal Big As HGM6100N.BigConfig, ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        Dim count As Integer = Big.ConfigList.Count
        For i As Integer = 0 To count - 1
            Dim item As HGM6100N.Config = Big.ConfigList(i)
            If item.IndataValue <> item.ModValue Then
                If NorleNix.Common.CancelFlag Then Return False
                If Not ReadWriteData(ModAddr, 6, item.Address, item.IndataValue) Then Return False
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + i * AvgBar \ count
        Next
        Return True
    End Function

    ''' <summary>Shows the page just created in fr, maximized in the MDI area, titled with its node.</summary>
    Public Sub ShowPage(ByVal Title As String)
        If NorleNix.Common.fr Is Nothing Then Exit Sub
        NorleNix.Common.fr.Text = Title
        NorleNix.Common.fr.AutoScroll = True
        NorleNix.Common.fr.MdiParent = Frm_MDI_HVR
        NorleNix.Common.fr.ControlBox = False
        NorleNix.Common.fr.WindowState = FormWindowState.Maximized
        NorleNix.Common.fr.Show()
    End Sub
End Module
