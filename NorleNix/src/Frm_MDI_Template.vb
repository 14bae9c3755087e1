''' <summary>
''' The MDI area in which a controller's pages open (fr.MdiParent = ...). A model replaces the
''' overridable InitializeComponent; pnlTerminals is a panel it may remove.
''' </summary>
Public Class Frm_MDI_Template
    Inherits System.Windows.Forms.Form

    Protected pnlTerminals As Panel

    Public Sub New()
        Me.InitializeComponent()
        Me.IsMdiContainer = True
        For Each c As Control In Me.Controls
            If TypeOf c Is MdiClient Then AddHandler c.ControlAdded, AddressOf Me.MdiClient_ControlAdded
        Next
    End Sub

    ''' <summary>
    ''' A page fills the area (maximized): sizing itself to its contents as well makes Mono's MDI
    ''' resize it without end, so a page's AutoSize is left off here.
    ''' </summary>
    Private Sub MdiClient_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
        e.Control.AutoSize = False
    End Sub

    Public Overridable Sub InitializeComponent()
        Me.pnlTerminals = New Panel()
        Me.SuspendLayout()
        Me.pnlTerminals.Dock = DockStyle.Right
        Me.pnlTerminals.Name = "pnlTerminals"
        Me.pnlTerminals.Width = 120
        Me.ClientSize = New Size(800, 600)
        Me.Controls.Add(Me.pnlTerminals)
        Me.Name = "Frm_MDI_Template"
        Me.ResumeLayout(False)
    End Sub
End Class
