Imports NorleNix

''' <summary>
''' Over the cloud (ComStyle 4) the cycle does not poll: the Date/Time page reads the monitor
''' registers and writes the run time itself, through the controller's register I/O. Each helper
''' shows its own message and releases the cloud lock.
''' </summary>
Module Cloud_RWData_HVR620
    Public Cloud_ReadMonitorData_Flag As Boolean

    ''' <summary>The page's loading picture, shown while a request is under way.</summary>
    Public Cloud_Load_Pic As PictureBox

    ''' <summary>Reads the monitor registers into RealTimeData; ifMsgOK shows the success message.</summary>
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Try
            Dim Data() As UShort = Common.Current.ReadRegisters(0, RealTimeData.Length)
            If Data Is Nothing Then
                MsgBox(Info(info_Text.读取数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Data.CopyTo(RealTimeData, 0)
            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(info_Text.读数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
            End If
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
            Mod_HTTP.Unlock_Cloud()
        End Try
    End Sub

    ''' <summary>Writes JZDataBuf(i) to register (WriteJZData's low word) + i, then shows the registers again.</summary>
    Public Sub Write_JZData()
        Try
            Cloud_Load_Pic.Visible = True
            If Not WorkMain_HVR620.WriteJZDataBuf() Then
                MsgBox(Info(info_Text.写入数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Cloud_ReadMonitorData(False)
            MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
            Mod_HTTP.Unlock_Cloud()
        End Try
    End Sub
End Module
