' STAND-IN for the Windows HID calls of the USB link, which cannot run here. Each report written
' is passed as one datagram to the device stand-in (stubs/Device) on 127.0.0.1, and its reply is
' handed back by ReadReport.
Imports System.Net
Imports System.Net.Sockets

Public Class USB_HID
    Private Shared link As UdpClient

    ''' <summary>Sends one report; returns the bytes written, 0 when it failed.</summary>
    Public Shared Function WriteReport(ByVal report() As Byte) As Integer
        Try
            If link Is Nothing Then
                link = New UdpClient()
                link.Connect(IPAddress.Loopback, 5020)
            End If
            While link.Available > 0
                link.Receive(Nothing)
            End While
            Return link.Send(report, report.Length)
        Catch ex As Exception
            link = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>Fills the buffer with the reply when one has come; False while none has.</summary>
    Public Shared Function ReadReport(ByVal report() As Byte) As Boolean
        Try
            If link Is Nothing OrElse link.Available = 0 Then Return False
            Dim reply As Byte() = link.Receive(Nothing)
            Array.Copy(reply, report, Math.Min(reply.Length, report.Length))
            Return True
        Catch ex As Exception
            link = Nothing
            Return False
        End Try
    End Function
End Class
