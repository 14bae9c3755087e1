Imports NorleNix

''' <summary>
''' The HVR620's messages and lists, and its event log on the device (through the controller's
''' register I/O, Common.Current): read into EventRecord, cleared. The events tell the Data
''' Analysis page when the records have been read or cleared.
''' </summary>
Module Common_HVR620
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    ''' <summary>Any language other than Chinese and TW gets the English text.</summary>
    Public Function Info(ByVal inftxt As ParaSet_HVR620.info_Text) As String
        Return SharedFun.GetLanString(inftxt, ParaSet_HVR620.info_Text_C, ParaSet_HVR620.info_Text_TW, ParaSet_HVR620.info_Text_E)
    End Function

    ''' <summary>The readings the curves can show, one unchecked item each, in enum_PointData order.</summary>
    Public Sub Add_Item(ByVal List As ListView)
        List.Items.Clear()
        For i As Integer = 0 To ParaSet_HVR620.Display_Item_C.Length - 1
            List.Items.Add(SharedFun.GetLanString(i, ParaSet_HVR620.Display_Item_C, ParaSet_HVR620.Display_Item_TW, ParaSet_HVR620.Display_Item_E))
        Next
    End Sub

    ''' <summary>
    ''' The log at MoreEventAddr: the number of records, then the records of enum_MoreEventRecord_Big
    ''' (oldest first), then the samples of each record in the same order, 报警前记录数目 +
    ''' 报警后记录数目 samples of enum_MoreEventRecord_Small.总数 words. Event is type (high byte)
    ''' and item (low byte); the time is packed a byte a field (year of the century, month, day,
    ''' hour, minute, second). EventRecord is filled newest first, 备注1/备注2 holding the numbers of
    ''' samples before/after the alarm. ReadMoreOverEvent_Big is raised on every exit, failures
    ''' included.
    ''' </summary>
    Function ReadMoreEventlog() As Boolean
        Dim Size As Integer = enum_MoreEventRecord_Big.总数
        Try
            ReDim EventRecord(-1)
            Dim Head() As UShort = Common.Current.ReadRegisters(MoreEventAddr, 1)
            If Head Is Nothing Then Return False
            If Head(0) = 0 Then Return True
            Dim Data() As UShort = Common.Current.ReadRegisters(MoreEventAddr + 1, Head(0) * Size)
            If Data Is Nothing Then Return False
            Dim Records(Head(0) - 1) As _EventRecord
            Dim SmallAddr As UInt32 = MoreEventAddr + 1 + Head(0) * Size
            For i As Integer = 0 To Records.Length - 1
                Dim w() As UShort = Data.Skip(i * Size).Take(Size).ToArray()
                Records(i).EventType = CStr(w(enum_MoreEventRecord_Big.事件) >> 8)
                Records(i).EventItem = CStr(w(enum_MoreEventRecord_Big.事件) And &HFF)
                Records(i).EventDate = "20" & Format(w(enum_MoreEventRecord_Big.年月) >> 8, "00") & "-" & Format(w(enum_MoreEventRecord_Big.年月) And &HFF, "00") & "-" & Format(w(enum_MoreEventRecord_Big.日时) >> 8, "00")
                Records(i).EventTime = Format(w(enum_MoreEventRecord_Big.日时) And &HFF, "00") & ":" & Format(w(enum_MoreEventRecord_Big.分秒) >> 8, "00") & ":" & Format(w(enum_MoreEventRecord_Big.分秒) And &HFF, "00")
                Records(i).备注1 = CStr(w(enum_MoreEventRecord_Big.报警前记录数目))
                Records(i).备注2 = CStr(w(enum_MoreEventRecord_Big.报警后记录数目))
                Records(i).MoreEvent_SmallAddr = SmallAddr
                SmallAddr += (CUInt(w(enum_MoreEventRecord_Big.报警前记录数目)) + w(enum_MoreEventRecord_Big.报警后记录数目)) * enum_MoreEventRecord_Small.总数
            Next
            Array.Reverse(Records)
            EventRecord = Records
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    ''' <summary>Empties the device's log (its number of records to 0); Clear_MoreEvent when done.</summary>
    Function ClearMoreEvent() As Boolean
        If Not Common.Current.WriteRegister(MoreEventAddr, 0) Then Return False
        ReDim EventRecord(-1)
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
End Module
