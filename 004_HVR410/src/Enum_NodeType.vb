''' <summary>
''' Values run from 0 to HalfRow_Value at 9; inserting members renumbers later ones.
''' </summary>
Public Enum Enum_NodeType As Byte
    NoDragMove = 0

    'Full Page Alarm---------------------------
    FullPage_Alarm
    'Full Page User Page-----------------------
    FullPage_UserPage
    'Full Row----------------------------------
    StatusRow
    FullRow_Str
    FullRow_Icon
    FullRow_Value
    'Half Row----------------------------------
    HalfRow_Str
    HalfRow_Icon
    HalfRow_Value

End Enum
