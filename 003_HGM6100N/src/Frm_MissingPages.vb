' The pages that TreeViewEvents opens and that no file of this part holds yet: each opens empty
' until «HGM6100N missing pages» writes it.
Public Class Frm_Module
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_Input
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_Output
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_Maintenance
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_Electric
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_Event
    Inherits System.Windows.Forms.Form
End Class
