Module Initvalue_6100N
    ''' <summary>
    ''' VB array bounds are inclusive, so each bound is one less than the element count: (83) holds
    ''' 84 registers, (47) 48, (54) 55 and (120) 121. These counts are repeated as the length
    ''' arguments at the end of SetInitvalue.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    Public InitValue_Config_1106(47) As UShort
    Public InitValue_Config_2000(54) As UShort
    Public InitValue_Config_3000(120) As UShort
    ''' <summary>
    ''' Fills every element of the four default arrays, then builds a new BigConfig for each block
    ''' from them. Calling it again rebuilds all four objects and replaces what the BigConfig_
    ''' variables held. Because the arrays are UShort, every value must fit 0 to 65535; a constant
    ''' outside that range does not compile.
    ''' </summary>
    Public Sub SetInitvalue()     '设置寄存器的初值，初值从RAM拷到铁电里,显示校准的另外写几个全局变量
        '信息设置-基本设置
        InitValue_Config_1000(0) = 10         '发电机额定电压
        InitValue_Config_1000(1) = 5          '发电机额定频率
        InitValue_Config_1000(2) = 184        '发电机额定相电压
        InitValue_Config_1000(3) = 276        '发电机额定功率
        InitValue_Config_1000(4) = 10         '市电额定电压
        InitValue_Config_1000(5) = 1          '市电额定频率
        InitValue_Config_1000(6) = 1          '确认电网电压
        InitValue_Config_1000(7) = 1          '切换延时
        InitValue_Config_1000(8) = 3          '空载加载时间
        InitValue_Config_1000(9) = 0          '停机输出时间
        InitValue_Config_1000(10) = 8         '恢复市电输出时间
        InitValue_Config_1000(11) = 10        '短路闭锁阀值
        InitValue_Config_1000(12) = 10        '短路闭锁时间
        InitValue_Config_1000(13) = 0         '短路闭锁自动复位时间
        InitValue_Config_1000(14) = 10        '零序闭锁阀值
        InitValue_Config_1000(15) = 10        '零序闭锁时间
        InitValue_Config_1000(16) = 0         '零序闭锁自动复位时间
        InitValue_Config_1000(17) = 20        '负荷突加阀值
        InitValue_Config_1000(18) = 0         '负荷突加时间值
        InitValue_Config_1000(19) = 50        '突加延时
        InitValue_Config_1000(20) = 1180      '机组最大功率
        InitValue_Config_1000(21) = 4         '一次电流比值
        InitValue_Config_1000(22) = 100       '二次电流比值
        InitValue_Config_1000(23) = 264       '一次电压比值
        InitValue_Config_1000(24) = 196       '二次电压比值

        InitValue_Config_1000(25) = 1200      '2013.09.09， 额定电压值10伏输出，根据开关功率现象证实，无效参数修改
        InitValue_Config_1000(26) = 1710     '同上
        InitValue_Config_1000(27) = 450      '额定电流值5A输出 2013.10.21修改估计是软件误做，由于2.55*450= 1147.5
        InitValue_Config_1000(28) = 570      '额定电流值5A输出，

        InitValue_Config_1000(29) = 98       '同上 2013.10.21修改，发电机显示值放小为“0.98 set ratio=0.98",110.3   这个是市电，程序原写错，应正确为103
        InitValue_Config_1000(30) = 103      '2013.09.09修复校表异常bug，市电和发电显示比例系数互换，修改前市电比例系数为110.3 110.3 和103的参数实为发电和市电的互换， 和译码的互换相同的道理
        InitValue_Config_1000(31) = 10 '2013.09.10,无功处理 2/66  转速替代了无功 SPEED_GOV_RATED_RPM * 0.001 * UV_RATED_PHASE_VOLT * COS_RATED_PF
        InitValue_Config_1000(32) = 50                           '市电欠压阀值，下限HIGH0
        InitValue_Config_1000(33) = 80                           '市电欠压回差

        InitValue_Config_1000(34) = 0 '2013.09.12,AB1S2  Set minBus_SumConst = 1 / minGen_SumConst, 此参数是参数设置-基本设置改名过来的，这个不用考虑，没关系


        InitValue_Config_1000(35) = 0        '新增，语言类型，需改名
        InitValue_Config_1000(36) = 0        '输入输出脉  脉宽
        InitValue_Config_1000(37) = 0        '输入输出脉  占空比压
        InitValue_Config_1000(38) = 0        '输入输出脉  频率


        InitValue_Config_1000(39) = 60       '电流互感器变比
        InitValue_Config_1000(40) = 330      '电压互感器变比

        InitValue_Config_1000(41) = 80       '市电怠速延时0908
        '信息设置-调速器参数设置     '这两个值在5项 MAX_LOADED_FREQVALUE                        = (VEEP_STD_00_COMSTANT_020 + 0.4) * 10
        'MIN_LOADED_FREQVALUE                        = (VEEP_STD_00_COMSTANT_020 * 0.4) * 10 + 10清楚了，初值为0
        InitValue_Config_1000(42) = 25       '转速调速率
        InitValue_Config_1000(43) = 1        '量程变比
        '信息设置-模拟预警设置
        '20130901，这个实是脉冲的占空比，不是水温，但更改参数时要注意
        InitValue_Config_1000(44) = 1        '水温预警值
        InitValue_Config_1000(45) = 0        '水温高限关机延时
        InitValue_Config_1000(46) = 500      '水温高限关机回差
        '20130901，这个实是脉冲的占空比，不是水温，但更改参数时要注意
        InitValue_Config_1000(47) = 500      '油压低预警
        InitValue_Config_1000(48) = 120      '油压低限关机延时
        InitValue_Config_1000(49) = 30       '油压低限关机回差
        InitValue_Config_1000(50) = 250      '液位第二档
        InitValue_Config_1000(51) = 0        '液位现报
        '信息设置-输入输出设置
        InitValue_Config_1000(52) = 2        'R2 功能
        InitValue_Config_1000(53) = 3        'R3 功能
        InitValue_Config_1000(54) = 5        'R5 功能

        InitValue_Config_1000(55) = 6        'R6 功能

        InitValue_Config_1000(56) = 0        '设置四转二为转速
        InitValue_Config_1000(57) = 36       '传感器量程选择,36为量程选择28V
        InitValue_Config_1000(58) = 1        '量程选择
        '信息设置-保护设置     DO2 相应下线分值,这9个值的设置见C51
        InitValue_Config_1000(59) = 20       'Low_WindPhaseSeq报警分值

        InitValue_Config_1000(60) = 2        'Low_WindOverFreq报警分值
        InitValue_Config_1000(61) = 20       'Low_WindUnderFreq报警分值
        InitValue_Config_1000(62) = 10       '高压降停机分值
        '信息设置-保护设置    DO3相应下线分值
        InitValue_Config_1000(63) = 20       '市电低频停机分值
        InitValue_Config_1000(64) = 11       '市电高压过流报警分值
        InitValue_Config_1000(65) = 20       '市电过压停机分值
        InitValue_Config_1000(66) = 12       '市电负序报警分值
        '信息设置-保护设置    DO4相应下线分值
        InitValue_Config_1000(67) = 20       '市电过频停机分值
        InitValue_Config_1000(68) = 0        '开关米位置
        InitValue_Config_1000(69) = 0        '返回关机不自动复位
        InitValue_Config_1000(70) = 0        '切换禁止关机否

        '返回控制器默认设置
        InitValue_Config_1000(71) = 1        '面板可调参数可改，本地设置密码可改
        InitValue_Config_1000(72) = 1        '参数设置可改，本地设置密码可改
        '本地设置密码
        InitValue_Config_1000(73) = 318                      '面板上的密码 这个set contr password有些怪
        InitValue_Config_1000(74) = 2                                ' 保护恢复的延时倍率
        '节流量控制

        InitValue_Config_1000(75) = 360      '大
        InitValue_Config_1000(76) = 140      '中
        InitValue_Config_1000(77) = 200      '小
        InitValue_Config_1000(78) = 0        '用户设置节流量开度
        InitValue_Config_1000(79) = 0        '用户设置节流量电流
        InitValue_Config_1000(80) = 0        '空载供油增加时间
        InitValue_Config_1000(81) = 8        '市电稳定延时
        InitValue_Config_1000(82) = 8        '市电与本机快速稳定
        InitValue_Config_1000(83) = 3        '升速速率“软起动斜坡”

        ' Block 1106 is laid out in runs of eight: 0-7, 8-15, 16-23, 24-31, 32-39 and 40-47.
        ' Values within a run only rise, except 8-15, which only fall, and 31, which repeats 30.
        ' Inserting or removing a value shifts every later run to other indices.
        InitValue_Config_1106(0) = 0                          '传感器 SetSens0
        InitValue_Config_1106(1) = 210                       '传感器 SetSens0
        InitValue_Config_1106(2) = 280                       '传感器 SetSens0
        InitValue_Config_1106(3) = 390                       '传感器 SetSens0
        InitValue_Config_1106(4) = 560                       '传感器 SetSens0
        InitValue_Config_1106(5) = 1160                       '传感器 SetSens0
        InitValue_Config_1106(6) = 2580                       '传感器 SetSens0
        InitValue_Config_1106(7) = 3000                       '传感器 SetSens0
        InitValue_Config_1106(8) = 140                       '传感器 SetSens0
        InitValue_Config_1106(9) = 110                       '传感器 SetSens0
        InitValue_Config_1106(10) = 100                       '传感器 SetSens0
        InitValue_Config_1106(11) = 90                       '传感器 SetSens0
        InitValue_Config_1106(12) = 80                       '传感器 SetSens0
        InitValue_Config_1106(13) = 60                       '传感器 SetSens0
        InitValue_Config_1106(14) = 40                       '传感器 SetSens0
        InitValue_Config_1106(15) = 20                       '传感器 SetSens0
        InitValue_Config_1106(16) = 150                       '传感器 SetSens0
        InitValue_Config_1106(17) = 300                       '传感器 SetSens0
        InitValue_Config_1106(18) = 500                       '传感器 SetSens0
        InitValue_Config_1106(19) = 860                       '传感器 SetSens0
        InitValue_Config_1106(20) = 1000                       '传感器 SetSens0
        InitValue_Config_1106(21) = 1320                       '传感器 SetSens0
        InitValue_Config_1106(22) = 1680                       '传感器 SetSens0
        InitValue_Config_1106(23) = 2000                       '传感器 SetSens0
        InitValue_Config_1106(24) = 0                       '传感器 SetSens0
        InitValue_Config_1106(25) = 100                       '传感器 SetSens0
        InitValue_Config_1106(26) = 200                       '传感器 SetSens0
        InitValue_Config_1106(27) = 400                       '传感器 SetSens0
        InitValue_Config_1106(28) = 500                       '传感器 SetSens0
        InitValue_Config_1106(29) = 700                       '传感器 SetSens0
        InitValue_Config_1106(30) = 1000                       '传感器 SetSens0
        InitValue_Config_1106(31) = 1000                       '传感器 SetSens0
        InitValue_Config_1106(32) = 0                         ' 传感器 TempSens1
        InitValue_Config_1106(33) = 200                      ' 传感器 PressSens2
        InitValue_Config_1106(34) = 400                      ' 传感器 LevelSens3
        InitValue_Config_1106(35) = 800                      '查C51程序 传感器 SetSens4
        InitValue_Config_1106(36) = 1000                      '传感器 SetSens5
        InitValue_Config_1106(37) = 1200                      '传感器 SetSens6
        InitValue_Config_1106(38) = 1600                      '传感器 SetSens7
        InitValue_Config_1106(39) = 2000
        '信息设置-输入选项
        InitValue_Config_1106(40) = 0                       '传感器 SetSens0
        InitValue_Config_1106(41) = 10                       '传感器 SetSens0
        InitValue_Config_1106(42) = 20                       '传感器 SetSens0
        InitValue_Config_1106(43) = 40                       '传感器 SetSens0
        InitValue_Config_1106(44) = 50                       '传感器 SetSens0
        InitValue_Config_1106(45) = 60                       '传感器 SetSens0
        InitValue_Config_1106(46) = 80                       '传感器 SetSens0
        InitValue_Config_1106(47) = 100                       '传感器 SetSens0

        ' Indices 0 to 54 of block 2000 are all assigned, so no element keeps the default zero.
        InitValue_Config_2000(0) = 0                         '冷却水增加
        InitValue_Config_2000(1) = 0                         '节温器增加
        InitValue_Config_2000(2) = 0                         ' 机油减少

        '重要的一个全局变量
        InitValue_Config_2000(3) = 50                        '总油压 初值为0 铁电和 程序初值为50
        InitValue_Config_2000(4) = 55                        '总温度
        InitValue_Config_2000(5) = 60                        ' 总液位

        InitValue_Config_2000(6) = 0                         '浸水减少
        InitValue_Config_2000(7) = 0                         '冷却水散热器阻碍

        '信息设置-告警停机
        InitValue_Config_2000(8) = 0                         ' 检修告警
        InitValue_Config_2000(9) = 1                          'Low_GenUnderVolt
        InitValue_Config_2000(10) = 0                        ' Low_GenOverVolt
        InitValue_Config_2000(11) = 0                         '发电机高压停机议延时
        InitValue_Config_2000(12) = 0                        'Low_GenPhaseSeq
        InitValue_Config_2000(13) = 30                        '发电机过流保护
        InitValue_Config_2000(14) = 0                       'Low_GenUnderFreq_Ctrl
        InitValue_Config_2000(15) = 0                       'Low_GenPowerLag
        InitValue_Config_2000(16) = 1       'GEN_AVR_ENABLED_CTRL
        InitValue_Config_2000(17) = 0                        'Low_GenOverFreq
        InitValue_Config_2000(18) = 0                         'Low_ACL
        InitValue_Config_2000(19) = 0                         '发电机短路保护报警

        '信息设置-联动相数

        InitValue_Config_2000(20) = 30                      '怠速关机延时
        InitValue_Config_2000(21) = 0                      '发电出厂设置倍率
        InitValue_Config_2000(22) = 16                      '  安全运行时间 初值为0  铁电和程序初值为16 一个独立的问题，参数设置拷贝的对方小时，这里不用拷贝
        InitValue_Config_2000(23) = 3                        ' 模拟量采集次数
        InitValue_Config_2000(24) = 18                        ' 开关停机倍率 初值为0  铁电和程序初值为18 不是很理解
        InitValue_Config_2000(25) = 0                      ' 高压降停机倍率
        InitValue_Config_2000(26) = 0                       '市电低频停机倍率
        InitValue_Config_2000(27) = 10                       '市电检测允许次数
        InitValue_Config_2000(28) = 0                       '市电过频停机倍率
        InitValue_Config_2000(29) = 304                     '市电保护动作至闭合时间
        InitValue_Config_2000(30) = 290                     '发电机保护动作至分闸时间
        InitValue_Config_2000(31) = 5                      '模拟量保护倍率


        InitValue_Config_2000(32) = 0                      ' 怠速调速率
        InitValue_Config_2000(33) = 1000                     '怠速稳定转速
        InitValue_Config_2000(34) = 0                       '预设起动加油时间
        InitValue_Config_2000(35) = 0                   '电流钳下限
        InitValue_Config_2000(36) = 0                  'Low_ACLS
        InitValue_Config_2000(37) = 0                        '共用辅助输出
        InitValue_Config_2000(38) = 2                     '市电允许次数
        InitValue_Config_2000(39) = 2                    '发电允许次数
        ' Index 41 is set before 40. The order does not matter, since each line writes only its
        ' own element and both are set before the BigConfig is built.
        InitValue_Config_2000(41) = 30                       'E 继电器保护延时
        InitValue_Config_2000(40) = 5                       'LowGenUnderVoltLevel

        InitValue_Config_2000(42) = 0                       '水位低预警
        InitValue_Config_2000(43) = 100                      '室外温度预警 冷却水
        InitValue_Config_2000(44) = 100                       'SPEED_GOV_RATED_RPM  一个字节失控，机组额定转速
        InitValue_Config_2000(45) = 0                       '恒速值
        InitValue_Config_2000(46) = 100                     '最小调速率
        InitValue_Config_2000(47) = 100                     '怠速稳定延时
        InitValue_Config_2000(48) = 0                     '试喷减油量
        InitValue_Config_2000(49) = 276                    '转速上限关机回差
        InitValue_Config_2000(50) = 0                    '发动机缸数
        InitValue_Config_2000(51) = 0                     '电起动延时
        InitValue_Config_2000(52) = 0                     '启动预熙时间
        InitValue_Config_2000(53) = 750                    '最大加速转速

        InitValue_Config_2000(54) = 5                    'ECU启动延时


        ' Block 3000 repeats a 60-value pattern. Entries 60 to 119 equal entries 0 to 59 one for
        ' one, and entry 120 ends the block with zero. Editing one half leaves the other as it
        ' was, so the halves stop matching unless both are edited.
        InitValue_Config_3000(0) = &H3439                    '事件记录 开始时间
        InitValue_Config_3000(1) = &H151A                    '事件记录 开始时间
        InitValue_Config_3000(2) = &H4C5D                    '事件记录 开始时间
        InitValue_Config_3000(3) = &H927A                    '事件记录 开始时间
        ' Within 0 to 49, every fifth entry (4, 9, 14, and so on up to 49) is &H100, which splits
        ' that range into groups of five.
        InitValue_Config_3000(4) = &H100                    '事件记录 开始时间
        ' Hex literals above &H7FFF, such as &H927A or &HFF00, are positive Integer constants in
        ' VB. They store into UShort without a sign change.
        InitValue_Config_3000(5) = &H2700                    '事件记录 开始时间
        InitValue_Config_3000(6) = &H2100                    '事件记录 开始时间
        InitValue_Config_3000(7) = &H3600                    '事件记录 开始时间
        InitValue_Config_3000(8) = &H3A00                    '事件记录 开始时间
        InitValue_Config_3000(9) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(10) = &H800                    '事件记录 开始时间
        InitValue_Config_3000(11) = &H200                    '事件记录 开始时间
        InitValue_Config_3000(12) = &H1700                   '事件记录 开始时间
        InitValue_Config_3000(13) = &H1B00                   '事件记录 开始时间
        InitValue_Config_3000(14) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(15) = &H4000                   '事件记录 开始时间
        InitValue_Config_3000(16) = &H4E00                   '事件记录 开始时间
        InitValue_Config_3000(17) = &H5B61                   '事件记录 开始时间
        InitValue_Config_3000(18) = &H6763                   '事件记录 开始时间
        InitValue_Config_3000(19) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(20) = &H7800                   '事件记录 开始时间
        InitValue_Config_3000(21) = &H9195                   '事件记录 开始时间
        InitValue_Config_3000(22) = &H8000                   '事件记录 开始时间
        InitValue_Config_3000(23) = &H8800                   '事件记录 开始时间
        InitValue_Config_3000(24) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(25) = &H7C00                   '事件记录 开始时间
        InitValue_Config_3000(26) = &H7D00                    '事件记录 开始时间
        InitValue_Config_3000(27) = &H7500                   '事件记录 开始时间
        InitValue_Config_3000(28) = &HCE00                   '事件记录 开始时间
        InitValue_Config_3000(29) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(30) = &H9800                   '事件记录 开始时间
        InitValue_Config_3000(31) = &H9B00                   '事件记录 开始时间
        InitValue_Config_3000(32) = &H6E00                   '事件记录 开始时间
        InitValue_Config_3000(33) = &H7400                   '事件记录 开始时间
        InitValue_Config_3000(34) = &H100                    '事件记录 开始时间

        InitValue_Config_3000(35) = &H9E00                   '事件记录 开始时间
        InitValue_Config_3000(36) = &HA200                   '事件记录 开始时间
        InitValue_Config_3000(37) = &HA600                   '事件记录 开始时间
        InitValue_Config_3000(38) = &HAA00                   '事件记录 开始时间
        InitValue_Config_3000(39) = &H100                    '事件记录 开始时间

        InitValue_Config_3000(40) = &HAE00                   '事件记录 开始时间
        InitValue_Config_3000(41) = &HB200                   '事件记录 开始时间
        InitValue_Config_3000(42) = &HB600                   '事件记录 开始时间
        InitValue_Config_3000(43) = &HBA00                   '事件记录 开始时间
        InitValue_Config_3000(44) = &H100                    '事件记录 开始时间

        InitValue_Config_3000(45) = &HBE00                   '事件记录 开始时间
        InitValue_Config_3000(46) = &HC200                   '事件记录 开始时间
        InitValue_Config_3000(47) = &H0                      '事件记录 开始时间
        InitValue_Config_3000(48) = &H0                      '事件记录 开始时间
        InitValue_Config_3000(49) = &H100                    '事件记录 开始时间

        ' Entries 50 to 59 form two groups of five. Each group holds one non-zero word, &HFF00 and
        ' then &HFE00, followed by four zeros.
        InitValue_Config_3000(50) = &HFF00                   '''事件记录 开始时间
        InitValue_Config_3000(51) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(52) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(53) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(54) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(55) = &HFE00                   '''事件记录 开始时间
        InitValue_Config_3000(56) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(57) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(58) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(59) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(60) = &H3439                    '事件记录 开始时间
        InitValue_Config_3000(61) = &H151A                    '事件记录 开始时间
        InitValue_Config_3000(62) = &H4C5D                    '事件记录 开始时间
        InitValue_Config_3000(63) = &H927A                    '事件记录 开始时间
        InitValue_Config_3000(64) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(65) = &H2700                    '事件记录 开始时间
        InitValue_Config_3000(66) = &H2100                    '事件记录 开始时间
        InitValue_Config_3000(67) = &H3600                    '事件记录 开始时间
        InitValue_Config_3000(68) = &H3A00                    '事件记录 开始时间
        InitValue_Config_3000(69) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(70) = &H800                    '事件记录 开始时间
        InitValue_Config_3000(71) = &H200                    '事件记录 开始时间
        InitValue_Config_3000(72) = &H1700                   '事件记录 开始时间
        InitValue_Config_3000(73) = &H1B00                   '事件记录 开始时间
        InitValue_Config_3000(74) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(75) = &H4000                   '事件记录 开始时间
        InitValue_Config_3000(76) = &H4E00                   '事件记录 开始时间
        InitValue_Config_3000(77) = &H5B61                   '事件记录 开始时间
        InitValue_Config_3000(78) = &H6763                   '事件记录 开始时间
        InitValue_Config_3000(79) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(80) = &H7800                   '事件记录 开始时间
        InitValue_Config_3000(81) = &H9195                   '事件记录 开始时间
        InitValue_Config_3000(82) = &H8000                   '事件记录 开始时间
        InitValue_Config_3000(83) = &H8800                   '事件记录 开始时间
        InitValue_Config_3000(84) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(85) = &H7C00                   '事件记录 开始时间
        InitValue_Config_3000(86) = &H7D00                    '事件记录 开始时间
        InitValue_Config_3000(87) = &H7500                   '事件记录 开始时间
        InitValue_Config_3000(88) = &HCE00                   '事件记录 开始时间
        InitValue_Config_3000(89) = &H100                    '事件记录 开始时间
        InitValue_Config_3000(90) = &H9800                   '事件记录 开始时间
        InitValue_Config_3000(91) = &H9B00                   '事件记录 开始时间
        InitValue_Config_3000(92) = &H6E00                   '事件记录 开始时间
        InitValue_Config_3000(93) = &H7400                   '事件记录 开始时间
        InitValue_Config_3000(94) = &H100                    '事件记录 开始时间

        InitValue_Config_3000(95) = &H9E00                   '事件记录 开始时间
        InitValue_Config_3000(96) = &HA200                   '事件记录 开始时间
        InitValue_Config_3000(97) = &HA600                   '事件记录 开始时间
        InitValue_Config_3000(98) = &HAA00                   '事件记录 开始时间
        InitValue_Config_3000(99) = &H100                    '事件记录 开始时间

        InitValue_Config_3000(100) = &HAE00                  '事件记录 开始时间
        InitValue_Config_3000(101) = &HB200                  '事件记录 开始时间
        InitValue_Config_3000(102) = &HB600                  '事件记录 开始时间
        InitValue_Config_3000(103) = &HBA00                  '事件记录 开始时间
        InitValue_Config_3000(104) = &H100                   '事件记录 开始时间

        InitValue_Config_3000(105) = &HBE00                  '事件记录 开始时间
        InitValue_Config_3000(106) = &HC200                  '事件记录 开始时间
        InitValue_Config_3000(107) = &H0                     '事件记录 开始时间
        InitValue_Config_3000(108) = &H0                     '事件记录 开始时间
        InitValue_Config_3000(109) = &H100                   '事件记录 开始时间

        InitValue_Config_3000(110) = &HFF00                  '''事件记录 开始时间
        InitValue_Config_3000(111) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(112) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(113) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(114) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(115) = &HFE00                  '''事件记录 开始时间
        InitValue_Config_3000(116) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(117) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(118) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(119) = &H0                     '''事件记录 开始时间
        InitValue_Config_3000(120) = &H0                      '事件记录 开始时间


        ' Each length argument equals its array's element count: 84, 48, 55 and 121 for bounds 83,
        ' 47, 54 and 120. Resizing an array without changing its number here puts the two out of
        ' step.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100N.Addr_Config_1000, 84, "Config_1000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100N.Addr_Config_1106, 48, "Config_1106")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100N.Addr_Config_2000, 55, "Config_2000")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100N.Addr_Config_3000, 121, "Config_3000")


    End Sub
End Module
