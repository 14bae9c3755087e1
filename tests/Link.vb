Imports System.Collections.Concurrent
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the device stand-in on 127.0.0.1 (model 620 at first; a test that needs
''' a model loads it with Dev.Load), and one thread on which
''' every call into the program runs, as on its UI thread (its reply timer is a Forms timer
''' pumped by DoEvents).
''' </summary>
Public Module Link
    Public ReadOnly Dev As Device.Device = StartDevice()
    ''' <summary>The cloud relay stand-in in front of Dev, for the modem YM620.</summary>
    Public Const RelayPort As Integer = 5080
    Public ReadOnly Relay As Device.Relay = StartRelay()
    Private ReadOnly work As New BlockingCollection(Of Action)

    Private Function StartDevice() As Device.Device
        Dim d As New Device.Device(620)
        d.Start()
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return d
    End Function

    Private Function StartRelay() As Device.Relay
        Dim r As New Device.Relay(Dev, "YM620")
        r.Start(RelayPort)
        Return r
    End Function

    ''' <summary>Runs f on the program's thread and hands back its result or its exception.</summary>
    Public Function Ui(Of T)(ByVal f As Func(Of T)) As T
        Dim result As T, fault As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             result = f()
                         Catch ex As Exception
                             fault = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If fault IsNot Nothing Then Throw New Exception(fault.Message, fault)
        Return result
    End Function

    ''' <summary>Chooses the link as FrmMain does and opens it; a TCP connect is waited for.</summary>
    Public Function Open(ByVal link As String) As Boolean
        HVR.Define.InitValue(2) = link
        Main.IpAddr1.IpAddress = "127.0.0.1"
        If Not HVR.Common.OpenCom() Then Return False
        Dim t0 As Date = Now
        Do While NorleNix.Common.TCPClient IsNot Nothing AndAlso NorleNix.Common.TCPClient.AsynConnecting AndAlso Now < t0.AddSeconds(5)
            Application.DoEvents()
        Loop
        Return True
    End Function

    Public ReadOnly Property Main As HVR.FrmMain
        Get
            Return HVR.My.MyProject.Forms.FrmMain
        End Get
    End Property

    ''' <summary>Runs one of FrmMain's button handlers, as a click on the button does.</summary>
    Public Sub Click(ByVal handler As String)
        GetType(HVR.FrmMain).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {Main, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Connects from FrmMain over the link, the module left at HVR1000 until the device names it;
    ''' the progress bar, cancel button and title are FrmMain's, as its Load hands them on.
    ''' </summary>
    Public Sub Connect(ByVal link As String)
        NorleNix.Common.ProgressBar = Main.ProgressBar1
        NorleNix.Common.BtnCancel = Main.BtnCancel
        NorleNix.Common.TopLable = Main.TopLable
        Main.cboModule.Text = "HVR1000"
        HVR.Define.InitValue(2) = link
        Main.IpAddr1.IpAddress = "127.0.0.1"
        Click("btnConnect_Click")
    End Sub

    ''' <summary>
    ''' Runs body with a stand-in on the RTU port in front of the device that spoils the CRC of the
    ''' first bad replies to frames of function fn; hands back how many it spoiled.
    ''' </summary>
    Public Function SpoilReplies(ByVal fn As Byte, ByVal bad As Integer, ByVal body As Action) As Integer
        Dev.Stop()
        Dim spoiled As Integer = 0
        Try
            Using fake As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Loopback, Device.Device.RtuPort))
                Dim t As New Thread(Sub()
                                        Try
                                            Do
                                                Dim from As New Net.IPEndPoint(Net.IPAddress.Any, 0)
                                                Dim r As Byte() = Dev.AnswerRtu(fake.Receive(from))
                                                If r(1) = fn AndAlso spoiled < bad Then
                                                    r(r.Length - 1) = r(r.Length - 1) Xor CByte(1)
                                                    spoiled += 1
                                                End If
                                                fake.Send(r, r.Length, from)
                                            Loop
                                        Catch ex As Exception
                                        End Try
                                    End Sub) With {.IsBackground = True}
                t.Start()
                body()
            End Using
        Finally
            Dev.Start()
        End Try
        Return spoiled
    End Function

    ''' <summary>The registers that differ from an earlier copy.</summary>
    Public Function Changed(ByVal before As UShort()) As Integer()
        Return Enumerable.Range(0, before.Length).Where(Function(i) Dev.Registers(i) <> before(i)).ToArray()
    End Function

    ''' <summary>Creates the controller as FrmMain does and shows its MDI area.</summary>
    Public Function NewController(ByVal name As String) As HGM6100N.HGM6100N
        NorleNix.Common.TopLable = New Label()
        Dim c As New HGM6100N.HGM6100N(name)
        HGM6100N.My.MyProject.Forms.Frm_MDI.Show()
        Return c
    End Function

    ''' <summary>Opens the page of a tree node as a click on the node does.</summary>
    Public Function Open(ByVal c As NorleNix.Common, ByVal key As String) As Form
        c.TreeViewEvents(New TreeViewEventArgs(New TreeNode(key) With {.Name = key}))
        Application.DoEvents()
        Return NorleNix.Common.fr
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Answers the next modal window (a dialog or a message box) that opens on the program's
    ''' thread, as a user would; called on that thread before the click that opens it.
    ''' </summary>
    Public Sub OnNextDialog(ByVal act As Action(Of Form))
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If Not known.Contains(f) AndAlso f.Visible AndAlso f.Modal Then
                                       t.Stop()
                                       act(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next file dialog as a user types the path and presses Save or Open; with msgs,
    ''' the message box that follows is answered OK into it.
    ''' </summary>
    Public Sub FileNextDialog(ByVal file As String, Optional ByVal msgs As List(Of String) = Nothing)
        OnNextDialog(Sub(f)
                         f.Controls.OfType(Of ComboBox)().First(Function(b) b.GetType() Is GetType(ComboBox) AndAlso b.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                         If msgs IsNot Nothing Then OkNextMessage(msgs)
                         CType(f.AcceptButton, Button).PerformClick()
                     End Sub)
    End Sub

    ''' <summary>Answers the next message box with OK and returns its text through msg.</summary>
    Public Sub OkNextMessage(ByVal msg As List(Of String))
        OnNextDialog(Sub(f)
                         msg.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                         f.DialogResult = DialogResult.OK
                     End Sub)
    End Sub

    ''' <summary>
    ''' Runs the controller's work cycle as FrmMain's timer does, until done holds (at most 300
    ''' passes), with the host's progress bar and cancel button; each message box it shows is
    ''' answered OK, and the texts are handed back. Any other dialog goes to answer, or is cancelled.
    ''' </summary>
    Public Function Cycle(ByVal c As NorleNix.Common, ByVal done As Func(Of Boolean), Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim msgs As New List(Of String)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim field = Function(f As Form) f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If known.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                                   known.Add(f)
                                   If field(f) IsNot Nothing Then
                                       msgs.Add(CStr(field(f).GetValue(f)))
                                       f.DialogResult = DialogResult.OK
                                   ElseIf answer IsNot Nothing Then
                                       answer(f)
                                   Else
                                       f.DialogResult = DialogResult.Cancel
                                   End If
                                   Exit For
                               Next
                           End Sub
        NorleNix.Common.ProgressBar = Main.ProgressBar1
        NorleNix.Common.BtnCancel = Main.BtnCancel
        t.Start()
        Try
            For i As Integer = 1 To 300
                c.Main_Cycle()
                If done() Then Exit For
            Next
        Finally
            t.Stop()
        End Try
        Return msgs
    End Function
End Module
