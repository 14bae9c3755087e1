''' <summary>
''' Holds the program-wide lookup tables that turn numeric setting and status values into display
''' text, together with two small coordinate structures, a shared curve and the language and message
''' enumerations. Most concepts come as a set of parallel arrays whose suffix picks the language: _C
''' for Simplified Chinese, _TW for Traditional Chinese and _E for English. Within a set the entries
''' line up by index, so a value's meaning rests on its position, and the three arrays must keep the
''' same order and length. The info_Text enum and the Control_Language enum name those positions for
''' the message and language tables. A Module's public members are shared and visible without
''' qualification, so each array is a single global instance that any code in the project can read
''' or modify at run time.
''' </summary>
Module ParaSet

    ''' <summary>
    ''' Pairs two 16-bit coordinates; Dim inside a Structure declares public fields, so X and Y can
    ''' be read and written from anywhere, and each is limited to -32768 to 32767, narrower than the
    ''' Integer coordinates of Drawing.Point.
    ''' </summary>
    Public Structure Points '自定义坐标点
        Dim X As Short 'X坐标
        Dim Y As Short 'Y坐标
    End Structure
    ''' <summary>
    ''' Wraps a variable-length array of Drawing.Point; the array field starts as Nothing, so Points
    ''' must be assigned (for example with ReDim) before its Length or elements are read, and
    ''' copying a Curve value copies only the array reference, so both copies then share the same
    ''' points.
    ''' </summary>
    Public Structure Curve '自定义曲线
        Dim Points() As Drawing.Point
    End Structure

    ''' <summary>
    ''' Values 0, 1 and 2 follow the order of the Language_C, Language_TW and Language_E arrays, so
    ''' converting a member to Integer gives the index of its display name; for instance 英文 = 1
    ''' selects the second entry of each.
    ''' </summary>
    Public Enum Control_Language
        简体中文 = 0
        英文 = 1
        其他 = 2
    End Enum

    ''' <summary>
    ''' Four wiring types, from three-phase four-wire at index 0 down to single-phase two-wire at
    ''' index 3; the _TW and _E arrays below keep the identical order.
    ''' </summary>
    Public MainsType_C() As String = New String() {
       "三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相二线(1P2W)"}
    Public MainsType_TW() As String = New String() {
       "三相四綫(3P4W)", "三相三綫(3P3W)", "兩相三綫(2P3W)", "單相二綫(1P2W)"}
    Public MainsType_E() As String = New String() {
       "3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' Forty engine labels whose two-digit prefix equals the entry's index, from "00" at index 0 to
    ''' "39" at index 39, so a list filled from the array shows the index each choice stands for;
    ''' entries marked 保留 are reserved positions that must stay in place, since removing one would
    ''' shift every later index.
    ''' </summary>
    Public EngineType_C() As String = New String() {
        "00 非电喷机组",
        "01 通用电喷机组",
        "02 Cummins ISB",
        "03 Cummins-CM850",
        "04 Cummins-QSK - Modbus",
        "05 Cummins-QST - Modbus",
        "06 Cummins-QSX - Modbus",
        "07 Cummins-QSX15 - CM570",
        "08 Cummins-CM850 - PCC13XX",
        "09 保留",
        "10 Perkins",
        "11 Perkins-1100",
        "12 保留",
        "13 保留",
        "14 Volvo",
        "15 Volvo-EMS2",
        "16 Volvo-EMS2b",
        "17 VolvoEDC4",
        "18 保留",
        "19 保留",
        "20 Scania",
        "21 Scania-kw2000",
        "22 Scania-kw2k-coo",
        "23 保留",
        "24 保留",
        "25 John Deere",
        "26 mtu-ADEC",
        "27 mtu-ADEC-SAM",
        "28 mtu-MDEC-303",
        "29 mtu-MDEC-304",
        "30 保留",
        "31 保留",
        "32 BOSCH",
        "33 Kingband",
        "34 GTSC1",
        "35 保留",
        "36 保留",
        "37 保留",
        "38 保留",
        "39 YuChai-G"
        }
    ''' <summary>
    ''' Same 40 positions as EngineType_C in Traditional Chinese, with the reserved entries at the
    ''' same indices.
    ''' </summary>
    Public EngineType_TW() As String = New String() {
        "00 非電噴機組",
        "01 通用電噴機組",
        "02 Cummins ISB",
        "03 Cummins-CM850",
        "04 Cummins-QSK - Modbus",
        "05 Cummins-QST - Modbus",
        "06 Cummins-QSX - Modbus",
        "07 Cummins QSX15 - CM570",
        "08 Cummins-CM850 - PCC13XX",
        "09 保留",
        "10 Perkins",
        "11 Perkins-1100",
        "12 保留",
        "13 保留",
        "14 Volvo",
        "15 Volvo-EMS2",
        "16 Volvo-EMS2b",
        "17 VolvoEDC4",
        "18 保留",
        "19 保留",
        "20 Scania",
        "21 Scania-kw2000",
        "22 Scania-kw2k-coo",
        "23 保留",
        "24 保留",
        "25 John Deere",
        "26 mtu-ADEC",
        "27 mtu-ADEC-SAM",
        "28 mtu-MDEC-303",
        "29 mtu-MDEC-304",
        "30 保留",
        "31 保留",
        "32 BOSCH",
        "33 Kingband",
        "34 GTSC1",
        "35 保留",
        "36 保留",
        "37 保留",
        "38 保留",
        "39 YuChai-G"
        }

    ''' <summary>
    ''' English counterpart of the two tables above, with Reserved at the same positions; all three
    ''' must change together so that index n shows the same engine in every language.
    ''' </summary>
    Public EngineType_E() As String = New String() {
        "00 Conventional Engine",
        "01 General J1939",
        "02 Cummins ISB",
        "03 Cummins-CM850",
        "04 Cummins-QSK-Modbus",
        "05 Cummins-QST-Modbus",
        "06 Cummins-QSX-Modbus",
        "07 Cummins QSX15-CM570",
        "08 Cummins-CM850 - PCC13XX",
        "09 Reserved",
        "10 Perkins",
        "11 Perkins-1100",
        "12 Reserved",
        "13 Reserved",
        "14 Volvo",
        "15 Volvo-EMS2",
        "16 Volvo-EMS2b",
        "17 VolvoEDC4",
        "18 Reserved",
        "19 Reserved",
        "20 Scania",
        "21 Scania-kw2000",
        "22 Scania-kw2k-coo",
        "23 Reserved",
        "24 Reserved",
        "25 John Deere",
        "26 mtu-ADEC",
        "27 mtu-ADEC-SAM",
        "28 mtu-MDEC-303",
        "29 mtu-MDEC-304",
        "30 Reserved",
        "31 Reserved",
        "32 BOSCH",
        "33 Kingband",
        "34 GTSC1",
        "35 Reserved",
        "36 Reserved",
        "37 Reserved",
        "38 Reserved",
        "39 YuChai-G"
        }

    ''' <summary>
    ''' Engine table for the HGM9300MPU set: indices 00 to 39 again, but positions 09, 23, 24, 30,
    ''' 31 and 35 to 37 carry labels where the general EngineType tables hold reserved entries, so
    ''' the same stored index can show different text depending on which family of tables is used.
    ''' </summary>
    Public EngineType_HGM9300MPU_C() As String = New String() {
          "00 非电喷机组",
          "01 通用电喷机组",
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
          "12 保留",
          "13 保留",
          "14 Volvo",
          "15 Volvo-EMS2",
          "16 Volvo-EMS2b",
          "17 VolvoEDC4",
          "18 保留",
          "19 保留",
          "20 Scania",
          "21 Scania-kw2000",
          "22 Scania-kw2k-coo",
          "23 mtu-MDEC-302",
          "24 mtu-MDEC-301",
          "25 John Deere",
          "26 mtu-ADEC",
          "27 mtu-ADEC-SAM",
          "28 mtu-MDEC-303",
          "29 mtu-MDEC-304",
          "30 Cummins-CM876",
          "31 ISUZU-6H",
          "32 BOSCH",
          "33 Kingband",
          "34 GTSC1",
          "35 YuChai-LMB",
          "36 YuChai",
          "37 MAN",
          "38 保留",
          "39 YuChai-G"
      }

    ''' <summary>
    ''' Traditional Chinese mirror of EngineType_HGM9300MPU_C, position for position.
    ''' </summary>
    Public EngineType_HGM9300MPU_TW() As String = New String() {
          "00 非電噴機組",
          "01 通用電噴機組",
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
          "12 保留",
          "13 保留",
          "14 Volvo",
          "15 Volvo-EMS2",
          "16 Volvo-EMS2b",
          "17 VolvoEDC4",
          "18 保留",
          "19 保留",
          "20 Scania",
          "21 Scania-kw2000",
          "22 Scania-kw2k-coo",
          "23 mtu-MDEC-302",
          "24 mtu-MDEC-301",
          "25 John Deere",
          "26 mtu-ADEC",
          "27 mtu-ADEC-SAM",
          "28 mtu-MDEC-303",
          "29 mtu-MDEC-304",
          "30 Cummins-CM876",
          "31 ISUZU-6H",
          "32 BOSCH",
          "33 Kingband",
          "34 GTSC1",
          "35 YuChai-LMB",
          "36 YuChai",
          "37 MAN",
          "38 保留",
          "39 YuChai-G"
      }

    ''' <summary>
    ''' English mirror of the HGM9300MPU engine table; entry 01 reads "Generic" here where
    ''' EngineType_E reads "General", so texts are not shared across families even where the index
    ''' matches.
    ''' </summary>
    Public EngineType_HGM9300MPU_E() As String = New String() {
          "00 Conventional Engine",
          "01 Generic J1939",
          "02 Cummins ISB",
          "03 Cummins-CM850",
          "04 Cummins-QSK-Modbus",
          "05 Cummins-QST-Modbus",
          "06 Cummins-QSX-Modbus",
          "07 Cummins QSX15-CM570",
          "08 Cummins-CM850-PCC13X",
          "09 Cummins-QSZ13",
          "10 Perkins",
          "11 Perkins-1100",
          "12 Reserved",
          "13 Reserved",
          "14 Volvo",
          "15 Volvo-EMS2",
          "16 Volvo-EMS2b",
          "17 VolvoEDC4",
          "18 Reserved",
          "19 Reserved",
          "20 Scania",
          "21 Scania-kw2000",
          "22 Scania-kw2k-coo",
          "23 mtu-MDEC-302",
          "24 mtu-MDEC-301",
          "25 John Deere",
          "26 mtu-ADEC",
          "27 mtu-ADEC-SAM",
          "28 mtu-MDEC-303",
          "29 mtu-MDEC-304",
          "30 Cummins-CM876",
          "31 ISUZU-6H",
          "32 BOSCH",
          "33 Kingband",
          "34 GTSC1",
          "35 YuChai-LMB",
          "36 YuChai",
          "37 MAN",
          "38 Reserved",
          "39 YuChai-G"
      }

    ''' <summary>
    ''' HGM9500 engine table: it keeps 40 entries but fills 12, 13 and 35 to 38 and leaves 28 to 31
    ''' and 39 reserved, and the label at index 35 of the HGM9300MPU tables sits at 38 here, so an
    ''' index has to be decoded with the table of the same family that produced it.
    ''' </summary>
    Public EngineType_HGM9500_C() As String = New String() {
         "00 非电喷机组",
         "01 通用电喷机组",
         "02 Cummins ISB",
         "03 Cummins-CM850",
         "04 Cummins-QSK-Modbus",
         "05 Cummins-QST-Modbus",
         "06 Cummins-QSX-Modbus",
         "07 Cummins QSX15-CM570",
         "08 Cummins-CM850-PCC13X",
         "09 Cummins-QSZ13",
         "10 Perkins",
         "11 Perkins-1100",
         "12 Deutz-EMR2",
         "13 Angle Power",
         "14 Volvo",
         "15 Volvo-EMS2",
         "16 Volvo-EMS2b",
         "17 VolvoEDC4",
         "18 保留",
         "19 保留",
         "20 Scania",
         "21 Scania-kw2000",
         "22 Scania-kw2k-coo",
         "23 保留",
         "24 保留",
         "25 John Deere",
         "26 mtu-ADEC",
         "27 mtu-ADEC-SAM",
         "28 保留",
         "29 保留",
         "30 保留",
         "31 保留",
         "32 BOSCH",
         "33 Kingband",
         "34 GTSC1",
         "35 NTSC1",
         "36 YuChai",
         "37 Steyr",
         "38 YuChai-LMB",
         "39 保留"
     }

    ''' <summary>
    ''' Traditional Chinese mirror of EngineType_HGM9500_C, with reserved entries at the same
    ''' positions.
    ''' </summary>
    Public EngineType_HGM9500_TW() As String = New String() {
         "00 非電噴機組",
         "01 通用電噴機組",
         "02 Cummins ISB",
         "03 Cummins-CM850",
         "04 Cummins-QSK-Modbus",
         "05 Cummins-QST-Modbus",
         "06 Cummins-QSX-Modbus",
         "07 Cummins QSX15-CM570",
         "08 Cummins-CM850-PCC13X",
         "09 Cummins-QSZ13",
         "10 Perkins",
         "11 Perkins-1100",
         "12 Deutz-EMR2",
         "13 Angle Power",
         "14 Volvo",
         "15 Volvo-EMS2",
         "16 Volvo-EMS2b",
         "17 VolvoEDC4",
         "18 保留",
         "19 保留",
         "20 Scania",
         "21 Scania-kw2000",
         "22 Scania-kw2k-coo",
         "23 保留",
         "24 保留",
         "25 John Deere",
         "26 mtu-ADEC",
         "27 mtu-ADEC-SAM",
         "28 保留",
         "29 保留",
         "30 保留",
         "31 保留",
         "32 BOSCH",
         "33 Kingband",
         "34 GTSC1",
         "35 NTSC1",
         "36 YuChai",
         "37 Steyr",
         "38 YuChai-LMB",
         "39 保留"
     }

    ''' <summary>
    ''' English mirror of the HGM9500 engine table; its reserved positions match the two Chinese
    ''' versions above.
    ''' </summary>
    Public EngineType_HGM9500_E() As String = New String() {
         "00 Conventional Engine",
         "01 Generic J1939",
         "02 Cummins ISB",
         "03 Cummins-CM850",
         "04 Cummins-QSK-Modbus",
         "05 Cummins-QST-Modbus",
         "06 Cummins-QSX-Modbus",
         "07 Cummins QSX15-CM570",
         "08 Cummins-CM850-PCC13X",
         "09 Cummins-QSZ13",
         "10 Perkins",
         "11 Perkins-1100",
         "12 Deutz-EMR2",
         "13 Angle Power",
         "14 Volvo",
         "15 Volvo-EMS2",
         "16 Volvo-EMS2b",
         "17 VolvoEDC4",
         "18 Reserved",
         "19 Reserved",
         "20 Scania",
         "21 Scania-kw2000",
         "22 Scania-kw2k-coo",
         "23 Reserved",
         "24 Reserved",
         "25 John Deere",
         "26 mtu-ADEC",
         "27 mtu-ADEC-SAM",
         "28 Reserved",
         "29 Reserved",
         "30 Reserved",
         "31 Reserved",
         "32 BOSCH",
         "33 Kingband",
         "34 GTSC1",
         "35 NTSC1",
         "36 YuChai",
         "37 Steyr",
         "38 YuChai-LMB",
         "39 Reserved"
         }

    ''' <summary>
    ''' Five alarm actions: 0 warn, 1 shutdown, 2 trip and stop, 3 trip without stop, 4 indication;
    ''' the _TW and _E arrays on the next two lines keep this order.
    ''' </summary>
    Public Action_C() As String = New String() {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_TW() As String = New String() {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_E() As String = New String() {"Warn", "Shutdown", "Trip and Stop", "Trip", "Indication"}
    ''' <summary>
    ''' Four-entry action set that adds a no-action choice at index 0, so every shared action moves
    ''' up one: warning is index 0 in Action_C but index 1 here, and a stored value must be read
    ''' against the array it was chosen from.
    ''' </summary>
    Public Action_WH_C() As String = New String() {"无动作", "警告", "报警停机", "指示"}
    Public Action_WH_TW() As String = New String() {"無動作", "警告", "報警停機", "指示"}
    Public Action_WH_E() As String = New String() {"No Action", "Warn", "Shutdown", "Indication"}
    ''' <summary>
    ''' The 9560 variant keeps five entries like Action_C, but index 1 is a plain trip instead of
    ''' shutdown; indices 0, 2, 3 and 4 carry the same meanings as in Action_C.
    ''' </summary>
    Public Action_9560_C() As String = New String() {"警告", "跳闸", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_9560_TW() As String = New String() {"警告", "跳閘", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_9560_E() As String = New String() {"Warn", "Trip", "Trip and Stop", "Trip not Stop", "Indication"}
    ''' <summary>
    ''' Five communication channel labels; index 4 is a reserved entry that keeps the length at five
    ''' in all three languages.
    ''' </summary>
    Public Conn_C() As String = New String() {"监控通信", "扩展通信", "ECU通信", "模块间通信", "保留"}
    Public Conn_TW() As String = New String() {"監控通信", "擴展通信", "ECU通信", "模塊間通信", "保留"}
    Public Conn_E() As String = New String() {"Monitor Comm", "Extend Comm", "ECU Comm", "Models Comm", "Reserved"}

    ''' <summary>
    ''' Power-on mode choices: 0 stop mode, 1 manual mode, 2 auto mode.
    ''' </summary>
    Public ShangDianModule_C() As String = New String() {"停机模式", "手动模式", "自动模式"}
    Public ShangDianModule_TW() As String = New String() {"停機模式", "手動模式", "自動模式"}
    Public ShangDianModule_E() As String = New String() {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Same three entries and order as Control_Language, so the array indexed by CInt of an enum
    ''' value gives that language's display name; in the _C array the texts equal the enum member
    ''' names.
    ''' </summary>
    Public Language_C() As String = New String() {"简体中文", "英文", "其他"}
    Public Language_TW() As String = New String() {"簡體中文", "英文", "其他"}
    Public Language_E() As String = New String() {"Chinese", "English", "Other"}


    ''' <summary>
    ''' Index 0 is a fixed-time delay; index 1 is an inverse-time delay, whose wait shortens as the
    ''' measured excess grows.
    ''' </summary>
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = New String() {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = New String() {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}


    ''' <summary>
    ''' Two-state load choice: 0 off load, 1 on load.
    ''' </summary>
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    Public DaiZai_TW() As String = New String() {"不帶載", "帶載"}
    Public DaiZai_E() As String = New String() {"Off Load", "On Load"}

    '周期
    Public Cycle_9300MPU_C() As String = New String() {"每月", "每周", "每天", "自定义每周"}
    ''' <summary>
    ''' With Cycle_9300MPU_C above, a four-entry cycle list whose custom weekly choice at index 3
    ''' exists only in this set; indices 0 to 2 match the three-entry Cycle arrays below, so
    ''' monthly, weekly and daily keep the same values in both sets.
    ''' </summary>
    Public Cycle_9300MPU_Tw() As String = New String() {"每月", "每周", "每天", "自定義每周"}
    Public Cycle_9300MPU_E() As String = New String() {"Monthly", "Weekly", "Daily", "Custom Weekly"}

    ''' <summary>
    ''' Three cycle choices: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_TW() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_E() As String = New String() {"Monthly", "Weekly", "Daily"}
    '周
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Together with Week_C above, seven days from Sunday at index 0 to Saturday at 6, the same
    ''' numbering as System.DayOfWeek, so a DayOfWeek value converted to Integer indexes these
    ''' arrays directly.
    ''' </summary>
    Public Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    '输入口有效
    Public InputAv_C() As String = New String() {"闭合有效", "断开有效"}
    ''' <summary>
    ''' With InputAv_C above: index 0 makes an input active when its contact closes, index 1 when it
    ''' opens.
    ''' </summary>
    Public InputAv_TW() As String = New String() {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = New String() {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' Four ranges over which an input is honoured: 0 from the end of the safety delay, 1 from the
    ''' start of cranking, 2 always, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = New String() {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = New String() {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = New String() {"From Safety On", "From Starting", "Always", "Never"}

    ''' <summary>
    ''' Three-entry variant without the engine-timing choices, so always is index 1 and never is
    ''' index 2 here but 2 and 3 in InputRanage_C; a value read through the wrong set changes
    ''' meaning, e.g. value 2 is never here and always there.
    ''' </summary>
    Public InputRanage9560_C() As String = New String() {"并联运行时有效", "一直有效", "无效"}
    Public InputRanage9560_TW() As String = New String() {"并聯運行時有效", "一直有效", "無效"}
    Public InputRanage9560_E() As String = New String() {"Active from Parallel", "Always", "Never"}

    '输出口有效
    Public OutputAv_C() As String = New String() {"常开输出", "常闭输出"}
    ''' <summary>
    ''' With OutputAv_C above: 0 is a normally open output, 1 a normally closed one.
    ''' </summary>
    Public OutputAv_TW() As String = New String() {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = New String() {"Output(N/O)", "Output(N/C)"}


    '输入口功能有效
    Public Av_C() As String = New String() {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' With Av_C above, two-entry polarity labels kept in the same order, index 0 then index 1, in
    ''' all three languages.
    ''' </summary>
    Public Av_TW() As String = New String() {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = New String() {"Deactivated", "Active"}

    '子项的测试---------------------------------------------------------------

    '传感器类型
    Public SensorType_C() As String = New String() {"不使用", "温度传感器", "压力传感器", "燃油位传感器"}
    ''' <summary>
    ''' With SensorType_C above: 0 no sensor, 1 temperature, 2 pressure, 3 fuel level.
    ''' </summary>
    Public SensorType_TW() As String = New String() {"不使用", "溫度傳感器", "壓力傳感器", "燃油位傳感器"}
    Public SensorType_E() As String = New String() {"None", "Temperature Sensor", "Pressure Sensor", "Fuel Level Sensor"}

    '传感器模拟量动作
    Public Sensor_Action_C() As String = New String() {"警告", "报警停机", "无动作"}
    ''' <summary>
    ''' With Sensor_Action_C above: 0 warn, 1 shutdown, 2 no action; unlike Action_WH_C, the
    ''' no-action choice comes last here.
    ''' </summary>
    Public Sensor_Action_TW() As String = New String() {"警告", "報警停機", "無動作"}
    Public Sensor_Action_E() As String = New String() {"Warn", "Shutdown", "No Action"}

    '百分比传感器
    Public Percentage_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' With Percentage_C above, sixteen level-sensor curves whose two-digit prefix equals the
    ''' index; 01 and 02 are user-drawn curves for resistance and 4-20 mA input, and 05 to 15 are
    ''' reserved slots that keep the length at sixteen.
    ''' </summary>
    Public Percentage_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Percentage_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 SGD", "04 SGH", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Same sixteen positions as Percentage_C except index 15, which here is a user-drawn 0-5 V
    ''' curve instead of a reserved slot; the two sets agree on every other index.
    ''' </summary>
    Public Percentage_HGM9530_40_AIN8_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    Public Percentage_HGM9530_40_AIN8_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    Public Percentage_HGM9530_40_AIN8_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 SGD", "04 SGH", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"}


    '压力传感器
    Public Pressure_HGM9530_40_AIN8_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    ''' <summary>
    ''' With the Simplified Chinese array above, pressure curves 00 to 15 numbered by index, with
    ''' user-drawn resistance, 4-20 mA and 0-5 V curves at 01, 02 and 15 and reserved slots at 10 to
    ''' 14.
    ''' </summary>
    Public Pressure_HGM9530_40_AIN8_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    Public Pressure_HGM9530_40_AIN8_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"}

    '温度传感器
    Public Temperature_HGM9530_40_AIN8_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    ''' <summary>
    ''' Temperature counterpart of the pressure set above, identical at 00 to 02 and 15, with PT100
    ''' at index 10 and reserved slots at 11 to 14.
    ''' </summary>
    Public Temperature_HGM9530_40_AIN8_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    Public Temperature_HGM9530_40_AIN8_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"}


    ''' <summary>
    ''' Twenty-one readings in a fixed order, from working mode at index 0 to alarm state at index
    ''' 20; the _TW and _E arrays list the same quantities in the same positions.
    ''' </summary>
    Public GSMBack_C() As String = New String() {
       "工作模式",
        "市电电压",
        "发电电压",
        "负载电流",
        "市电频率",
        "发电频率",
        "有功功率",
        "视在功率",
        "功率因数",
        "电池电压",
        "D+电压",
        "水温",
        "油压",
        "液位",
        "转速",
        "累计运行时间",
        "油机状态",
        "电池组电压",
        "机房温度",
        "ATS状态",
        "报警状态"}

    Public GSMBack_TW() As String = New String() {
        "工作模式",
        "市電電壓",
        "發電電壓",
        "負載電流",
        "市電頻率",
        "發電頻率",
        "有功功率",
        "視在功率",
        "功率因數",
        "電池電壓",
        "D+電壓",
        "水溫",
        "油壓",
        "液位",
        "轉速",
        "累計運行時間",
        "油機狀態",
        "電池組電壓",
        "機房溫度",
        "ATS狀態",
        "報警狀態"}

    ''' <summary>
    ''' English names for the same 21 readings; entries 6 to 8 are the load's active power, apparent
    ''' power and power factor.
    ''' </summary>
    Public GSMBack_E() As String = New String() {
       "Works Mode",
            "Mains Volt",
            "Gen Volt",
            "Load Current",
            "Mains Freq",
            "Gen Freq",
            "Load kW",
            "Load kVA",
            "Load PF",
            "Battery Volt",
            "Charge Volt(D+)",
            "Water Temp(WT)",
            "Oil Press(OP)",
            "Fuel Level",
            "Speed",
            "Total Hour",
            "Engine State",
            "Pile Volt",
            "Room Temperature",
            "ATS State",
            "Alarm State"}

    ''' <summary>
    ''' Message texts addressed by the info_Text enum: a member's value is the index of its text, 0
    ''' to 80 across 81 entries, e.g. info_Text.读取配置完成 = 8 picks the read-complete message. In this
    ''' array only entry 12 contains vbCrLf, so that message spans two lines when shown.
    ''' </summary>
    Public info_Text_C() As String = New String() {
       "通讯失败!",
       "读取数据失败!",
       "写入数据失败!",
       "文件类型错误!",
       "打开文件时出错!",
       "提示",
       "警告",
       "错误",
       "读取配置完成!",
       "模块配置写入完成!",
       "通讯故障",
       "已连接",
       "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
       "字符不存在,请选用其它字符!",
       "误差太大,不能写入!",
       " 警 告 报 警 ",
       " 停 机 报 警 ",
       " 跳 闸 停 机 ",
       "关于",
       "同样的设置已经存在输入口",
       "确认将配置写入模块?非专业人员请勿操作!",
       "清除历史记录失败",
       "清除历史记录成功",
       "读取配置数据错误",
       "初始化配置文件不存在,请与厂家联系!",
       "修改",
       "的默认配置后再重新起动!",
       "初始化错误",
       "保存",
       "文件保存成功!",
       "文件不存在",
       "缺少字库文件,请与厂家联系!",
       "保存历史记录成功",
       "没有要保存的内容",
       "此次操作将新建模块,你确信这样做吗?",
       "密码输入不一致!",
       "密码错误或无权操作!",
       "跳闸不停机",
       "字库不正确,请与厂家联系!",
       "确定要取消?",
       "读历史记录成功",
       "读历史记录失败",
       "开停机事件",
       "停机报警",
       "跳闸停机报警",
       "网络检测失败!",
       " 跳 闸 报 警 ",
       "输入显示内容,如：温度高警告",
       "输入站点信息,如：北城区2号机组.",
       "你确信退出吗?",
       "输入传感器名称,如：温度传感器2",
       "已经打开此程序!",
       "打印完毕!",
       "打印发生错误!",
       "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替",
       "输入显示内容,如：维护时间到",
       "输入输出备注,如：预热控制",
       "请选择正确的控制器型号",
       "确定传感器公共端是否已接地!",
       "文件错误,请与厂家联系",
       "该型号控制器的测试软件尚未上传,请通知厂商添加!",
       "网络连接超时!",
       "输入显示内容,如：母排合闸失败",
       "跳闸报警",
       "模块状态",
       "输入控制器描述",
       "确定删除该曲线吗?",
       "请输入曲线名称",
       "该点的X坐标值不能小于前一个坐标点",
       "确定删除吗?",
       "只能通过USB连接后写入", "通讯已连接，是否读取配置?",
       "安全跳闸停机",
       "安全跳闸",
       "闭锁",
       "没有权限,请以管理员身份运行(鼠标右键->属性->兼容性->以管理员身份运行此程序)",
       "是否设置成允许云平台打开iGMP6?",
       "设置成功",
       "被其它机器锁定中,是否解锁?",
       "故障报警",
       "信息"}

    ''' <summary>
    ''' Traditional Chinese message list with the same 81 positions; entry 12 contains a vbCrLf line
    ''' break just as in info_Text_C.
    ''' </summary>
    Public info_Text_TW() As String = New String() {
       "通訊失敗!",
       "讀取數據失敗!",
       "寫入數據失敗!",
       "文件類型錯誤!",
       "打開文件時出錯!",
       "提示",
       "警告",
       "錯誤",
       "讀取配置完成!",
       "模塊配置寫入完成!",
       "通訊故障",
       "已連接",
       "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?",
       "字符不存在,請選用其它字符!",
       "誤差太大,不能寫入!",
       " 警 告 報 警 ",
       " 停 機 報 警 ",
       " 跳 閘 停 機 ",
       "關于",
       "同樣的設置已經存在輸入口",
       "確認將配置寫入模塊?非專業人員請勿操作!",
       "清除歷史記錄失敗",
       "清除歷史記錄成功",
       "讀取配置數據錯誤",
       "初始化配置文件不存在,請與廠家聯繫!",
       "修改",
       "的默認配置後再重新起動!",
       "初始化錯誤",
       "保存",
       "文件保存成功!",
       "文件不存在",
       "缺少字庫文件,請與廠家聯繫!",
       "保存歷史記錄成功",
       "沒有要保存的內容",
       "此次操作將新建模塊,你確信這樣做嗎?",
       "密碼輸入不一致!",
       "密碼錯誤或無權操作!",
       "跳閘不停機",
       "字庫不正確,請與廠家聯繫!",
       "確定要取消?",
       "讀歷史記錄成功",
       "讀歷史記錄失敗",
       "開停機事件",
       "停機報警",
       "跳閘停機報警",
       "網絡檢測失敗!",
       " 跳 閘 報 警 ",
       "輸入顯示內容,如：溫度高警告",
       "輸入站點信息,如：北城區2號機組.",
       "你確信退出嗎?",
       "輸入傳感器名稱,如：溫度傳感器2",
       "已經打開此程序!",
       "打印完畢!",
       "打印發生錯誤!",
       "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替",
       "輸入顯示內容,如：維護時間到",
       "輸入輸出備注,如：預熱控制",
       "請選擇正確的控制器型號",
       "確定傳感器公共端是否已接地!",
       "文件錯誤,請與廠家聯繫",
       "該型號控制器的測試軟件尚未上傳,請通知廠商添加!",
       "網絡連接超時!",
       "輸入顯示內容,如：母排合閘失敗",
       "跳閘報警",
       "模塊狀態",
       "輸入控制器描述",
       "確定删除該曲綫嗎?",
       "請輸入曲綫名稱",
       "該點的X坐標值不能小于前一個坐標點",
       "確定删除嗎?",
       "只能通過USB連接後寫入",
       "通訊已連接，是否讀取配置?",
       "安全跳閘停機",
       "安全跳閘",
       "閉鎖",
       "沒有權限,請以管理員身份運行(鼠標右鍵->屬性->兼容性->以管理員身份運行此程序)",
       "是否設置成允許雲平臺打開iGMP6?",
       "設置成功",
       "被其它機器鎖定中,是否解鎖?",
       "故障報警",
       "信息"}

    ''' <summary>
    ''' Indices into the info_Text arrays: the first member is set to 0 and each later one counts up
    ''' by one, so the last, 信息, is 80, the final entry of each array. What a member selects is set
    ''' by its position: 未连接 (10) selects the communication-fault text and 跳闸不停机报警 (46) a trip alarm
    ''' text. Adding a message means appending to the enum and to all three arrays at the same
    ''' position, or every later index shifts.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸停机
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        公共安全跳闸停机报警
        公共安全跳闸报警
        公共闭锁报警
        没有权限_请以管理员身份运行
        是否设置成允许云平台打开iGMP6
        设置成功
        被其它机器锁定中_是否解锁
        故障报警
        信息
    End Enum

    ''' <summary>
    ''' English messages in the same 81 positions; entries 12, 20, 54 and 71 contain vbCrLf, and
    ''' some neighbours hold identical text, such as 66 and 69 both asking for delete confirmation
    ''' and 46 and 63 both a trip label, so equal strings do not mean equal enum members.
    ''' </summary>
    Public info_Text_E() As String = New String() {
       "The communication failure!",
       "Read data failure!",
       "The download data failure!",
       "Document type mistake!",
       "An error occurs as the document is opened!",
       "Info",
       "Warn",
       "Error",
       "Read configuration completed!",
       "Write configuration completed!",
       "COM Err",
       "COM OK",
       "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
       "Character does not exist, please choose other characters!",
       "The error is too big so it can not write!",
       " Warn ",
       " Shutdown ",
       " Trip and Stop ",
       "About",
       "The options of the same hases already exist to input.",
       "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!",
       "Clear eventLog failure!",
       "Clear eventLog complete!",
       "Read config data failure!",
       "The config docunment doesn't exist,please contact the manufacturer!",
       "After Modify",
       "Default config restart!",
       "Initialize err",
       "Save",
       "Save complete!",
       "The document doesn't exist",
       "The GB document doesn't exist,please contact the manufacturer!",
       "Save eventLog complete",
       "Nothing to save!",
       "This operation will make new module,do you make sure to do like this?",
       "Two input anticoincidence!",
       "The password err or no power to operate!",
       "Trip not Stop",
       "The fonts err,please contact the manufacturer!",
       "Are you make sure to cancel?",
       "Read event log complete!",
       "Read event log failure!",
       "Start Stop",
       "Shutdown",
       "Trip and Stop",
       "Network detect is failed!",
       " Trip ",
       "Enter remarks(e.g. High Temperature Warn).",
       "Input description as:North Urban Area Generator Set Two.",
       "Do you make sure to exit?",
       "Enter the sensor name(e.g. Temperature Sensor 2).",
       "A previous instance of this application is already opened!",
       "Print Success!",
       "Print Error!",
       "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.",
        "Input display string as:Maintenance Time.",
        "Input output remark,as:Preheat",
        "Please select the suitable model",
        "Ensure sensor COM was soundly grounded!",
        "File error,please contact the manufacturer",
        "The module's test software has not been upload yet.",
        "Network Timeout",
        "Enter remarks(e.g. Bus Closed Failure).",
       " Trip ",
       "Module Status",
       "Input display string",
       "Confirmed to delete?",
       "Please input curve name",
       "X coordinate value of the point cannot be less than the previous",
       "Confirmed to delete?",
       "Only can be written in via USB connection.",
        "Communication has been connected." & vbCrLf & "Read the configuration or not?",
        "Safety Stop",
        "Safety Trip",
        "Block",
      "No authority,please run as administrator",
    "Allow cloud platforms to open the iGMP6?",
    "Setup completed",
    "Locking by other devices,should unlock it?",
    "Fault",
    "Information"
    }

    ''' <summary>
    ''' Single shared Curve instance; as a structure field it exists from start-up, but its Points
    ''' array is Nothing until some code assigns it.
    ''' </summary>
    Public DisCurve As Curve

    '子项测试的状态
    Public MainState_C() As String = New String() {"市电正常", "市电正常", "市电异常", "市电异常"}
    ''' <summary>
    ''' With MainState_C above: four state values map to two labels, 0 and 1 to normal and 2 and 3
    ''' to abnormal, so the text alone cannot tell 0 from 1.
    ''' </summary>
    Public MainState_TW() As String = New String() {"市電正常", "市電正常", "市電异常", "市電异常"}
    Public MainState_E() As String = New String() {"Normal", "Normal", "Abnormal", "Abnormal"}

    ''' <summary>
    ''' Sixteen engine sequence states indexed 0 to 15, from at rest through pre-heat, fuel on,
    ''' cranking, safety delay, idle and warm-up to normal running, then cooling, stop idle,
    ''' energise-to-stop hold, waiting for stop, fail to stop and after stop.
    ''' </summary>
    Public EngState_C() As String = New String() {"待机", "预热", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后"}
    Public EngState_TW() As String = New String() {"待機", "預熱", "燃油輸出", "起動", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後"}
    Public EngState_E() As String = New String() {"At Rest", "Pre-heat", "Fuel On", "Crank", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting For Load", "Normal Run", "Cooling Time", "Stop Idle", "ETS Hold", "Wait For Stop", "Fail to Stop", "After Stop"}
    '远程起停 状态
    Public RemoteStartState_C() As String = New String() {"无", "开机", "停机"}
    ''' <summary>
    ''' With RemoteStartState_C above: 0 means no remote command, 1 start, 2 stop.
    ''' </summary>
    Public RemoteStartState_TW() As String = New String() {"無", "開機", "停機"}
    Public RemoteStartState_E() As String = New String() {"Invalid", "Start", "Stop"}
    'ATS状态
    Public ATSState_C() As String = New String() {"负载断开", "市电带载", "发电带载", "分闸", "开关转换", "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    ''' <summary>
    ''' With ATSState_C above, eleven transfer-switch states indexed 0 to 10; index 10 is the normal
    ''' state, and the _E array keeps the same order.
    ''' </summary>
    Public ATSState_TW() As String = New String() {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換", "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    Public ATSState_E() As String = New String() {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest", "Mains Breaker Closed", "Gen Breaker Closed", "Wait Close", "Wait Gen Close", "Wait Mains Close", "Normal"}
    '报警状态
    Public AlarmAction_C() As String = New String() {"电气跳闸", "辅助市电失败"}
    ''' <summary>
    ''' With AlarmAction_C above: index 0 electrical trip, index 1 auxiliary mains failure.
    ''' </summary>
    Public AlarmAction_TW() As String = New String() {"電氣跳閘", "輔助市電失敗"}
    Public AlarmAction_E() As String = New String() {"Trip and Stop", "Auxiliary mains fail"}

    'SD卡
    Public SDState_C() As String = New String() {"正常", "未插入", "错误"}
    ''' <summary>
    ''' With SDState_C above: 0 card ok, 1 not inserted, 2 error; the English entry at index 1 ends
    ''' with a trailing space.
    ''' </summary>
    Public SDState_TW() As String = New String() {"正常", "未插入", "錯誤"}
    Public SDState_E() As String = New String() {"OK", "No SD card ", "Error"}

    '通讯波特
    Public MSCBaudRate() As String = New String() {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}

    '8路温度，压力传感器
    Public AIN8SensorType_C() As String = New String() {"不使用", "压力传感器", "温度传感器"}
    ''' <summary>
    ''' With AIN8SensorType_C above: 0 unused, 1 pressure, 2 temperature, the reverse of
    ''' SensorType_C, which puts temperature at 1 and pressure at 2, so a type value must be read
    ''' with the array of its own input group.
    ''' </summary>
    Public AIN8SensorType_TW() As String = New String() {"不使用", "壓力傳感器", "溫度傳感器"}
    Public AIN8SensorType_E() As String = New String() {"None", "Pressure Sensor", "Temperature Sensor"}

    ''' <summary>
    ''' Temperature curve list for the 8-channel inputs: sixteen entries with prefix equal to index,
    ''' where index 2 is reserved rather than the 4-20 mA curve found at 2 in the
    ''' Temperature_HGM9530_40_AIN8 set, and 11 and 12 hold further fixed curves.
    ''' </summary>
    Public AIN8_Temperature_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public AIN8_Temperature_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public AIN8_Temperature_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Pressure list for the same inputs: index 2 is a fixed 4-20 mA input rather than a user
    ''' curve, 10 to 12 add 5 and 7 bar scales, 14 is a user-drawn voltage curve and 15 a fixed
    ''' 0.5-4.5 V input; all sixteen prefixes equal their index.
    ''' </summary>
    Public AIN8_Pressure_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 自定义电压曲线", "15 0.5V-4.5V电压"}
    Public AIN8_Pressure_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 自定義電壓曲綫", "15 0.5V-4.5V電壓"}
    Public AIN8_Pressure_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 User Configured(0.5V-4.5V)", "15 0.5V-4.5V"}

End Module
