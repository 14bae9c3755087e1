' Sends requests to a cloud server over HTTP and turns the replies into results that the rest of
' the program reads from shared module fields. Request_CloudData stores the bytes and an ID in
' SendDataBuf and SendTCPYzID, then starts a thread. That thread runs Request_CloudData_1, which
' hex-encodes the bytes, wraps them in a _SendCmd JSON body, posts it to CloudServer_URL through
' PostHTTPData and parses the reply into Cloud_RetrunData. Retrun_SuccessFlag is set last on every
' path, and nothing in this module clears it back to False, so a caller that waits on it has to
' reset it before a new request. Unlock_Cloud posts an unlock command in the same way on its own
' thread, and HttpUploadFile builds a multipart form body by hand.
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json


Public Module Mod_HTTP
    ''' <summary>
    ''' Target of every post made by Request_CloudData_1 and Unlock_Cloud.
    ''' </summary>
    Public CloudServer_URL As String
    ''' <summary>
    ''' Sent as the hostid of each command.
    ''' </summary>
    Public YunMaoID As String
    Public GuidStr As String
    ''' <summary>
    ''' Written only by the worker thread in Request_CloudData_1 and read by other code, so its
    ''' fields change while a request is in flight.
    ''' </summary>
    Public Cloud_RetrunData As _Cloud_RetrunData
    ''' <summary>
    ''' Handoff from Request_CloudData to its worker thread, which reads these fields instead of
    ''' taking parameters.
    ''' </summary>
    Public SendDataBuf() As Byte
    Public SendTCPYzID As Integer
    Public ReadConfig_OK_Flag As Boolean

    ''' <summary>
    ''' Keys the server may put in the msg field of a reply; GetErrorStr maps each one to a message
    ''' in the current language.
    ''' </summary>
    Public Const hostiderror001 As String = "hostiderror001"
    Public Const hostiderror002 As String = "hostiderror002"
    Public Const hostiderror003 As String = "hostiderror003"
    Public Const hostiderror004 As String = "hostiderror004"
    Public Const hostiderror005 As String = "hostiderror005"
    Public Const hostiderror006 As String = "hostiderror006"

  
    Public StartTicks As Long
    Public Cloud_ContrName As String
    ''' <summary>
    ''' Milliseconds; PostHTTPData sets its request timeout to this value less 500.
    ''' </summary>
    Public CloudRequstTimeOut As Integer = 17000
    ''' <summary>
    ''' Chooses one of three tables from Common.Language (simplified Chinese, traditional Chinese,
    ''' and English for any other value), then looks up the key in it.
    ''' </summary>
    Public Function GetErrorStr(ByVal errorKeyStr As String) As String
        If Common.Language = Common._Language.简体中文 Then
            Select Case errorKeyStr
                Case hostiderror001
                    Return "设备不在线"
                Case hostiderror002
                    Return "云猫ID不能为空"
                Case hostiderror003
                    Return "云猫未注册"
                Case hostiderror004
                    Return "被其它机器锁定中..."
                Case hostiderror005
                    Return "没有数据返回"
                Case hostiderror006
                    Return "云猫已欠费"
               
            End Select
        Else
            If Common.Language = Common._Language.繁体中文 Then
                Select Case errorKeyStr
                    Case hostiderror001
                        Return "設備不在綫"
                    Case hostiderror002
                        Return "雲猫ID不能爲空"
                    Case hostiderror003
                        Return "雲猫未注册"
                    Case hostiderror004
                        Return "被其它機器鎖定中..."
                    Case hostiderror005
                        Return "沒有數據返回"
                    Case hostiderror006
                        Return "雲猫已欠費"
                End Select
            Else
                Select Case errorKeyStr
                    Case hostiderror001
                        Return "Device is out of line"
                    Case hostiderror002
                        Return "Modem ID cannot be null"
                    Case hostiderror003
                        Return "Modem is not registered "
                    Case hostiderror004
                        Return "Locking by other devices..."
                    Case hostiderror005
                        Return "No data return"
                    Case hostiderror006
                        Return "Modem charge is overdue"
                End Select
            End If
        End If
        ' Reached when the key matches no constant in the chosen table, so an unknown server
        ' message such as "hostiderror007" is returned as it came.
        Return errorKeyStr
    End Function

   
    ''' <summary>
    ''' The data is appended after a "?" without encoding, so it must already be a query string such
    ''' as "a=1&amp;b=2"; errors from the request are not caught here and reach the caller.
    ''' </summary>
    Public Function GetHTTPDataArrived(ByVal url As String, ByVal data As String) As String
        Dim request As HttpWebRequest = HttpWebRequest.Create(url + "?" + data)
        request.Method = "GET"
        Dim streamReader As StreamReader = New StreamReader(request.GetResponse.GetResponseStream())
        Return streamReader.ReadToEnd
    End Function
    ''' <summary>
    ''' Matches the WaitOrTimerCallback shape: state is cast back to the HttpWebRequest, which is
    ''' aborted only when the wait timed out.
    ''' </summary>
    Private Sub TimeoutCallback(ByVal state As Object, ByVal timedOut As Boolean)
        If (timedOut) Then
            Dim request As HttpWebRequest = CType(state, HttpWebRequest)
            If (Not request Is Nothing) Then
                request.Abort()
            End If
            MsgBox("超时")
        End If
    End Sub
    ''' <summary>
    ''' Returns the response body on success. It returns the exception message on a WebException,
    ''' the full exception text on any other failure while sending or reading, and "" only when
    ''' building the request fails, so a caller cannot tell error text from a body by its type.
    ''' </summary>
    Public Function PostHTTPData(ByVal url As String, ByVal data As String) As String
        Try
            ' A process-wide setting: with it off, the body goes with the headers instead of
            ' waiting for a 100 Continue reply.
            ServicePointManager.Expect100Continue = False
            Dim request As HttpWebRequest = HttpWebRequest.Create(url)
            Dim encoding As System.Text.UTF8Encoding
            Dim byteData() As Byte
            request.Method = "POST"
            request.ContentType = "application/json;charset=UTF-8"
            encoding = New System.Text.UTF8Encoding()
            byteData = encoding.GetBytes(data)
            ' The length is in bytes, not characters; a two-character Chinese string encodes to 6
            ' UTF-8 bytes.
            request.ContentLength = byteData.Length
            ' With the default 17000 this gives a 16500 ms timeout.
            request.Timeout = CloudRequstTimeOut - 500

            Try
                Dim newStream As Stream
                Dim streamReader As StreamReader
                newStream = request.GetRequestStream()
                newStream.Write(byteData, 0, byteData.Length)
                newStream.Close()
                streamReader = New StreamReader(request.GetResponse.GetResponseStream())
                ' Closing the reader frees the reply's connection (at most two to a server are open at once).
                Using streamReader
                    Return streamReader.ReadToEnd
                End Using
            Catch ex As WebException
                ' Timeouts, name resolution failures and non-success status codes all arrive as
                ' WebException.
                Return ex.Message
            Catch exc As Exception
                Return exc.ToString
            End Try
        Catch Exc As Exception
            ' Reached only by failures before the inner Try, such as a malformed URL given to
            ' Create.
            Return ""
        End Try

       
    End Function
    ''' <summary>
    ''' Boxed into the AsyncState of BeginGetRequestStream, so the callback can recover both the
    ''' request and the body bytes it has to write.
    ''' </summary>
    Public Structure PostCallBackParas
        Public request As HttpWebRequest
        Public bys() As Byte
    End Structure

   
    ''' <summary>
    ''' Only starts getting the request stream and returns before anything is sent. Writing bys,
    ''' calling EndGetRequestStream and reading the response are all left to de_Callback. Unlike
    ''' PostHTTPData, the body is labelled form-urlencoded.
    ''' </summary>
    Public Sub BeginPostHTTPData(ByVal url As String, ByVal data As String, ByVal de_Callback As AsyncCallback)
        ServicePointManager.Expect100Continue = False
        Dim request As HttpWebRequest = HttpWebRequest.Create(url)
        Dim bys() As Byte
        Dim ar As IAsyncResult

        Dim encoding As System.Text.UTF8Encoding

        Dim paras As PostCallBackParas

        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        encoding = New System.Text.UTF8Encoding()
        bys = encoding.GetBytes(data)
        request.ContentLength = bys.Length

        paras.request = request
        paras.bys = bys
        ' Passing the structure as Object boxes a copy of it; the callback casts AsyncState back
        ' to PostCallBackParas to reach request and bys.
        ar = request.BeginGetRequestStream(de_Callback, paras)
    End Sub
    Public Enum _HttpRecevieState
        成功
        失败
    End Enum
    ''' <summary>
    ''' HttpUploadFile reads fileKey, fileName and fileStream; filePath is not used there.
    ''' </summary>
    Public Structure _FileInfo
        Dim fileKey As String
        Dim fileName As String
        Dim filePath As String
        Dim fileStream As System.IO.MemoryStream

    End Structure

    ''' <summary>
    ''' Builds the whole multipart body in memory, in this order: text fields, then each file
    ''' labelled image/jpeg whatever its content, then the closing delimiter. It then posts the body
    ''' and returns the reply text. A Nothing dictionary or list skips that section, and any
    ''' exception, including an HTTP error status, yields "load Error".
    ''' </summary>
    Public Function HttpUploadFile(ByVal url As String, ByVal dicKeyValue As Dictionary(Of String, String), ByVal listFileInfo As List(Of _FileInfo)) As String


        Dim strBoundary As String
        Try
            ' The boundary changes on every call because it uses the current tick count in
            ' lowercase hex; for example, 255 ticks would give "ff".
            strBoundary = "-----------------------------" & System.DateTime.Now.Ticks.ToString("x")
            Dim stream As New MemoryStream
            If Not dicKeyValue Is Nothing Then
                Dim builderTextParams As New StringBuilder()
                For Each key As String In dicKeyValue.Keys
                    ' A value ends at the CRLF that begins the next delimiter, so a text part after
                    ' another begins with that CRLF, as the file parts and the foot do.
                    If builderTextParams.Length > 0 Then builderTextParams.Append(vbCrLf)
                    builderTextParams.Append("--" & strBoundary)
                    builderTextParams.Append(vbCrLf)
                    builderTextParams.Append("Content-Disposition: form-data; name= """ + key + """")
                    builderTextParams.Append(vbCrLf & vbCrLf)
                    builderTextParams.Append(dicKeyValue(key))
                Next
                Dim paramsBuf As Byte()
                paramsBuf = System.Text.Encoding.UTF8.GetBytes(builderTextParams.ToString)
                stream.Write(paramsBuf, 0, paramsBuf.Length)
            End If

            If Not listFileInfo Is Nothing Then
                For Each obj As _FileInfo In listFileInfo
                    Dim builderFile As New StringBuilder()
                    Dim headerInfoBuf As Byte() = Nothing
                    ' Each file part opens with the CRLF that ends the previous part's content.
                    builderFile.Append(vbCrLf)
                    builderFile.Append("--" & strBoundary)
                    builderFile.Append(vbCrLf)
                    builderFile.Append("Content-Disposition: form-data; name=""" & obj.fileKey & """;filename=""" & obj.fileName & """")
                    builderFile.Append(vbCrLf)
                    builderFile.Append("Content-Type: ")
                    builderFile.Append("image/jpeg")
                    builderFile.Append(vbCrLf & vbCrLf)
                    headerInfoBuf = System.Text.Encoding.UTF8.GetBytes(builderFile.ToString())
                    stream.Write(headerInfoBuf, 0, headerInfoBuf.Length)
                    ' ToArray copies the whole stream whatever its Position, so a stream already
                    ' read to its end still uploads in full.
                    stream.Write(obj.fileStream.ToArray, 0, obj.fileStream.Length)
                Next
            End If

            ' The trailing "--" after the boundary marks the final delimiter.
            Dim strFoot As String = vbCrLf & "--" & strBoundary & "--" & vbCrLf
            Dim footBuf As Byte() = System.Text.Encoding.UTF8.GetBytes(strFoot)
            stream.Write(footBuf, 0, footBuf.Length)

            Dim request As System.Net.HttpWebRequest = HttpWebRequest.Create(url)
            request.ContentType = "multipart/form-data; boundary=" & strBoundary
            request.Method = "POST"
            ' ContentLength has to be set before GetRequestStream is called, and it must equal the
            ' full body size.
            request.ContentLength = stream.ToArray.Length
            Dim readBuf(stream.Length - 1) As Byte
            readBuf = stream.ToArray
            stream.Close()
            Dim writeStream As System.IO.Stream
            writeStream = request.GetRequestStream()
            writeStream.Write(readBuf, 0, readBuf.Length)
            writeStream.Close()

            Dim response As System.Net.WebResponse = request.GetResponse
            Dim receStream As System.IO.Stream = response.GetResponseStream
            Dim reader As New System.IO.StreamReader(receStream)
            Return reader.ReadToEnd

        Catch ex As Exception
            Return "load Error"
        End Try

    End Function
    ''' <summary>
    ''' Result of one Request_CloudData run; ReadDataBuf holds the decoded bytes when
    ''' ReadData_SuccessFlag is True.
    ''' </summary>
    Public Structure _Cloud_RetrunData
        Public ReadDataBuf() As Byte
        Public ReadData_SuccessFlag As Boolean
        Public Retrun_SuccessFlag As Boolean
        Public errorMsg As String
        Public TCPYzID As Integer
    End Structure

    ''' <summary>
    ''' Json.NET writes these public fields as JSON keys, so the body takes the form
    ''' {"hostid":…,"method":…,"params":{"uid":…,"name":…,…}}.
    ''' </summary>
    Public Structure _SendCmd
        Dim hostid As String   '云猫ID
        Dim method As String
        Dim params As _params
    End Structure
    Public Structure _obj
        Dim uid As String
        Dim hostid As String
        Dim method As String
        ''' <summary>
        ''' The server returns this as comma-separated text; Request_CloudData_1 decodes only the
        ''' first item, as hex.
        ''' </summary>
        Dim params As String

    End Structure
    Public Structure _params
        Dim uid As String
        Dim name As String
        Dim result As String
        Dim method As String
        Dim datatype As Int16
    End Structure
    ''' <summary>
    ''' Fields that are absent from the reply JSON keep their defaults, so a reply without "success"
    ''' counts as a failure.
    ''' </summary>
    Public Structure _ResponseData

        Dim jessionId As String
        Dim msg As String
        Dim obj As _obj
        Dim success As Boolean
    End Structure

    Public Cloud_Flag As Boolean
    ''' <summary>
    ''' Workers for Request_CloudData and Unlock_Cloud; each start aborts a worker that is still
    ''' running first.
    ''' </summary>
    Private t As Thread
    Private t1 As Thread

    Public Sub Request_CloudData(ByVal dataBuf() As Byte, ByVal YzID As Integer)
        If t Is Nothing = False Then
            If t.IsAlive Then
                Try

                    ' Ending the old worker keeps it from writing into Cloud_RetrunData once the
                    ' new request has begun; the 500 ms pause comes before the shared send fields
                    ' are replaced.
                    t.Abort()

                    Thread.Sleep(500)
                Catch ex As Exception

                End Try
            End If
        End If
        ' These have to be set before Start, because the new thread reads them in place of
        ' arguments.
        SendDataBuf = dataBuf
        SendTCPYzID = YzID
        t = New System.Threading.Thread(AddressOf Request_CloudData_1)
        t.Start()
    End Sub
    Public Sub Request_CloudData_1()

        Dim sendCmd As _SendCmd
        Dim RStr As String = ""
        For Each Var As Byte In SendDataBuf
            ' Each byte becomes two uppercase hex digits, padded on the left; {&H0A, &HFF} gives
            ' "0AFF".
            RStr = RStr & Right("00" & Hex(Var), 2)
        Next
        sendCmd.hostid = YunMaoID
        sendCmd.method = "server_readConfig"
        ' uid is a String, so the Integer ID is converted, for example 5 to "5".
        sendCmd.params.uid = SendTCPYzID
        sendCmd.params.name = GuidStr
        sendCmd.params.result = RStr
        sendCmd.params.method = "writeConfig"
        sendCmd.params.datatype = 1

        Dim postStr As String = JsonConvert.SerializeObject(sendCmd)
        Dim responseStr As String = PostHTTPData(CloudServer_URL, postStr)

        ' Defaults set before parsing, so every failure path leaves a one-byte buffer and a
        ' message.
        Cloud_RetrunData.ReadDataBuf = New Byte(0) {}
        Cloud_RetrunData.errorMsg = "Empty  String"
        If responseStr <> "" Then


            Try
                ' Error text from PostHTTPData is not JSON, so it throws here and reaches the
                ' Catch below, which keeps the text in errorMsg.
                Dim responseData As _ResponseData = JsonConvert.DeserializeObject(responseStr, GetType(_ResponseData))
                If responseData.success = False Then
                    Cloud_RetrunData.ReadData_SuccessFlag = False
                    Cloud_RetrunData.errorMsg = GetErrorStr(responseData.msg)
                Else
                    If responseData.obj.params Is Nothing Then
                        Cloud_RetrunData.ReadData_SuccessFlag = False
                        Cloud_RetrunData.errorMsg = GetErrorStr(responseData.msg)
                    Else
                        ' Rejects a reply meant for a different ID; the String-to-Integer
                        ' comparison throws on a non-numeric uid, and the Catch handles it.
                        If responseData.obj.uid = SendTCPYzID Then
                            Dim SplitStr() As String = Split(responseData.obj.params, ",")
                            ' The buffer is half the hex length: "0AFF,…" has four digits and
                            ' gives a two-byte buffer.
                            Cloud_RetrunData.ReadDataBuf = New Byte(SplitStr(0).Length / 2 - 1) {}

                            For i As Integer = 0 To Cloud_RetrunData.ReadDataBuf.Length - 1
                                ' The "&H" prefix lets VB's implicit string-to-Byte conversion
                                ' read each pair as hex, so "&HFF" becomes 255.
                                Cloud_RetrunData.ReadDataBuf(i) = "&H" & Mid$(SplitStr(0), i * 2 + 1, 2)
                            Next

                            Cloud_RetrunData.ReadData_SuccessFlag = True
                            ' On success errorMsg ends up as the "Empty  String" placeholder
                            ' followed by the hex text.
                            Cloud_RetrunData.errorMsg = Cloud_RetrunData.errorMsg & SplitStr(0)
                        Else

                            Cloud_RetrunData.ReadData_SuccessFlag = False
                            Cloud_RetrunData.errorMsg = "TCPYzID error"
                        End If

                    End If
                End If
            Catch ex As Exception
                Cloud_RetrunData.ReadData_SuccessFlag = False
                Cloud_RetrunData.errorMsg = "(Catch)" & responseStr
            End Try
        Else
            Cloud_RetrunData.ReadData_SuccessFlag = False
            Cloud_RetrunData.errorMsg = "RStr=''"
        End If
        Cloud_RetrunData.Retrun_SuccessFlag = True
    End Sub
 
   
    Public Sub Unlock_Cloud()
        If t1 Is Nothing = False Then
            If t1.IsAlive Then
                t1.Abort()
            End If
        End If

        t1 = New Thread(AddressOf Unlock_Cloud_1)
        t1.Start()
    End Sub
    Public Sub Unlock_Cloud_1()
        ' YunMaoID is placed in the JSON without escaping, so it must not contain quotes or
        ' backslashes; the reply is discarded.
        Dim postStr As String = "{" & """hostid"":""" & YunMaoID & _
                                """,""method"":""unlock""}"

        PostHTTPData(CloudServer_URL, postStr)
    End Sub
End Module
