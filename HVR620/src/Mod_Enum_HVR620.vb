''' <summary>
''' The first register of each parameter block of the regulators (HVR410 and HVR620), as the headers
''' of their default tables give them ('0x1000, '0x1100, ...): item i of a block is register base + i.
''' </summary>
Module Mod_Enum_HVR620
    Public Addr_Config_1000 As UShort = &H1000
    Public Addr_Config_1100 As UShort = &H1100
    Public Addr_Config_1200 As UShort = &H1200
    Public Addr_Config_1400 As UShort = &H1400
    Public Addr_Config_1500 As UShort = &H1500
    Public Addr_Config_1800 As UShort = &H1800
    Public Addr_Config_1900 As UShort = &H1900
End Module
