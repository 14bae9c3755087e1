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
        HVR.My.MyProject.Forms.FrmMain.IpAddr1.IpAddress = "127.0.0.1"
        If Not HVR.Common.OpenCom() Then Return False
        Dim t0 As Date = Now
        Do While NorleNix.Common.TCPClient IsNot Nothing AndAlso NorleNix.Common.TCPClient.AsynConnecting AndAlso Now < t0.AddSeconds(5)
            Application.DoEvents()
        Loop
        Return True
    End Function
End Module
