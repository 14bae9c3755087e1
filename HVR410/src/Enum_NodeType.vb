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
    'HGM6100N user page rows and drag targets---
    FullRow_FixedInfo
    FullRow_UserText
    FullRow_UserValue
    MiniRow_FixedInfo
    MiniRow_UserText
    MiniRow_UserValue
    ToDo
    ToDo_Alarm
    ToDo_Output
    ToDi
    ToDi_Monitor
    ToDi_Alarm

End Enum
