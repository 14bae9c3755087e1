' TEMPORARY while these forms are assembled (issue 4): removed as each comes into the build.
Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form
End Class
