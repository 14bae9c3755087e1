''' <summary>
''' Holds program-wide state shared at module scope: buffers for real-time and calibration register
''' words, the four BigConfig register blocks, curve data for drawing, passwords, the boot-picture
''' bitmap and the event-record table with its base address and record count.
''' </summary>
Module Define_6100N
    Public WorkNum As Byte = 1              '可以从0 1 2中选取
    ''' <summary>
    ''' Upper bound 10 gives 11 bytes, which fits ten version characters plus one count byte.
    ''' </summary>
    Public RealTimeByteData(10) As Byte             '版本号（10bytes字符）+个数（1 byte）
    ''' <summary>
    ''' Upper bound 84 gives 85 words, indexed 0 to 84.
    ''' </summary>
    Public RealTimeData(84) As UShort
    Public JZSJData(21) As UShort
    ''' <summary>
    ''' Declared without bounds, so this stays Nothing until it is sized with ReDim.
    ''' </summary>
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadValueFlag As Boolean = False          '有读取过标准数据的标志，初始化为  FALSE
    Public ReadModdataCount As Integer
    Public JZDataBuf() As Long
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public DisCurve As Curve                '用作画曲线的产品曲线结构
    Public CurveDefine As _CurveDefine
    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UShort = 318       '面板设置和参数设置中的密码,在写产品信息到寄存器的时候都要加上这个密码
    Public ModPassword As UShort      '产品自身的密码  自已带54个密码 ，初始时为：318
    Public PicData(,) As Byte         '开机画面的点阵数据，按行写入

    '为事件记录添加的结构体
    Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 水温温度值 As String
        Dim 油压值 As String
        Dim 液位值 As String
        Dim 转速 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
    End Structure
    Public Const EventAddr As UInteger = 10000
    Public Const EventCount As UInt16 = 398
    ''' <summary>
    ''' Stays Nothing until it is sized with ReDim, for example to EventCount entries.
    ''' </summary>
    Public EventRecord() As _EventRecord


    '用作画曲线的产品曲线结构
    Public Structure Curve
        Dim Points() As Point
    End Structure

    '曲线定义结构
    Public Structure _CurveDefine
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure

    Public Enum _Curve_DefineName   '用户自定义中固定类型曲线的个数和顺序必须与7项"固定类型"曲线完全一致，文本框"用户自定义无需"
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    ''' <summary>
    ''' Members take the values 0, 1 and 2 in declaration order, so reordering them changes the
    ''' stored Curve_Type values.
    ''' </summary>
    Public Enum _Curve_Type      '曲线类型 排序同通讯地址排序
        温度
        油压
        液位
    End Enum

End Module
