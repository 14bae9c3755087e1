''' <summary>
''' Byte page-kind codes 0 to 3; its full-page values are one higher than Enum_NodeType's.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage = 0
    NormalPage = 1
    FullPage_Alarm = 2
    FullPage_UserPage = 3
End Enum
