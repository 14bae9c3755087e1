' Drives the interactive icons and captions of the generator status form. Eight command pictures
' get a purple tint on hover and press, a tooltip in the current language, and a click handler
' that writes a fixed code to ComCmd.RemoteControl. SetInputPic and SetOutputPic turn one bit of a
' status byte into a switch or LED image, using BitByteN for the bit test. Linguister and SetTip
' both read the shared Language setting and pick Simplified Chinese, Traditional Chinese, or
' English for any other value. The size handlers keep Panel1 centred, or pinned near the left
' edge, and hold the horizontal scroll at zero.
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Group boxes and labels whose captions Linguister overwrites according to Language; Panel1 is
    ''' also repositioned by the SizeChanged handler at the end of this class.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label

    ''' <summary>
    ''' Pressing one of the eight command pictures deepens its purple tint to alpha 100, twice the
    ''' alpha 50 used for hover, so the press stands out from the hover state.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown, PictureBox25.MouseDown, PictureBox26.MouseDown, _
        PictureBox27.MouseDown, PictureBox28.MouseDown, PictureBox24.MouseDown, PictureBox29.MouseDown, PictureBox33.MouseDown
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub
    ''鼠标进入图像,显示鼠标经过效果
    Private Sub PictureBox23_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox23.MouseEnter, PictureBox25.MouseEnter, _
        PictureBox26.MouseEnter, PictureBox27.MouseEnter, PictureBox28.MouseEnter, PictureBox24.MouseEnter, PictureBox29.MouseEnter, PictureBox33.MouseEnter
        ' Each hover sets the tint and the tooltip again; because SetTip reads Language every
        ' time, a language switch takes effect on the next hover without registering the tooltips
        ' again.
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        Pic.Cursor = Cursors.Hand ''鼠标形状为手模样
        ' The case is chosen by comparing control names, not references, so each picture listed in
        ' the Handles clause needs a matching case here or it gets the tint and hand cursor but no
        ' tooltip.
        Select Case Pic.Name
            Case Me.PictureBox27.Name

                SetTip(Pic, "开机", "開機", "Start")
            Case Me.PictureBox28.Name

                SetTip(Pic, "停机", "停機", "Stop")
            Case Me.PictureBox25.Name

                SetTip(Pic, "自动", "自動", "Auto")
            Case Me.PictureBox26.Name

                SetTip(Pic, "手动", "手動", "Manual")
            Case Me.PictureBox23.Name

                SetTip(Pic, "市电合/分闸", "市電合/分閘", "Mains Open/Close")
            Case Me.PictureBox24.Name

                SetTip(Pic, "发电合/分闸", "發電合/分閘", "Gen Open/Close")
            Case Me.PictureBox33.Name

                SetTip(Pic, "合闸", "合閘", "Close")
            Case Me.PictureBox29.Name

                SetTip(Pic, "分闸", "分閘", "Open")


        End Select
    End Sub
    ''' <summary>
    ''' Leaving restores full transparency, undoing both the hover tint and any press tint that was
    ''' still showing.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox23.MouseLeave, PictureBox25.MouseLeave, _
        PictureBox26.MouseLeave, PictureBox27.MouseLeave, PictureBox28.MouseLeave, PictureBox24.MouseLeave, PictureBox29.MouseLeave, PictureBox33.MouseLeave
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Releasing returns to the hover tint (alpha 50) rather than to transparent, because the
    ''' pointer is normally still over the picture; MouseLeave clears it later.
    ''' </summary>
    Private Sub PictureBox23_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseUp, PictureBox25.MouseUp, PictureBox26.MouseUp, _
        PictureBox27.MouseUp, PictureBox28.MouseUp, PictureBox24.MouseUp, PictureBox29.MouseUp, PictureBox33.MouseUp
        Dim Pic As PictureBox = CType(sender, PictureBox)
        Pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub
    ''' <summary>
    ''' 设置输入口图片
    ''' </summary>
    ''' <param name="Bit">数值</param>
    ''' <param name="N">第几位(1~8)</param>
    ''' <param name="Pbox">位置</param>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' A set bit shows the closed-switch image and a clear bit shows the open one; the image is
        ' replaced on every call, so calling this on each status refresh keeps the picture
        ' current.
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断

        End If
    End Sub
    ''' <summary>
    ''' 设置输出口图片
    ''' </summary>
    ''' <param name="Bit">数值</param>
    ''' <param name="N">第几位(1~8)</param>
    ''' <param name="Pbox">位置</param>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Uses the same bit test as SetInputPic, but a set bit shows the LED亮 image and a clear
        ' bit shows Green_Ulight.
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If

    End Sub

    ''' <summary>
    ''' The handler only stores code 4 in ComCmd.RemoteControl and returns at once; this is the
    ''' picture whose tooltip reads Auto.
    ''' </summary>
    Private Sub PictureBox25_Click(sender As Object, e As System.EventArgs) Handles PictureBox25.Click

        ComCmd.RemoteControl = 4
    End Sub

    Private Sub PictureBox23_Click(sender As Object, e As System.EventArgs) Handles PictureBox23.Click
        ' Writes 7, the same code the Close picture (PictureBox33) writes, so these two pictures
        ' store an identical value.
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox27_Click(sender As Object, e As System.EventArgs) Handles PictureBox27.Click
        ' The Start picture stores code 1.
        ComCmd.RemoteControl = 1
    End Sub

    Private Sub PictureBox26_Click(sender As Object, e As System.EventArgs) Handles PictureBox26.Click
        ' The Manual picture stores code 5.
        ComCmd.RemoteControl = 5
    End Sub

    Private Sub PictureBox28_Click(sender As Object, e As System.EventArgs) Handles PictureBox28.Click
        ' The Stop picture stores code 2.
        ComCmd.RemoteControl = 2
    End Sub

    Private Sub PictureBox24_Click(sender As Object, e As System.EventArgs) Handles PictureBox24.Click
        ' Writes 6, the same code the Open picture (PictureBox29) writes.
        ComCmd.RemoteControl = 6
    End Sub

    Private Sub PictureBox33_Click(sender As Object, e As System.EventArgs) Handles PictureBox33.Click
        ' Same value as the Mains Open/Close handler above.
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox29_Click(sender As Object, e As System.EventArgs) Handles PictureBox29.Click
        ' Same value as the Gen Open/Close handler above.
        ComCmd.RemoteControl = 6
    End Sub

    ''' <summary>
    ''' 多语言设置
    ''' </summary>
    Private Sub Linguister()
        ' Chinese is tested first, then TradChinese, and every other value falls through to
        ' English. All three branches set the same controls in the same order, so a new caption
        ' must be added to all three, or it keeps its earlier text in the languages that skip it.
        If Language = _Language.Chinese Then

            Me.GroupBox2.Text = "发动机信息"
            Me.Label110.Text = "发动机转速"

            Me.Label113.Text = "电池电压"
            Me.Label114.Text = "D+电压"

            Me.GroupBox1.Text = "传感器信息"
            Me.Label27.Text = "发动机温度"

            Me.Label28.Text = "机油压力"

            Me.Label29.Text = "燃油位"


            Me.GroupBox11.Text = "发动机增强信息"
            Me.Label104.Text = "冷却液压力"
            Me.Label105.Text = "燃油压力"
            Me.Label107.Text = "涡轮压力"
            Me.Label109.Text = "进气口温度"
            Me.Label108.Text = "排气口温度"
            Me.Label37.Text = "冷却液位"
            Me.Label106.Text = "燃油温度"
            Me.Label39.Text = "机油温度"
            Me.Label112.Text = "燃油消耗"
            Me.Label111.Text = "累计燃油消耗"

            ' The leading space is part of the displayed caption in both Chinese branches but not
            ' in the English one.
            Me.GroupBox13.Text = " 报警"

            Me.Label43.Text = "停机报警"
            Me.Label46.Text = "警告"

            Me.GroupBox17.Text = "输入口"
            Me.Label56.Text = "输入口 1"
            Me.Label66.Text = "输入口 2"
            Me.Label55.Text = "输入口 3"
            Me.Label54.Text = "输入口 4"
            Me.Label53.Text = "输入口 5"
            Me.Label19.Text = "紧急停机"

            Me.GroupBox3.Text = "维护倒计时"

            Me.GroupBox9.Text = "模块信息"
            Me.Label117.Text = "模块日期"
            Me.Label119.Text = "模块时间"
            Me.Label12.Text = "软件版本"
            Me.Label13.Text = "硬件版本"
            Me.Label14.Text = "发布日期"

            Me.GroupBox16.Text = "输出口"
            Me.Label42.Text = "输出口 1"
            Me.Label21.Text = "输出口 2"
            Me.Label22.Text = "输出口 3"
            Me.Label23.Text = "输出口 4"
            Me.Label25.Text = "燃油继电器输出"
            Me.Label26.Text = "起动继电器输出"

            Me.GroupBox8.Text = "累计开机"
            Me.Label93.Text = "时间"
            Me.Label94.Text = "次数"

            Me.GroupBox4.Text = "发电机状态"

            Me.GroupBox7.Text = "市电状态"

            Me.Label18.Text = "过压"
            Me.Label17.Text = "欠压"
            Me.Label16.Text = "缺相"

        ElseIf Language = _Language.TradChinese Then
            Me.GroupBox2.Text = "發動機信息"
            Me.Label110.Text = "發動機轉速"

            Me.Label113.Text = "電池電壓"
            Me.Label114.Text = "D+電壓"

            Me.GroupBox1.Text = "傳感器信息"
            Me.Label27.Text = "發動機溫度"

            Me.Label28.Text = "機油壓力"

            Me.Label29.Text = "燃油位"


            Me.GroupBox11.Text = "發動機增强信息"
            Me.Label104.Text = "冷却液壓力"
            Me.Label105.Text = "燃油壓力"
            Me.Label107.Text = "渦輪壓力"
            Me.Label109.Text = "進氣口溫度"
            Me.Label108.Text = "排氣口溫度"
            Me.Label37.Text = "冷却液位"
            Me.Label106.Text = "燃油溫度"
            Me.Label39.Text = "機油溫度"
            Me.Label112.Text = "燃油消耗"
            Me.Label111.Text = "累計燃油消耗"

            Me.GroupBox13.Text = " 報警"

            Me.Label43.Text = "停機報警"
            Me.Label46.Text = "警告"

            Me.GroupBox17.Text = "輸入口"
            Me.Label56.Text = "輸入口 1"
            Me.Label66.Text = "輸入口 2"
            Me.Label55.Text = "輸入口 3"
            Me.Label54.Text = "輸入口 4"
            Me.Label53.Text = "輸入口 5"
            Me.Label19.Text = "緊急停機"

            Me.GroupBox3.Text = "維護倒計時"

            Me.GroupBox9.Text = "模塊信息"
            Me.Label117.Text = "模塊日期"
            Me.Label119.Text = "模塊時間"
            Me.Label12.Text = "軟件版本"
            Me.Label13.Text = "硬件版本"
            Me.Label14.Text = "發布日期"

            Me.GroupBox16.Text = "輸出口"
            Me.Label42.Text = "輸出口 1"
            Me.Label21.Text = "輸出口 2"
            Me.Label22.Text = "輸出口 3"
            Me.Label23.Text = "輸出口 4"
            Me.Label25.Text = "燃油繼電器輸出"
            Me.Label26.Text = "起動繼電器輸出"

            Me.GroupBox8.Text = "累計開機"
            Me.Label93.Text = "時間"
            Me.Label94.Text = "次數"

            Me.GroupBox4.Text = "發電機狀態"

            Me.GroupBox7.Text = "市電狀態"

            Me.Label18.Text = "過壓"
            Me.Label17.Text = "欠壓"
            Me.Label16.Text = "缺相"
        Else


            Me.GroupBox2.Text = "Engine Info"
            Me.Label110.Text = "Engine Speed"

            Me.Label113.Text = "Battery Voltage"
            Me.Label114.Text = "D+ Voltage"

            Me.GroupBox1.Text = "Sensor Info"
            Me.Label27.Text = "Engine Temp"

            Me.Label28.Text = "Oil Pressure"

            Me.Label29.Text = "Fuel Level"


            Me.GroupBox11.Text = "More Info"
            Me.Label104.Text = "Coolant Press."
            Me.Label105.Text = "Fuel Press."
            Me.Label107.Text = "Turbo Press."
            Me.Label109.Text = "Inlet Temp"
            Me.Label108.Text = "Exhaust Temp"
            Me.Label37.Text = "Coolant Level"
            Me.Label106.Text = "Fuel Temp"
            Me.Label39.Text = "Oil Temp"
            Me.Label112.Text = "Fuel Consume"
            Me.Label111.Text = "Total Consume"

            Me.GroupBox13.Text = "Alarms"

            Me.Label43.Text = "Shutdown"
            Me.Label46.Text = "Warn"

            Me.GroupBox17.Text = "Digital Inputs"
            Me.Label56.Text = "Input 1"
            Me.Label66.Text = "Input 2"
            Me.Label55.Text = "Input 3"
            Me.Label54.Text = "Input 4"
            Me.Label53.Text = "Input 5"
            Me.Label19.Text = "Emergency Stop"

            Me.GroupBox3.Text = "Next Maintenance Time"

            Me.GroupBox9.Text = "Module Info"
            Me.Label117.Text = "Date"
            Me.Label119.Text = "Time"
            Me.Label12.Text = "Software"
            Me.Label13.Text = "Hardware"
            Me.Label14.Text = "Issue Date"

            Me.GroupBox16.Text = "Output"
            Me.Label42.Text = "Output 1"
            Me.Label21.Text = "Output 2"
            Me.Label22.Text = "Output 3"
            Me.Label23.Text = "Output 4"
            Me.Label25.Text = "Fuel Relay"
            Me.Label26.Text = "Start Relay"

            Me.GroupBox8.Text = "Accumulation Run"
            Me.Label93.Text = "Time"
            Me.Label94.Text = "Starts"

            Me.GroupBox4.Text = "Generator Status"

            Me.GroupBox7.Text = "Mains Status"

            Me.Label18.Text = "Over Volt"
            Me.Label17.Text = "Under Volt"
            Me.Label16.Text = "Loss of Phase"

        End If
    End Sub
    ''' <summary>
    ''' Picks one of the three strings with the same Language test as Linguister and registers it on
    ''' ToolTip1 for pic, replacing any earlier tip on that control; pic is passed ByRef but never
    ''' reassigned, so the caller's variable is unchanged.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.Chinese Then
            Me.ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.TradChinese Then
            Me.ToolTip1.SetToolTip(pic, str_TW)
        Else
            Me.ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub


    ''' <summary>
    ''' The Mains, Gen and Load indicator pictures get only a tooltip on hover, with no tint or hand
    ''' cursor, because they have no click handlers here.
    ''' </summary>
    Private Sub PictureBox18_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox18.MouseEnter, PictureBox19.MouseEnter, PictureBox10.MouseEnter

        Dim Pic As PictureBox = CType(sender, PictureBox)

        Select Case Pic.Name
            Case Me.PictureBox18.Name

                SetTip(Pic, "市电", "市電", "Mains")
            Case Me.PictureBox19.Name

                SetTip(Pic, "发电", "發電", "Gen")
            Case Me.PictureBox10.Name

                SetTip(Pic, "负载", "負載", "Load")

        End Select
    End Sub

    ''' <summary>
    ''' Repeats the Gen tooltip for PictureBox34 through its own handler, which refers to the field
    ''' directly instead of using sender.
    ''' </summary>
    Private Sub PictureBox34_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox34.MouseEnter

        SetTip(PictureBox34, "发电", "發電", "Gen")

    End Sub

    ''' <summary>
    ''' Repeats the Load tooltip for PictureBox40 in the same way as the PictureBox34 handler.
    ''' </summary>
    Private Sub PictureBox40_MouseEnter(sender As Object, e As System.EventArgs) Handles PictureBox40.MouseEnter

        SetTip(PictureBox40, "负载", "負載", "Load")
    End Sub

    Private Sub Frm_GenStatus_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        ' Runs on every resize alongside the SizeChanged handler below; both reset the scroll to
        ' zero, so Panel1.Left is always computed against an unscrolled origin.
        Me.HorizontalScroll.Value = 0 ''不允许水平滚动

    End Sub

    Private Sub Frm_GenStatus_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' When the form is wider than Panel1 the panel is centred: with Width 1000 and
        ' Panel1.Width 800, Left is 100. With Width 1001 the quotient 100.5 is a Double, and CInt
        ' rounds half to even, giving 100.
        If Me.Width > Panel1.Width Then
            Me.HorizontalScroll.Value = 0
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Me.HorizontalScroll.Value = 0
            ' Otherwise, including when the two widths are equal, the panel is pinned 10 pixels
            ' from the left instead of getting a zero or negative Left from the centring formula.
            Panel1.Left = 10
        End If
    End Sub
End Class
