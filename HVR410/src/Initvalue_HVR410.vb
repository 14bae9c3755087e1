Module Initvalue_HVR410

    ''' <summary>
    ''' Each upper bound is one less than the element count. (25) holds 26 words, matching the 26
    ''' passed to BigConfig in SetInitvalue, so resize the array and the count together.
    ''' </summary>
    Public InitValue_Config_1000(25) As UInt16
    ''' <summary>
    ''' Holds 44 words, indices 0 to 43.
    ''' </summary>
    Public InitValue_Config_1100(43) As UInt16
    ''' <summary>
    ''' Holds 147 words, indices 0 to 146.
    ''' </summary>
    Public InitValue_Config_1200(146) As UInt16
    ''' <summary>
    ''' Holds 55 words, indices 0 to 54.
    ''' </summary>
    Public InitValue_Config_1400(54) As UInt16
    ''' <summary>
    ''' Holds 72 words, indices 0 to 71.
    ''' </summary>
    Public InitValue_Config_1500(71) As UInt16
    ''' <summary>
    ''' Holds 6 words, indices 0 to 5.
    ''' </summary>
    Public InitValue_Config_1800(5) As UInt16
    Public InitValue_Config_4000(46) As UInt16
    ''' <summary>
    ''' Holds 3 words, indices 0 to 2.
    ''' </summary>
    Public InitValue_Config_1900(2) As UInt16


    ''' <summary>
    ''' Fills the default tables, then builds the BigConfig objects from them. BigConfig_1000
    ''' through BigConfig_1900 stay Nothing until this runs. The arrays are never cleared here, so
    ''' on a later call any index this Sub skips keeps whatever it held; such an index is 0 only on
    ''' the first call.
    ''' </summary>
    Public Sub SetInitvalue()

        '0x1000
        InitValue_Config_1000(0) = 0 '[0]		 1000 工作模式	 保留 
        InitValue_Config_1000(1) = 230 '[1]		 1006 发电标称电压
        InitValue_Config_1000(2) = 50 '[2]		 1007 发电标称频率	 50Hz 
        InitValue_Config_1000(3) = 130 '[3]		 1008 发电高压保护限
        InitValue_Config_1000(4) = 100 '[4]		 1009 发电高压返回限
        InitValue_Config_1000(5) = 230 '[5]		 100D 发电过流保护值
        InitValue_Config_1000(6) = 0 '[6]		 100E 发电超频机组代码	 保留	 
        InitValue_Config_1000(7) = 500 '[7]		 1010 发电低频保护限
        InitValue_Config_1000(8) = 500 '[8]		 1011 发电欠速汇流限
        InitValue_Config_1000(9) = 276 '[9]		 1013 负载相序
        InitValue_Config_1000(10) = 208 '[10]	 1014 最低电压
        InitValue_Config_1000(11) = 346 '[11]	 1015 最高电压
        InitValue_Config_1000(12) = 80 '[12]	 1017 欠压限值
        InitValue_Config_1000(13) = 4 '[13]	    1018 软启动时间
        InitValue_Config_1000(14) = 0 '[14]	    1023 电晕放电AVR输出占空比百分比调整上限
        InitValue_Config_1000(15) = 0 '[15]	    1024 电晕放电FCR负载百分比上限
        ' Percent as a plain integer, so 100 means 100% as the label states.
        InitValue_Config_1000(16) = 100 '[16]	1027 发电电压修正百分比	 100% 
        InitValue_Config_1000(17) = 100 '[17]	1028 母排电压修正百分比	100% 
        InitValue_Config_1000(18) = 0 '[18]	    102B 降频降压关键点	不使用 
        InitValue_Config_1000(19) = 500 '[19]	102D 发电ABC相低频保护限
        ' The label gives 2.0 s for a value of 20, so the unit is tenths of a second: 20 × 0.1 s =
        ' 2.0 s. Indices 20 to 22 are not assigned and stay 0 on the first call.
        InitValue_Config_1000(23) = 20 '[23]	    103B 过流状态延时时间	2.0s 
        InitValue_Config_1000(24) = 0 '[24]	    103C 电抗线性补偿-值(%)	零（0） 
        ' Whole volts per the label, so 6000 means 6000 V.
        InitValue_Config_1000(25) = 6000 '[25]	103D 充电过电压保护(Vdc)	6000V 

        '0x1100
        InitValue_Config_1100(0) = 1 '[0]		 1100 PID类型
        InitValue_Config_1100(1) = 2000 '[1]	 1101 PID-油温加热比例带
        InitValue_Config_1100(2) = 63 '[2]		 1102 PID-油温加热积分系数
        InitValue_Config_1100(3) = 1 '[3]		 1103 PID-油温加热微分系数
        InitValue_Config_1100(4) = 1200 '[4]	 1104 PID-油温加热目标温度
        InitValue_Config_1100(5) = 1160 '[5]	 1105 PID-油温加热返回温度
        InitValue_Config_1100(6) = 3 '[6]		 1106 PID-油温加热输出正偏置系数
        InitValue_Config_1100(7) = 2 '[7]		 1107 PID-油温加热输出负偏置系数
        InitValue_Config_1100(8) = 1 '[8]		 1108 PID-油温冷却比例带
        InitValue_Config_1100(9) = 1100 '[9]	 1109 PID-油温冷却积分系数
        InitValue_Config_1100(10) = 1080 '[10]	 110A PID-油温冷却微分系数
        InitValue_Config_1100(11) = 5 '[11]		 110B PID-油温冷却目标温度
        InitValue_Config_1100(12) = 1 '[12]		 110C PID-油温冷却返回温度
        InitValue_Config_1100(13) = 40 '[13]	 110D PID-油温冷却输出正偏置系数
        InitValue_Config_1100(14) = 1 '[14]		 110E PID-油温冷却输出负偏置系数
        InitValue_Config_1100(15) = 1100 '[15]	 110F PID-散热器加热比例带
        InitValue_Config_1100(16) = 2000 '[16]	 1110 PID-散热器加热积分系数
        InitValue_Config_1100(17) = 10 '[17]	 1111 PID-散热器加热微分系数
        InitValue_Config_1100(18) = 2 '[18]		 1112 PID-散热器加热目标温度
        InitValue_Config_1100(19) = 10 '[19]	 1113 PID-散热器加热返回温度
        InitValue_Config_1100(20) = 1875 '[20]	 1114 PID-散热器加热输出正偏置系数
        InitValue_Config_1100(21) = 10 '[21]	 1115 PID-散热器加热输出负偏置系数
        InitValue_Config_1100(22) = 1 '[22]		 1116 PID-散热器冷却比例带
        InitValue_Config_1100(23) = 10 '[23]	 1117 PID-散热器冷却积分系数
        InitValue_Config_1100(24) = 0 '[24]		 1118 PID-散热器冷却微分系数
        InitValue_Config_1100(25) = 0 '[25]		 1119 PID-散热器冷却目标温度
        InitValue_Config_1100(26) = 0 '[26]		 111A PID-散热器冷却返回温度
        InitValue_Config_1100(27) = 0 '[27]		 111B PID-散热器冷却输出正偏置系数
        InitValue_Config_1100(28) = 0 '[28]		 111C PID-散热器冷却输出负偏置系数
        InitValue_Config_1100(29) = 0 '[29]		 111D PID-欠压启动比例带
        InitValue_Config_1100(30) = 100 '[30]	 111E PID-欠压启动积分系数
        InitValue_Config_1100(31) = 90 '[31]	 111F PID-欠压启动微分系数
        InitValue_Config_1100(32) = 1 '[32]		 1120 PID-欠压启动目标温度
        InitValue_Config_1100(33) = 2 '[33]		 1121 PID-欠压启动返回温度
        InitValue_Config_1100(34) = 0 '[34]		 1122 PID-欠压启动输出正偏置系数
        InitValue_Config_1100(35) = 50 '[35]	 1123 PID-欠压启动输出负偏置系数
        InitValue_Config_1100(36) = 40 '[36]	 1124 PID-过压启动比例带
        InitValue_Config_1100(37) = 5 '[37]		 1125 PID-过压启动积分系数
        InitValue_Config_1100(38) = 2 '[38]		 1126 PID-过压启动微分系数
        InitValue_Config_1100(39) = 1 '[39]		 1127 PID-过压启动目标温度
        InitValue_Config_1100(40) = 950 '[40]	 1128 PID-过压启动返回温度
        InitValue_Config_1100(41) = 900 '[41]	 1129 PID-过压启动输出正偏置系数
        InitValue_Config_1100(42) = 5 '[42]		 112A PID-过压启动输出负偏置系数
        ' Index 43 is the upper bound of this table; BigConfig_1100 is built with 44 words.
        InitValue_Config_1100(43) = 2 '[43]		 112B PID-低频启动尚未确定

        '0x1200
        InitValue_Config_1200(0) = 1    '[0]	    1201 PID-AVR加载补偿类型
        InitValue_Config_1200(1) = 1200 '[1]	    1202 PID-AVR加载补偿比例带
        InitValue_Config_1200(2) = 1180 '[2]	    1203 PID-AVR加载补偿积分系数
        InitValue_Config_1200(3) = 3     '[3]	1204 PID-AVR加载补偿微分系数
        InitValue_Config_1200(4) = 2     '[4]	1205 PID-AVR加载补偿目标温度
        InitValue_Config_1200(5) = 1     '[5]	1206 PID-AVR加载补偿返回温度
        InitValue_Config_1200(6) = 1100 '[6]	    1207 PID-AVR加载补偿输出正偏置系数
        InitValue_Config_1200(7) = 1080 '[7]	    1208 PID-AVR加载补偿输出负偏置系数
        InitValue_Config_1200(8) = 5     '[8]	    1209 PID-FCR工作在PI时励磁电流比例带
        InitValue_Config_1200(9) = 1     '[9]	    120A PID-FCR工作在PI时励磁电流积分系数
        InitValue_Config_1200(10) = 0     '[10]	120B PID-FCR工作在PI时励磁电流微分系数
        InitValue_Config_1200(11) = 800 '[11]	    120C PID-FCR工作在PI时励磁电流目标温度
        InitValue_Config_1200(12) = 820 '[12]	    120D PID-FCR工作在PI时励磁电流返回温度
        InitValue_Config_1200(13) = 3     '[13]	120E PID-FCR工作在PI时励磁电流输出正偏置系数
        InitValue_Config_1200(14) = 2     '[14]	120F PID-FCR工作在PI时励磁电流输出负偏置系数
        InitValue_Config_1200(15) = 0     '[15]	1210 PID-FVR工作在PI时励磁电压比例带
        InitValue_Config_1200(16) = 840 '[16]	    1211 PID-FVR工作在PI时励磁电压积分系数
        InitValue_Config_1200(17) = 860 '[17]	    1212 PID-FVR工作在PI时励磁电压微分系数
        InitValue_Config_1200(18) = 5     '[18]	1213 PID-FVR工作在PI时励磁电压目标温度
        InitValue_Config_1200(19) = 1     '[19]	1214 PID-FVR工作在PI时励磁电压返回温度
        InitValue_Config_1200(20) = 1     '[20]	1215 PID-FVR工作在PI时励磁电压输出正偏置系数
        InitValue_Config_1200(21) = 1140 '[21]	    1216 PID-FVR工作在PI时励磁电压输出负偏置系数
        InitValue_Config_1200(22) = 1100 '[22]	    1217 VAR工作在PI时VAR比例带
        InitValue_Config_1200(23) = 3     '[23]	1218 VAR工作在PI时VAR积分系数
        InitValue_Config_1200(24) = 2     '[24]	1219 VAR工作在PI时VAR微分系数
        InitValue_Config_1200(25) = 1     '[25]	121A VAR工作在PI时VAR目标温度
        InitValue_Config_1200(26) = 1100 '[26]	    121B VAR工作在PI时VAR返回温度
        InitValue_Config_1200(27) = 1080 '[27]	    121C VAR工作在PI时VAR输出正偏置系数
        InitValue_Config_1200(28) = 5    '[28]	    121D VAR工作在PI时VAR输出负偏置系数
        InitValue_Config_1200(29) = 1    '[29]	    121E PF工作在PI时PF比例带
        InitValue_Config_1200(30) = 0     '[30]	121F PF工作在PI时PF积分系数
        InitValue_Config_1200(31) = 800 '[31]	    1220 PF工作在PI时PF微分系数
        InitValue_Config_1200(32) = 820 '[32]	    1221 PF工作在PI时PF目标温度
        InitValue_Config_1200(33) = 3     '[33]	1222 PF工作在PI时PF返回温度
        InitValue_Config_1200(34) = 2     '[34]	1223 PF工作在PI时PF输出正偏置系数
        InitValue_Config_1200(35) = 0     '[35]	1224 PF工作在PI时PF输出负偏置系数
        InitValue_Config_1200(36) = 840 '[36]	    1225 UF工作在PI时无功功率比例带
        InitValue_Config_1200(37) = 860 '[37]	    1226 UF工作在PI时无功功率积分系数
        InitValue_Config_1200(38) = 5     '[38]	1227 UF工作在PI时无功功率微分系数
        InitValue_Config_1200(39) = 1     '[39]	1228 UF工作在PI时无功功率目标温度
        InitValue_Config_1200(40) = 1     '[40]	1229 UF工作在PI时无功功率返回温度
        InitValue_Config_1200(41) = 100 '[41]	    122A UF工作在PI时无功功率输出正偏置系数
        InitValue_Config_1200(42) = 50 '[42]	    122B UF工作在PI时无功功率输出负偏置系数
        InitValue_Config_1200(43) = 5     '[43]	122C 软启动有功比例带
        InitValue_Config_1200(44) = 1     '[44]	122D 软启动有功积分系数
        InitValue_Config_1200(45) = 0     '[45]	122D 软启动有功微分系数
        InitValue_Config_1200(46) = 100     '[46]	122E 软启动有功目标温度
        InitValue_Config_1200(47) = 50 '[47]	    122F 软启动有功返回温度
        InitValue_Config_1200(48) = 5 '[48]	    1230 软启动有功输出正偏置系数
        InitValue_Config_1200(49) = 0     '[49]	1231 软启动有功输出负偏置系数
        InitValue_Config_1200(50) = 0     '[50]	1232 软启动无功比例带
        InitValue_Config_1200(51) = 100 '[51]	    1233 软启动无功积分系数
        InitValue_Config_1200(52) = 50 '[52]	    1234 软启动无功微分系数
        InitValue_Config_1200(53) = 5     '[53]	1235 软启动无功目标温度
        InitValue_Config_1200(54) = 0     '[54]	1236 软启动无功返回温度
        InitValue_Config_1200(55) = 0     '[55]	1237 软启动无功输出正偏置系数
        InitValue_Config_1200(56) = 100 '[56]	    1238 软启动无功输出负偏置系数
        InitValue_Config_1200(57) = 50 '[57]	    1239 软启动UF定点比例带
        InitValue_Config_1200(58) = 5     '[58]	123A 软启动UF定点积分系数
        InitValue_Config_1200(59) = 0     '[59]	123B 软启动UF定点微分系数
        InitValue_Config_1200(60) = 0     '[60]	123C 软启动UF定点目标温度
        InitValue_Config_1200(61) = 0 '[61]	    123D 软启动UF定点返回温度
        InitValue_Config_1200(62) = 1 '[62]	    123E 软启动UF定点输出正偏置系数
        InitValue_Config_1200(63) = 300     '[63]	123F 软启动UF定点输出负偏置系数
        InitValue_Config_1200(64) = 100     '[64]	1240 AVR下垂类型
        InitValue_Config_1200(65) = 2     '[65]	1241 AVR下垂无功下垂比例
        InitValue_Config_1200(66) = 2 '[66]	    1242 AVR下垂有功下垂比例
        InitValue_Config_1200(67) = 0 '[67]	    1243 AVR无功电流微分比例
        InitValue_Config_1200(68) = 1100     '[68]	1244 AVR无功电流积分比例
        InitValue_Config_1200(69) = 2000     '[69]	1245 AVR有功电流微分比例
        InitValue_Config_1200(70) = 10     '[70]	1246 AVR有功电流积分比例
        InitValue_Config_1200(71) = 2 '[71]	    1247 AVRQ负载电流零负载偏移
        InitValue_Config_1200(72) = 10 '[72]	    1248 AVRQ下垂电流零负载偏移
        InitValue_Config_1200(73) = 2000     '[73]	1249 AVRP负载电流零负载偏移
        InitValue_Config_1200(74) = 10     '[74]	124A AVRP下垂电流零负载偏移
        InitValue_Config_1200(75) = 1     '[75]	124B FCR响应速度
        InitValue_Config_1200(76) = 10     '[76]	124C VAR响应速度
        InitValue_Config_1200(77) = 1 '[77]	    124D 加载补偿响应速度
        InitValue_Config_1200(78) = 200 '[78]	    124E UFR调节速度
        InitValue_Config_1200(79) = 180     '[79]	124F PF响应速度
        InitValue_Config_1200(80) = 5     '[80]	1250 备用
        InitValue_Config_1200(81) = 1     '[81]	1251 备用
        InitValue_Config_1200(82) = 0 '[82]	    1252 备用
        InitValue_Config_1200(83) = 200 '[83]	    1253 备用
        InitValue_Config_1200(84) = 180     '[84]	1254 备用
        InitValue_Config_1200(85) = 5     '[85]	1255 软启动有功响应速度
        InitValue_Config_1200(86) = 1     '[86]	1256 软启动无功响应速度
        InitValue_Config_1200(87) = 0 '[87]	    1257 软启动UF定点响应速度
        InitValue_Config_1200(88) = 100 '[88]	    1258 AVR单元插入优先级
        InitValue_Config_1200(89) = 50     '[89]	1259 AVR励磁起晕类型
        InitValue_Config_1200(90) = 5     '[90]	125A AVR励磁起晕有功占空比输出X(%)
        InitValue_Config_1200(91) = 0     '[91]	125B AVR励磁起晕有功占空比输出Y(%)
        InitValue_Config_1200(92) = 0 '[92]	    125C AVR励磁起晕无功占空比输出X(%)
        InitValue_Config_1200(93) = 100 '[93]	    125D AVR励磁起晕无功占空比输出Y(%)
        InitValue_Config_1200(94) = 50     '[94]	125E FCR单元插入优先级
        InitValue_Config_1200(95) = 5     '[95]	125F FCR励磁起晕类型
        InitValue_Config_1200(96) = 0     '[96]	1260 FCR励磁起晕加终值励磁电流占空比X(%)
        InitValue_Config_1200(97) = 1 '[97]	    1261 FCR励磁起晕加终值励磁电流占空比Y(%)
        InitValue_Config_1200(98) = 2000 '[98]	    1262 FCR励磁起晕加励磁电流百分比X(%)
        InitValue_Config_1200(99) = 1800 '[99]	    1263 FCR励磁起晕加励磁电流百分比Y(%)
        InitValue_Config_1200(100) = 1     '[100]	1264 UF单元插入优先级
        InitValue_Config_1200(101) = 2     '[101]	1265 UF励磁起晕类型
        InitValue_Config_1200(102) = 0     '[102]	1266 UF励磁起晕无功占空比X(%)
        InitValue_Config_1200(103) = 2000 '[103]	    1267 UF励磁起晕无功占空比Y(%)
        InitValue_Config_1200(104) = 1800 '[104]	    1268 UF励磁起晕有功占空比X(%)
        InitValue_Config_1200(105) = 5 '[105]	    1269 UF励磁起晕有功占空比Y(%)
        InitValue_Config_1200(106) = 1     '[106]	126A PF单元插入优先级
        InitValue_Config_1200(107) = 1     '[107]	126B PF励磁起晕类型
        InitValue_Config_1200(108) = 1200     '[108]	126C PF单元跟踪方式
        InitValue_Config_1200(109) = 1180 '[109]	    126D 软启动有功切换窗口(%)
        InitValue_Config_1200(110) = 3 '[110]	    126E 软启动无功切换窗口(%)
        InitValue_Config_1200(111) = 2     '[111]	126F AVR输出占空比调整上限
        InitValue_Config_1200(112) = 0     '[112]	1270 上电状态选择
        InitValue_Config_1200(113) = 1100     '[113]	1271 PF滞环系数
        InitValue_Config_1200(114) = 1080 '[114]	    1272 A相电压上下限设置
        InitValue_Config_1200(115) = 5 '[115]	    1273 B相电压上下限设置
        InitValue_Config_1200(116) = 1     '[116]	1274 C相电压上下限设置
        InitValue_Config_1200(117) = 1     '[117]	1275 A相电流上下限设置
        InitValue_Config_1200(118) = 100     '[118]	1276 B相电流上下限设置
        InitValue_Config_1200(119) = 80 '[119]	1277 C相电流上下限设置
        InitValue_Config_1200(120) = 3     '[120]	1278 频率上下限设置
        InitValue_Config_1200(121) = 2     '[121]	1279 功率因数上下限设置
        InitValue_Config_1200(122) = 0     '[122]	127A 过载倍数
        InitValue_Config_1200(123) = 50     '[123]	127B 励磁过流值
        InitValue_Config_1200(124) = 30 '[124]	    127C 软启动电压上下限设置
        InitValue_Config_1200(125) = 5 '[125]	    127D 软启动频率上下限设置
        InitValue_Config_1200(126) = 1     '[126]	127E 软启动功率因数上下限
        InitValue_Config_1200(127) = 1     '[127]	127F AVR下垂控制也频率上下限
        InitValue_Config_1200(128) = 200     '[128]	1280 AVR下垂控制无功上下限
        InitValue_Config_1200(129) = 180 '[129]	    1281 AVR下垂控制有功上下限
        InitValue_Config_1200(130) = 5 '[130]	    1282 PF下垂控制电压上下限
        InitValue_Config_1200(131) = 1     '[131]	1283 PF下垂控制频率上下限
        InitValue_Config_1200(132) = 0     '[132]	1284 PF下垂控制无功上下限
        InitValue_Config_1200(133) = 200     '[133]	1285 PF下垂控制有功上下限
        InitValue_Config_1200(134) = 180 '[134]	    1286 UF下垂控制电压上下限
        InitValue_Config_1200(135) = 5     '[135]	1287 UF下垂控制频率上下限
        InitValue_Config_1200(136) = 1     '[136]	1288 软启动至UF定点控制电压上下限
        InitValue_Config_1200(137) = 1     '[137]	1289 软启动至UF定点控制频率上下限
        InitValue_Config_1200(138) = 70 '[138]	    128A 备用
        InitValue_Config_1200(139) = 75     '[139]	128B 备用
        InitValue_Config_1200(140) = 5     '[140]	128C 备用
        InitValue_Config_1200(141) = 2     '[141]	128D 备用
        InitValue_Config_1200(142) = 0     '[142]	128E 备用
        InitValue_Config_1200(143) = 70 '[143]	    128F 备用
        InitValue_Config_1200(144) = 75     '[144]	129A 备用
        InitValue_Config_1200(145) = 5     '[145]	129B 备用
        ' Index 146 is the last slot; BigConfig_1200 is built with 147 words.
        InitValue_Config_1200(146) = 1     '[146]	1291 备用

        '0x1400
        InitValue_Config_1400(0) = 1000 '[0]   1400 AVR调控步长(%)
        ' By the key in the label (P=0, Q=1, PQ=2), the default of 1 selects Q.
        InitValue_Config_1400(1) = 1    '[1]   1401 AVR空载调控比例:P=0,Q=1，PQ=2
        InitValue_Config_1400(2) = 0     '[2]   1402 AVR调解基数定值百分比(%)
        InitValue_Config_1400(3) = 80    '[3]   1404 AVR调解基数变量百分比(%)
        InitValue_Config_1400(4) = 0     '[4]   1406 AVR调控步长允许最小值(%)
        InitValue_Config_1400(5) = 200   '[5]   1408 AVR调控步长允许最大值(%)
        ' The unit is 10 ms per the label, so 30 gives 300 ms.
        InitValue_Config_1400(6) = 30   '[6]   1409 AVR调控步长检查延时(10ms)
        InitValue_Config_1400(7) = 0     '[7]   1410 AVR优先控制选择控制参数
        InitValue_Config_1400(8) = 200   '[8]   1411 备用
        InitValue_Config_1400(9) = 1     '[9]   1412 至先选择电压(%)
        InitValue_Config_1400(10) = 800  '[10]  1413 电控制优先选择电压(%)
        InitValue_Config_1400(11) = 0    '[11]  1415 无功控制优先选择电压(%)
        InitValue_Config_1400(12) = 960  '[12]  1417 有功控制优先选择电压(%)
        ' 10 × 10 ms = 100 ms.
        InitValue_Config_1400(13) = 10  '[13]  1418 空载调控死区检查延时(10ms)
        InitValue_Config_1400(14) = 0    '[14]  1419 负载均衡调控死区检查延时(ms)
        InitValue_Config_1400(15) = 900  '[15]  1420 空载基数计算门限(%)
        InitValue_Config_1400(16) = 10  '[16]  1421 排挤基数计算门限(%)
        ' By the key in the label (0:N, 1:电流, 2:功率), the default of 2 selects 功率.
        InitValue_Config_1400(17) = 2    '[17]  1421 调控基数选择(0:N，1:电流，2:功率)
        InitValue_Config_1400(18) = 0    '[18]  1421 备用
        InitValue_Config_1400(19) = 0    '[19]  1422 备用
        InitValue_Config_1400(20) = 0    '[20]  1422 备用
        InitValue_Config_1400(21) = 100  '[21]  1423 50%接入电流
        InitValue_Config_1400(22) = 0    '[22]  1423 备用
        InitValue_Config_1400(23) = 0    '[23]  1423 备用
        InitValue_Config_1400(24) = 30   '[24]  1423 备用
        InitValue_Config_1400(25) = 100  '[25]  1423 备用
        InitValue_Config_1400(26) = 0    '[26]  1423 备用
        InitValue_Config_1400(27) = 200  '[27]  1423 备用
        InitValue_Config_1400(28) = 400  '[28]  1423 备用
        InitValue_Config_1400(29) = 100  '[29]  1423 备用
        InitValue_Config_1400(30) = 200  '[30]  1423 备用
        InitValue_Config_1400(31) = 0    '[31]  1423 备用
        InitValue_Config_1400(32) = 0    '[32]  1423 备用
        InitValue_Config_1400(33) = 100  '[33]  1424 有功功率修正
        InitValue_Config_1400(34) = 480 '[34]  1440  高压输出最高纹波(Vm)
        InitValue_Config_1400(35) = 480 '[35]  1440  低压输出最高纹波(Vm)
        InitValue_Config_1400(36) = 480 '[36]  1440  A CT
        InitValue_Config_1400(37) = 480 '[37]  1440  B CT
        InitValue_Config_1400(38) = 480 '[38]  1440  C CT
        InitValue_Config_1400(39) = 480 '[39]  1440  总CT
        InitValue_Config_1400(40) = 480 '[40]  1440  总CTR滤波系数
        InitValue_Config_1400(41) = 0    '[41]  1450 高压输出CT<500时偏压
        InitValue_Config_1400(42) = 1000 '[42]  1450  低压输出CT<500时偏压
        InitValue_Config_1400(43) = 1000 '[43]  1450  A CT
        InitValue_Config_1400(44) = 1000 '[44]  1450  B CT
        InitValue_Config_1400(45) = 1000 '[45]  1450  C CT
        InitValue_Config_1400(46) = 1000 '[46]  1450  总CT
        InitValue_Config_1400(47) = 1000 '[47]  1450  总CTR滤波系数
        InitValue_Config_1400(48) = 1000    '[48]  1450  备用10
        InitValue_Config_1400(49) = 0  '[49]  1480 励磁下冲
        InitValue_Config_1400(50) = 100  '[50]  1481 励磁上冲
        ' A UInt16 element cannot take -100 directly, since a negative constant assigned to it
        ' does not compile, so the value goes through NorleNix.SharedFun.Cuint16. Indices 51 to 54
        ' alternate between a converted negative value and a positive value of the same size
        ' (-100/100, -50/50).
        InitValue_Config_1400(51) = NorleNix.SharedFun.Cuint16(-100)  '[51]  1482 通讯调压步长10%
        InitValue_Config_1400(52) = 100  '[52]  1483 通讯调压步长-10%
        ' Same conversion as index 51, here for -50.
        InitValue_Config_1400(53) = NorleNix.SharedFun.Cuint16(-50)   '[53]  1484 通讯调压步长5%
        InitValue_Config_1400(54) = 50 '[54]  1485 通讯调压步长-5%

        '0x1500
        InitValue_Config_1500(1) = 1     '[1]   1501 发电调节系数
        ' Watts per the label, so 20000 means 20000 W.
        InitValue_Config_1500(3) = 20000 '[3]   1503 最高有功功率(W)
        InitValue_Config_1500(4) = 1     '[4]   1504 最高无功功率系数
        InitValue_Config_1500(6) = 20000 '[6]   1506 最高无功功率(Q)
        InitValue_Config_1500(9) = 1000  '[9]   1509 额定及以下至95%系数
        InitValue_Config_1500(10) = 1000 '[10]  1510 96%-105%系数
        InitValue_Config_1500(11) = 1000 '[11]  1511 106%-110%系数
        InitValue_Config_1500(12) = 1000 '[12]  1512 低压
        InitValue_Config_1500(13) = 1000 '[13]  1513 极低压
        InitValue_Config_1500(14) = 1000 '[14]  1514 极高压
        InitValue_Config_1500(16) = 1    '[16]  1516 低压综合系数
        InitValue_Config_1500(18) = 20000 '[18]  1518 综合功率
        InitValue_Config_1500(19) = 1    '[19]  1519 低压综合系数
        InitValue_Config_1500(21) = 20000 '[21]  1521 低压综合功率
        InitValue_Config_1500(24) = 1000 '[24]  1524 额定及以下至95%系数
        InitValue_Config_1500(25) = 1000 '[25]  1525 96%-105%系数
        InitValue_Config_1500(26) = 1000 '[26]  1526 106%-110%系数
        InitValue_Config_1500(27) = 1000 '[27]  1527 低压
        InitValue_Config_1500(28) = 1000 '[28]  1528 极低压
        InitValue_Config_1500(29) = 1000 '[29]  1529 极高压
        InitValue_Config_1500(31) = 1    '[31]  1531 低压综合系统
        InitValue_Config_1500(33) = 20000 '[33]  1533 低压综合功率
        InitValue_Config_1500(34) = 1    '[34]  1534 模拟DO输出系数
        InitValue_Config_1500(36) = 20000 '[36]  1536 模拟DO综合功率
        InitValue_Config_1500(39) = 1000 '[39]  1539 额定及以下至95%系数
        InitValue_Config_1500(40) = 1000 '[40]  1540 96%-105%系数
        InitValue_Config_1500(41) = 1000 '[41]  1541 106%-110%系数
        InitValue_Config_1500(42) = 1000 '[42]  1542 低压
        InitValue_Config_1500(43) = 1000 '[43]  1543 极低压
        InitValue_Config_1500(44) = 1000 '[44]  1544 极高压
        InitValue_Config_1500(46) = 1    '[46]  1546 功率系数
        InitValue_Config_1500(48) = 20000 '[48]  1548 软启动综合功率
        InitValue_Config_1500(49) = 1    '[49]  1549 UF调节系数
        InitValue_Config_1500(51) = 20000 '[51]  1551 UF调节 综合功率
        InitValue_Config_1500(54) = 1000 '[54]  1554 额定及以下至95%系数
        InitValue_Config_1500(55) = 1000 '[55]  1555 96%-105%系数
        InitValue_Config_1500(56) = 1000 '[56]  1556 106%-110%系数
        InitValue_Config_1500(57) = 1000 '[57]  1557 低压
        InitValue_Config_1500(58) = 1000 '[58]  1558 极低压
        InitValue_Config_1500(59) = 1000 '[59]  1559 极高压
        ' The second pass fills the indices the first pass skipped (0, 2, 5, 7, 8, 15 and so on).
        InitValue_Config_1500(0) = 1000  '[0]   1500 额定及以下至95%系数
        InitValue_Config_1500(2) = 1550  '[2]   1502 96%-105%系数
        InitValue_Config_1500(5) = 18000 '[5]   1505 106%-110%系数
        InitValue_Config_1500(7) = 170   '[7]   1507 低压
        InitValue_Config_1500(8) = 1000  '[8]   1508 极低压
        InitValue_Config_1500(15) = 1000 '[15]  1515 极高压
        InitValue_Config_1500(17) = 1400 '[17]  1517 低压综合系数
        InitValue_Config_1500(20) = 16000 '[20]  1520 综合功率
        InitValue_Config_1500(22) = 150  '[22]  1522 低压综合系数
        InitValue_Config_1500(23) = 1000  '[23]  1523 低压综合功率
        InitValue_Config_1500(30) = 1000 '[30]  1530 额定及以下至95%系数
        InitValue_Config_1500(32) = 1600 '[32]  1532 96%-105%系数
        InitValue_Config_1500(35) = 17500 '[35]  1535 106%-110%系数
        InitValue_Config_1500(37) = 160  '[37]  1537 低压
        InitValue_Config_1500(38) = 1000 '[38]  1538 极低压
        InitValue_Config_1500(45) = 1000 '[45]  1545 极高压
        InitValue_Config_1500(47) = 1650 '[47]  1547 低压综合系数
        InitValue_Config_1500(50) = 17000 '[50]  1550 综合功率
        InitValue_Config_1500(52) = 130  '[52]  1552 低压
        InitValue_Config_1500(53) = 1000 '[53]  1553 极低压
        InitValue_Config_1500(60) = 0    '[60]  1560 极高压
        InitValue_Config_1500(61) = 900  '[61]  1561 电压改锁相频率250HZ
        ' The unit is 10 ms per the label, so 1000 × 10 ms = 10 s.
        InitValue_Config_1500(63) = 1000 '[63]  1563 50Hz最小时间限制(10ms)
        InitValue_Config_1500(64) = 5    '[64]  1564 PWM 检测次数
        InitValue_Config_1500(65) = 0    '[65]  151E PWM 检测次数
        ' 1000 × 10 ms = 10 s.
        InitValue_Config_1500(66) = 1000 '[66]  1566 PWM 检测滤波时间(10ms)
        InitValue_Config_1500(67) = 1000 '[67]  1567 FVR调压限额(Vdc)
        InitValue_Config_1500(68) = 200  '[68]  1568 锁相同步系数
        InitValue_Config_1500(69) = 200  '[69]  1569 软启动偏置至整定值时锁相同步系数
        InitValue_Config_1500(70) = 0    '[70]  1570 软启动偏置至整定值前锁相同步系数
        ' Index 71 is the upper bound; the table has 72 words.
        InitValue_Config_1500(71) = 1000  '[71]  1571 锁相跟踪范围

        '0x1800
        InitValue_Config_1800(0) = 10        '[0]   1800 直流预充倒数
        ' Same value as the ContrPassword default in Define_HVR410, so change both together.
        InitValue_Config_1800(1) = 318       '[1]   1801 密码
        InitValue_Config_1800(2) = 1         '[2]   1802 密码

        '0x1900
        InitValue_Config_1900(0) = 0 		  '[0]   1900 操作保护类型
        InitValue_Config_1900(1) = 1 		  '[1]   1901 操作模式     手动/自动
        InitValue_Config_1900(2) = 0 		  '[2]   1902 系统启动进入的控制模式： 保留

        '对象实例化
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 26, "Config_1000")
        ' The count argument equals the upper bound plus one: 43 + 1 = 44.
        BigConfig_1100 = New BigConfig(InitValue_Config_1100, Addr_Config_1100, 44, "Config_1100")
        ' 146 + 1 = 147.
        BigConfig_1200 = New BigConfig(InitValue_Config_1200, Addr_Config_1200, 147, "Config_1200")
        ' 54 + 1 = 55.
        BigConfig_1400 = New BigConfig(InitValue_Config_1400, Addr_Config_1400, 55, "Config_1400")
        ' 71 + 1 = 72. The two-pass fill above must cover every index that should not be 0.
        BigConfig_1500 = New BigConfig(InitValue_Config_1500, Addr_Config_1500, 72, "Config_1500")
        ' 5 + 1 = 6, so the unset indices 3 to 5 go in as they stand.
        BigConfig_1800 = New BigConfig(InitValue_Config_1800, Addr_Config_1800, 6, "Config_1800")
        ' 2 + 1 = 3.
        BigConfig_1900 = New BigConfig(InitValue_Config_1900, Addr_Config_1900, 3, "Config_1900")
    End Sub

End Module
