''' <summary>
''' Byte codes 0 to 9 for node kinds: full pages, a status row, and full or half rows.
''' </summary>
Public Enum Enum_NodeType As Byte
    NoDragMove = 0
    FullPage_Alarm = 1
    FullPage_UserPage = 2
    StatusRow = 3
    FullRow_Str = 4
    FullRow_Icon = 5
    FullRow_Value = 6
    HalfRow_Str = 7
    HalfRow_Icon = 8
    HalfRow_Value = 9
End Enum
