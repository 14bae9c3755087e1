''' <summary>
''' The choices of the pages' lists, one table a language (AddComboItem picks the table).
''' </summary>
Module ParaSet_HVR410
    ''' <summary>PID stability potentiometer (1500[65]): 0 enabled, 1 disabled.</summary>
    Public DropVal_C() As String = {"使能", "禁止"}
    Public DropVal_TW() As String = {"使能", "禁止"}
    Public DropVal_E() As String = {"Enable", "Disable"}
End Module
