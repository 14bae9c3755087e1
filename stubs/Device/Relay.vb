' STAND-IN for the cloud relay server that NorleNix's Mod_HTTP posts to (the server between the
' program and the controller's cloud modem), which cannot be had here. An HTTP server on
' 127.0.0.1 that takes Mod_HTTP's JSON request
'   {"hostid":modem ID,"method":"server_readConfig","params":{"uid":n,"name":session,
'    "result":"<RTU frame in hex>","method":"writeConfig","datatype":1}}
' hands the frame to the device stand-in and answers in the form Mod_HTTP parses:
'   {"jessionId":session,"msg":"","obj":{"uid":n,"hostid":modem ID,"method":"readConfig",
'    "params":"<device reply in hex>"},"success":true}
' Errors answer success false with Mod_HTTP's key in msg: hostiderror002 for an empty modem ID,
' hostiderror003 for a modem ID it was not started with, hostiderror005 when the device gives no
' reply (a frame with a wrong CRC). "unlock" is answered with success.
Imports System.Net
Imports System.Threading
Imports Newtonsoft.Json.Linq

Public Class Relay
    Private ReadOnly dev As Device
    Private ReadOnly modems As String()
    Private listener As HttpListener

    ''' <summary>A relay to dev for the registered modem IDs.</summary>
    Public Sub New(ByVal dev As Device, ByVal ParamArray modemIds() As String)
        Me.dev = dev
        Me.modems = modemIds
    End Sub

    ''' <summary>Listens on http://127.0.0.1:port/ on a background thread.</summary>
    Public Sub Start(ByVal port As Integer)
        Me.listener = New HttpListener()
        Me.listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        Me.listener.Start()
        Dim t As New Thread(AddressOf Me.Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        Try
            Me.listener.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Serve()
        Try
            Do
                Dim c As HttpListenerContext = Me.listener.GetContext()
                Dim body As String
                Using r As New IO.StreamReader(c.Request.InputStream, Text.Encoding.UTF8)
                    body = r.ReadToEnd()
                End Using
                Dim reply As Byte() = Text.Encoding.UTF8.GetBytes(Me.Answer(body))
                c.Response.ContentType = "application/json;charset=UTF-8"
                c.Response.ContentLength64 = reply.Length
                c.Response.OutputStream.Write(reply, 0, reply.Length)
                c.Response.Close()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The JSON answer to one JSON request.</summary>
    Public Function Answer(ByVal request As String) As String
        Dim q As JObject = JObject.Parse(request)
        Dim hostid As String = CStr(q("hostid"))
        Dim p As JObject = TryCast(q("params"), JObject)
        Dim a As New JObject From {{"jessionId", If(p Is Nothing, "", CStr(p("name")))}, {"msg", ""}, {"success", False}}
        If String.IsNullOrEmpty(hostid) Then
            a("msg") = "hostiderror002"
        ElseIf Array.IndexOf(Me.modems, hostid) < 0 Then
            a("msg") = "hostiderror003"
        ElseIf CStr(q("method")) = "unlock" Then
            a("success") = True
        ElseIf CStr(q("method")) = "server_readConfig" AndAlso p IsNot Nothing Then
            Dim hex As String = CStr(p("result"))
            Dim frame(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To frame.Length - 1
                frame(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Dim r As Byte() = Me.dev.AnswerRtu(frame)
            If r Is Nothing Then
                a("msg") = "hostiderror005"
            Else
                a("obj") = New JObject From {{"uid", CStr(p("uid"))}, {"hostid", hostid}, {"method", "readConfig"}, {"params", BitConverter.ToString(r).Replace("-", "")}}
                a("success") = True
            End If
        Else
            a("msg") = "unknown method"
        End If
        Return a.ToString(Newtonsoft.Json.Formatting.None)
    End Function
End Class
