''' <summary>
''' The texts of the HVR620's pages, one table a language (Common_HVR620.Info and Add_Item pick the
''' table): the messages, and the readings of an event record that the curves can show.
''' </summary>
Module ParaSet_HVR620
    ''' <summary>The messages; each is the index of its text in info_Text_C, _TW and _E.</summary>
    Public Enum info_Text
        提示
        警告
        清除历史记录提示
        保存历史记录成功
        没有要保存的内容
        读数据成功
        写数据成功
        读取数据失败
        写入数据失败
    End Enum

    Public info_Text_C() As String = {"提示", "警告", "确定要清除历史记录吗？", "保存历史记录成功！", "没有要保存的内容！",
                                      "读数据成功！", "写数据成功！", "读取数据失败！", "写入数据失败！"}
    Public info_Text_TW() As String = {"提示", "警告", "確定要清除歷史記錄嗎？", "保存歷史記錄成功！", "沒有要保存的內容！",
                                       "讀數據成功！", "寫數據成功！", "讀取數據失敗！", "寫入數據失敗！"}
    Public info_Text_E() As String = {"Information", "Warning", "Clear the event log?", "Event log saved.", "Nothing to save.",
                                      "Data read.", "Data written.", "Reading data failed!", "Writing data failed!"}

    ''' <summary>The readings of a record that the curves can show, in enum_PointData order.</summary>
    Public Display_Item_C() As String = {"发电UAB(V)", "发电UBC(V)", "发电UCA(V)", "发电频率(Hz)", "励磁电流(A)", "励磁电压(V)",
                                         "AVR输出百分比(%)", "电压THD1(%)", "电压THD2(%)", "电压THD3(%)", "电压不平衡度(%)",
                                         "励磁电流THD(%)", "AVRUF目标电压(V)", "软启动目标电压(V)", "AVR加载补偿目标电压(V)",
                                         "DVR运行状态", "绕组温度(℃)", "散热片温度(℃)"}
    Public Display_Item_TW() As String = {"發電UAB(V)", "發電UBC(V)", "發電UCA(V)", "發電頻率(Hz)", "勵磁電流(A)", "勵磁電壓(V)",
                                          "AVR輸出百分比(%)", "電壓THD1(%)", "電壓THD2(%)", "電壓THD3(%)", "電壓不平衡度(%)",
                                          "勵磁電流THD(%)", "AVRUF目標電壓(V)", "軟啟動目標電壓(V)", "AVR加載補償目標電壓(V)",
                                          "DVR運行狀態", "繞組溫度(℃)", "散熱片溫度(℃)"}
    Public Display_Item_E() As String = {"Gen UAB(V)", "Gen UBC(V)", "Gen UCA(V)", "Gen Frequency(Hz)", "Excitation Current(A)",
                                         "Excitation Voltage(V)", "AVR Output(%)", "Voltage THD1(%)", "Voltage THD2(%)",
                                         "Voltage THD3(%)", "Voltage Unbalance(%)", "Excitation Current THD(%)",
                                         "AVR UF Target Voltage(V)", "Soft Start Target Voltage(V)", "AVR Load Comp. Target Voltage(V)",
                                         "DVR State", "Winding Temperature(℃)", "Heatsink Temperature(℃)"}
End Module
