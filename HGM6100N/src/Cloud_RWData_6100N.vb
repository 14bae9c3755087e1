' Reads and writes controller configuration and live data through a remote link, driving a shared
' progress bar, cancel button and loading picture as it goes. Cloud_ReadData and Cloud_WriteData
' pass each configuration block in turn through the three wrapper functions; the fourth block is
' handled only when CurrentDiffName is "HGM6100CAN". Any failure stops the sequence, resets the UI
' and calls UnLock_Cloud. The module password is read at most once per session, because
' ifReadPassword stays True once set. Write_JZData writes buffered values one register at a time
' and then refreshes the live data.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP
Imports HGM6100N.Common_6100N
Imports HGM6100N.Define_6100N
Imports HGM6100N.ParaSet_6100N

Module Cloud_RWData_6100N

    ''' <summary>
    ''' Cleared on every exit from Cloud_ReadMonitorData by its Finally block; nothing in this
    ''' module sets it to True.
    ''' </summary>
    Public Cloud_ReadMonitorData_Flag As Boolean

    ''' <summary>
    ''' Loading picture; every path through Cloud_ReadMonitorData and Write_JZData hides it again
    ''' when it ends.
    ''' </summary>
    Public Cloud_Load_Pic As PictureBox

    ''' <summary>
    ''' Shared by Cloud_WriteData and Write_JZData. It becomes True after any password result other
    ''' than lost_conn or Cancel, and nothing here resets it.
    ''' </summary>
    Private ifReadPassword As Boolean = False

    '仅从模块中读出数据，不计算。
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean

        ' The bar moves to the caller's value before the read, so a failed block leaves it showing
        ' how far the sequence got.
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            Call WorkMain_6100N.RestoreInitPassword()
            Call UnLock_Cloud()
            MsgBox(Info(info_Text.读取数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    '仅从模块中读出数据，不计算。
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean

        ProgressBar.Value = _barValue

        ' On failure this clears ComCmd.WConfig rather than RConfig, because only the write
        ' sequence in Cloud_WriteData calls it.
        If _BigConfig.ReadModValue() = False Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Call UnLock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    '写配置时，把数据写入模块
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean

        ' Both progress values go straight to WriteConfig. On failure, CancelFlag and the cancel
        ' button are also reset, since they are shown only while writing.
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then
            CancelFlag = False
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            Call UnLock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Sub Cloud_ReadData()

        Dim msgStr As String

        ' Blocks are read in a fixed order with the bar at 40, 60, 70 and 80. The first failure
        ' exits, and ReadConfig_Cloud has already cleaned up the UI.
        If Not ReadConfig_Cloud(BigConfig_1000, 40) Then
            Exit Sub
        End If

        ' The password is restored only after the first block has been read. If that first read
        ' fails, ReadConfig_Cloud restores it instead.
        Call WorkMain_6100N.RestoreInitPassword()

        If Not ReadConfig_Cloud(BigConfig_1106, 60) Then
            Exit Sub
        End If

        If Not ReadConfig_Cloud(BigConfig_2000, 70) Then
            Exit Sub
        End If


        If CurrentDiffName = "HGM6100CAN" Then
            If Not ReadConfig_Cloud(BigConfig_3000, 80) Then
                Exit Sub
            End If
        End If

        Call UnLock_Cloud()

        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0
        ComCmd.RConfig = False
        ' fr.Enabled is switched off and on while ReadValueFlag is True. The flag is then cleared,
        ' and ReadConfig_OK_Flag tells Cloud_WriteData that module values are already loaded.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ReadConfig_OK_Flag = True

        ' Ticks count 100 ns units, so dividing by 10000 and then by 1000 gives seconds. For
        ' example, 25,000,000 ticks shows as "2.5".
        msgStr = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        msgStr = ""
        MsgBox(Info(info_Text.读取配置完成) & msgStr, MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub

    Public Sub Cloud_WriteData()

        Dim msgStr As String

        ' Only lost_conn and Cancel stop the write. Any other result continues and sets
        ' ifReadPassword, so later writes skip the password read.
        If Not ifReadPassword Then

            Select Case ReadModulePassword()

                Case ReadPWResult.lost_conn                 '连接中断
                    ComCmd.WConfig = False
                    Call UnLock_Cloud()
                    MsgBox(Info(info_Text.写入数据失败) & "-" & Mod_HTTP.Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                Case ReadPWResult.Cancel    '用户取消
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub
            End Select
        End If

        ifReadPassword = True

        ProgressBar.Value = 8

        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        ' If no full read has happened, the current module values are fetched first (bar at 10 to
        ' 30) so that the write has a baseline. The flag then stops this from repeating.
        If Not ReadConfig_OK_Flag Then

            If Not ReadModConfig_Cloud(BigConfig_1000, 10) Then
                Exit Sub
            End If

            If Not ReadModConfig_Cloud(BigConfig_1106, 15) Then
                Exit Sub
            End If

            If Not ReadModConfig_Cloud(BigConfig_2000, 20) Then
                Exit Sub
            End If

            If CurrentDiffName = "HGM6100CAN" Then
                If Not ReadModConfig_Cloud(BigConfig_3000, 30) Then
                    Exit Sub
                End If
            End If

            ReadConfig_OK_Flag = True
        End If

        BtnCancel.Visible = True

        ' Each block is written in the same order it is read. The first failure stops the
        ' sequence, leaving any earlier blocks already written.
        If Not WriteConfig_Cloud(BigConfig_1000, 30, 10) Then
            Exit Sub
        End If

        If Not WriteConfig_Cloud(BigConfig_1106, 40, 20) Then
            Exit Sub
        End If

        If Not WriteConfig_Cloud(BigConfig_2000, 60, 20) Then
            Exit Sub
        End If

        If CurrentDiffName = "HGM6100CAN" Then
            If Not WriteConfig_Cloud(BigConfig_3000, 80, 20) Then
                Exit Sub
            End If
        End If


        ' The per-block IndataValue_to_ModValue calls that follow run only after every write has
        ' succeeded, because each failed write exits early.
        CancelFlag = False
        ComCmd.WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False


        '----全部写完成
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1106.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()


        If CurrentDiffName = "HGM6100CAN" Then
            BigConfig_3000.IndataValue_to_ModValue()
        End If


        msgStr = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        msgStr = ""


        MsgBox(Info(info_Text.模块配置写入完成) & msgStr, MsgBoxStyle.Information, Info(info_Text.提示))
        UnLock_Cloud()

    End Sub
    ''' <summary>
    ''' ifMsgOK = False lets Write_JZData reuse this method as a silent refresh after writing.
    ''' </summary>
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Dim i As Integer
        Try


            ' Asks for 85 values starting at 0. On failure the method always exits, but the path
            ' taken depends on the error text.
            If Not ReadWriteData(ModAddr, 3, 0, 85, 0) Then
                ' When the error is the "locked by another machine" case, UnLock_Cloud is called
                ' only if the user confirms, and no failure message is shown.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                        Call UnLock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Call UnLock_Cloud()
                    MsgBox(Info(info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                Exit Sub
            End If



            ' Indices 0 to 84 match the 85 values requested above.
            For i = 0 To 84
                RealTimeData(i) = InData(i)
            Next

            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(info_Text.读数据成功), MsgBoxStyle.Information, Info(info_Text.提示))
            End If

            Call UnLock_Cloud()

        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ' Runs after success, failure, early Exit Sub or an exception, so the flag and picture
            ' are always reset.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False

        End Try

    End Sub

    Public Sub Write_JZData()
        Dim i As Integer

        Try

            ' An empty controller name means no configuration has been read yet.
            If Cloud_ContrName = "" Then
                MsgBox(Info(info_Text.请先读一次配置), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Only these two exact model strings are accepted.
            If (Cloud_ContrName <> "HGM6110N/NC/CAN") And _
               (Cloud_ContrName <> "HGM6120N/NC/CAN") Then
                MsgBox(Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            Cloud_Load_Pic.Visible = True

            If Not ifReadPassword Then

                Select Case ReadModulePassword()

                    Case ReadPWResult.lost_conn                 '连接中断
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                                Call UnLock_Cloud()
                            End If
                        Else
                            Call UnLock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                        End If


                        Exit Sub
                    Case ReadPWResult.Cancel    '用户取消
                        Exit Sub
                End Select
            End If

            ifReadPassword = True


            ' Entries equal to &HFFFF are skipped, so only changed slots are written. Entry i goes
            ' to register ComCmd.WriteJZData + i; for example, with a base of 100, entry 3 is
            ' written at 103.
            For i = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) <> &HFFFF Then

                    If Not ReadWriteData(ModAddr, 6, ComCmd.WriteJZData + i, JZDataBuf(i), 0) Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(info_Text.提示)) = MsgBoxResult.Ok Then
                                Call UnLock_Cloud()
                            End If
                        Else
                            Call UnLock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        ' The base offset is cleared on failure here and again in Finally, so
                        ' callers must set ComCmd.WriteJZData before every call.
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                End If
            Next


            ' Re-reads the live data without its own success message; that call also runs
            ' UnLock_Cloud before the one below.
            Call Cloud_ReadMonitorData(False)
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information, Info(info_Text.提示))

            Call UnLock_Cloud()

        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False

        End Try
    End Sub

End Module
