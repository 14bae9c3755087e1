' Each call to Main_BigCycle runs one step of a polling state machine for the controller, and the
' position is kept in the shared WorkNum counter. When ComStyle is 4, only the cloud read or write
' runs and the counter is left alone. Otherwise step 2 polls coils and 85 holding registers, sets
' the alarm level and routes to one pending flag in Common.ComCmd. The following call then
' services that flag. A failed exchange sets WorkNum to 0, so the next call clears every pending
' command in step 1.
Imports AxTeeChartLib
Imports NorleNix

Module WorkMain_6100N

    ''' <summary>
    ''' Runs exactly one step per call, selected by WorkNum after the increment below. Step 2 stores
    ''' N and the next call runs case N+1. After a command case, the following calls walk the cases
    ''' up to 9, and each one exits at once when its flag is clear. Step 10 then reaches Case Else
    ''' and polling resumes. Example: RConfig is set, so step 2 stores 4, case 5 reads the config,
    ''' cases 6–9 exit, 10 resets to 1, and the next call polls in case 2.
    ''' </summary>
    Public Sub Main_BigCycle()


        ' Cloud mode bypasses the step counter. Only one request runs, and RConfig is checked
        ' first.
        If Common.ComStyle = 4 Then
            If Common.ComCmd.RConfig = True Then
                Cloud_ReadData()
            ElseIf Common.ComCmd.WConfig = True Then
                Cloud_WriteData()
            End If
        Else

            WorkNum = WorkNum + 1

            ' Checked on every call after the increment, so a positive WriteJZData jumps straight
            ' to case 9, even past the reset step after a failure. &HFFFFFFFF is an Integer -1 in
            ' VB, so it is not positive and reaches case 9 through the routing in case 2 instead.
            If Common.ComCmd.WriteJZData > &H0 Then
                WorkNum = 9
            End If

            Select Case WorkNum
                ' Reached at start or after a failure sets WorkNum to 0. It clears every pending
                ' command and sets RModeConfig, so the next poll routes once through case 3, which
                ' only clears it.
                Case 1
                    Common.ComCmd.RConfig = False
                    Common.ComCmd.WConfig = False
                    Common.ComCmd.RData = &H0
                    Common.ComCmd.RLCDDisPlay = True        'LCD切屏标识
                    Common.ComCmd.RModeConfig = True
                    Common.ComCmd.WriteJZData = &H0
                    Common.ComCmd.RemoteControl = &H0
                    Common.ComCmd.ReadEventLog = False
                    Common.ComCmd.ClrEventLog = False
                    Common.ComCmd.WritePicture = False
                    Common.AlarmType = Common._AlarmType.Null
                    Common.ProgressBar.Visible = False
                    Common.ProgressBar.Value = 0
                    Common.BtnCancel.Visible = False
                    ' ReDim without Preserve replaces the array with 11 zeroed elements, so the
                    ' alarm bits start clear.
                    ReDim RealTimeByteData(10)
                    If Common.Com_Err = False Then
                        Common.Com_Refresh = True
                    End If
                Case 2
                    ' Function 1 reads coils from address 0: 88 on the CAN variant and 80
                    ' otherwise. Any failed exchange sets WorkNum to 0 and returns.
                    If Common.CurrentDiffName = "HGM6100CAN" Then
                        If ReadWriteData(Common.ModAddr, 1, &H0, &H58, &H0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(Common.ModAddr, 1, &H0, &H50, &H0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ' Index 2 is tested first, so Major wins when both bits are set.
                    If SharedFun.BitByteN(RealTimeByteData(0), 2) Then
                        Common.AlarmType = Common._AlarmType.Major
                    ElseIf SharedFun.BitByteN(RealTimeByteData(0), 1) Then
                        Common.AlarmType = Common._AlarmType.Shutdown
                    Else
                        Common.AlarmType = Common._AlarmType.Null
                    End If

                    ' Function 3 reads 85 holding registers from address 0. They are copied to
                    ' RealTimeData(0..84), and later steps read indexes 50 and 79–81 from it.
                    If ReadWriteData(Common.ModAddr, 3, &H0, 85, &H0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    For i = 0 To 84
                        RealTimeData(i) = InData(i)
                    Next
                    ' Exit Select also skips the routing below. WorkNum stays 2, so pending flags
                    ' are reached by walking cases 3 to 9.
                    If Common.ComCmd.ReadMonitorData = False Then
                        Exit Select
                    End If
                    ' The counter climbs from 0 to 6 over six passes, and the seventh pass resets
                    ' it and re-reads both blocks. Starting from zero, the blocks refresh on every
                    ' seventh monitored poll.
                    If ReadModdataCount <= 5 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = &H0
                        If BigConfig_1000.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_2000.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    If Common.ComCmd.ReadJZData = True Then
                        If ReadWriteData(Common.ModAddr, 3, Mod_Enum_6100N.Addr_Adjust_1084, 22, &H0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        For i = 0 To 21
                            JZSJData(i) = InData(i)
                        Next i
                    End If

                    ' Only the first set flag in this order is routed. The stored value is one
                    ' below the target case because the next call increments before selecting.
                    ' With nothing pending, 1 makes the next call poll again.
                    If Common.ComCmd.RModeConfig = True Then
                        WorkNum = 2
                    ElseIf Common.ComCmd.RemoteControl <> &H0 Then
                        WorkNum = 3
                    ElseIf Common.ComCmd.RConfig = True Then
                        WorkNum = 4
                    ElseIf Common.ComCmd.WConfig = True Then
                        WorkNum = 5
                    ElseIf Common.ComCmd.ReadEventLog = True Then
                        WorkNum = 6
                    ElseIf Common.ComCmd.ClrEventLog = True Then
                        WorkNum = 7
                    ElseIf Common.ComCmd.WriteJZData = &HFFFFFFFF Then
                        WorkNum = 8
                    Else : WorkNum = 1
                    End If
                Case 3
                    ' Each command case returns early when its flag is clear, which makes the walk
                    ' through later cases harmless.
                    If Common.ComCmd.RModeConfig = False Then Exit Sub
                    Common.ComCmd.RModeConfig = False
                Case 4
                    If Common.ComCmd.RemoteControl = &H0 Then Exit Sub
                    ' RemoteControl holds the coil address plus one, so zero means no request.
                    ' Function 5 with FF00 hex is the Modbus value for switching a coil on. The
                    ' request is cleared whether or not the write succeeds.
                    If ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &HFF00, &H0) = False Then
                        WorkNum = 0
                        Common.ComCmd.RemoteControl = &H0
                        Exit Sub
                    End If
                    Common.ComCmd.RemoteControl = &H0
                Case 5
                    If Common.ComCmd.RConfig = False Then Exit Sub
                    ' PDVer_Date checks the config name against polled values 50 and 79–81. A
                    ' false result cancels the read and hides the progress bar.
                    If SharedFun.PDVer_Date(Common.ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                        Common.ProgressBar.Visible = False
                        Common.ProgressBar.Value = 0
                        Common.ComCmd.RConfig = False
                        Exit Sub
                    End If
                    ' Blocks are read in the order 1000, 1106, 2000, and then 3000 on the CAN
                    ' variant only. The second argument rises 40, 60, 70, 80 before the bar is set
                    ' to 100. Any false return leaves without clearing RConfig.
                    If ReadConfig(BigConfig_1000, 40) = False Then Exit Sub
                    ' Overwrites entry 73 of the values just read with its initial value.
                    RestoreInitPassword()

                    If ReadConfig(BigConfig_1106, 60) = False Then Exit Sub
                    If ReadConfig(BigConfig_2000, 70) = False Then Exit Sub
                    If Common.CurrentDiffName = "HGM6100CAN" Then
                        If ReadConfig(BigConfig_3000, 80) = False Then
                            Exit Sub
                        End If
                    End If
                    Common.ProgressBar.Value = 100
                    Common.ProgressBar.Visible = False
                    Common.ProgressBar.Value = 0
                    Common.ComCmd.RConfig = False
                    ReadValueFlag = True
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    ReadValueFlag = False
                    MsgBox(Info(ParaSet_6100N.info_Text.读取配置完成), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))

                Case 6
                    If Common.ComCmd.WConfig = False Then Exit Sub
                    If SharedFun.PDVer_Date(Common.ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                        Common.ProgressBar.Visible = False
                        Common.ProgressBar.Value = 0
                        Common.ComCmd.WConfig = False
                        Exit Sub
                    End If
                    ' Only pwerror and cancel stop here, and every other result proceeds to the
                    ' write. A cancel clears the request without a message.
                    Select Case ReadModulePassword()
                        Case Common_6100N.ReadPWResult.pwerror
                            Common.ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                            Exit Sub
                        Case Common_6100N.ReadPWResult.cancel
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            Exit Sub
                        Case Else

                    End Select

                    ReadValueFlag = False
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    Common.ProgressBar.Visible = True

                    ' Every block present is read first, then written in the same order. Block
                    ' 3000 is included only on HGM6100CAN. Any false return stops with WConfig
                    ' still set.
                    If ReadModConfig(BigConfig_1000, 5) = False Then Exit Sub
                    If ReadModConfig(BigConfig_1106, 10) = False Then Exit Sub

                    If ReadModConfig(BigConfig_2000, 15) = False Then Exit Sub

                    If Common.CurrentDiffName = "HGM6100CAN" Then
                        If ReadModConfig(BigConfig_3000, 20) = False Then
                            Exit Sub
                        End If
                    End If
                    ' The cancel button is shown only while the blocks are written, and CancelFlag
                    ' is reset once all writes succeed.
                    Common.BtnCancel.Visible = True
                    If WriteConfig(BigConfig_1000, 20, 20) = False Then
                        Exit Sub
                    End If
                    If WriteConfig(BigConfig_1106, 40, 20) = False Then
                        Exit Sub
                    End If
                    If WriteConfig(BigConfig_2000, 60, 20) = False Then
                        Exit Sub
                    End If
                    If Common.CurrentDiffName = "HGM6100CAN" Then
                        If WriteConfig(BigConfig_3000, 80, 20) = False Then
                            Exit Sub
                        End If
                    End If

                    Common.BtnCancel.Visible = False
                    Common.CancelFlag = False
                    ' The picture is sent only on request, after the blocks. A failure also sets
                    ' WorkNum to 0, so the next call clears all commands.
                    If Common.ComCmd.WritePicture = True Then
                        If WritePicture() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_6100N.info_Text.模块配置写入完成), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                Case 7

                    If Common.ComCmd.ReadEventLog = False Then Exit Sub
                    ' And binds tighter than Or, so this reads as (CAN and value 50 at least 13)
                    ' or (6100N and value 50 at least 20). Otherwise the plain ReadEventlog is
                    ' used.
                    If Common.CurrentDiffName = "HGM6100CAN" And RealTimeData(50) >= 13 Or Common.CurrentDiffName = "HGM6100N" And RealTimeData(50) >= 20 Then
                        If ReadMoreEventlog() = True Then
                            Common.ProgressBar.Visible = False

                            Common.ComCmd.ReadEventLog = False
                            MsgBox(Info(ParaSet_6100N.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            Common.ComCmd.ReadEventLog = False     '通讯故障后，设回false，不再请求事件记录
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_6100N.info_Text.读历史记录失败))
                        End If
                    Else
                        If ReadEventlog() = True Then
                            Common.ProgressBar.Visible = False

                            Common.ComCmd.ReadEventLog = False
                            MsgBox(Info(ParaSet_6100N.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            Common.ComCmd.ReadEventLog = False     '通讯故障后，设回false，不再请求事件记录
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_6100N.info_Text.读历史记录失败))
                        End If
                    End If

                Case 8
                    If Common.ComCmd.ClrEventLog = False Then Exit Sub
                    ' This is the same password gate as for writing. ClrEventLog is cleared on
                    ' every path out, and a failed ClearEvent does not reset WorkNum.
                    Select Case ReadModulePassword()
                        Case Common_6100N.ReadPWResult.pwerror
                            Common.ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_6100N.info_Text.清除历史记录失败), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))

                            Exit Sub
                        Case Common_6100N.ReadPWResult.cancel
                            Common.ComCmd.ClrEventLog = False
                            Common.ProgressBar.Visible = False
                            Exit Sub
                        Case Else

                    End Select

                    If ClearEvent() = False Then
                        MsgBox(Info(ParaSet_6100N.info_Text.清除历史记录失败), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                        Common.ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Info(ParaSet_6100N.info_Text.清除历史记录成功), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                    End If
                    Common.ComCmd.ClrEventLog = False
                Case 9
                    If Common.ComCmd.WriteJZData = &H0 Then Exit Sub
                    Select Case ReadModulePassword()
                        Case Common_6100N.ReadPWResult.pwerror
                            Common.ComCmd.WriteJZData = &H0
                            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information + vbOKOnly, Info(ParaSet_6100N.info_Text.提示))
                            Exit Sub
                        Case Common_6100N.ReadPWResult.cancel
                            Common.ComCmd.WriteJZData = &H0
                            Common.ProgressBar.Visible = False
                            Exit Sub
                        Case Else

                    End Select
                    ' Each buffer entry is written with function 6 to the register at the low 16
                    ' bits of WriteJZData plus its index. Entries equal to 65535 are skipped.
                    ' Example: start 100 with buffer (5, 65535, 7) writes 5 to 100 and 7 to 102.
                    For i = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> 65535 Then
                            If ReadWriteData(Common.ModAddr, 6, (Common.ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i), &H0) = False Then
                                WorkNum = 0
                                Common.ComCmd.WriteJZData = &H0
                                Exit Sub
                            End If
                        End If
                    Next
                    ' Clearing this stops the check at the top of the method from forcing case 9
                    ' again.
                    Common.ComCmd.WriteJZData = &H0
                ' Any step without a case, such as 10 after the walk, sets 1 so the next call
                ' polls in case 2.
                Case Else
                    WorkNum = 1
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and resets entry 73 of BigConfig_1000 to its InitValue. It is
    ''' called after a config read and after a failed picture write.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub
End Module
