Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' Electricity display from the monitor registers: mains 0-6 and generator 7-13 (phase and line
''' volts, frequency in tenths), load currents 14-16, active power by phase 52-54, total active,
''' reactive and apparent power 26-28, power factor 29 (hundredths) and load 55 (%); mains normal
''' lights from bit 1 of coil byte 8, generator normal from bit 0 of coil byte 9.
''' </summary>
Public Class Frm_Electric

    ''' <summary>
    ''' Linguister runs before the timer is enabled because it creates the list items whose second
    ''' column each tick writes into.
    ''' </summary>
    Private Sub Frm_Electric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Linguister()
        ' The HGM6110N has no mains: the generator takes its place.
        If ContrConfigName = "HGM6110N/NC/CAN" Then
            Me.GroupBox1.Visible = False
            ' GroupBox2 moves into the place of the hidden GroupBox1, so no gap is left where the
            ' mains values would have been.
            Me.GroupBox2.Location = Me.GroupBox1.Location
        End If
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Frm_Electric_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer here ends the ticks once the form is closed.
        Me.Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The eleven Load names must stay in the same order as the eleven values that Timer1_Tick
    ''' passes for ListView3, because ShowValues matches them by position.
    ''' </summary>
    Public Sub Linguister()
        ' The seventh entry is left empty here and gets the frequency name for the chosen language
        ' below.
        Dim Volt() As String = {"UA", "UB", "UC", "UAB", "UBC", "UCA", ""}
        Dim Load() As String
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "市电" : Me.GroupBox2.Text = "发电" : Me.GroupBox3.Text = "负载"
            Me.Label1.Text = "市电正常" : Me.Label2.Text = "发电正常"
            Volt(6) = "频率"
            Load = New String() {"A相电流", "B相电流", "C相电流", "A相有功功率", "B相有功功率", "C相有功功率", "总有功功率", "无功功率", "视在功率", "功率因数", "负载百分比"}
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "市電" : Me.GroupBox2.Text = "發電" : Me.GroupBox3.Text = "負載"
            Me.Label1.Text = "市電正常" : Me.Label2.Text = "發電正常"
            Volt(6) = "頻率"
            Load = New String() {"A相電流", "B相電流", "C相電流", "A相有功功率", "B相有功功率", "C相有功功率", "總有功功率", "無功功率", "視在功率", "功率因數", "負載百分比"}
        Else
            Me.GroupBox1.Text = "Mains" : Me.GroupBox2.Text = "Generator" : Me.GroupBox3.Text = "Load"
            Me.Label1.Text = "Mains Normal" : Me.Label2.Text = "Gens Normal"
            Volt(6) = "Frequency"
            Load = New String() {"Current L1", "Current L2", "Current L3", "Active Power L1", "Active Power L2", "Active Power L3", "Total Active Power", "Reactive Power", "Apparent Power", "Power Factor", "Load"}
        End If
        ' The mains and generator lists use the same seven names.
        SetItems(Me.ListView1, Volt)
        SetItems(Me.ListView2, Volt)
        SetItems(Me.ListView3, Load)
    End Sub

    ''' <summary>
    ''' Each item gets one subitem holding the placeholder, which gives ShowValues a SubItems(1) to
    ''' write. Calling this again resets every value to the placeholder.
    ''' </summary>
    Private Sub SetItems(ByVal LV As ListView, ByVal Names() As String)
        LV.Items.Clear()
        For Each Name As String In Names
            LV.Items.Add(Name).SubItems.Add("- - -")
        Next
    End Sub

    Private Sub ShowValues(ByVal LV As ListView, ByVal Values() As String)
        ' The loop runs over the items of LV, not over Values, so Values needs at least as many
        ' entries as LV has items.
        For i As Integer = 0 To LV.Items.Count - 1
            LV.Items(i).SubItems(1).Text = IIf(Values Is Nothing, "- - -", Values(i))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On a communication error, or while ComStyle is 4, the form shows placeholders and gray
        ' lights, then returns before reading RealTimeData.
        If ComData_Err Or ComStyle = 4 Then
            ShowValues(Me.ListView1, Nothing)
            ShowValues(Me.ListView2, Nothing)
            ShowValues(Me.ListView3, Nothing)
            Me.Label1.BackColor = Color.Silver
            Me.Label2.BackColor = Color.Silver
            Return
        End If
        ' Point is passed straight to GetMonitorValue. Frequency uses 1 and the power factor uses
        ' 2, which matches the tenths and hundredths in the class summary. The other values use
        ' -1.
        Dim M As Func(Of Integer, Integer, String, String) = Function(i, Point, Unit) GetMonitorValue(RealTimeData(i), Point) & Unit
        ShowValues(Me.ListView1, {M(0, -1, " V"), M(1, -1, " V"), M(2, -1, " V"), M(3, -1, " V"), M(4, -1, " V"), M(5, -1, " V"), M(6, 1, " Hz")})
        ShowValues(Me.ListView2, {M(7, -1, " V"), M(8, -1, " V"), M(9, -1, " V"), M(10, -1, " V"), M(11, -1, " V"), M(12, -1, " V"), M(13, 1, " Hz")})
        ShowValues(Me.ListView3, {M(14, -1, " A"), M(15, -1, " A"), M(16, -1, " A"), M(52, -1, " kW"), M(53, -1, " kW"), M(54, -1, " kW"),
                                  M(26, -1, " kW"), M(27, -1, " kvar"), M(28, -1, " kVA"), M(29, 2, ""), M(55, -1, " %")})
        ' Each light turns lime while its bit is set and silver otherwise.
        Me.Label1.BackColor = IIf(BitByteN(RealTimeByteData(8), 1), Color.Lime, Color.Silver)
        Me.Label2.BackColor = IIf(BitByteN(RealTimeByteData(9), 0), Color.Lime, Color.Silver)
    End Sub
End Class
