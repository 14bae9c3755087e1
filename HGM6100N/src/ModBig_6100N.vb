' Holds the shared state of the user-page editor and the model of controller parameter blocks. A
' BigConfig is a run of consecutive registers starting at Addr, with one Config per register, and
' each Config keeps three values: the default, the edited value (IndataValue) and the value last
' seen on the controller (ModValue). ReadConfig fills both live values from the device,
' ReadModValue refreshes only ModValue, and WriteConfig sends each register whose edited value
' differs from ModValue. InitValue and IndataValue_to_ModValue reset values in bulk, so what
' WriteConfig sends depends on which of them was called last.
Imports NorleNix.My.Resources
Module UserPageDefine_HGM6100N
    Public CurrentRow As DefineRow_HGM6100N
    Public CurrentPage As DefinePage_HGM6100N
    ''' <summary>
    ''' Sixty 16-bit words, indexes 0 to 59, shared by the form's load, save and default actions.
    ''' </summary>
    Public UserPageData(59) As UInt16
    Public Const PageCount As Integer = 12
End Module
Public Class BigConfig
    Private _Addr As UInt32
    Private _Name As String ''大配置名
    Private _ReadValue As Boolean ''是否读取大配置数值
    Private _ConfigList As New List(Of Config)

    ''' <summary>
    ''' 大配置地址
    ''' </summary>
    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
    End Property
    ''' <summary>
    ''' 大配置名
    ''' </summary>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property

    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    ''' <summary>
    ''' Builds ConfigNum registers at Addr, Addr+1 and so on, seeding all three values from
    ''' InitValue, so a new block reads as unchanged and WriteConfig would send nothing. InitValue
    ''' must hold at least ConfigNum entries, and any address above 65535 throws in CUShort.
    ''' </summary>
    Sub New(ByVal InitValue As UInt16(), ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Short, ByVal _Name As String)
        Me.Addr = BigConfigAddr
        Me.Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim tmpConfig As New Config
            tmpConfig.InitValue = InitValue(i)
            tmpConfig.IndataValue = InitValue(i)
            tmpConfig.ModValue = InitValue(i)
            tmpConfig.Address = CUShort(Me.Addr + i)
            Me.ConfigList.Add(tmpConfig)
        Next
    End Sub

    ''' <summary>
    ''' 读取
    ''' </summary>
    Function ReadConfig() As Boolean
        If Me.ConfigList Is Nothing Then Return False
        ''读取数量
        Dim j As Integer = Me.ConfigList.Count
        ' For the block named like BigConfig_2000, the count read depends on RealTimeData(50). On
        ' HGM6100CAN, a value below 13 gives 40 registers and anything else gives 55; on other
        ' models, below 20 gives 40 and anything else gives 50. For example, a value of 15 reads
        ' 55 registers on HGM6100CAN but 40 elsewhere. The list must hold at least that many
        ' entries.
        If Me._Name = Define_6100N.BigConfig_2000.Name Then
            If NorleNix.Common.CurrentDiffName = "HGM6100CAN" Then
                If Define_6100N.RealTimeData(50) < 13 Then
                    j = 40
                Else
                    j = 55
                End If
            Else
                If Define_6100N.RealTimeData(50) < 20 Then
                    j = 40
                Else
                    j = 50
                End If
            End If
        End If

        ' Function code 3 reads j registers into InData, and both live values take the result, so
        ' afterwards the block reads as unedited.
        If Common_6100N.ReadWriteData(NorleNix.Common.ModAddr, 3, Me.Addr, CType(j, UInt16), 0) Then
            For i As Integer = 0 To j - 1
                Me.ConfigList(i).IndataValue = Define_6100N.InData(i)
                Me.ConfigList(i).ModValue = Define_6100N.InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Function ReadModValue() As Boolean
        If Me.ConfigList Is Nothing Then Return False
        ''读取数量
        Dim j As Integer = Me.ConfigList.Count
        If Me._Name = Define_6100N.BigConfig_2000.Name Then
            If NorleNix.Common.CurrentDiffName = "HGM6100CAN" Then
                If Define_6100N.RealTimeData(50) < 13 Then
                    j = 40
                Else
                    j = 55
                End If
            Else
                If Define_6100N.RealTimeData(50) < 20 Then
                    j = 40
                Else
                    j = 50
                End If
            End If
        End If

        ' Only ModValue is updated, so edits held in IndataValue survive and still count as
        ' pending for WriteConfig.
        If Common_6100N.ReadWriteData(NorleNix.Common.ModAddr, 3, Me.Addr, CType(j, UInt16), 0) Then
            For i As Integer = 0 To j - 1
                Me.ConfigList(i).ModValue = Define_6100N.InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim ConfigCount As Integer
        ConfigCount = Me.ConfigList.Count
        If Me._Name = Define_6100N.BigConfig_2000.Name Then
            If NorleNix.Common.CurrentDiffName = "HGM6100CAN" Then
                If Define_6100N.RealTimeData(50) < 13 Then
                    ConfigCount = 40
                Else
                    ConfigCount = 55
                End If
            Else
                If Define_6100N.RealTimeData(50) < 20 Then
                    ConfigCount = 40
                Else
                    ConfigCount = 50
                End If
            End If
        End If
        ' Progress advances from BarValue by AvgBar spread evenly over the registers. With
        ' BarValue 20, AvgBar 40 and 40 registers, the step is 1, so register 10 sets the bar to
        ' 30.
        Dim StepValue As Double = AvgBar / ConfigCount
        For i As Short = 0 To CType(ConfigCount - 1, Short)
            If Me.ConfigList(i).IndataValue <> Me.ConfigList(i).ModValue Then
                ' Register index 73 of BigConfig_1000 is written only when IFWriteContrPassword is
                ' set; the jump also skips the progress update for that register.
                If Me Is Define_6100N.BigConfig_1000 Then
                    If i = 73 And Not Define_6100N.IFWriteContrPassword Then GoTo MyNext
                End If
                If Not NorleNix.Common.CancelFlag Then
                    ' Function code 6 writes the single edited value to that register's address.
                    If Not Common_6100N.ReadWriteData(NorleNix.Common.ModAddr, 6, Me.ConfigList(i).Address, Me.ConfigList(i).IndataValue, 0) Then
                        If MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Retry Then
                            ' Stepping i back by one makes Next revisit the same register, so a
                            ' retry repeats the failed write.
                            i = CType(i - 1, Short)
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' A raised cancel flag abandons the rest of the block and reports failure.
                    Return False
                End If
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + (CInt(i * StepValue))
MyNext:
        Next

        Return True
    End Function

    Sub InitValue()
        ' Resets every edited value to its default but keeps ModValue, so a following WriteConfig
        ' sends each register whose default differs from the device value.
        For Each Con As Config In Me.ConfigList
            Con.IndataValue = Con.InitValue
        Next
    End Sub

    Sub IndataValue_to_ModValue()
        ' Marks every register as in sync, so WriteConfig sends nothing until a value is edited
        ' again.
        For Each Con As Config In Me.ConfigList
            Con.ModValue = Con.IndataValue
        Next
    End Sub

End Class
''' <summary>
''' Plain holder for one register with no logic of its own; the comparison of IndataValue with
''' ModValue happens in BigConfig.
''' </summary>
Public Class Config
    Private _Name As String
    Private _Address As UInt16

    Private _InitValue As UInt16
    Private _ModValue As UInt16
    Private _IndataValue As UInt16

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property
    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property
    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property
    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property

End Class
