Imports Xunit
Imports NorleNix
Imports HGM6100N.Define_6100N

''' <summary>
''' The calibration page as a user reaches it: opened from the tree, fed by the controller's cycle
''' over USB from the device stand-in, its factors written back to the device.
''' </summary>
Public Class HGM6100NCalibrationTests

    ''' <summary>Connects, opens the page from its tree node and cycles until it shows the device's readings and factors.</summary>
    Private Shared Function OpenPage(ByVal c As HGM6100N.HGM6100N) As HGM6100N.Frm_Calibrate_VoltCurrent
        Assert.True(Open("USB"))
        Common.TopLable = New Label()
        Common.ProgressBar = New ProgressBar()
        Common.BtnCancel = New Button()
        HGM6100N.My.MyProject.Forms.Frm_MDI.Show()
        c.TreeViewEvents(New TreeViewEventArgs(New TreeNode() With {.Name = "DataAdjust"}))
        Dim page As HGM6100N.Frm_Calibrate_VoltCurrent = CType(Common.fr, HGM6100N.Frm_Calibrate_VoltCurrent)
        Cycle(c, Function() JZSJData(12) = 1004 AndAlso BigConfig_1000.ConfigList(82).ModValue = 8 AndAlso page.Label29.Text = "24.5")
        Return page
    End Function

    ''' <summary>Runs the controller's cycle, as FrmMain's timer does, until done holds (and the page's timer has ticked once more).</summary>
    Private Shared Sub Cycle(ByVal c As Common, ByVal done As Func(Of Boolean))
        Dim t0 As Date = Now
        Do Until done() OrElse Now > t0.AddSeconds(10)
            c.Main_Cycle()
            Application.DoEvents()
        Loop
        Assert.True(done())
        Dim t1 As Date = Now
        Do While Now < t1.AddMilliseconds(700)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Battery volts: the device reads 24.5 V with factor 1004; entering the measured 24.8 V writes
    ''' 248 × 1004 / 245 = 1016.3, rounded, to register 1084 + 12.
    ''' </summary>
    <Fact>
    Public Sub EnteredValueReadingAndOldFactorGiveTheWrittenFactor()
        Dev.Load(6100)
        Ui(Function()
               Dim c As New HGM6100N.HGM6100N("HGM6120N/NC/CAN")
               Dim page As HGM6100N.Frm_Calibrate_VoltCurrent = OpenPage(c)
               page.NumericUpDown15.Value = 24.8D
               page.Button15.PerformClick()
               Cycle(c, Function() Common.ComCmd.WriteJZData = 0)
               Assert.Equal(1016US, Dev.Registers(1096))
               page.Close()
               Assert.False(Common.ComCmd.ReadJZData)
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' Button27 calibrates the three sensors (offsets here, as their types 8/8/3 choose): an offset
    ''' within ±200 is written (3000 − 2950 + 3 = 53), one beyond is flagged and its register left.
    ''' </summary>
    <Fact>
    Public Sub OffsetOutOfRangeIsRefused()
        Dev.Load(6100)
        Dev.Registers(18) = 2950
        Dev.Registers(20) = 1000
        Ui(Function()
               Dim c As New HGM6100N.HGM6100N("HGM6120N/NC/CAN")
               Dim page As HGM6100N.Frm_Calibrate_VoltCurrent = OpenPage(c)
               page.NumericUpDown20.Value = 300D
               page.NumericUpDown11.Value = 130D
               page.NumericUpDown10.Value = 300D
               page.Button27.PerformClick()
               Cycle(c, Function() Common.ComCmd.WriteJZData = 0)
               Assert.Equal(53US, Dev.Registers(1093))
               Assert.Equal(65534US, Dev.Registers(1094))
               Assert.Equal("", page.ErrorProvider1.GetError(page.NumericUpDown20))
               Assert.NotEqual("", page.ErrorProvider1.GetError(page.NumericUpDown11))
               page.Close()
               Return 0
           End Function)
    End Sub
End Class
