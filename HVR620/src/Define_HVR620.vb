' Holds program-wide shared state for the HVR620 tool. The module's public fields, constants,
' structures and enums can be reached by unqualified name from any code in the project, so every
' caller shares the same buffers, flags and records. Field initializers run once, when the module
' is first touched, and that is also when the single FrmWarning instance is created. Arrays
' declared without a size stay Nothing until a caller assigns them. The three record enums each
' end with a 总数 member whose value equals the number of members before it.
Imports NorleNix
Module Define_HVR620

    Public ModPassword As UInt16
    Public Structure Curve
        ''' <summary>
        ''' Points has no size here and is Nothing until an array is assigned.
        ''' </summary>
        Public Points As Point()
    End Structure
    Public DisCurve As Curve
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

    Public Structure _CurveDefine
        ''' <summary>
        ''' A structure starts zeroed, so Curve_Type defaults to 温度 and Curve_DefineName defaults to
        ''' 自定义电阻曲线, the value-0 members of their enums.
        ''' </summary>
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure
    Public CurveDefine As _CurveDefine

    Public WorkNum As Byte = 1
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 299 words (indices 0 to 298), and JZSJData
    ''' below holds 46.
    ''' </summary>
    Public RealTimeData As UInt16() = New UInt16(298) {}
    Public JZSJData As UInt16() = New UInt16(45) {}
    Public InData As UInt16()
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer

    Public IFWriteContrPassword As Boolean
    Public JZDataBuf As Long()

    Public ReadConfigOk As Boolean
    Public runMilliseconds As Long
    ''' <summary>
    ''' Default is 318, and UInt16 limits any replacement to 0 through 65535.
    ''' </summary>
    Public ContrPassword As UInt16 = 318
    Public ReadValueFlag As Boolean = False
    ''' <summary>
    ''' Created once at module initialization, so all callers share this one form instance rather
    ''' than each making their own.
    ''' </summary>
    Public FrmTip As FrmWarning = New FrmWarning()
    Public frmSBQShow As Boolean = False

    Public BinFileBytesArr As Byte()
    ''' <summary>
    ''' Both lists start empty rather than Nothing, so callers can Add without allocating first.
    ''' </summary>
    Public DataByteList As System.Collections.Generic.List(Of Byte) = New System.Collections.Generic.List(Of Byte)()
    Public DataNewList As System.Collections.Generic.List(Of Byte) = New System.Collections.Generic.List(Of Byte)()
    Public ADRCFlag As Boolean = False
    ''' <summary>
    ''' None of these is assigned here, so their starting value depends on whether BigConfig is a
    ''' class or a structure.
    ''' </summary>
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1800 As BigConfig
    Public BigConfig_1900 As BigConfig
    Public BigConfig_3000 As BigConfig


    ''' <summary>
    ''' Compile-time constants, inlined at every use, so changing them requires rebuilding all code
    ''' that reads them.
    ''' </summary>
    Public Const EventAddr As UInt32 = 5000
    Public Const EventCount As UInt16 = 596
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public 备注1 As String
        Public 备注2 As String
        ''' <summary>
        ''' The only non-String field of the record.
        ''' </summary>
        Public MoreEvent_SmallAddr As UInt32
        Public Remark As String
    End Structure
    Public EventRecord As _EventRecord()


    Public selectID As Integer

    Public Const MoreEventAddr As UInt32 = 11500

    Public MoreEventRecord As _MoreEventRecord()
    Public MoreEventRecord_SmallAddr As UInt32

    ''' <summary>
    ''' With no explicit values, members run 0 to 5 and 总数 equals 6.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Big
        报警前记录数目
        报警后记录数目
        事件
        年月
        日时
        分秒
        总数
    End Enum

    Public Enum enum_MoreEventRecord_Small
        发电UAB = 0
        发电UBC = 1
        发电UCA = 2
        发电频率 = 3
        A相电流 = 4
        B相电流 = 5
        C相电流 = 6
        ''' <summary>
        ''' Each _L/_H pair takes consecutive numbers with low before high; for example, 总有功功率 spans
        ''' 11 and 12.
        ''' </summary>
        P1有功功率_L = 7
        P1有功功率_H = 8
        P2有功功率_L = 9
        P2有功功率_H = 10
        总有功功率_L = 11
        总有功功率_H = 12
        Q1无功功率_L = 13
        Q1无功功率_H = 14
        Q2无功功率_L = 15
        Q2无功功率_H = 16
        总无功功率_L = 17
        总无功功率_H = 18
        S1视在功率_L = 19
        S1视在功率_H = 20
        S2视在功率_L = 21
        S2视在功率_H = 22
        总视在功率_L = 23
        总视在功率_H = 24
        PF1 = 25
        PF2 = 26
        PF = 27
        励磁电流 = 28
        励磁电压 = 29
        无功功率百分比 = 30
        视在功率百分比 = 31
        AVR运行状态 = 32
        AVR运行状态延时 = 33
        传感器1数值 = 34
        传感器2数值 = 35
        AVR输出百分比 = 36
        电压THD1 = 37
        电压THD2 = 38
        电压THD3 = 39
        电压THD = 40
        电流THD1 = 41
        电流THD2 = 42
        电流THD3 = 43
        电流THD = 44
        励磁电流THD = 45
        AVRUF目标电压_L = 46
        AVRUF目标电压_H = 47
        软启动目标电压_L = 48
        软启动目标电压_H = 49
        AVR下垂目标电压_L = 50
        AVR下垂目标电压_H = 51
        AVR负载补偿目标电压_L = 52
        AVR负载补偿目标电压_H = 53
        AVR加载补偿目标电压_L = 54
        AVR加载补偿目标电压_H = 55
        FCR目标励磁电流 = 56
        VAR目标无功功率_L = 57
        VAR目标无功功率_H = 58
        PF目标功率因数 = 59
        ''' <summary>
        ''' The remaining members run to 保留21 at 69, so 总数 = 70 counts every member before it.
        ''' </summary>
        DVR运行状态 = 60
        调控模式 = 61
        绕组温度 = 62
        散热片温度 = 63
        保留16 = 64
        保留17 = 65
        保留18 = 66
        保留19 = 67
        保留20 = 68
        保留21 = 69
        总数 = 70
    End Enum


    ''' <summary>
    ''' Holds one String per quantity, so each _L/_H pair of the small enum maps to a single field.
    ''' P1/P2, Q1/Q2, S1/S2, PF1/PF2 and AVR运行状态 have no field here. 电压不平衡度 and 电流不平衡度 have fields
    ''' but no member in that enum.
    ''' </summary>
    Public Structure _MoreEventRecord
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电频率 As String
        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String
        Public 总有功功率 As String
        Public 总无功功率 As String
        Public 总视在功率 As String
        Public PF As String
        Public 励磁电流 As String
        Public 励磁电压 As String
        Public 无功功率百分比 As String
        Public 视在功率百分比 As String
        Public 传感器1数值 As String
        Public 传感器2数值 As String
        Public AVR输出百分比 As String
        Public 电压THD1 As String
        Public 电压THD2 As String
        Public 电压THD3 As String
        Public 电压不平衡度 As String
        Public 电流THD1 As String
        Public 电流THD2 As String
        Public 电流THD3 As String
        Public 电流不平衡度 As String
        Public 励磁电流THD As String
        Public AVRUF目标电压 As String
        Public 软启动目标电压 As String
        Public AVR下垂目标电压 As String
        Public AVR负载补偿目标电压 As String
        Public AVR加载补偿目标电压 As String
        Public FCR目标励磁电流 As String
        Public VAR目标无功功率 As String
        Public PF目标功率因数 As String
        Public DVR运行状态 As String
        Public 调控模式 As String
        Public 绕组温度 As String
        Public 散热片温度 As String
    End Structure

    ''' <summary>
    ''' Implicit numbering runs 0 to 17, so 总数 = 18. The members are a subset of _MoreEventRecord's
    ''' fields, kept in the same relative order.
    ''' </summary>
    Public Enum enum_PointData
        发电UAB
        发电UBC
        发电UCA
        发电频率
        励磁电流
        励磁电压
        AVR输出百分比
        电压THD1
        电压THD2
        电压THD3
        电压不平衡度
        励磁电流THD
        AVRUF目标电压
        软启动目标电压
        AVR加载补偿目标电压
        DVR运行状态
        绕组温度
        散热片温度
        总数
    End Enum

End Module
