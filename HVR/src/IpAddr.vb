''' <summary>
''' The address box of the TCP/IP link: a text box whose text is the IPv4 address.
''' </summary>
Public Class IpAddr
    Inherits TextBox

    Public Property IpAddress() As String
        Get
            Return Me.Text.Trim()
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property
End Class
