''' <summary>
''' Gives the controller's data blocks their base addresses and lists the entries inside each block
''' as enums. Each enum numbers its members from zero in declaration order and ends with 总数, which
''' equals the count of entries before it. The counts line up with the addresses: 84 Config_1000
''' entries end at 1083, the 22 Adjust entries begin at 1084, and the 48 Config_1106 entries begin
''' at 1106. Inserting, removing or reordering a member therefore shifts every later value and 总数. A
''' second module keeps preset sensor-curve tables as fixed-width strings, and these stay Nothing
''' until Initial_CurvePoint builds them.
''' </summary>
Module Mod_Enum_6100N
    '通讯地址
    Public Addr_JianKong As UShort = 0
    ''' <summary>
    ''' Has the same value, 0, as Addr_JianKong, but the two are separate fields, so changing one
    ''' leaves the other at zero.
    ''' </summary>
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' Config_1000.总数 is 84, so this block spans 1000 through 1083 and ends just before
    ''' Addr_Adjust_1084.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    ''' <summary>
    ''' Equals 1084 plus the 22 Adjust entries, so the 48 Config_1106 entries span 1106 through
    ''' 1153.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' 1000 + Config_1000.总数 (84) gives this value, so adding a member to Config_1000 breaks that
    ''' match unless this constant moves too.
    ''' </summary>
    Public Addr_Adjust_1084 As UShort = 1084
    ''' <summary>
    ''' Config_2000 lists 55 entries (总数 = 55, as its trailing note says), covering 2000 through
    ''' 2054.
    ''' </summary>
    Public Addr_Config_2000 As UShort = 2000
    ''' <summary>
    ''' Config_3000 ends with 主题选择 at 120 and 总数 at 121, so the block runs from 3000 through 3120.
    ''' </summary>
    Public Addr_Config_3000 As UShort = 3000

    ''' <summary>
    ''' Declared as Integer, unlike the UShort addresses above. 72 is the value of Monitor.控制器时间年,
    ''' the first of the seven clock fields (年 through 秒 = 72 to 78) that AdjustDateTime lists in
    ''' the same order.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 72
    '01H------03H------控制器模拟量监视窗口基地址    
    Public Enum Monitor
        市电UA = 0
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA
        市电频率
        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC
        发电UCA
        发电频率
        ''' <summary>
        ''' The phase currents take 14 to 16, directly after the generator voltages and frequency at
        ''' 7 to 13.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        水温温度值
        水温电阻值
        油压值
        油压电阻值
        液位值
        液位电阻值
        转速
        电池电压
        D正电压
        有功功率
        无功功率
        视在功率
        功率因数
        维护倒计时小时
        维护倒计时分
        保留1
        保留2
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ''' <summary>
        ''' From 34 to 41, each state entry is followed by its own 延时 entry, so states sit at even
        ''' values and their delays at the next odd value.
        ''' </summary>
        ATS运行状态
        ATS运行状态延时
        市电状态
        市电状态延时
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        累计电能高位
        累计电能低位
        软件版本
        控制器硬件版本
        ''' <summary>
        ''' The per-phase active powers take 52 to 54. Further down, 累计燃油消耗 lists 低位 (68) before 高位
        ''' (69), the reverse of the 高位-first pairs at 42 to 49.
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        负载输出百分比
        保留3
        保留4
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        保留5
        累计燃油消耗低位
        累计燃油消耗高位
        单片机内部温度
        控制器型号                      '[71]
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        发布年
        发布月
        发布日
        保留6
        保留7
        保留8
        总数
    End Enum

#Region "01H------02H------输入量"
    ''' <summary>
    ''' Each JianKong group lists eight members, so 总数 is 8 in every group. Here 保留 and 保留1 are two
    ''' distinct members, at 4 and 5.
    ''' </summary>
    Public Enum JianKong1
        公共报警
        公共警告报警
        公共停机报警
        远程模式
        保留
        保留1
        市电带负载
        发电带负载
        总数
    End Enum
    Public Enum JianKong2
        紧急停机
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        过频报警停机
        欠频报警停机
        过压报警停机
        欠压报警停机
        总数
    End Enum
    Public Enum JianKong3
        发电过流停机
        起动失败
        水温高报警停机
        油压低报警停机
        频率丢失报警
        输入口停机报警
        燃油位低停机报警
        冷却液低停机报警
        总数
    End Enum
    ''' <summary>
    ''' The blank line before the first member does not affect numbering: 水温高警告报警 is still 0 and 总数
    ''' is still 8.
    ''' </summary>
    Public Enum JianKong4

        水温高警告报警
        油压低警告报警
        发电过流警告报警
        停机失败警告报警
        油位低警告
        充电失败警告
        电池电压过低警告报警
        电池电压过高警告报警
        总数
    End Enum
    Public Enum JianKong5
        输入口警告报警
        速度信号丢失警告
        冷却液低警告
        温度传感器开路警告
        油压传感器开路警告
        维护时间到警告
        充电器充电失败警告
        过功率警告
        总数
    End Enum
    Public Enum JianKong6
        系统在测试模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        维护时间到停机报警
        过功率停机报警
        总数
    End Enum
    Public Enum JianKong7
        紧急停机输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        保留1
        保留2
        总数
    End Enum
    Public Enum JianKong8
        起动继电器输出
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        过流故障停机输入
        超速停机输入
        总数
    End Enum
    Public Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        市电缺相
        保留1
        保留2
        保留3
        总数
    End Enum
    Public Enum JianKong10
        发电正常
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流警告
        定时不开机时间内
        ''' <summary>
        ''' ECU警告 is the last of the eight, at 7.
        ''' </summary>
        ECU警告
        总数
    End Enum
    Public Enum JianKong11
        ''' <summary>
        ''' ECU停机报警 is 0 and ECU通信失败报警 is 1; the six 保留 members fill 2 to 7 so that 总数 stays 8.
        ''' </summary>
        ECU停机报警
        ECU通信失败报警
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    ''' <summary>
    ''' Lists the eleven group enums by name, from JianKong1 = 0 to JianKong11 = 10, with 总数 = 11.
    ''' JianKong.JianKong3 is the integer 2 here, not the JianKong3 enum type.
    ''' </summary>
    Public Enum JianKong
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        JianKong11
        总数
    End Enum
#End Region

#Region "02H------02H------输出量"
    '07H------Fun_05-----功能组
    Public Enum Fun_05
        开机
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum


#End Region

#Region "03H------03H------配置参数1000H窗口"
    '控制器参数1000H窗口
    Public Enum BigConfig
        ''' <summary>
        ''' Numbers only the 1000 and 2000 windows (0 and 1, 总数 = 2); Config_1106 and Config_3000
        ''' have no member here.
        ''' </summary>
        Config_1000
        Config_2000
        总数
    End Enum

    ''' <summary>
    ''' The blank lines and section comments inside the list do not change numbering: members run
    ''' from 市电正常延时 = 0 to 液位类型 = 83.
    ''' </summary>
    Public Enum Config_1000
        '市电设置
        市电正常延时            '[0]
        市电异常延时
        市电欠压阈值
        市电过压阈值

        开关转换延时

        '油机设置
        燃油输出时间
        开机延时
        停机延时

        起动次数
        预热时间
        起动时间
        起动间隔时间
        安全运行时间
        开机怠速时间
        高速暖机时间
        高速散热时间
        停机怠速时间
        得电停机时间
        等待停稳时间
        合闸时间
        发动机齿数
        发电机极数
        发电异常延时
        发电过压停机阈值
        发电欠压停机阈值
        欠速停机阈值
        超速停机阈值
        欠频停机阈值
        过频停机阈值
        水温过高停机值
        油压过低停机值
        液位过低警告值
        速度信号丢失延时
        燃油泵关阈值
        输入口1有效类型
        输入口2有效类型
        输入口3有效类型
        输入口4有效类型
        输入口5有效类型
        充电失败电压
        电池电压过高阈值
        电池电压过低阈值
        燃油泵开阈值
        温度传感器开路动作
        油压传感器开路动作
        面板按键禁止
        电流互感器变比

        满载电流
        过流百分比
        过流延时
        维护时间设置
        维护时间到动作
        开关量输出口1设置
        开关量输出口2设置
        开关量输出口3设置
        开关量输出口4设置
        过流类型
        延时倍率

        '扩展输入
        输入口1设置
        输入口1输入延时
        输入口2设置
        输入口2输入延时
        输入口3设置
        输入口3输入延时
        输入口4设置
        输入口4输入延时
        输入口5设置
        输入口5输入延时
        温度高禁止停机使能
        油压低禁止停机使能
        上电模式选择
        模块地址
        语言选择
        口令
        起动成功条件
        起动成功时发动机转速
        起动成功时发电频率
        起动成功时油压
        起动成功时油压延时
        手动模式ATS动作
        交流制式
        水温类型
        油压类型

        液位类型
        总数
    End Enum

    ''' <summary>
    ''' Covers three sensors with eight X values followed by eight Y values each: 水温 X at 0–7 and Y
    ''' at 8–15, 油压 at 16–31, 液位 at 32–47, giving 总数 = 48.
    ''' </summary>
    Public Enum Config_1106
        水温第1个点X
        水温第2个点X
        水温第3个点X
        水温第4个点X
        水温第5个点X
        水温第6个点X
        水温第7个点X
        水温第8个点X
        水温第1个点Y
        水温第2个点Y
        水温第3个点Y
        水温第4个点Y
        水温第5个点Y
        水温第6个点Y
        水温第7个点Y
        水温第8个点Y
        油压第1个点X
        油压第2个点X
        油压第3个点X
        油压第4个点X
        油压第5个点X
        油压第6个点X
        油压第7个点X
        油压第8个点X
        油压第1个点Y
        油压第2个点Y
        油压第3个点Y
        油压第4个点Y
        油压第5个点Y
        油压第6个点Y
        油压第7个点Y
        油压第8个点Y
        液位第1个点X
        液位第2个点X
        液位第3个点X
        液位第4个点X
        液位第5个点X
        液位第6个点X
        液位第7个点X
        液位第8个点X
        液位第1个点Y
        液位第2个点Y
        液位第3个点Y
        液位第4个点Y
        液位第5个点Y
        液位第6个点Y
        液位第7个点Y
        液位第8个点Y
        总数
    End Enum
    ''' <summary>
    ''' 发动机类型 is 0, so the first member after the 不检测选项 comment is 1, as its [1] note says. ECU调速步长
    ''' ends the list at 54.
    ''' </summary>
    Public Enum Config_2000
        发动机类型
        '不检测选项
        市电不检测选项         '[1]
        发电不检测选项

        加热器打开阈值
        加热器关闭阈值
        最长加热时间

        定时开机使能设置
        定时开机帯载设置
        定时开机循环选择
        定时开机日
        定时开机周
        定时开机时
        定时开机分
        定时开机运行时间

        不开机使能设置
        不开机循环选择
        不开机日
        不开机周
        不开机时
        不开机分
        不开机持续时间

        '维护设置
        维护类型
        维护到期年
        维护到期月
        维护到期日

        维护密码

        开机界面使能
        开机界面延时

        过功率动作
        过功率阈值
        过功率返回值
        过功率延时值

        油箱容积使能
        油箱容积
        温度高停机动作
        SPN报警版本
        温度单位
        压力单位

        升速脉冲时间
        降速脉冲时间
        液位低停机报警百分比
        分闸时间
        发电电压互感器使能
        发电电压互感器初级
        发电电压互感器次级
        市电电压互感器使能
        市电电压互感器初级
        市电电压互感器次级
        有功功率带载百分比使能
        额定有功功率
        充电机电压采样选择
        保留4
        保留5
        发动机怠速转速
        ECU调速步长
        总数 '[55]
    End Enum
    ''' <summary>
    ''' The OEM themes 1–60 are 0–59 and the end-user themes 1–60 are 60–119 (user theme n = 59 +
    ''' n), followed by 主题选择 at 120.
    ''' </summary>
    Public Enum Config_3000
        OEM工厂主题1
        OEM工厂主题2
        OEM工厂主题3
        OEM工厂主题4
        OEM工厂主题5
        OEM工厂主题6
        OEM工厂主题7
        OEM工厂主题8
        OEM工厂主题9
        OEM工厂主题10
        OEM工厂主题11
        OEM工厂主题12
        OEM工厂主题13
        OEM工厂主题14
        OEM工厂主题15
        OEM工厂主题16
        OEM工厂主题17
        OEM工厂主题18
        OEM工厂主题19
        OEM工厂主题20
        OEM工厂主题21
        OEM工厂主题22
        OEM工厂主题23
        OEM工厂主题24
        OEM工厂主题25
        OEM工厂主题26
        OEM工厂主题27
        OEM工厂主题28
        OEM工厂主题29
        OEM工厂主题30
        OEM工厂主题31
        OEM工厂主题32
        OEM工厂主题33
        OEM工厂主题34
        OEM工厂主题35
        OEM工厂主题36
        OEM工厂主题37
        OEM工厂主题38
        OEM工厂主题39
        OEM工厂主题40
        OEM工厂主题41
        OEM工厂主题42
        OEM工厂主题43
        OEM工厂主题44
        OEM工厂主题45
        OEM工厂主题46
        OEM工厂主题47
        OEM工厂主题48
        OEM工厂主题49
        OEM工厂主题50
        OEM工厂主题51
        OEM工厂主题52
        OEM工厂主题53
        OEM工厂主题54
        OEM工厂主题55
        OEM工厂主题56
        OEM工厂主题57
        OEM工厂主题58
        OEM工厂主题59
        OEM工厂主题60

        终端用户主题1
        终端用户主题2
        终端用户主题3
        终端用户主题4
        终端用户主题5
        终端用户主题6
        终端用户主题7
        终端用户主题8
        终端用户主题9
        终端用户主题10
        终端用户主题11
        终端用户主题12
        终端用户主题13
        终端用户主题14
        终端用户主题15
        终端用户主题16
        终端用户主题17
        终端用户主题18
        终端用户主题19
        终端用户主题20
        终端用户主题21
        终端用户主题22
        终端用户主题23
        终端用户主题24
        终端用户主题25
        终端用户主题26
        终端用户主题27
        终端用户主题28
        终端用户主题29
        终端用户主题30
        终端用户主题31
        终端用户主题32
        终端用户主题33
        终端用户主题34
        终端用户主题35
        终端用户主题36
        终端用户主题37
        终端用户主题38
        终端用户主题39
        终端用户主题40
        终端用户主题41
        终端用户主题42
        终端用户主题43
        终端用户主题44
        终端用户主题45
        终端用户主题46
        终端用户主题47
        终端用户主题48
        终端用户主题49
        终端用户主题50
        终端用户主题51
        终端用户主题52
        终端用户主题53
        终端用户主题54
        终端用户主题55
        终端用户主题56
        终端用户主题57
        终端用户主题58
        终端用户主题59
        终端用户主题60
        主题选择
        总数
    End Enum
#End Region

#Region "06H------06H------调校参数"
    ''' <summary>
    ''' UA1–UC1 are 0–2, UA2–UC2 are 3–5 and the currents are 6–8. With 保留7–保留12 at 16–21, 总数 is 22,
    ''' exactly the gap between 1084 and 1106.
    ''' </summary>
    Public Enum Adjust
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        IA系数
        IB系数
        IC系数
        水温电阻型系数
        油压电阻型系数
        液位电阻型系数
        电池电压系数
        D正电压系数
        功率因数系数
        控制器型号
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        总数
    End Enum

    ''' <summary>
    ''' Has the same seven fields in the same order as Monitor 72–78, so adding 72 gives the Monitor
    ''' value; for example 控制器时间秒 = 6 maps to 78.
    ''' </summary>
    Public Enum AdjustDateTime
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        总数
    End Enum
#End Region
End Module

''' <summary>
''' The three tables are shared module fields that stay Nothing until Initial_CurvePoint runs, so
''' indexing them before that call throws NullReferenceException.
''' </summary>
Module Mod_SersorPoint

    ''' <summary>
    ''' The first index selects row 0 or row 1 and the second selects a preset; each element is one
    ''' string of eight numbers.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String

    ''' <summary>
    ''' Creates new arrays on every call, so calling it again replaces the fields and drops any
    ''' changes made to the earlier arrays' elements.
    ''' </summary>
    Public Sub Initial_CurvePoint()
        ' The bounds in New String(1, 14) are upper indices, not lengths, so this gives 2 rows by
        ' 15 presets (0–14).
        Edit_TemIn_Curve = New String(1, 14) {}
        ' Each value is right-aligned in a five-character column, so a 40-character string holds
        ' eight values and value k starts at character 5k.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 3) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 4) = "    0   17   28   36   64  128  288  732"
        ' Presets 5 and 6 repeat their last value (480 and 952) across the final positions, so
        ' each string still carries eight entries.
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 9) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 10) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 11) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 12) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"

        ' In every temperature preset, row 0 rises from left to right while row 1 falls; for
        ' example, preset 0 goes 0 to 300 in row 0 and 140 to 20 in row 1.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 3) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 4) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 10) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 11) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 12) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20"

        ' Has the same 2 × 15 shape as the temperature table, so both accept preset indices 0 to
        ' 14.
        Edit_OilIn_Curve = New String(1, 14) {}
        Edit_OilIn_Curve(0, 0) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 1) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 2) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 3) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 4) = "   15   24   48   88  119  149  177  200"

        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   12   58   93  124  152  184  250  251"


        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        ' Row 0 of preset 13 is identical to preset 2, but the two presets' row 1 strings differ,
        ' so row 0 alone does not identify a preset.
        Edit_OilIn_Curve(0, 13) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 14) = "   15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 3) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"

        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        ' Unlike the other oil presets, row 1 here falls from 1034 to 0 while row 0 still rises.
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  200  400  600  800 1000 1000 1000"

        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0    0   83  138  186  262  359  517"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"

        ' Only 2 × 6, so the fuel presets use indices 0–5; an index from 6 to 14, valid for the
        ' other two tables, throws IndexOutOfRangeException here.
        Edit_FuelIn_Curve = New String(1, 5) {}

        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"

        ' All six fuel presets are identical, and each row 1 value is half the row 0 value at the
        ' same position, for example 200 to 100 and 80 to 40.
        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"

    End Sub

End Module
