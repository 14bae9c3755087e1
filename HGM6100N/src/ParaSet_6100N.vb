' Holds the fixed display text for a generator controller's parameter screens. It covers the
' option lists for each setting, the names of input and output functions, event, alarm and status
' labels, and user messages. Each group comes in simplified Chinese (_C), traditional Chinese
' (_TW) and English (_E), and the three arrays of a group are parallel, so one index selects the
' same option in any language. Where an entry starts with a two-digit number, that number equals
' its index in the array. The info_Text enum at the end gives names to the positions of the three
' message arrays. Nothing is computed here; the only shared state is the arrays themselves, built
' once when the module is first used and then shared by the whole program.
Imports System.IO


''' <summary>
''' Because this is a VB Module, all its members are implicitly Shared and are promoted to the
''' containing namespace, so other code can write EngineType_E or info_Text.保存 without the
''' ParaSet_6100N prefix. The arrays are plain Public fields without ReadOnly. Any code can
''' therefore replace a whole array or overwrite a single element, and the change is visible
''' everywhere, because every reader shares the same array instance.
''' </summary>
Module ParaSet_6100N

    ''' <summary>
    ''' Operating modes by index: 0 stop, 1 manual, 2 auto. ShutDown3 names the same modes in a
    ''' different order (0 test, 1 auto, 2 manual, 3 stop), so a mode index from this list cannot be
    ''' reused to index ShutDown3. For example, manual is 1 here but 2 there.
    ''' </summary>
    Public SDModule_C() As String = New String() {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Traditional Chinese counterpart with the same three positions; only the characters differ
    ''' (停機, 手動, 自動).
    ''' </summary>
    Public SDModule_TW() As String = New String() {"停機模式", "手動模式", "自動模式"}
    ''' <summary>
    ''' English counterpart; for example, mode value 2 reads "Auto Mode" here and 自动模式 in
    ''' SDModule_C.
    ''' </summary>
    Public SDModule_E() As String = New String() {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Eight interface language names written in Chinese, in the order English 0, Chinese 1,
    ''' Spanish 2, Russian 3, Portuguese 4, Turkish 5, Polish 6, French 7. All three Language arrays
    ''' keep this order, so a stored language number has one meaning whichever array is used to
    ''' display it.
    ''' </summary>
    Public Language_C() As String = New String() {"英文", "简体中文", "西班牙文", "俄文", "葡萄牙", "土耳其", "波兰语", "法语"}
    ''' <summary>
    ''' Traditional Chinese names in the same eight positions; index 1 still denotes simplified
    ''' Chinese (簡體中文).
    ''' </summary>
    Public Language_TW() As String = New String() {"英文", "簡體中文", "西班牙文", "俄文", "葡萄牙", "土耳其", "波蘭語", "法語"}
    ''' <summary>
    ''' English names in the same positions; index 1 is labelled just "Chinese", matching 简体中文 at
    ''' index 1 of Language_C. Adding a language means appending to all three arrays at the same
    ''' index.
    ''' </summary>
    Public Language_E() As String = New String() {"English", "Chinese", "Spanish", "Russian", "Portuguese", "Turkish", "Polish", "French"}
    ''' <summary>
    ''' Mains wiring systems by index: 0 three-phase four-wire, 1 two-phase three-wire, 2
    ''' single-phase two-wire, 3 three-phase three-wire. The order does not follow phase count: 3P3W
    ''' sits last at index 3, not next to 3P4W. A value of 1 therefore means 2P3W, not a three-phase
    ''' variant. The bracketed Latin code stays the same in every language, so it identifies the
    ''' option whatever the display language.
    ''' </summary>
    Public MainsType_C() As String = New String() {"三相四线(3P4W)", "两相三线(2P3W)", "单相二线(1P2W)", "三相三线(3P3W)"}
    ''' <summary>
    ''' Traditional Chinese forms, written with 綫 and 兩/單, in the same four positions as
    ''' MainsType_C.
    ''' </summary>
    Public MainsType_TW() As String = New String() {"三相四綫(3P4W)", "兩相三綫(2P3W)", "單相二綫(1P2W)", "三相三綫(3P3W)"}
    ''' <summary>
    ''' English forms; for example, index 3 reads "3 Phase,3 Wire(3P3W)".
    ''' </summary>
    Public MainsType_E() As String = New String() {"3 Phase,4 Wire(3P4W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)", "3 Phase,3 Wire(3P3W)"}


    ''' <summary>
    ''' Two-choice mains mode: 0 is AMF, 1 is display only. "AMF" is left untranslated in all three
    ''' arrays, so only index 1 changes between languages.
    ''' </summary>
    Public MainsOption_C() As String = New String() {"AMF", "仅显示"}
    ''' <summary>
    ''' Traditional Chinese; index 1 uses 僅顯示.
    ''' </summary>
    Public MainsOption_TW() As String = New String() {"AMF", "僅顯示"}
    ''' <summary>
    ''' English; index 1 is "Display only".
    ''' </summary>
    Public MainsOption_E() As String = New String() {"AMF", "Display only"}


    ''' <summary>
    ''' Generator check option in which index 0 means checking is enabled ("检测") and 1 means it is
    ''' disabled ("不检测"). This is the reverse of a Boolean reading where 0 would be off, so a stored
    ''' 0 must be shown as "Check".
    ''' </summary>
    Public GensOption_C() As String = New String() {"检测", "不检测"}
    ''' <summary>
    ''' Traditional Chinese; same order, 0 check and 1 no check.
    ''' </summary>
    Public GensOption_TW() As String = New String() {"檢測", "不檢測"}
    ''' <summary>
    ''' English; 0 "Check", 1 "No Check".
    ''' </summary>
    Public GensOption_E() As String = New String() {"Check", "No Check"}

    ''' <summary>
    ''' Delay characteristic: 0 definite time, 1 inverse definite minimum time. The abbreviation
    ''' IDMT also appears in Input_10/Input_20 entry 24 and in EventShutDown_6100N entry 20, so
    ''' those labels refer to the same inverse-time protection.
    ''' </summary>
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' Traditional Chinese; 定時限 at 0 and 反時限 at 1, as in DelayType_C.
    ''' </summary>
    Public DelayType_TW() As String = New String() {"定時限延時", "反時限延時"}
    ''' <summary>
    ''' English; index 1 spells out IDMT in brackets, while the Chinese arrays carry only the
    ''' translated term.
    ''' </summary>
    Public DelayType_E() As String = New String() {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Display theme choices by index: 0 factory default theme, 1 OEM theme, 2 end-user theme. The
    ''' three arrays keep this order.
    ''' </summary>
    Public UserPageSelect_C() As String = New String() {"出厂默认主题", "OEM工厂主题", "终端用户主题"}
    ''' <summary>
    ''' Traditional Chinese theme names in the same three positions.
    ''' </summary>
    Public UserPageSelect_TW() As String = New String() {"出廠默認主題", "OEM工廠主題", "終端用戶主題"}
    ''' <summary>
    ''' English theme names; index 2 is rendered "Terminal User Theme" for 终端用户主题.
    ''' </summary>
    Public UserPageSelect_E() As String = New String() {"Default Theme", "OEM Plant Theme", "Terminal User Theme"}

    ''' <summary>
    ''' Two-way source selection: 0 the controller itself, 1 the ECU. "ECU" is left untranslated, so
    ''' index 1 reads the same in every language.
    ''' </summary>
    Public ChargerSelect_C() As String = New String() {"控制器", "ECU"}
    ''' <summary>
    ''' Traditional Chinese; identical characters to ChargerSelect_C because 控制器 is written the same
    ''' way in both scripts.
    ''' </summary>
    Public ChargerSelect_TW() As String = New String() {"控制器", "ECU"}
    ''' <summary>
    ''' English; 0 "Controller", 1 "ECU".
    ''' </summary>
    Public ChargerSelect_E() As String = New String() {"Controller", "ECU"}

    ''' <summary>
    ''' Forty engine types. The two-digit prefix runs 00 to 39 and equals the array index, so engine
    ''' code 25 gives "25 John Deere". Slots 12, 18 and 35 are placeholders (保留); they keep later
    ''' entries at their numbered positions, and removing one would shift every later code down by
    ''' one. Only entries 00 (conventional engine) and 01 (generic J1939) and the reserved slots are
    ''' translated; the rest are model names kept in Latin script.
    ''' </summary>
    Public EngineType_C() As String = New String() {"00 普通机组",
                                                    "01 通用J1939机组",
                                                    "02 Cummins ISB",
                                                    "03 Cummins-CM850",
                                                    "04 Cummins-QSK - Modbus",
                                                    "05 Cummins-QST - Modbus",
                                                    "06 Cummins-QSX - Modbus",
                                                    "07 Cummins-QSX15 - CM570",
                                                    "08 Cummins-CM850 - PCC13XX",
                                                    "09 Cummins-QSZ13",
                                                    "10 Perkins",
                                                    "11 Perkins-1100",
                                                    "12 保留",
                                                    "13 Cummins-CM876",
                                                    "14 Volvo",
                                                    "15 Volvo-EMS2",
                                                    "16 Volvo-EMS2b",
                                                    "17 VolvoEDC4",
                                                    "18 保留",
                                                    "19 EDC17",
                                                    "20 Scania",
                                                    "21 Scania-kw2000",
                                                    "22 Scania-kw2k-coo",
                                                    "23 SDEC-H/D",
                                                    "24 SDEC-E",
                                                    "25 John Deere",
                                                    "26 mtu-ADEC",
                                                    "27 mtu-ADEC-SAM",
                                                    "28 ANGLE_POWER",
                                                    "29 SDEC GWK",
                                                    "30 KP 720Z",
                                                    "31 ISUZU-6H",
                                                    "32 BOSCH",
                                                    "33 Perkins-40XX",
                                                    "34 GTSC1",
                                                    "35 保留",
                                                    "36 BOSCH_YUCHAI",
                                                    "37 BOSCH_WeiChai",
                                                    "38 Yuchai-LMB",
                                                    "39 NISSAN"
                                                    }

    ''' <summary>
    ''' Traditional Chinese list with the same forty positions and prefixes as EngineType_C. Only
    ''' entries 00, 01 and the reserved slots use traditional characters (機組), and entry 07 omits
    ''' the hyphen after "Cummins". Lookups go by index, so this spelling has no effect on which
    ''' engine a code selects.
    ''' </summary>
    Public EngineType_TW() As String = New String() {"00 普通機組",
                                                     "01 通用J1939機組",
                                                     "02 Cummins ISB",
                                                     "03 Cummins-CM850",
                                                     "04 Cummins-QSK - Modbus",
                                                     "05 Cummins-QST - Modbus",
                                                     "06 Cummins-QSX - Modbus",
                                                     "07 Cummins QSX15 - CM570",
                                                     "08 Cummins-CM850 - PCC13XX",
                                                     "09 Cummins-QSZ13",
                                                     "10 Perkins",
                                                     "11 Perkins-1100",
                                                     "12 保留",
                                                     "13 Cummins-CM876",
                                                     "14 Volvo",
                                                     "15 Volvo-EMS2",
                                                     "16 Volvo-EMS2b",
                                                     "17 VolvoEDC4",
                                                     "18 保留",
                                                     "19 EDC17",
                                                     "20 Scania",
                                                     "21 Scania-kw2000",
                                                     "22 Scania-kw2k-coo",
                                                     "23 SDEC-H/D",
                                                     "24 SDEC-E",
                                                     "25 John Deere",
                                                     "26 mtu-ADEC",
                                                     "27 mtu-ADEC-SAM",
                                                     "28 ANGLE_POWER",
                                                     "29 SDEC GWK",
                                                     "30 KP 720Z",
                                                     "31 ISUZU-6H",
                                                     "32 BOSCH",
                                                     "33 Perkins-40XX",
                                                     "34 GTSC1",
                                                     "35 保留",
                                                     "36 BOSCH_YUCHAI",
                                                     "37 BOSCH_WeiChai",
                                                     "38 Yuchai-LMB",
                                                     "39 NISSAN"
                                                    }

    ''' <summary>
    ''' English list with the same forty positions; the placeholders read "Reserved". Hyphens
    ''' between model and protocol are written without spaces here ("04 Cummins-QSK-Modbus"). Code
    ''' 26, for example, reads "26 mtu-ADEC".
    ''' </summary>
    Public EngineType_E() As String = New String() {"00 Conventional Engine",
                                                    "01 General J1939",
                                                    "02 Cummins ISB",
                                                    "03 Cummins-CM850",
                                                    "04 Cummins-QSK-Modbus",
                                                    "05 Cummins-QST-Modbus",
                                                    "06 Cummins-QSX-Modbus",
                                                    "07 Cummins QSX15-CM570",
                                                    "08 Cummins-CM850-PCC13XX",
                                                    "09 Cummins-QSZ13",
                                                    "10 Perkins",
                                                    "11 Perkins-1100",
                                                    "12 Reserved",
                                                    "13 Cummins-CM876",
                                                    "14 Volvo",
                                                    "15 Volvo-EMS2",
                                                    "16 Volvo-EMS2b",
                                                    "17 VolvoEDC4",
                                                    "18 Reserved",
                                                    "19 EDC17",
                                                    "20 Scania",
                                                    "21 Scania-kw2000",
                                                    "22 Scania-kw2k-coo",
                                                    "23 SDEC-H/D",
                                                    "24 SDEC-E",
                                                    "25 John Deere",
                                                    "26 mtu-ADEC",
                                                    "27 mtu-ADEC-SAM",
                                                    "28 ANGLE_POWER",
                                                    "29 SDEC GWK",
                                                    "30 KP 720Z",
                                                    "31 ISUZU-6H",
                                                    "32 BOSCH",
                                                    "33 Perkins-40XX",
                                                    "34 GTSC1",
                                                    "35 Reserved",
                                                    "36 BOSCH_YUCHAI",
                                                    "37 BOSCH_WeiChai",
                                                    "38 Yuchai-LMB",
                                                    "39 NISSAN"
                                                    }

    ''' <summary>
    ''' Fifteen temperature sensor curve choices, codes 00 to 14. 00 disables the sensor and 01
    ''' selects a user-defined resistance curve. 02 to 08 are named standard curves, 09 and 10 are
    ''' user-defined 4-20 mA and 0-5 V inputs, 11 and 12 turn the input into a digital one (active
    ''' on a low or a high input), and 13 and 14 are placeholders. A stored value of 10 reads "10
    ''' 自定义0-5V".
    ''' </summary>
    Public Temperature_C() As String = New String() {"00 不使用",
                                                     "01 自定义电阻曲线",
                                                     "02 VDO",
                                                     "03 SGH",
                                                     "04 SGD",
                                                     "05 CURTIS",
                                                     "06 DATCON",
                                                     "07 VOLVO-EC",
                                                     "08 SGX",
                                                     "09 自定义4-20mA",
                                                     "10 自定义0-5V",
                                                     "11 数字低输入有效",
                                                     "12 数字高输入有效",
                                                     "13 保留",
                                                     "14 保留"
                                                    }

    ''' <summary>
    ''' Traditional Chinese counterpart with the same fifteen codes; the custom and digital entries
    ''' use 自定義, 曲綫 and 數字.
    ''' </summary>
    Public Temperature_TW() As String = New String() {"00 不使用",
                                                      "01 自定義電阻曲綫",
                                                      "02 VDO",
                                                      "03 SGH",
                                                      "04 SGD",
                                                      "05 CURTIS",
                                                      "06 DATCON",
                                                      "07 VOLVO-EC",
                                                      "08 SGX",
                                                      "09 自定義4-20mA",
                                                      "10 自定義0-5V",
                                                      "11 數字低輸入有效",
                                                      "12 數字高輸入有效",
                                                      "13 保留",
                                                      "14 保留"
                                                    }

    ''' <summary>
    ''' English counterpart. Entries 11 and 12 are worded "Digital Closed" and "Digital Open", where
    ''' the Chinese says active on low and high input. Only the position carries the meaning, so any
    ''' rewording must keep index 11 and index 12 where they are.
    ''' </summary>
    Public Temperature_E() As String = New String() {"00 Not Used",
                                                     "01 User Configured(Resistance)",
                                                     "02 VDO",
                                                     "03 SGH",
                                                     "04 SGD",
                                                     "05 CURTIS",
                                                     "06 DATCON",
                                                     "07 VOLVO-EC",
                                                     "08 SGX",
                                                     "09 User Configured(4-20mA)",
                                                     "10 User Configured(0-5V)",
                                                     "11 Digital Closed",
                                                     "12 Digital Open",
                                                     "13 Reserved",
                                                     "14 Reserved"
                                                    }

    ''' <summary>
    ''' Fifteen pressure sensor curves laid out like Temperature_C, with three differences. Entries
    ''' 02 (VDO) and 06 (DATCON) state a 10 bar range, and entry 13 is a second VDO curve at 5 bar
    ''' instead of a placeholder. Example: value 13 reads "13 VDO 5Bar" here but "13 保留" in
    ''' Temperature_C, so the temperature and pressure lists cannot share one array.
    ''' </summary>
    Public Pressure_C() As String = New String() {"00 不使用",
                                                  "01 自定义电阻曲线",
                                                  "02 VDO 10Bar",
                                                  "03 SGH",
                                                  "04 SGD",
                                                  "05 CURTIS",
                                                  "06 DATCON 10Bar",
                                                  "07 VOLVO-EC",
                                                  "08 SGX",
                                                  "09 自定义4-20mA",
                                                  "10 自定义0-5V",
                                                  "11 数字低输入有效",
                                                  "12 数字高输入有效",
                                                  "13 VDO 5Bar",
                                                  "14 保留"
                                                    }

    ''' <summary>
    ''' Traditional Chinese pressure curves; the same fifteen positions as Pressure_C, including VDO
    ''' 5Bar at 13 and the placeholder at 14.
    ''' </summary>
    Public Pressure_TW() As String = New String() {"00 不使用",
                                                   "01 自定義電阻曲綫",
                                                   "02 VDO 10Bar",
                                                   "03 SGH",
                                                   "04 SGD",
                                                   "05 CURTIS",
                                                   "06 DATCON 10Bar",
                                                   "07 VOLVO-EC",
                                                   "08 SGX",
                                                   "09 自定義4-20mA",
                                                   "10 自定義0-5V",
                                                   "11 數字低輸入有效",
                                                   "12 數字高輸入有效",
                                                   "13 VDO 5Bar",
                                                   "14 保留"
                                                    }
    ''' <summary>
    ''' English pressure curves; code 02 gives "02 VDO 10Bar" and code 13 gives "13 VDO 5Bar". The
    ''' digital entries follow the Closed/Open wording of Temperature_E.
    ''' </summary>
    Public Pressure_E() As String = New String() {"00 Not Used",
                                                  "01 User Configured(Resistance)",
                                                  "02 VDO 10Bar",
                                                  "03 SGH",
                                                  "04 SGD",
                                                  "05 CURTIS",
                                                  "06 DATCON 10Bar",
                                                  "07 VOLVO-EC",
                                                  "08 SGX",
                                                  "09 User Configured(4-20mA)",
                                                  "10 User Configured(0-5V)",
                                                  "11 Digital Closed",
                                                  "12 Digital Open",
                                                  "13 VDO 5Bar",
                                                  "14 Reserved"
                                                    }

    ''' <summary>
    ''' Eight level sensor choices, codes 00 to 07. The named curves VDO, CURTIS, DATCON, VOLVO-EC
    ''' and SGX are absent, so the same kind of sensor has a different code here than in the
    ''' temperature and pressure lists. SGH is 02 here but 03 there, and custom 4-20 mA is 04 here
    ''' but 09 there. A level value of 8 or more has no entry, and indexing with it raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Level_C() As String = New String() {"00 不使用",
                                               "01 自定义电阻曲线",
                                               "02 SGH",
                                               "03 SGD",
                                               "04 自定义4-20mA",
                                               "05 自定义0-5V",
                                               "06 数字低输入有效",
                                               "07 数字高输入有效"
                                                  }
    ''' <summary>
    ''' Traditional Chinese level choices in the same eight positions; 04 and 05 are the custom 4-20
    ''' mA and 0-5 V inputs.
    ''' </summary>
    Public Level_TW() As String = New String() {"00 不使用",
                                                "01 自定義電阻曲綫",
                                                "02 SGH",
                                                "03 SGD",
                                                "04 自定義4-20mA",
                                                "05 自定義0-5V",
                                                "06 數字低輸入有效",
                                                "07 數字高輸入有效"
                                                    }
    ''' <summary>
    ''' English level choices; 06 "Digital Closed" and 07 "Digital Open" correspond to entries 11
    ''' and 12 of the temperature and pressure lists.
    ''' </summary>
    Public Level_E() As String = New String() {"00 Not Used",
                                               "01 User Configured(Resistance)",
                                               "02 SGH",
                                               "03 SGD",
                                               "04 User Configured(4-20mA)",
                                               "05 User Configured(0-5V)",
                                               "06 Digital Closed",
                                               "07 Digital Open"
                                                    }

    ''' <summary>
    ''' Three sensor fault reactions by index: 0 not used, 1 warning only, 2 shutdown alarm.
    ''' Maintenance_Action below uses the same three positions.
    ''' </summary>
    Public Sensor_Action_C() As String = New String() {"无效", "警告", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese sensor reactions in the same order: 0 無效, 1 警告, 2 shutdown.
    ''' </summary>
    Public Sensor_Action_TW() As String = New String() {"無效", "警告", "报警停机"}
    ''' <summary>
    ''' English sensor reactions; index 2 is "Shutdown".
    ''' </summary>
    Public Sensor_Action_E() As String = New String() {"Not used", "Warn", "Shutdown"}
    ''' <summary>
    ''' Reactions when maintenance falls due, in the same 0 none, 1 warn, 2 shutdown order as
    ''' Sensor_Action_C. EventShutDown entry 18 and Alarm2 entry 5 are the matching shutdown and
    ''' warning labels.
    ''' </summary>
    Public Maintenance_Action_C() As String = New String() {"无效", "警告", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese maintenance reactions; index 2 is 報警停機.
    ''' </summary>
    Public Maintenance_Action_TW() As String = New String() {"無效", "警告", "報警停機"}
    ''' <summary>
    ''' English maintenance reactions, worded the same as Sensor_Action_E.
    ''' </summary>
    Public Maintenance_Action_E() As String = New String() {"Not used", "Warn", "Shutdown"}


    ''' <summary>
    ''' Input polarity: 0 means the input counts as active when closed, 1 when opened.
    ''' </summary>
    Public InputAv_C() As String = New String() {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Traditional Chinese polarity in the same order (閉合 at 0, 斷開 at 1).
    ''' </summary>
    Public InputAv_TW() As String = New String() {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English polarity; a stored 1 reads "Open to Activate".
    ''' </summary>
    Public InputAv_E() As String = New String() {"Close to Activate", "Open to Activate"}


    ''' <summary>
    ''' Reaction to a high temperature shutdown: 0 stop at once, 1 stop after a cool-down run. Input
    ''' function 05 ("WTH STOP by Cool") and GensStatus entry 10 (cooling time) also refer to the
    ''' cool-down stop.
    ''' </summary>
    Public HighTempSD_Action_C() As String = New String() {"立即停机", "散热停机"}
    ''' <summary>
    ''' Traditional Chinese; 立即停機 at 0 and 散熱停機 at 1.
    ''' </summary>
    Public HighTempSD_Action_TW() As String = New String() {"立即停機", "散熱停機"}
    ''' <summary>
    ''' English; 0 "Immediate Stop", 1 "Cooling Down".
    ''' </summary>
    Public HighTempSD_Action_E() As String = New String() {"Immediate Stop", "Cooling Down"}


    ''' <summary>
    ''' Twenty-six functions for a configurable digital input, codes 00 to 25, each prefixed with
    ''' its own index. Entry 07 is a placeholder in this list; Input_20_C puts a mains-closed
    ''' auxiliary input in that slot and is otherwise identical. Example: a stored value of 21 reads
    ''' "21 60Hz有效" in either list.
    ''' </summary>
    Public Input_10_C() As String = New String() {"00 未使用",
                                                 "01 温度高停机输入",
                                                "02 油压低停机输入",
                                                "03 外部警告输入",
                                                "04 外部停机报警输入",
                                                "05 温度过高时散热停机",
                                                "06 发电合闸状态输入",
                                                "07 保留",
                                                "08 温度高停机禁止",
                                                "09 油压低停机禁止",
                                                "10 远端开机输入",
                                                "11 燃油位低警告输入",
                                                "12 冷却液位低警告输入",
                                                "13 燃油位低停机输入",
                                                "14 冷却液位低停机输入",
                                                "15 自动开机禁止",
                                                "16 远程控制模式输入",
                                                "17 充电器充电失败警告",
                                                "18 面板按键禁止",
                                                "19 报警静音",
                                                "20 怠速模式",
                                                "21 60Hz有效",
                                                "22 升速脉冲输入",
                                                "23 降速脉冲输入",
                                                "24 过流故障停机输入",
                                                "25 超速停机输入"
                                            }

    ''' <summary>
    ''' Traditional Chinese input functions in the same twenty-six positions, with 07 as a
    ''' placeholder.
    ''' </summary>
    Public Input_10_TW() As String = New String() {"00 未使用",
                                                "01 溫度高停機輸入",
                                                "02 油壓低停機輸入",
                                                "03 外部警告輸入",
                                                "04 外部停機報警輸入",
                                                "05 溫度過高時散熱停機",
                                                "06 發電合閘狀態輸入",
                                                "07 保留",
                                                "08 溫度高停機禁止",
                                                "09 油壓低停機禁止",
                                                "10 遠端開機輸入",
                                                "11 燃油位低警告輸入",
                                                "12 冷却液位低警告輸入",
                                                "13 燃油位低停機輸入",
                                                "14 冷却液位低停機輸入",
                                                "15 自動開機禁止",
                                                "16 遠程控制模式輸入",
                                                "17 充電器充電失敗警告",
                                                "18 面板按鍵禁止",
                                                "19 報警靜音",
                                                "20 怠速模式",
                                                "21 60Hz有效",
                                                "22 升速脉衝輸入",
                                                "23 降速脉衝輸入",
                                                "24 過流故障停機輸入",
                                                "25 超速停機輸入"
                                            }

    ''' <summary>
    ''' English input functions. Entries 05, 08 and 09 use the abbreviations WTH and OPL as written;
    ''' they correspond to the high temperature and low oil pressure entries 01 and 02. Code 24
    ''' reads "24 IDMT Fault Shut.", which links to DelayType index 1.
    ''' </summary>
    Public Input_10_E() As String = New String() {"00 Not Used",
                                                "01 High Temperature Shutdown",
                                                "02 Low Oil Pressure Shutdown",
                                                "03 Warn Input",
                                                "04 Shutdown Input",
                                                "05 WTH STOP by Cool",
                                                "06 Generator Closed Auxiliary",
                                                "07 Reserved",
                                                "08 Inhibit WTH STOP",
                                                "09 Inhibit OPL STOP",
                                                "10 Remote Start",
                                                "11 Fuel Level Warning",
                                                "12 Coolant Level Warning",
                                                "13 Fuel Level Shutdown",
                                                "14 Coolant Level Shutdown",
                                                "15 Inhibit Start Auto",
                                                "16 Remote Conrol",
                                                "17 Charge Alt Fail IN",
                                                "18 Panel Lock",
                                                "19 Alarm Mute",
                                                "20 Idle Control Mode",
                                                "21 60Hz Select",
                                                "22 Rise Speed Pulse",
                                                "23 Drop Speed Pulse",
                                                "24 IDMT Fault Shut.",
                                                "25 Mech.Over Speed"
                                            }

    ''' <summary>
    ''' The same twenty-six input functions as Input_10_C, except code 07, which here is the mains
    ''' switch closed auxiliary (市电合闸状态输入) instead of a placeholder. Any other change must be made
    ''' in both lists to keep codes 00 to 25 aligned.
    ''' </summary>
    Public Input_20_C() As String = New String() {"00 未使用",
                                                  "01 温度高停机输入",
                                                "02 油压低停机输入",
                                                "03 外部警告输入",
                                                "04 外部停机报警输入",
                                                "05 温度过高时散热停机",
                                                "06 发电合闸状态输入",
                                                "07 市电合闸状态输入",
                                                "08 温度高停机禁止",
                                                "09 油压低停机禁止",
                                                "10 远端开机输入",
                                                "11 燃油位低警告输入",
                                                "12 冷却液位低警告输入",
                                                "13 燃油位低停机输入",
                                                "14 冷却液位低停机输入",
                                                "15 自动开机禁止",
                                                "16 远程控制模式输入",
                                                "17 充电器充电失败警告",
                                                "18 面板按键禁止",
                                                "19 报警静音",
                                                "20 怠速模式",
                                                "21 60Hz有效",
                                                "22 升速脉冲输入",
                                                "23 降速脉冲输入",
                                                "24 过流故障停机输入",
                                                "25 超速停机输入"
                                            }

    ''' <summary>
    ''' Traditional Chinese version with 市電合閘狀態輸入 at code 07.
    ''' </summary>
    Public Input_20_TW() As String = New String() {"00 未使用",
                                                  "01 溫度高停機輸入",
                                                "02 油壓低停機輸入",
                                                "03 外部警告輸入",
                                                "04 外部停機報警輸入",
                                                "05 溫度過高時散熱停機",
                                                "06 發電合閘狀態輸入",
                                                "07 市電合閘狀態輸入",
                                                "08 溫度高停機禁止",
                                                "09 油壓低停機禁止",
                                                "10 遠端開機輸入",
                                                "11 燃油位低警告輸入",
                                                "12 冷却液位低警告輸入",
                                                "13 燃油位低停機輸入",
                                                "14 冷却液位低停機輸入",
                                                "15 自動開機禁止",
                                                "16 遠程控制模式輸入",
                                                "17 充電器充電失敗警告",
                                                "18 面板按鍵禁止",
                                                "19 報警靜音",
                                                "20 怠速模式",
                                                "21 60Hz有效",
                                                "22 升速脉衝輸入",
                                                "23 降速脉衝輸入",
                                                "24 過流故障停機輸入",
                                                "25 超速停機輸入"
                                            }

    ''' <summary>
    ''' English version; a stored 7 reads "07 Mains Closed Auxiliary" here but "07 Reserved" in
    ''' Input_10_E.
    ''' </summary>
    Public Input_20_E() As String = New String() {"00 Not Used",
                                                  "01 High Temperature Shutdown",
                                                "02 Low Oil Pressure Shutdown",
                                                "03 Warn Input",
                                                "04 Shutdown Input",
                                                "05 WTH STOP by Cool",
                                                "06 Generator Closed Auxiliary",
                                                "07 Mains Closed Auxiliary",
                                                "08 Inhibit WTH STOP",
                                                "09 Inhibit OPL STOP",
                                                "10 Remote Start",
                                                "11 Fuel Level Warning",
                                                "12 Coolant Level Warning",
                                                "13 Fuel Level Shutdown",
                                                "14 Coolant Level Shutdown",
                                                "15 Inhibit Start Auto",
                                                "16 Remote Conrol",
                                                "17 Charge Alt Fail IN",
                                                "18 Panel Lock",
                                                "19 Alarm Mute",
                                                "20 Idle Control Mode",
                                                "21 60Hz Select",
                                                "22 Rise Speed Pulse",
                                                "23 Drop Speed Pulse",
                                                "24 IDMT Fault Shut.",
                                                "25 Mech.Over Speed"
                                            }


    ''' <summary>
    ''' Twenty-nine functions for a configurable output, codes 00 to 28. Entry 06 is a placeholder;
    ''' Output_20_C uses that slot for closing the mains switch and is otherwise the same. Entries
    ''' 19 to 23 and 28 concern the ECU and 24 and 25 are pulse versions of the speed raise and drop
    ''' relays at 08 and 09. A stored 18 reads "18 起动输出".
    ''' </summary>
    Public Output_10_C() As String = New String() {"00 未使用",
                                                   "01 公共报警输出",
                                                   "02 得电停机控制",
                                                   "03 怠速控制",
                                                   "04 预热控制",
                                                   "05 发电合闸",
                                                   "06 保留",
                                                   "07 分闸",
                                                   "08 升速控制",
                                                   "09 降速控制",
                                                   "10 机组运行输出",
                                                   "11 燃油泵控制",
                                                   "12 高速控制",
                                                   "13 系统在自动模式",
                                                   "14 停机报警输出",
                                                   "15 音响报警",
                                                   "16 冷却液加热控制",
                                                   "17 燃油输出",
                                                   "18 起动输出",
                                                   "19 ECU停机",
                                                   "20 ECU电源",
                                                   "21 ECU警告报警",
                                                   "22 ECU停机报警",
                                                   "23 ECU通信失败",
                                                   "24 升速脉冲输出",
                                                   "25 降速脉冲输出",
                                                   "26 机油泵控制",
                                                   "27 预供燃油输出",
                                                   "28 ECU钥匙开关"
                                                    }

    ''' <summary>
    ''' Traditional Chinese output functions in the same twenty-nine positions, with 06 as a
    ''' placeholder.
    ''' </summary>
    Public Output_10_TW() As String = New String() {"00 未使用",
                                                   "01 公共報警輸出",
                                                   "02 得電停機控制",
                                                   "03 怠速控制",
                                                   "04 預熱控制",
                                                   "05 發電合閘",
                                                   "06 保留",
                                                   "07 分閘",
                                                   "08 升速控制",
                                                   "09 降速控制",
                                                   "10 機組運行輸出",
                                                   "11 燃油泵控制",
                                                   "12 高速控制",
                                                   "13 系統在自動模式",
                                                   "14 停機報警輸出",
                                                   "15 音響報警",
                                                   "16 冷却液加熱控制",
                                                   "17 燃油輸出",
                                                   "18 起動輸出",
                                                   "19 ECU停機",
                                                   "20 ECU電源",
                                                   "21 ECU警告報警",
                                                   "22 ECU停機報警",
                                                   "23 ECU通信失敗",
                                                   "24 升速脈沖輸出",
                                                   "25 降速脈沖輸出",
                                                   "26 機油泵控制",
                                                   "27 預供燃油輸出",
                                                   "28 ECU鑰匙開關"
                                                    }

    ''' <summary>
    ''' English output functions; code 02 "Energise to Stop" matches the ETS hold time in GensStatus
    ''' entry 12. Code 07 is rendered only as "Open", for 分闸 (open the switch).
    ''' </summary>
    Public Output_10_E() As String = New String() {"00 Not Used",
                                                   "01 Common Alarm",
                                                   "02 Energise to Stop",
                                                   "03 Idle Control",
                                                   "04 Preheat Control",
                                                   "05 Close Gen Output",
                                                   "06 Reserved",
                                                   "07 Open",
                                                   "08 Speed Raise Relay",
                                                   "09 Speed Drop Relay",
                                                   "10 Run Output",
                                                   "11 Fuel Pump Control",
                                                   "12 High Speed Control",
                                                   "13 Auto Mode",
                                                   "14 Shutdown Alarm",
                                                   "15 Audible Alarm",
                                                   "16 Heater Control",
                                                   "17 Fuel On",
                                                   "18 Start Output",
                                                   "19 ECU Stop",
                                                   "20 ECU Power Supply",
                                                   "21 ECU Warning",
                                                   "22 ECU Shutdown",
                                                   "23 ECU Communication Failure",
                                                   "24 Speed Raise Pulse",
                                                   "25 Speed Drop Pulse",
                                                   "26 Oil Pump Control",
                                                   "27 Pre-fuel",
                                                   "28 ECU Key Switch"
                                                    }


    ''' <summary>
    ''' The same twenty-nine output functions as Output_10_C, with code 06 set to closing the mains
    ''' switch (市电合闸). Inputs and outputs follow the same pattern: the _20 lists fill the one
    ''' placeholder that the _10 lists keep. That is 07 in the input lists and 06 in the output
    ''' lists.
    ''' </summary>
    Public Output_20_C() As String = New String() {"00 未使用",
                                                   "01 公共报警输出",
                                                   "02 得电停机控制",
                                                   "03 怠速控制",
                                                   "04 预热控制",
                                                   "05 发电合闸",
                                                   "06 市电合闸",
                                                   "07 分闸",
                                                   "08 升速控制",
                                                   "09 降速控制",
                                                   "10 机组运行输出",
                                                   "11 燃油泵控制",
                                                   "12 高速控制",
                                                   "13 系统在自动模式",
                                                   "14 停机报警输出",
                                                   "15 音响报警",
                                                   "16 冷却液加热控制",
                                                   "17 燃油输出",
                                                   "18 起动输出",
                                                   "19 ECU停机",
                                                   "20 ECU电源",
                                                   "21 ECU警告报警",
                                                   "22 ECU停机报警",
                                                   "23 ECU通信失败",
                                                   "24 升速脉冲输出",
                                                   "25 降速脉冲输出",
                                                   "26 机油泵控制",
                                                   "27 预供燃油输出",
                                                   "28 ECU钥匙开关"
                                                    }

    ''' <summary>
    ''' Traditional Chinese version with 市電合閘 at 06; entries 24 and 25 use 脉衝 for pulse.
    ''' </summary>
    Public Output_20_TW() As String = New String() {"00 未使用",
                                                   "01 公共報警輸出",
                                                   "02 得電停機控制",
                                                   "03 怠速控制",
                                                   "04 預熱控制",
                                                   "05 發電合閘",
                                                   "06 市電合閘",
                                                   "07 分閘",
                                                   "08 升速控制",
                                                   "09 降速控制",
                                                   "10 機組運行輸出",
                                                   "11 燃油泵控制",
                                                   "12 高速控制",
                                                   "13 系統在自動模式",
                                                   "14 停機報警輸出",
                                                   "15 音響報警",
                                                   "16 冷却液加熱控制",
                                                   "17 燃油輸出",
                                                   "18 起動輸出",
                                                   "19 ECU停機",
                                                   "20 ECU電源",
                                                   "21 ECU警告報警",
                                                   "22 ECU停機報警",
                                                   "23 ECU通信失敗",
                                                   "24 升速脉衝輸出",
                                                   "25 降速脉衝輸出",
                                                   "26 機油泵控制",
                                                   "27 預供燃油輸出",
                                                   "28 ECU鑰匙開關"
                                                    }

    ''' <summary>
    ''' English version; code 06 reads "06 Close Mains Output" here and "06 Reserved" in
    ''' Output_10_E.
    ''' </summary>
    Public Output_20_E() As String = New String() {"00 Not Used",
                                                   "01 Common Alarm",
                                                   "02 Energise to Stop",
                                                   "03 Idle Control",
                                                   "04 Preheat Control",
                                                   "05 Close Gen Output",
                                                   "06 Close Mains Output",
                                                   "07 Open",
                                                   "08 Speed Raise Relay",
                                                   "09 Speed Drop Relay",
                                                   "10 Run Output",
                                                   "11 Fuel Pump Control",
                                                   "12 High Speed Control",
                                                   "13 Auto Mode",
                                                   "14 Shutdown Alarm",
                                                   "15 Audible Alarm",
                                                   "16 Heater Control",
                                                   "17 Fuel On",
                                                   "18 Start Output",
                                                   "19 ECU Stop",
                                                   "20 ECU Power Supply",
                                                   "21 ECU Warning",
                                                   "22 ECU Shutdown",
                                                   "23 ECU Communication Failure",
                                                   "24 Speed Raise Pulse",
                                                   "25 Speed Drop Pulse",
                                                   "26 Oil Pump Control",
                                                   "27 Pre-fuel",
                                                   "28 ECU Key Switch"
                                                    }


    ''' <summary>
    ''' Load choice: 0 run without load, 1 run with load. The same split appears in StartEvent 3/4
    ''' (remote start) and 7/8 (scheduled run).
    ''' </summary>
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    ''' <summary>
    ''' Traditional Chinese; 不帶載 at 0, 帶載 at 1.
    ''' </summary>
    Public DaiZai_TW() As String = New String() {"不帶載", "帶載"}
    ''' <summary>
    ''' English; 0 "Off Load", 1 "On Load".
    ''' </summary>
    Public DaiZai_E() As String = New String() {"Off Load", "On Load"}


    ''' <summary>
    ''' Repeat period: 0 monthly, 1 weekly, 2 daily. Day and Week below list the days of month and
    ''' days of week.
    ''' </summary>
    Public Cycle_C() As String = New String() {"每月", "每周", "每天"}
    ''' <summary>
    ''' Traditional Chinese period names; the characters are identical to Cycle_C.
    ''' </summary>
    Public Cycle_TW() As String = New String() {"每月", "每周", "每天"}
    ''' <summary>
    ''' English period names in the same three positions.
    ''' </summary>
    Public Cycle_E() As String = New String() {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Seven weekday names starting with Sunday at index 0. This is the order of System.DayOfWeek,
    ''' so CInt(DayOfWeek.Wednesday) = 3 selects 星期三.
    ''' </summary>
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", _
                                               "星期五", "星期六"}
    ''' <summary>
    ''' Traditional Chinese weekdays; the same characters and order as Week_C.
    ''' </summary>
    Public Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", _
                                               "星期五", "星期六"}
    ''' <summary>
    ''' English weekdays, Sunday at 0 through Saturday at 6.
    ''' </summary>
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", _
                                               "Friday", "Saturday"}

    ''' <summary>
    ''' Thirty-one days of the month with 号 appended. The array is zero-based, so day n is at index
    ''' n − 1: day 15 is index 14, "15号". Index 31 or above is out of range.
    ''' </summary>
    Public Day_C() As String = New String() {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", _
                                            "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", _
                                            "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    ''' <summary>
    ''' Traditional Chinese days, written with 號; the same offset of one between day and index.
    ''' </summary>
    Public Day_TW() As String = New String() {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", _
                                            "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", _
                                            "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinal days at index n − 1. The suffix is written out per entry: 21st, 22nd and
    ''' 23rd take st/nd/rd, while 11th to 13th take th. Index 21, for example, is "22nd".
    ''' </summary>
    Public Day_E() As String = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", _
                                            "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", _
                                            "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' Twelve month names at index month − 1, so March (3) is index 2, "3月". Unlike the other
    ''' groups, this one is declared in the order C, E, TW.
    ''' </summary>
    Public Str_Month_C() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    ''' <summary>
    ''' English month names; index 11 is "December".
    ''' </summary>
    Public Str_Month_E() As String = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    ''' <summary>
    ''' Traditional Chinese months, identical to Str_Month_C since 月 is written the same way in both
    ''' scripts.
    ''' </summary>
    Public Str_Month_TW() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    ''' <summary>
    ''' Time basis choice: 0 engine running time, 1 calendar date. TimeType_C has no blank line
    ''' separating it from TimeType_E, but the three arrays still share two positions.
    ''' </summary>
    Public TimeType_C() As String = New String() {"运行时间", "日期"}

    ''' <summary>
    ''' English; 0 "Running Time", 1 "Date".
    ''' </summary>
    Public TimeType_E() As String = New String() {"Running Time", "Date"}
    ''' <summary>
    ''' Traditional Chinese; 運行時間 at 0, 日期 at 1.
    ''' </summary>
    Public TimeType_TW() As String = New String() {"運行時間", "日期"}

    ''' <summary>
    ''' Transfer switch control: 0 switch by key press, 1 switch automatically.
    ''' </summary>
    Public ATS_Action_C() As String = New String() {"按键转换", "自动转换"}
    ''' <summary>
    ''' Traditional Chinese; 按鍵轉換 at 0, 自動轉換 at 1.
    ''' </summary>
    Public ATS_Action_TW() As String = New String() {"按鍵轉換", "自動轉換"}
    ''' <summary>
    ''' English; 0 "Key Switch", 1 "Auto Switch".
    ''' </summary>
    Public ATS_Action_E() As String = New String() {"Key Switch", "Auto Switch"}

    ''' <summary>
    ''' Seventy-seven user messages in simplified Chinese, indexed 0 to 76 by the info_Text enum.
    ''' Entry 12 embeds vbNewLine, so it shows on two lines. Entries 15 to 17 are padded with spaces
    ''' between characters. Entries 25 and 26 are sentence fragments rather than complete messages.
    ''' Several entries include an example of what to type after "如：". Entry order must stay in step
    ''' with the enum values, because a message is found by position only.
    ''' </summary>
    Public info_Text_C() As String = New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", _
                                                  "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbNewLine & "有的事件日志,你确信这样做吗?", _
                                                  "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", _
                                                   "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", _
                                                   "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", _
                                                   "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", _
                                                   "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", _
                                                   "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", _
                                                   "字库不正确,请与厂家联系!", "确定要取消?", _
                                                    "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", _
                                                    "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", _
                                                    "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                                                    "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", _
                                                    "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", _
                                                    "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", _
                                                    "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", _
                                                    "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "被其它机器锁定中,是否解锁?", _
                                                    "读数据成功!", "写数据成功!", "请先读一次配置!"}

    ''' <summary>
    ''' Traditional Chinese messages in the same seventy-seven positions as info_Text_C, with
    ''' vbNewLine again inside entry 12. The enum indexes all three message arrays alike, so
    ''' info_Text_TW(info_Text.关于) is entry 18, 關于.
    ''' </summary>
    Public info_Text_TW() As String = New String() {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", _
                                                  "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbNewLine & "有的事件日志,你確信這樣做嗎?", _
                                                  "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", _
                                                   "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", _
                                                   "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", _
                                                   "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", _
                                                   "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", _
                                                   "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", _
                                                   "字庫不正確,請與廠家聯繫!", "確定要取消?", _
                                                    "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", _
                                                    "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", _
                                                    "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", _
                                                    "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", _
                                                    "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", _
                                                    "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", _
                                                    "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", _
                                                    "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "被其它機器鎖定中,是否解鎖?", _
                                                    "讀數據成功!", "寫數據成功!", "請先讀一次配置!"}

    ''' <summary>
    ''' English messages in the same seventy-seven positions. Line breaks are built in with
    ''' vbNewLine in entries 12, 20, 54 and 71. Entries 10 and 11 are the short forms "COM Err" and
    ''' "COM OK". Entries 66 and 69 share the text "Confirmed to delete?", and 74 repeats the text
    ''' of 8, so in English the index, not the wording, tells those messages apart.
    ''' </summary>
    Public info_Text_E() As String = New String() {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", _
                                    "An error occurs as the document is opened!", "Info", "Warn", "Error", _
                                    "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
                                    "This time operation will from delete all " & vbNewLine & "clearance logs thoroughly in the module, " & vbNewLine & "do you make sure to do like this?", _
                                    "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", _
                                    " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", _
                                    "Are you sure to write the configuration in the module? " & vbNewLine & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", _
                                    "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", _
                                    "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", _
                                    "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", _
                                    "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", _
                                    "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", _
                                    "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", _
                                    "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", _
                                    "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbNewLine & "through USB connection, or you choose another character instead of.", _
                                    "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", _
                                    "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", _
                                    "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", _
                                    "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", _
                                    "Picture only can be written in via USB connection.", "Communication has been connected." & vbNewLine & "Read the configuration or not?", "Only half line text can be placed!", "Locking by other devices,should unlock it?", _
                                    "Read configuration completed!", "The data writes to complete!", "Read the configuration first!"}


    ''' <summary>
    ''' Twenty-two shutdown alarm names for the CAN variant, indices 0 to 21. 0 to 19 cover
    ''' emergency stop, speed, frequency, voltage, current, start failure, temperature, pressure,
    ''' inputs, levels, open sensors, maintenance and over power. 20 and 21 are ECU shutdown and ECU
    ''' communication failure. Entries 5 and 6 end with a trailing space, and that space is part of
    ''' the text.
    ''' </summary>
    Public EventShutDown_6100CAN_C() As String = New String() {"紧急停机报警",
                                                           "超速报警停机",
                                                           "欠速报警停机",
                                                           "速度信号丢失报警停机",
                                                           "发电过频报警停机",
                                                           "发电欠频报警停机 ",
                                                           "发电过压报警停机 ",
                                                           "发电欠压报警停机",
                                                           "发电过流报警停机",
                                                           "起动失败报警停机",
                                                           "高温报警停机",
                                                           "低油压报警停机",
                                                           "无发电报警停机",
                                                           "输入口报警停机",
                                                           "低燃油位报警停机",
                                                           "低冷却液位报警停机",
                                                           "温度传感器开路停机",
                                                           "油压传感器开路停机",
                                                           "维护时间到停机",
                                                           "过功率停机报警",
                                                           "ECU报警停机",
                                                           "ECU通信失败报警停机"
                                                        }
    ''' <summary>
    ''' Traditional Chinese CAN shutdown names in the same twenty-two positions, including the
    ''' trailing space on entries 5 and 6.
    ''' </summary>
    Public EventShutDown_6100CAN_TW() As String = New String() {"緊急停機報警",
                                                           "超速報警停機",
                                                           "欠速報警停機",
                                                           "速度信號丟失報警停機",
                                                           "發電過頻報警停機",
                                                           "發電欠頻報警停機 ",
                                                           "發電過壓報警停機 ",
                                                           "發電欠壓報警停機",
                                                           "發電過流報警停機",
                                                           "起動失敗報警停機",
                                                           "高溫報警停機",
                                                           "低油壓報警停機",
                                                           "無發電報警停機",
                                                           "輸入口報警停機",
                                                           "低燃油位報警停機",
                                                           "低冷却液位報警停機",
                                                           "溫度傳感器開路停機",
                                                           "油壓傳感器開路停機",
                                                           "維護時間到停機",
                                                           "過功率停機報警",
                                                            "ECU報警停機",
                                                           "ECU通信失敗報警停機"
                                                        }
    ''' <summary>
    ''' English CAN shutdown names. Entries 1, 3 and 8 carry a trailing space. Entries 20 and 21 are
    ''' "ECU shutdown" and "ECU com fail shutdown", which ShutDown4_E repeats at indices 0 and 1.
    ''' </summary>
    Public EventShutDown_6100CAN_E() As String = New String() {"Emergency Stop Alarm",
                                                          "Over Speed Alarm ",
                                                          "Under Speed Alarm",
                                                          "Lost Speed Alarm ",
                                                          "Gens Over Freq Alarm",
                                                          "Gens Under Freq Alarm",
                                                           "Gens Over Volt Alarm",
                                                           "Gens Under Volt Alarm",
                                                           "Gens Over Current Alarm ",
                                                           "Failed to Start Alarm",
                                                           "High Temp Alarm",
                                                           "Low Pressure Alarm",
                                                           "No Gens Freq Alarm",
                                                           "Input Shutdown Alarm",
                                                           "Fuel Level Alarm",
                                                           "Coolant Level Alarm",
                                                           "TempSensor Open Alarm",
                                                           "Oil Sensor Open Alarm",
                                                           "Maintenance Shutdown",
                                                           "Over Power Shutdown", "ECU shutdown",
                                                           "ECU com fail shutdown"
                                                        }

    ''' <summary>
    ''' Twenty-two shutdown alarm names for the 6100N. Indices 0 to 19 are identical to
    ''' EventShutDown_6100CAN_C. Only 20 and 21 differ: here they are the IDMT over-current fault
    ''' shutdown and the over-speed shutdown input, instead of the two ECU entries. A shutdown code
    ''' of 20 therefore reads differently depending on which of the two families is used.
    ''' </summary>
    Public EventShutDown_6100N_C() As String = New String() {"紧急停机报警",
                                                           "超速报警停机",
                                                           "欠速报警停机",
                                                           "速度信号丢失报警停机",
                                                           "发电过频报警停机",
                                                           "发电欠频报警停机 ",
                                                           "发电过压报警停机 ",
                                                           "发电欠压报警停机",
                                                           "发电过流报警停机",
                                                           "起动失败报警停机",
                                                           "高温报警停机",
                                                           "低油压报警停机",
                                                           "无发电报警停机",
                                                           "输入口报警停机",
                                                           "低燃油位报警停机",
                                                           "低冷却液位报警停机",
                                                           "温度传感器开路停机",
                                                           "油压传感器开路停机",
                                                           "维护时间到停机",
                                                           "过功率停机报警",
                                                           "过流故障停机报警",
                                                           "超速停机输入报警"
                                                        }
    ''' <summary>
    ''' Traditional Chinese 6100N shutdown names; 20 is 過流故障停機報警 and 21 is 超速停機輸入報警.
    ''' </summary>
    Public EventShutDown_6100N_TW() As String = New String() {"緊急停機報警",
                                                           "超速報警停機",
                                                           "欠速報警停機",
                                                           "速度信號丟失報警停機",
                                                           "發電過頻報警停機",
                                                           "發電欠頻報警停機 ",
                                                           "發電過壓報警停機 ",
                                                           "發電欠壓報警停機",
                                                           "發電過流報警停機",
                                                           "起動失敗報警停機",
                                                           "高溫報警停機",
                                                           "低油壓報警停機",
                                                           "無發電報警停機",
                                                           "輸入口報警停機",
                                                           "低燃油位報警停機",
                                                           "低冷却液位報警停機",
                                                           "溫度傳感器開路停機",
                                                           "油壓傳感器開路停機",
                                                           "維護時間到停機",
                                                           "過功率停機報警",
                                                           "過流故障停機報警",
                                                           "超速停機輸入報警"
                                                        }
    ''' <summary>
    ''' English 6100N shutdown names; 20 "IDMT Fault Shutdown" and 21 "Mech.Over Speed Shut." match
    ''' ShutDown5_E indices 6 and 7 character for character.
    ''' </summary>
    Public EventShutDown_6100N_E() As String = New String() {"Emergency Stop Alarm",
                                                           "Over Speed Alarm ",
                                                           "Under Speed Alarm",
                                                           "Lost Speed Alarm ",
                                                           "Gens Over Freq Alarm",
                                                           "Gens Under Freq Alarm",
                                                           "Gens Over Volt Alarm",
                                                           "Gens Under Volt Alarm",
                                                           "Gens Over Current Alarm ",
                                                           "Failed to Start Alarm",
                                                           "High Temp Alarm",
                                                           "Low Pressure Alarm",
                                                           "No Gens Freq Alarm",
                                                           "Input Shutdown Alarm",
                                                           "Fuel Level Alarm",
                                                           "Coolant Level Alarm",
                                                           "TempSensor Open Alarm",
                                                           "Oil Sensor Open Alarm",
                                                           "Maintenance Shutdown",
                                                           "Over Power Shutdown",
                                                           "IDMT Fault Shutdown",
                                                           "Mech.Over Speed Shut."
                                                        }

    ''' <summary>
    ''' Nine start and stop event names, indices 0 to 8. Despite the name, 1 and 2 record stops
    ''' (manual stop and automatic stop). 3 and 4 are remote starts without and with load, 5 is a
    ''' start on simulated mains failure, 6 is a start on real mains failure, and 7 and 8 are
    ''' scheduled runs without and with load. The load pairs follow the DaiZai order, with off load
    ''' before on load.
    ''' </summary>
    Public StartEvent_C() As String = New String() {"手动开机",
                                                    "手动停机",
                                                    "自动停机",
                                                    "远端不带载开机",
                                                    "远端带载开机",
                                                    "模拟市电异常开机",
                                                    "市电异常开机",
                                                    "调度不带载开机",
                                                    "调度带载开机"
                                                 }
    ''' <summary>
    ''' Traditional Chinese start and stop events in the same nine positions.
    ''' </summary>
    Public StartEvent_TW() As String = New String() {"手動開機",
                                                    "手動停機",
                                                    "自動停機",
                                                    "遠端不帶載開機",
                                                    "遠端帶載開機",
                                                    "模擬市電异常開機",
                                                    "市電异常開機",
                                                    "調度不帶載開機",
                                                    "調度帶載開機"
                                                 }
    ''' <summary>
    ''' English events; index 5 is worded "Aux Mains Abnormal" for 模拟市电异常开机.
    ''' </summary>
    Public StartEvent_E() As String = New String() {"Manual Start",
                                                    "Manual Stop",
                                                    "Auto Stop",
                                                    "Remote Start Off Load",
                                                    "Remote Start On Load",
                                                    "Aux Mains Abnormal",
                                                    "Mains Fail Start",
                                                    "Scheduled Run Off Load",
                                                    "Scheduled Run On Load"
                                                 }

    ''' <summary>
    ''' First block of eight shutdown labels, identical to EventShutDown entries 0 to 7, trailing
    ''' spaces included. Together with the next four ShutDown groups, the full shutdown list is
    ''' split into fixed blocks of eight. Entry k of this array equals event entry k.
    ''' </summary>
    Public ShutDown1_C() As String = New String() {"紧急停机报警",
                                                           "超速报警停机",
                                                           "欠速报警停机",
                                                           "速度信号丢失报警停机",
                                                           "发电过频报警停机",
                                                           "发电欠频报警停机 ",
                                                           "发电过压报警停机 ",
                                                           "发电欠压报警停机"
                                                        }

    ''' <summary>
    ''' Traditional Chinese copy of event entries 0 to 7.
    ''' </summary>
    Public ShutDown1_TW() As String = New String() {"緊急停機報警",
                                                           "超速報警停機",
                                                           "欠速報警停機",
                                                           "速度信號丟失報警停機",
                                                           "發電過頻報警停機",
                                                           "發電欠頻報警停機 ",
                                                           "發電過壓報警停機 ",
                                                           "發電欠壓報警停機"
                                                        }
    ''' <summary>
    ''' English copy of event entries 0 to 7; for example, index 4 is "Gens Over Freq Alarm", as at
    ''' event index 4.
    ''' </summary>
    Public ShutDown1_E() As String = New String() {"Emergency Stop Alarm",
                                                           "Over Speed Alarm ",
                                                           "Under Speed Alarm",
                                                           "Lost Speed Alarm ",
                                                           "Gens Over Freq Alarm",
                                                           "Gens Under Freq Alarm",
                                                           "Gens Over Volt Alarm",
                                                           "Gens Under Volt Alarm"
                                                        }

    ''' <summary>
    ''' Second block of eight, equal to EventShutDown entries 8 to 15, so event index k sits here at
    ''' k − 8. Example: low fuel level shutdown, event 14, is index 6 here.
    ''' </summary>
    Public ShutDown2_C() As String = New String() {"发电过流报警停机",
                                                   "起动失败报警停机",
                                                   "高温报警停机",
                                                   "低油压报警停机",
                                                   "无发电报警停机",
                                                   "输入口报警停机",
                                                   "低燃油位报警停机",
                                                   "低冷却液位报警停机"
                                                }

    ''' <summary>
    ''' Traditional Chinese copy of event entries 8 to 15.
    ''' </summary>
    Public ShutDown2_TW() As String = New String() {"發電過流報警停機",
                                                   "起動失敗報警停機",
                                                   "高溫報警停機",
                                                   "低油壓報警停機",
                                                   "無發電報警停機",
                                                   "輸入口報警停機",
                                                   "低燃油位報警停機",
                                                   "低冷却液位報警停機"
                                                }

    ''' <summary>
    ''' English copy of event entries 8 to 15, keeping the trailing space on "Gens Over Current
    ''' Alarm ".
    ''' </summary>
    Public ShutDown2_E() As String = New String() {"Gens Over Current Alarm ",
                                                   "Failed to Start Alarm",
                                                   "High Temp Alarm",
                                                   "Low Pressure Alarm",
                                                   "No Gens Freq Alarm",
                                                   "Input Shutdown Alarm",
                                                   "Fuel Level Alarm",
                                                   "Coolant Level Alarm"
                                                }

    ''' <summary>
    ''' Third block of eight. Indices 0 to 3 are controller modes (test, auto, manual, stop), which
    ''' do not appear in the event list, and indices 4 to 7 equal EventShutDown entries 16 to 19.
    ''' Event index k maps to k − 12 here: the oil pressure sensor open shutdown, event 17, is index
    ''' 5.
    ''' </summary>
    Public ShutDown3_C() As String = New String() {"系统在测试模式",
                                                   "系统在自动模式",
                                                   "系统在手动模式",
                                                   "系统在停机模式",
                                                   "温度传感器开路停机",
                                                   "油压传感器开路停机",
                                                   "维护时间到停机",
                                                   "过功率停机报警"
                                                }
    ''' <summary>
    ''' Traditional Chinese version with the modes at 0 to 3 and event entries 16 to 19 at 4 to 7.
    ''' </summary>
    Public ShutDown3_TW() As String = New String() {"系統在測試模式",
                                                    "系統在自動模式",
                                                    "系統在手動模式",
                                                    "系統在停機模式",
                                                    "溫度傳感器開路停機",
                                                    "油壓傳感器開路停機",
                                                    "維護時間到停機",
                                                    "過功率停機報警"
                                                }

    ''' <summary>
    ''' English version; 0 to 3 read "Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", an order
    ''' different from SDModule.
    ''' </summary>
    Public ShutDown3_E() As String = New String() {"Test Mode",
                                                   "Auto Mode",
                                                   "Manual Mode",
                                                   "Stop Mode",
                                                   "TempSensor Open Alarm",
                                                   "Oil Sensor Open Alarm",
                                                   "Maintenance Shutdown",
                                                   "Over Power Shutdown"
                                                }

    ''' <summary>
    ''' Fourth block of eight: index 0 is ECU shutdown and index 1 is ECU communication failure,
    ''' matching the CAN event entries 20 and 21. Indices 2 to 7 are placeholders, kept so the block
    ''' still has eight entries.
    ''' </summary>
    Public ShutDown4_C() As String = New String() {"ECU停机报警",
                                                  "ECU通信失败报警",
                                                  "保留",
                                                  "保留",
                                                   "保留",
                                                   "保留",
                                                   "保留",
                                                   "保留"
                                                }

    ''' <summary>
    ''' Traditional Chinese version; ECU entries at 0 and 1, placeholders at 2 to 7.
    ''' </summary>
    Public ShutDown4_TW() As String = New String() {"ECU停機報警",
                                                   "ECU通信失敗報警",
                                                   "保留",
                                                   "保留",
                                                    "保留",
                                                    "保留",
                                                    "保留",
                                                    "保留"
                                                }

    ''' <summary>
    ''' English version; "ECU shutdown" and "ECU com fail shutdown" at 0 and 1, "Reserved" at 2 to
    ''' 7.
    ''' </summary>
    Public ShutDown4_E() As String = New String() {"ECU shutdown",
                                                  "ECU com fail shutdown",
                                                  "Reserved",
                                                  "Reserved",
                                                   "Reserved",
                                                   "Reserved",
                                                   "Reserved",
                                                   "Reserved"
                                                }
    ''' <summary>
    ''' Fifth block of eight: 0 start relay output, 1 fuel relay output, 2 to 5 programmable outputs
    ''' 1 to 4, and 6 and 7 the IDMT fault and over-speed input shutdowns. The last two are the
    ''' 6100N event entries 20 and 21, so for that model event k maps to k − 14 here.
    ''' </summary>
    Public ShutDown5_C() As String = New String() {"起动继电器输出",
                                                   "燃油继电器输出",
                                                   "可编程输出口1",
                                                   "可编程输出口2",
                                                   "可编程输出口3",
                                                   "可编程输出口4",
                                                   "过流故障停机报警",
                                                   "超速停机输入报警"
                                                }

    ''' <summary>
    ''' Traditional Chinese fifth block with the same eight positions as ShutDown5_C.
    ''' </summary>
    Public ShutDown5_TW() As String = New String() {"起動繼電器輸出",
                                                   "燃油繼電器輸出",
                                                   "可編程輸出口1",
                                                   "可編程輸出口2",
                                                   "可編程輸出口3",
                                                   "可編程輸出口4",
                                                   "過流故障停機報警",
                                                   "超速停機輸入報警"
                                                }

    ''' <summary>
    ''' Fifth block for English; entries 6 and 7 repeat EventShutDown_6100N_E 20 and 21 word for
    ''' word.
    ''' </summary>
    Public ShutDown5_E() As String = New String() {"起动继电器输出",
                                                   "燃油继电器输出",
                                                   "可编程输出口1",
                                                   "可编程输出口2",
                                                   "可编程输出口3",
                                                   "可编程输出口4",
                                                   "IDMT Fault Shutdown",
                                                   "Mech.Over Speed Shut."
                                                }
    ''' <summary>
    ''' First block of eight warning labels: high temperature, low oil pressure, generator
    ''' over-current, failure to stop, low fuel level, charge failure, battery under-voltage and
    ''' battery over-voltage, at indices 0 to 7.
    ''' </summary>
    Public Alarm1_C() As String = New String() {"高温警告",
                                               "低油压警告",
                                               "发电过流警告",
                                               "停机失败警告",
                                               "燃油位低警告",
                                               "充电失败警告",
                                               "电池欠压警告",
                                               "电池过压警告"
                                                }

    ''' <summary>
    ''' Traditional Chinese warnings in the same eight positions as Alarm1_C.
    ''' </summary>
    Public Alarm1_TW() As String = New String() {"高溫警告",
                                               "低油壓警告",
                                               "發電過流警告",
                                               "停機失敗警告",
                                               "燃油位低警告",
                                               "充電失敗警告",
                                               "電池欠壓警告",
                                               "電池過壓警告"
                                                }
    ''' <summary>
    ''' English warnings; index 3 is "Failed to Stop Warn", matching GensStatus entry 14.
    ''' </summary>
    Public Alarm1_E() As String = New String() {"High Temperature Warn",
                                               "Low Pressure Warn",
                                               "Gens Over Current Warn",
                                               "Failed to Stop Warn",
                                               "Fuel Level Warn",
                                               "Failed to Charge Warn",
                                               "Under Battery Warn",
                                                "Over Battery Warn"
                                                }

    ''' <summary>
    ''' Second block of eight warnings. Index 0 is an input warning, 1 loss of speed signal, 2 low
    ''' coolant level, 3 and 4 open temperature and oil pressure sensors, 5 maintenance due, 6
    ''' charger failure and 7 over power. Index 6 is the warning raised for input function 17 and
    ''' index 5 pairs with the warn choice of Maintenance_Action.
    ''' </summary>
    Public Alarm2_C() As String = New String() {"输入口警告",
                                               "速度信号丢失警告",
                                               "低冷却液位警告",
                                               "温度传感器开路警告",
                                               "油压传感器开路警告",
                                               "维护时间到警告",
                                               "充电器充电失败警告",
                                               "过功率警告"
                                                }

    ''' <summary>
    ''' Traditional Chinese warnings in the same eight positions.
    ''' </summary>
    Public Alarm2_TW() As String = New String() {"輸入口警告",
                                               "速度信號丟失警告",
                                               "低冷却液位警告",
                                               "溫度傳感器開路警告",
                                               "油壓傳感器開路警告",
                                               "維護時間到警告",
                                               "充電器充電失敗警告",
                                               "過功率警告"
                                                }
    ''' <summary>
    ''' English warnings; index 6 "Failed to Charge IN" parallels "17 Charge Alt Fail IN" in the
    ''' input function lists.
    ''' </summary>
    Public Alarm2_E() As String = New String() {"Input Warn",
                                               "Lost Speed Warn",
                                               "Coolant Level Warn",
                                               "Temp Sensor Open Warn",
                                               "Oil Sensor  Open Warn",
                                               "Maintenance Warn",
                                               "Failed to Charge IN",
                                               "Over Power Warn"
                                                }

    ''' <summary>
    ''' Third block of eight. Indices 0 to 4 are generator states (normal, over-voltage,
    ''' under-voltage, over-frequency, under-frequency) rather than warnings. 5 repeats the
    ''' over-current warning text of Alarm1_C index 2, 6 marks the scheduled no-start period, and 7
    ''' is an ECU warning.
    ''' </summary>
    Public Alarm3_C() As String = New String() {"发电正常",
                                               "发电过压",
                                               "发电欠压",
                                               "发电过频",
                                               "发电欠频",
                                               "发电过流警告",
                                               "定时不开机时间内",
                                               "ECU警告"
                                                }

    ''' <summary>
    ''' Traditional Chinese block; index 5 reads 發電過流警告 and index 7 "ECU警告", at the same positions
    ''' as in Alarm3_C.
    ''' </summary>
    Public Alarm3_TW() As String = New String() {"发电正常",
                                               "发电过压",
                                               "发电欠压",
                                               "发电过频",
                                               "发电欠频",
                                               "發電過流警告",
                                               "定时不开机时间内",
                                               "ECU警告"
                                                }
    ''' <summary>
    ''' English block; index 5 reads "OverCurrent Warn" and index 7 "ECU Warn", at the same
    ''' positions as in the other two arrays.
    ''' </summary>
    Public Alarm3_E() As String = New String() {"发电正常",
                                               "发电过压",
                                               "发电欠压",
                                               "发电过频",
                                               "发电欠频",
                                               "OverCurrent Warn",
                                               "定时不开机时间内",
                                               "ECU Warn"
                                                }

    ''' <summary>
    ''' Fifteen generator set states, indices 0 to 14, in running order. 0 is at rest; 1 to 7 step
    ''' through the start sequence (preheat, fuel output, cranking, crank rest, protection delay,
    ''' start idle, warm-up); 8 waits for load and 9 is normal running. 10 to 13 cover the stop
    ''' sequence (cooling, stop idle, energise-to-stop hold, waiting for standstill), and 14 means
    ''' the set failed to stop. A state of 3 reads 正在起动.
    ''' </summary>
    Public GensStatus_C() As String = New String() {"待机",
                                              "开机预热延时",
                                              "燃油输出延时",
                                              "正在起动",
                                              "起动间隔延时",
                                              "安全运行延时",
                                              "开机怠速延时",
                                              "开机暖机延时",
                                              "机组等待带载",
                                              "机组正常运行",
                                              "停机散热延时",
                                              "停机怠速延时",
                                              "得电停机延时",
                                              "等待机组停稳",
                                              "机组停机失败"
                                                }

    ''' <summary>
    ''' Traditional Chinese states in the same fifteen positions, from 待機 at 0 to 機組停機失敗 at 14.
    ''' </summary>
    Public GensStatus_TW() As String = New String() {"待機",
                                              "開機預熱延時",
                                              "燃油輸出延時",
                                              "正在起動",
                                              "起動間隔延時",
                                              "安全運行延時",
                                              "開機怠速延時",
                                              "開機暖機延時",
                                              "機組等待帶載",
                                              "機組正常運行",
                                              "停機散熱延時",
                                              "停機怠速延時",
                                              "得電停機延時",
                                              "等待機組停穩",
                                              "機組停機失敗"
                                                }
    ''' <summary>
    ''' English states; 12 "ETS Hold Time" is the energise-to-stop delay tied to output function 02.
    ''' 14 "Failed to Stop" matches the Alarm1 warning at index 3.
    ''' </summary>
    Public GensStatus_E() As String = New String() {"At Rest",
                                              "Preheat Time",
                                              "Fuel Output",
                                              "Cranking",
                                              "Crank Rest",
                                              "Safe Time",
                                              "Start Idle",
                                              "Start Warm Up",
                                              "Gens Waiting Load",
                                              "Gens Normal Running",
                                              "Cooling Time",
                                              "Stop Idle",
                                              "ETS Hold Time",
                                              "Wait Stop",
                                              "Failed to Stop"
                                                }


    ''' <summary>
    ''' Names the positions of the three message arrays, values 0 to 76, one for each of their
    ''' seventy-seven entries. Enum members convert to Integer as a widening conversion, so
    ''' info_Text_E(info_Text.读取配置完成) compiles under Option Strict and returns entry 8, "Read
    ''' configuration completed!". A member's name does not always match its text: 未连接 (10) selects
    ''' 通讯故障 / "COM Err", and 是否打开此应用程序 (51) selects the "already opened" message. New messages must
    ''' be appended to the three arrays and the enum at the same position.
    ''' </summary>
    Public Enum info_Text

        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        只能放置半行 = 72
        被其它机器锁定中_是否解锁 = 73
        读数据成功 = 74
        写数据成功 = 75
        请先读一次配置 = 76


    End Enum


End Module
