''' <summary>
''' Two Byte-sized enums name the page kinds and the node kinds, split by row width and content.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
End Enum

Public Enum Enum_NodeType As Byte
    ''' <summary>
    ''' As the first member, it is value zero and the default for an unset node type.
    ''' </summary>
    NoDragMove

    FullPage_Alarm
    FullPage_UserPage

    StatusRow   '第3行状态栏

    FullRow_Str
    FullRow_Icon
    FullRow_Value

    HalfRow_Str
    HalfRow_Icon
    HalfRow_Value
End Enum
