' Runs a status screen whose lifetime brackets the monitor-data reading flag: Load sets
' ComCmd.ReadMonitorData and FormClosed clears it. Load applies captions through Linguister, nests
' small indicator pictures inside larger background pictures, and picks one of two panel layouts
' from the configured controller name. It then saves the caption texts. Timer1 drives repeated
' refreshes, with one immediate tick so the screen fills without waiting a full interval.
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these controls WithEvents lets handlers in this class bind to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox

    ' Input/output captions as Linguister set them, restored when there is no data.
    Private InputStr(4) As String
    Private OutputStr(3) As String
    Private LabelShutdown As String
    Private LabelAlarm As String
    ' Shutdown and warning texts of the current tick.
    Private ShutDownList As New List(Of String)
    Private AlarmList As New List(Of String)

    ''' <summary>
    ''' Clearing the flag here pairs with setting it in Load, so monitor reading is switched off
    ''' once this screen closes.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the label texts are saved further down, or the stored captions
        ' would be the texts from before it ran.
        Linguister()

        ComCmd.ReadMonitorData = True
        Define_6100N.ReadModdataCount = 6
        ' Making each overlay a child of a background picture puts its Location in that parent's
        ' coordinates, so it moves with the parent. A transparent overlay background would then
        ' show the parent image rather than the form.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)

        ' These offsets are inside the parent, e.g. PictureBox23 sits 75 pixels right of and 3
        ' pixels below the top-left corner of PictureBox11.
        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)
        PictureBox25.Location = New Point(3, 2)
        PictureBox27.Location = New Point(5, 2)
        PictureBox26.Location = New Point(3, 2)
        PictureBox28.Location = New Point(4, 2)

        ' The same nesting is used for the second panel's indicators, each placed 3 pixels in from
        ' its parent's corner.
        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)
        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox40.Location = New Point(3, 3)
        ' This is an exact, case-sensitive comparison. Only this one configuration name shows
        ' Panel4, and every other name shows Panel3 and GroupBox7 instead.
        If ContrConfigName = "HGM6110N/NC/CAN" Then
            Panel4.Visible = True
            Panel3.Visible = False
            GroupBox7.Visible = False
        Else
            Panel4.Visible = False
            Panel3.Visible = True
            GroupBox7.Visible = True
        End If

        ' The captions are copied after Linguister and before the first tick, so the saved values
        ' are the applied texts rather than anything a tick writes into these labels.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text

        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text

        ' Enabling the timer only schedules ticks after one interval. The direct call below does
        ' the first refresh at once, passing Nothing as sender and e, so the handler must not
        ' depend on either argument.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub
End Class
