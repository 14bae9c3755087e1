Imports NorleNix

''' <summary>
''' The HVR620's own work in the controller's cycle (HVR.HVR620.Main_Cycle, after its blocks): the
''' monitor registers, the run time and starts, the event log and a record's samples, through the
''' controller's register I/O (Common.Current).
''' </summary>
Module WorkMain_HVR620
    Public Event ReadMoreOverEvent_Small()

    ''' <summary>
    ''' Carries out the pending commands. Over the cloud (ComStyle 4) the monitor registers and the
    ''' run time are read and written by the page itself (Cloud_ReadMonitorData, Write_JZData).
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComCmd.WriteJZData > 0 AndAlso ComStyle <> 4 Then
            WriteJZDataBuf()
            ComCmd.WriteJZData = 0
        End If
        If ComCmd.ReadMonitorData AndAlso ComStyle <> 4 Then
            ' RealTimeData(i) is register i.
            Dim Data() As UShort = Common.Current.ReadRegisters(0, RealTimeData.Length)
            If Data IsNot Nothing Then Data.CopyTo(RealTimeData, 0)
        End If
        If ComCmd.ReadMoreEventLog_Big Then
            Common.ProgressBar.Value = 40
            Common_HVR620.ReadMoreEventlog()
            ComCmd.ReadMoreEventLog_Big = False
            Common.ProgressBar.Visible = False
        End If
        If ComCmd.ReadMoreEventLog_Small Then
            ReadMoreEventlog_Small()
            ComCmd.ReadMoreEventLog_Small = False
            Common.ProgressBar.Visible = False
        End If
        If ComCmd.ClrMoreEventLog Then
            Common_HVR620.ClearMoreEvent()
            ComCmd.ClrMoreEventLog = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the samples of the chosen record (EventRecord(selectID), at MoreEventRecord_SmallAddr)
    ''' into MoreEventRecord: the readings the curves show (enum_PointData), in their units (Frm_DataCurve's
    ''' decimals); the voltage unbalance is the largest departure from the mean of the three, in % of it.
    ''' ReadMoreOverEvent_Small when they have been read.
    ''' </summary>
    Private Sub ReadMoreEventlog_Small()
        Dim Size As Integer = enum_MoreEventRecord_Small.总数
        Dim Count As Integer = Val(EventRecord(selectID).备注1) + Val(EventRecord(selectID).备注2)
        Common.ProgressBar.Value = 40
        Dim Data() As UShort = Common.Current.ReadRegisters(MoreEventRecord_SmallAddr, Count * Size)
        If Data Is Nothing OrElse Count = 0 Then Exit Sub
        Dim Records(Count - 1) As _MoreEventRecord
        For k As Integer = 0 To Count - 1
            Dim w() As UShort = Data.Skip(k * Size).Take(Size).ToArray()
            Dim V = Function(e As enum_MoreEventRecord_Small, Point As Integer) SharedFun.GetMonitorValue(w(e), Point)
            Dim V32 = Function(e As enum_MoreEventRecord_Small, Point As Integer) SharedFun.CU16toInt32(w(e + 1), w(e), False, Point)
            With Records(k)
                .发电UAB = V(enum_MoreEventRecord_Small.发电UAB, 1)
                .发电UBC = V(enum_MoreEventRecord_Small.发电UBC, 1)
                .发电UCA = V(enum_MoreEventRecord_Small.发电UCA, 1)
                .发电频率 = V(enum_MoreEventRecord_Small.发电频率, 2)
                .励磁电流 = V(enum_MoreEventRecord_Small.励磁电流, 0)
                .励磁电压 = V(enum_MoreEventRecord_Small.励磁电压, 1)
                .AVR输出百分比 = V(enum_MoreEventRecord_Small.AVR输出百分比, 1)
                .电压THD1 = V(enum_MoreEventRecord_Small.电压THD1, 1)
                .电压THD2 = V(enum_MoreEventRecord_Small.电压THD2, 1)
                .电压THD3 = V(enum_MoreEventRecord_Small.电压THD3, 1)
                .电压不平衡度 = Unbalance(Val(.发电UAB), Val(.发电UBC), Val(.发电UCA))
                .励磁电流THD = V(enum_MoreEventRecord_Small.励磁电流THD, 1)
                .AVRUF目标电压 = V32(enum_MoreEventRecord_Small.AVRUF目标电压_L, 1)
                .软启动目标电压 = V32(enum_MoreEventRecord_Small.软启动目标电压_L, 1)
                .AVR加载补偿目标电压 = V32(enum_MoreEventRecord_Small.AVR加载补偿目标电压_L, 1)
                .DVR运行状态 = V(enum_MoreEventRecord_Small.DVR运行状态, 0)
                .绕组温度 = V(enum_MoreEventRecord_Small.绕组温度, 1)
                .散热片温度 = V(enum_MoreEventRecord_Small.散热片温度, 1)
            End With
        Next
        MoreEventRecord = Records
        Common.ProgressBar.Visible = False
        RaiseEvent ReadMoreOverEvent_Small()
    End Sub

    ''' <summary>Writes JZDataBuf(i) to register (WriteJZData's low word) + i; False at the first failure.</summary>
    Public Function WriteJZDataBuf() As Boolean
        For i As Integer = 0 To JZDataBuf.Length - 1
            If Not Common.Current.WriteRegister((ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) Then Return False
        Next
        Return True
    End Function

    Private Function Unbalance(ByVal a As Double, ByVal b As Double, ByVal c As Double) As String
        Dim Mean As Double = (a + b + c) / 3
        If Mean = 0 Then Return "0.0"
        Return Format(Math.Max(Math.Abs(a - Mean), Math.Max(Math.Abs(b - Mean), Math.Abs(c - Mean))) / Mean * 100, "0.0")
    End Function
End Module
