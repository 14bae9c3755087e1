''' <summary>
''' Page kinds stored as a Byte: NewPage is 0, then NormalPage, FullPage_Alarm and FullPage_UserPage
''' take 1 to 3 in order.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage = 0
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
End Enum
