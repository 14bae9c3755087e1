''' <summary>
''' Holds the HVR410 program's shared definitions and global state: index enums, curve and record
''' structures, data buffers, flags and configuration blocks that every part of the program reads
''' and writes directly. Each enum member's position is its index, and the trailing 总数 member equals
''' the member count, so it can size buffers. SetInitvalue in Initvalue_HVR410 fills the BigConfig
''' fields, so they are Nothing until it runs. Arrays declared without bounds stay Nothing until
''' they are ReDim'ed.
''' </summary>
Module Define_HVR410

    ''' <summary>
    ''' Index layout of a small event record. Each power or target value takes two consecutive
    ''' indices, _L before _H. For example, 总有功功率_L is 11 and 总有功功率_H is 12. 总数 evaluates to 69.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small
        发电UAB
        发电UBC
        发电UCA
        发电频率
        A相电流
        B相电流
        C相电流
        P1有功功率_L
        P1有功功率_H
        P2有功功率_L
        P2有功功率_H
        总有功功率_L
        总有功功率_H
        Q1无功功率_L
        Q1无功功率_H
        Q2无功功率_L
        Q2无功功率_H
        总无功功率_L
        总无功功率_H
        S1视在功率_L
        S1视在功率_H
        S2视在功率_L
        S2视在功率_H
        总视在功率_L
        总视在功率_H
        PF1
        PF2
        PF
        励磁电流
        励磁电压
        无功功率百分比
        视在功率百分比
        AVR运行状态
        AVR运行状态延时
        传感器1数值
        传感器2数值
        AVR输出百分比
        电压THD1
        电压THD2
        电压THD3
        电压THD
        电流THD1
        电流THD2
        电流THD3
        电流THD
        励磁电流THD
        AVRUF目标电压_L
        AVRUF目标电压_H
        软启动目标电压_L
        软启动目标电压_H
        AVR下垂目标电压_L
        AVR下垂目标电压_H
        AVR负载补偿目标电压_L
        AVR负载补偿目标电压_H
        AVR加载补偿目标电压_L
        AVR加载补偿目标电压_H
        FCR目标励磁电流
        VAR目标无功功率_L
        VAR目标无功功率_H
        PF目标功率因数
        DVR运行状态
        调控模式
        绕组温度
        散热片温度
        保留16
        保留17
        保留18
        保留19
        保留20
        总数
    End Enum

    ''' <summary>
    ''' Holds one index per quantity with no _L/_H split, and covers only a subset of the Small
    ''' enum's quantities. 总数 evaluates to 25.
    ''' </summary>
    Public Enum enum_PointData
    发电UAB
    发电频率
    C相电流
    总有功功率
    总无功功率
    总视在功率
    励磁电流
    励磁电压
    无功功率百分比
    视在功率百分比
    AVR运行状态
    AVR运行状态延时
    传感器1数值
    传感器2数值
    AVR输出百分比
    电压THD1
    电流THD3
    励磁电流THD
    AVRUF目标电压
    软启动目标电压
    AVR下垂目标电压
    AVR负载补偿目标电压
    AVR加载补偿目标电压
    DVR运行状态
    散热片温度
    总数
    End Enum
    '-------------------
    Public Enum enum_MoreEventRecord_Big
    报警前记录数目
    报警后记录数目
事件
年月
日时
分秒
        总数
    End Enum

#Region "----曲线定义----"
    ''' <summary>
    ''' Points stays Nothing until it is assigned or ReDim'ed.
    ''' </summary>
    Public Structure Curve
        Dim Points() As Point
    End Structure
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    ''' <summary>
    ''' Describes a sensor curve by its physical type (_Curve_Type), whether it is user-defined and,
    ''' if so, which user input form it uses (_Curve_DefineName).
    ''' </summary>
    Public Structure _CurveDefine
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
#End Region

    Public WorkNum As Byte = 1

    ''' <summary>
    ''' VB array bounds are upper indices, so this buffer holds 300 words (0 to 299).
    ''' </summary>
    Public RealTimeData(299) As UInt16
    ''' <summary>
    ''' Holds 47 words (0 to 46).
    ''' </summary>
    Public JZSJData(46) As UInt16
    Public JZDataBuf() As Long

    Public ReadValueFlag As Boolean = False
    Public ReadConfigOk As Boolean
    Public runMilliseconds As Long

    ''' <summary>
    ''' A single instance, created when the module's fields are first initialized and shared by
    ''' every caller.
    ''' </summary>
    Public FrmTip As New FrmWarning

    Public InData() As UInt16

    Public frmSBQShow As Boolean = False

    Public ContrPassword As UInt16 = 318

    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine

    Public IFWriteContrPassword As Boolean

    Public ModPassword As UInt16

    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    Public DataByteList As New List(Of Byte)
    Public DataNewList As List(Of Byte) = New List(Of Byte)
    Public BinFileBytesArr As Byte()
    Public ADRCFlag As Boolean = False

    ''' <summary>
    ''' SetInitvalue builds these from the matching InitValue array, its address constant, a word
    ''' count and a name. For example, BigConfig_1200 gets the 147-element InitValue_Config_1200
    ''' together with a count of 147.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1800 As BigConfig
    Public BigConfig_1900 As BigConfig
    Public BigConfig_3000 As BigConfig

#Region "事件记录"
    ''' <summary>
    ''' Start address and count used for event-record access.
    ''' </summary>
    Public Const EventAddr As UInteger = 5000
    Public Const EventCount As UInt16 = 596

    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim 备注1 As String
        Dim 备注2 As String
        Dim MoreEvent_SmallAddr As UInt32
        Dim Remark As String
    End Structure
    ''' <summary>
    ''' Unallocated until ReDim'ed. selectID is used alongside it as a shared selection index.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public selectID As Integer

#End Region

#Region "历史记录上 "
    Public Const MoreEventAddr As UInteger = 11500


    Public MoreEventRecord_SmallAddr As UInt32
    Public MoreEventRecord() As _MoreEventRecord
    ''' <summary>
    ''' Stores each quantity as a String. Where the Small enum splits a value into an _L/_H pair,
    ''' this structure has one field. It also has the 电压不平衡度 and 电流不平衡度 fields, which the Small enum
    ''' lacks.
    ''' </summary>
    Public Structure _MoreEventRecord
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 总有功功率 As String
        Dim 总无功功率 As String
        Dim 总视在功率 As String
        Dim PF As String
        Dim 励磁电流 As String
        Dim 励磁电压 As String
        Dim 无功功率百分比 As String
        Dim 视在功率百分比 As String
        Dim AVR运行状态 As String
        Dim AVR运行状态延时 As String
        Dim 传感器1数值 As String
        Dim 传感器2数值 As String
        Dim AVR输出百分比 As String
        Dim 电压THD1 As String
        Dim 电压THD2 As String
        Dim 电压THD3 As String
        Dim 电压不平衡度 As String
        Dim 电流THD1 As String
        Dim 电流THD2 As String
        Dim 电流THD3 As String
        Dim 电流不平衡度 As String
        Dim 励磁电流THD As String
        Dim AVRUF目标电压 As String
        Dim 软启动目标电压 As String
        Dim AVR下垂目标电压 As String
        Dim AVR负载补偿目标电压 As String
        Dim AVR加载补偿目标电压 As String
        Dim FCR目标励磁电流 As String
        Dim VAR目标无功功率 As String
        Dim PF目标功率因数 As String
        Dim DVR运行状态 As String
        Dim 调控模式 As String
        Dim 绕组温度 As String
        Dim 散热片温度 As String
    End Structure
#End Region


End Module
