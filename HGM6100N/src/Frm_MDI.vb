' Main MDI window whose InitializeComponent override only removes pnlTerminals from its controls.
Imports NorleNix

Public Class Frm_MDI
    Inherits Frm_MDI_Template
    Public Overrides Sub InitializeComponent()
        Me.Controls.Remove(pnlTerminals)
    End Sub
End Class
