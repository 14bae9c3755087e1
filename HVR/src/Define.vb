' Holds the program-wide state that forms and modules share: one serial port, data and checksum
' buffers, many flags, the INI key names with their values, language settings, a structure of
' display strings for configurable inputs, sensors and functions, enums that count those items,
' and `Controller` objects for the configuration and monitoring parts. Nothing here runs logic.
' Each field is read and written directly by other code, so every value is shared. Fields that
' carry `New` or an initializer get their values when the module is first used. Arrays and objects
' declared without `New` stay `Nothing` until other code assigns them.
Imports System.IO.Ports
Module Define
    ''' <summary>
    ''' Declared without `New`, so it is `Nothing` until assigned, unlike `CurrentMonitorContr`
    ''' below, which is created when the module initializes.
    ''' </summary>
    Public CurrentContr As NorleNix.Common    '语言文件的调用
    Public CurrentMonitorContr As New NorleNix.Common   '监控界面的中语言
    ''' <summary>
    ''' None of these unbounded arrays has a size here; each is `Nothing` until some caller uses
    ''' `ReDim` or assigns it.
    ''' </summary>
    Public RealTimeData() As UShort     '读取实时数据
    Public BitData() As UShort  '置数经常使用，依此点来确定那个通信端口
    Public ReadWriteFlag As Boolean      '只读据是否正在进行，一定要不然卡死
    Public CRCL As Byte             '校验值
    Public CRCH As Byte             '校验值
    Public InData() As UShort
    Public ModAddr As Byte  '从机地址
    ''' <summary>
    ''' One `SerialPort` is created when the module initializes and is not opened here, so it keeps
    ''' the class defaults (9600 baud, no parity, 8 data bits, one stop bit) until other code sets
    ''' it.
    ''' </summary>
    Public COM As New SerialPort       '通信口
    Public WorkNum As Byte
    Public DelayDisplayTime As Byte   '实时数显示时间  有这变量用于提识显示框
    Public ReadWriteOneOnly As Boolean = False

    ''' <summary>
    ''' `WithEvents` lets `fr_MouseEnter` bind through `Handles`, and assigning a new form to `fr`
    ''' moves that binding to the new instance.
    ''' </summary>
    Public WithEvents fr As New Form    '是否界面进入有效

    ''' <summary>
    ''' `InitStr` has seven entries and `InitValue(6)` has seven slots (indices 0 to 6), so index i
    ''' of each can form a pair; for example, `InitValue(2)` would go with the key "端口".
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}    '写到INI文件的值的属性
    Public InitValue(6) As String       '人上的从INI文件中读取的值
    Public CloseForm As String      '知道是哪个窗口发出的关闭窗口消息
    Public USB_Com As Boolean             '如果为真表示上的当前通道为USB接口
    Public KeyName As String         '请求进入系统的密码名称
    ''' <summary>
    ''' These are `Byte`, not `Boolean`, and both start at 1.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1           '遥控时为真，遥控时使用该值，上上遥控时你错误
    Public CancelFlag As Byte = 1    '取消操作为真 ,两个按钮解发中相使用
    Public ContorlType As UShort       '延时方式
    Public SpeedFlag As Boolean = True       ' 置数速度的调整
    Public ActionType() As String       '动作类型
    Public ControlTypeFlag As Boolean = False       '控制模式选择中使用，是为了选择发那种通道
    Public SensorIndex As Byte          '第几个传感器
    Public InputIndex As Byte           '第几个输入口
    Public ByteNum As String = ""      '为了显示开关量的一个状态而用到
    Public Wi As Short = 0              '为了区别三个页面，表面从哪里载入的
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0
    Public ReturnFlag As Boolean    '返回登录时标志
    Public LanguageNameStr As String       '保存语言配置文件的名称
    Public LanguagePath As String     '语言配置文件的路径
    Public WriteChinese As Boolean      '是否是中文语言文件被写入文件
    Public WriteOther As Boolean         '写入其它语言
    Public ConfigIndex As Byte          '保存第几个配置的值

    Public Sub fr_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles fr.MouseEnter
    End Sub

    ''' <summary>
    ''' The members take 0, 1 and 2 in the order declared.
    ''' </summary>
    Enum Language
        简体中文
        英文
        繁体中文
    End Enum

    '配置名称的结构体
    Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String

        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 开关量输入口9显示字符串 As String
        Public 开关量输入口10显示字符串 As String
        Public 开关量输入口11显示字符串 As String
        Public 开关量输入口12显示字符串 As String

        Public 维护1报警显示字符串 As String
        Public 维护2报警显示字符串 As String
        Public 维护3报警显示字符串 As String

        Public 扩展输入口1显示字符串 As String
        Public 扩展输入口2显示字符串 As String
        Public 扩展输入口3显示字符串 As String
        Public 扩展输入口4显示字符串 As String
        Public 扩展输入口5显示字符串 As String
        Public 扩展输入口6显示字符串 As String
        Public 扩展输入口7显示字符串 As String
        Public 扩展输入口8显示字符串 As String
        Public 扩展输入口9显示字符串 As String
        Public 扩展输入口10显示字符串 As String
        Public 扩展输入口11显示字符串 As String
        Public 扩展输入口12显示字符串 As String
        Public 扩展输入口13显示字符串 As String
        Public 扩展输入口14显示字符串 As String
        Public 扩展输入口15显示字符串 As String
        Public 扩展输入口16显示字符串 As String

        Public 扩展AIN24模块1可编程传感器15显示字符串 As String
        Public 扩展AIN24模块1可编程传感器16显示字符串 As String
        Public 扩展AIN24模块1可编程传感器17显示字符串 As String
        Public 扩展AIN24模块1可编程传感器18显示字符串 As String
        Public 扩展AIN24模块1可编程传感器19显示字符串 As String
        Public 扩展AIN24模块1可编程传感器20显示字符串 As String
        Public 扩展AIN24模块1可编程传感器21显示字符串 As String
        Public 扩展AIN24模块1可编程传感器22显示字符串 As String
        Public 扩展AIN24模块1可编程传感器23显示字符串 As String
        Public 扩展AIN24模块1可编程传感器24显示字符串 As String

        Public 扩展AIN24模块2可编程传感器15显示字符串 As String
        Public 扩展AIN24模块2可编程传感器16显示字符串 As String
        Public 扩展AIN24模块2可编程传感器17显示字符串 As String
        Public 扩展AIN24模块2可编程传感器18显示字符串 As String
        Public 扩展AIN24模块2可编程传感器19显示字符串 As String
        Public 扩展AIN24模块2可编程传感器20显示字符串 As String
        Public 扩展AIN24模块2可编程传感器21显示字符串 As String
        Public 扩展AIN24模块2可编程传感器22显示字符串 As String
        Public 扩展AIN24模块2可编程传感器23显示字符串 As String
        Public 扩展AIN24模块2可编程传感器24显示字符串 As String

        Public 函数1显示字符串 As String
        Public 函数2显示字符串 As String
        Public 函数3显示字符串 As String
        Public 函数4显示字符串 As String
        Public 函数5显示字符串 As String
        Public 函数6显示字符串 As String
        Public 函数7显示字符串 As String
        Public 函数8显示字符串 As String
        Public 函数9显示字符串 As String
        Public 函数10显示字符串 As String
        Public 函数11显示字符串 As String
        Public 函数12显示字符串 As String
        Public 函数13显示字符串 As String
        Public 函数14显示字符串 As String
        Public 函数15显示字符串 As String
        Public 函数16显示字符串 As String
        Public 函数17显示字符串 As String
        Public 函数18显示字符串 As String
        Public 函数19显示字符串 As String
        Public 函数20显示字符串 As String

        Public GSM站点信息 As String

        Public 扩展AIN8模块可编程传感器1显示字符串 As String
        Public 扩展AIN8模块可编程传感器2显示字符串 As String
        Public 扩展AIN8模块可编程传感器3显示字符串 As String
        Public 扩展AIN8模块可编程传感器4显示字符串 As String
        Public 扩展AIN8模块可编程传感器5显示字符串 As String
        Public 扩展AIN8模块可编程传感器6显示字符串 As String
        Public 扩展AIN8模块可编程传感器7显示字符串 As String
        Public 扩展AIN8模块可编程传感器8显示字符串 As String


        ''' <summary>
        ''' These eight strings match the eight AIN8 programmable-sensor entries above in count.
        ''' </summary>
        Public EXP_AIN8_Normal_1 As String
        Public EXP_AIN8_Normal_2 As String
        Public EXP_AIN8_Normal_3 As String
        Public EXP_AIN8_Normal_4 As String
        Public EXP_AIN8_Normal_5 As String
        Public EXP_AIN8_Normal_6 As String
        Public EXP_AIN8_Normal_7 As String
        Public EXP_AIN8_Normal_8 As String
    End Structure
    Public Config_string As _Config_string
    Public WStrWordUcodeFlag As Boolean   '是否把配置字符串用UNICODE码写入配置文件中
    Public IfWriteConfig As Boolean    '是否可以写入配置了配置
    Public WriteSync As Boolean = False    '是否连续高写入EEPROM中，如果是将不显示写入成功或失败框
    ''' <summary>
    ''' `ConfigControl` exists from module load, while `MonitoringControl` stays `Nothing` until
    ''' assigned. In both cases the output arrays inside are `Nothing` until filled.
    ''' </summary>
    Public ConfigControl As New Controller    '配置部分的控制器的调用
    Public WriteFlashZK_OK As Boolean  '是否可以写入FLAH机找到控制器了
    Public MonitoringControl As Controller         '监控部分控制器的调用
    Public NowWriteZK As Boolean = False       '上正在写入ZK模式
    Public Click_OnLineUpdate As Boolean = False   '是否按下在线更新的按钮
    ''' <summary>
    ''' Members are numbered 0 to 19 in the order declared, so `总数` equals 20, the number of
    ''' sensors. For example, 扩展AIN24模块2可编程传感器15 is 10, since module 1 takes 0 to 9.
    ''' </summary>
    Enum FlexibleSensor_Num    '可编程传感器的数量
        扩展AIN24模块1可编程传感器15
        扩展AIN24模块1可编程传感器16
        扩展AIN24模块1可编程传感器17
        扩展AIN24模块1可编程传感器18
        扩展AIN24模块1可编程传感器19
        扩展AIN24模块1可编程传感器20
        扩展AIN24模块1可编程传感器21
        扩展AIN24模块1可编程传感器22
        扩展AIN24模块1可编程传感器23
        扩展AIN24模块1可编程传感器24

        扩展AIN24模块2可编程传感器15
        扩展AIN24模块2可编程传感器16
        扩展AIN24模块2可编程传感器17
        扩展AIN24模块2可编程传感器18
        扩展AIN24模块2可编程传感器19
        扩展AIN24模块2可编程传感器20
        扩展AIN24模块2可编程传感器21
        扩展AIN24模块2可编程传感器22
        扩展AIN24模块2可编程传感器23
        扩展AIN24模块2可编程传感器24

        总数
    End Enum
    Public FlexSensor As FlexibleSensor_Num    '定义一个枚举变量
    ''' <summary>
    ''' VB allows a field's type to be an enum declared further down the module. Like `FlexSensor`,
    ''' this field starts at 0, the first member.
    ''' </summary>
    Public FlexSensor8 As FlexibleSensor_Num8  '可编程传感器的个数


    ''' <summary>
    ''' The members are 0 to 7, and `总数` is 8, the sensor count.
    ''' </summary>
    Enum FlexibleSensor_Num8
        扩展AIN8模块可编程传感器1
        扩展AIN8模块可编程传感器2
        扩展AIN8模块可编程传感器3
        扩展AIN8模块可编程传感器4
        扩展AIN8模块可编程传感器5
        扩展AIN8模块可编程传感器6
        扩展AIN8模块可编程传感器7
        扩展AIN8模块可编程传感器8
        总数
    End Enum
    ''' <summary>
    ''' The underlying type is `Byte`, so the values 0 to 4 (and `总数`, 5) fit directly in one-byte
    ''' fields.
    ''' </summary>
    Enum Action As Byte
        报警停机
        跳闸停机
        不停机
        警告
        指示

        总数
    End Enum

    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 to 5.
    ''' </summary>
    Public E01_RXishu(5) As UInt16     '初始E01传感器的系数
    Public FirstConnect As Boolean     '是否是第一次上接
    Public isLoadPicture As Boolean
    Public CurrentMonitorModuleName As String   '用于监控模块中的在在控制器上读出的设备名称
    Public CurrentMonitorModuleVer As String   '用于监控模块中的在在控制器上读出的Ver
    Public ErrorFunNumFlag As Boolean = False      '是否是使用另外一种功能指令发送

End Module

''' <summary>
''' A controller as the configuration and monitoring parts see it: the names of its output items
''' in each language ("NN  name", the text from the fifth character on).
''' </summary>
Public Class Controller
    ''' <summary>
    ''' The three arrays are independent, and nothing here keeps their lengths equal.
    ''' </summary>
    Public Output_C() As String
    Public Output_TW() As String
    Public Output_E() As String
End Class
