' Adjusts this family's entries in the shared I/O tables on InOutType(0) and fills its small
' configs from block 1000. SetInitvalue renames status bits, analog channels, one input and some
' virtual outputs, and blanks output and virtual-output names. HGM6100N's constructor calls it
' before setting up the curve points.
Imports NorleNix

Public Module Initvalue_6100N
    Public Sub SetInitvalue()

        Define_6100N.InOutType(0).BitName(6) = "BIT_70" 'LCD
        Define_6100N.InOutType(0).BitName(7) = "BIT_71" '键盘
        Define_6100N.InOutType(0).BitName(8) = "BIT_72" 'CAN
        Define_6100N.InOutType(0).BitName(9) = "BIT_73" 'RS232


        Define_6100N.InOutType(0).ADName(0) = "TEMP_SENSOR1"
        Define_6100N.InOutType(0).ADName(1) = "TEMP_SENSOR2"
        Define_6100N.InOutType(0).ADName(2) = "PRE_SENSOR1"
        Define_6100N.InOutType(0).ADName(3) = "PRE_SENSOR2"
        Define_6100N.InOutType(0).ADName(4) = "LEVEL_SENSOR"


        Define_6100N.InOutType(0).InType(0).NName(23) = "Fan Feedback"

        ' Output names 22 through 31 are blanked, as virtual outputs 9 through 12 are below.
        For i As Integer = 22 To 31
            Define_6100N.InOutType(0).OutType(0).NName(i) = ""
        Next


        Define_6100N.InOutType(0).VirtualOutput(0).Name = "Power Supply Illuminate"
        Define_6100N.InOutType(0).VirtualOutput(1).Name = "Digital Volume UP"
        Define_6100N.InOutType(0).VirtualOutput(2).Name = "Digital Volume DOWN"
        Define_6100N.InOutType(0).VirtualOutput(7).Name = "Speed+ CAN Output"
        Define_6100N.InOutType(0).VirtualOutput(8).Name = "Speed- CAN Output"

        For i As Integer = 9 To 12
            Define_6100N.InOutType(0).VirtualOutput(i).Name = ""
        Next


    End Sub

    ''' <summary>
    ''' Fills the four small configs from BigConfig_1000 using 1009, 1010, 1026 and 1036, with 1 or
    ''' 10 as the second argument. Any exception returns False, and configs read before it keep
    ''' their new values.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        Try
            '小配置
            With Define_6100N.SmallConfig_6100N
                Define_6100N.InOutType.ReadConfigValue(.Config_1009, 1, 1009, BigConfig_1000)     '第一路输出配置
                Define_6100N.InOutType.ReadConfigValue(.Config_1010, 1, 1010, BigConfig_1000)     '第二路输出配置
                Define_6100N.InOutType.ReadConfigValue(.Config_1026, 10, 1026, BigConfig_1000)     '第一路输入配置
                Define_6100N.InOutType.ReadConfigValue(.Config_1036, 10, 1036, BigConfig_1000)     '第二路输入配置

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function WriteConfig() As Boolean

        Return True
    End Function

End Module
