' TEMPORARY while these forms are assembled (issue 4): removed as each comes into the build.
Public Class Frm_UserPage_HGM6100N
    Inherits System.Windows.Forms.Form
End Class
Public Class DefineRow_HGM6100N
    Inherits System.Windows.Forms.UserControl
    Public NodeType As Enum_NodeType
    Public NodeIndex As Byte
    Public ParentPage As DefinePage_HGM6100N
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = False)
    End Sub
    Public Sub DeleteMe()
    End Sub
End Class
