''' <summary>
''' A tip window: a picture (its BackgroundImage) shown over the pages, without a frame and without
''' taking the focus. A model's Set_Tip_Show gives it the picture of the language, its size and its
''' place; Set_Tip_Hide hides it.
''' </summary>
Public Class FrmWarning
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
