' Calibration screen that turns reference values typed in for the mains and generator voltages,
' the three phase currents and three sensor inputs into new calibration register values, and hands
' them to the shared ComCmd write request. Opening the form sets the ComCmd read flags so the
' communication cycle fills RealTimeData and JZSJData. Timer1 copies those into the RValue
' readings and RXishu factors, and every button computes from that latest snapshot. A button fills
' JZDataBuf and then sets ComCmd.WriteJZData to a start offset plus Addr_Adjust_1084; while that
' value is above zero, every button returns at once. Closing the form clears both read flags.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Latest readings copied from RealTimeData by Timer1_Tick; the buttons divide by these or
    ''' subtract them, so a click uses the snapshot from the last tick that got this far.
    ''' </summary>
    Private RValue As ReadValue
    ''' <summary>
    ''' Latest calibration register values copied from JZSJData by Timer1_Tick; the buttons scale or
    ''' shift these to form the value they write.
    ''' </summary>
    Private RXishu As ReadXishu

    ''' <summary>
    ''' Marks inputs whose computed value a group button replaced; a single button clears only its
    ''' own input's mark, and only after its request is made.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turning both flags off stops the cycle reading the registers this form needed once it is
        ' gone.
        ComCmd.ReadJZData = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cycle reads the monitor registers and, with them, the calibration registers while
        ' this form is open.
        ComCmd.ReadMonitorData = True
        ComCmd.ReadJZData = True
        ReadModdataCount = 6
        SetTempInitValue()
        SetOilInitValue()
        SetLevelInitValue()
        Timer1.Enabled = True
        ' Calling the handler directly fills RValue and RXishu at once, so a click before the
        ' first interval still has arrays to index.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Readings from the monitor registers (RealTimeData), factors from the calibration registers
    ''' (JZSJData, in the order of Mod_Enum_6100N.Adjust, the offsets the buttons write back to).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A failure, such as RealTimeData shorter than 26 entries or JZSJData shorter than 14, is
        ' swallowed; fields assigned before the failing line keep the new arrays and the rest keep
        ' the previous tick's.
        Try
            RValue.MainVolt = New UInt16() {RealTimeData(0), RealTimeData(1), RealTimeData(2)}    '市电UA..UC
            RValue.GenVolt = New UInt16() {RealTimeData(7), RealTimeData(8), RealTimeData(9)}     '发电UA..UC
            RValue.Current = New UInt16() {RealTimeData(14), RealTimeData(15), RealTimeData(16)}  'A..C相电流
            RValue.SensorD = New UInt16() {RealTimeData(18), RealTimeData(20), RealTimeData(22)}  '水温/油压/液位电阻值
            RValue.DCVolt = New UInt16() {RealTimeData(24), RealTimeData(25)}                    '电池电压, D正电压
            ' Offsets match the ones the buttons add to Addr_Adjust_1084: 0-2 mains, 3-5
            ' generator, 6-8 current, 9-11 sensors, 12-13 DC.
            RXishu.MainVolt = New UInt16() {JZSJData(0), JZSJData(1), JZSJData(2)}
            RXishu.GenVolt = New UInt16() {JZSJData(3), JZSJData(4), JZSJData(5)}
            RXishu.Current = New UInt16() {JZSJData(6), JZSJData(7), JZSJData(8)}
            RXishu.SensorD = New UInt16() {JZSJData(9), JZSJData(10), JZSJData(11)}
            RXishu.DCVolt = New UInt16() {JZSJData(12), JZSJData(13)}
            ' Each reading beside the input its button divides it by, in the input's unit.
            Label29.Text = GetMonitorValue(RValue.DCVolt(0), 1)
            Label37.Text = GetMonitorValue(RValue.DCVolt(1), 1)
            Label47.Text = GetMonitorValue(RValue.SensorD(0), 1)
            Label21.Text = GetMonitorValue(RValue.SensorD(1), 1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' A nonzero WriteJZData means an earlier request has not been cleared; returning leaves
        ' JZDataBuf untouched until it is.
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0 To 2)
            ' New factor = entry × current factor ÷ reading. The UInt16 reading is widened to
            ' Integer before subtracting 1, so Abs(r - 1) + 1 is r for r ≥ 1 and 2 for r = 0,
            ' never zero. Example: entry 230, factor 1000, reading 225 gives 1022.2, rounded to
            ' 1022.
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)))
            JZDataBuf(1) = Convert.ToInt64((NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)))
            JZDataBuf(2) = Convert.ToInt64((NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)))
            ' Same order as the buffer, so index i flags the input that produced JZDataBuf(i).
            Dim aNumericUpDown As NumericUpDown() = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3}
            ' Clearing first removes marks left by an earlier attempt before the new ones are set.
            ErrorProvider1.Clear()
            For i As Byte = 0 To JZDataBuf.Length - 1
                ' Only factors 600-1300 are accepted; with a factor of 1000 the entry may differ
                ' from the reading by -40% to +30%. A reading of 0 gives 230 × 1000 ÷ 2 = 115000
                ' and fails.
                If JZDataBuf(i) < 600 Or JZDataBuf(i) > 1300 Then
                    ' The rejected slot is sent as &HFFFF while the other two values and the
                    ' request still go out.
                    JZDataBuf(i) = &HFFFFUI
                    ErrorProvider1.SetIconAlignment(aNumericUpDown(i), System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                    ErrorProvider1.SetError(aNumericUpDown(i), Info(info_Text.误差太大_不能写入))
                End If
            Next
            ' Offset 0 is mains phase A; the buffer holds offsets 0, 1 and 2 in turn.
            ComCmd.WriteJZData = 0 + Addr_Adjust_1084
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData > 0 Then Return
        ' Resized before the Try, so a rejected click still leaves a single-entry buffer; nothing
        ' is sent unless WriteJZData is set below.
        ReDim JZDataBuf(0 To 0)
        Try
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)))
            ' Unlike the group buttons, an out-of-range factor ends the click with a message and
            ' no write request.
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            ' Reached when the arrays are not filled yet or an index or conversion fails; no write
            ' is requested.
            Return
        End Try
        ' Offset 3 is generator phase A, matching RXishu.GenVolt(0).
        ComCmd.WriteJZData = 3 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown6, "")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)))
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 4, matching RXishu.GenVolt(1).
        ComCmd.WriteJZData = 4 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown5, "")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)))
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 5, matching RXishu.GenVolt(2).
        ComCmd.WriteJZData = 5 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown4, "")
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 2)
        ' Writes 1000 to offsets 3-5 with no reading involved; Clear removes every mark on the
        ' form, not only the generator ones.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = 3 + Addr_Adjust_1084
        ErrorProvider1.Clear()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0 To 2)
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)))
            JZDataBuf(1) = Convert.ToInt64((NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)))
            JZDataBuf(2) = Convert.ToInt64((NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)))
            ' Inputs listed as phases A, B, C, matching buffer slots for offsets 3, 4, 5.
            Dim aNumericUpDown As NumericUpDown() = New NumericUpDown() {NumericUpDown6, NumericUpDown5, NumericUpDown4}
            ErrorProvider1.Clear()
            For i As Byte = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) < 600 Or JZDataBuf(i) > 1300 Then
                    JZDataBuf(i) = &HFFFFUI
                    ErrorProvider1.SetIconAlignment(aNumericUpDown(i), System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                    ErrorProvider1.SetError(aNumericUpDown(i), Info(info_Text.误差太大_不能写入))
                End If
            Next
            ComCmd.WriteJZData = 3 + Addr_Adjust_1084
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            ' Same ratio and 600-1300 rule as the voltages, applied to current phase A at offset
            ' 6.
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown9.Value * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)))
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            Return
        End Try
        ComCmd.WriteJZData = 6 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown9, "")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown8.Value * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1)))
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 7, matching RXishu.Current(1).
        ComCmd.WriteJZData = 7 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown8, "")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown7.Value * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1)))
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 8, matching RXishu.Current(2).
        ComCmd.WriteJZData = 8 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown7, "")
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 2)
        ' Writes 1000 to the current factors at offsets 6-8.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = 6 + Addr_Adjust_1084
        ErrorProvider1.Clear()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0 To 2)
            JZDataBuf(0) = Convert.ToInt64((NumericUpDown9.Value * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1)))
            JZDataBuf(1) = Convert.ToInt64((NumericUpDown8.Value * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1)))
            JZDataBuf(2) = Convert.ToInt64((NumericUpDown7.Value * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1)))
            Dim aNumericUpDown As NumericUpDown() = New NumericUpDown() {NumericUpDown9, NumericUpDown8, NumericUpDown7}
            ErrorProvider1.Clear()
            For i As Byte = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) < 600 Or JZDataBuf(i) > 1300 Then
                    JZDataBuf(i) = &HFFFFUI
                    ErrorProvider1.SetIconAlignment(aNumericUpDown(i), System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
                    ErrorProvider1.SetError(aNumericUpDown(i), Info(info_Text.误差太大_不能写入))
                End If
            Next
            ' Out-of-range phases are sent as &HFFFF together with the accepted ones, as for the
            ' voltages.
            ComCmd.WriteJZData = 6 + Addr_Adjust_1084
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            ' ModValue of ConfigList(81) picks the style: 9 or 10 uses a ratio factor like the
            ' voltage buttons, any other value an additive offset.
            If (BigConfig_1000.ConfigList(81).ModValue = 9 Or BigConfig_1000.ConfigList(81).ModValue = 10) Then
                ' The entry is multiplied by 10 before the ratio. Example: entry 50.0, factor
                ' 1000, reading 490 gives 500000 ÷ 490 ≈ 1020, within range.
                JZDataBuf(0) = Convert.ToInt64(((NumericUpDown20.Value * 10 * RXishu.SensorD(0) / (Math.Abs(RValue.SensorD(0) - 1) + 1))))
                If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                ' Offset = entry × 10 - reading + current offset. Convert.ToUInt16 throws for a
                ' negative entry or one too large for 16 bits, which ends the click. Example:
                ' entry 50.0, reading 490, offset 5 gives 500 - 490 + 5 = 15.
                JZDataBuf(0) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - Cint16(RValue.SensorD(0)) + Cint16(RXishu.SensorD(0)))
                ' Re-read through CUShort and Cint16 so the check is on the signed offset; only
                ' -200 to 200 passes.
                If Cint16(CUShort(JZDataBuf(0))) > 200 Or Cint16(CUShort(JZDataBuf(0))) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
        Catch ex As Exception
            Return
        End Try

        ' Offset 9 is the first sensor, matching RXishu.SensorD(0).
        ComCmd.WriteJZData = 9 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown20, "")

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            ' Same style rule as the first sensor, chosen by ConfigList(82).
            If (BigConfig_1000.ConfigList(82).ModValue = 9 Or BigConfig_1000.ConfigList(82).ModValue = 10) Then
                JZDataBuf(0) = Convert.ToInt64(((NumericUpDown11.Value * 10 * RXishu.SensorD(1) / (Math.Abs(RValue.SensorD(1) - 1) + 1))))
                If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(0) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - Cint16(RValue.SensorD(1)) + Cint16(RXishu.SensorD(1)))
                If Cint16(CUShort(JZDataBuf(0))) > 200 Or Cint16(CUShort(JZDataBuf(0))) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 10, matching RXishu.SensorD(1).
        ComCmd.WriteJZData = 10 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown11, "")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 0)
        Try
            ' For the third sensor the ratio style is chosen by ModValue 4 or 5 of ConfigList(83),
            ' not 9 or 10.
            If (BigConfig_1000.ConfigList(83).ModValue = 4 Or BigConfig_1000.ConfigList(83).ModValue = 5) Then
                JZDataBuf(0) = Convert.ToInt64(((NumericUpDown10.Value * 10 * RXishu.SensorD(2) / (Math.Abs(RValue.SensorD(2) - 1) + 1))))
                If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(0) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - Cint16(RValue.SensorD(2)) + Cint16(RXishu.SensorD(2)))
                If Cint16(CUShort(JZDataBuf(0))) > 200 Or Cint16(CUShort(JZDataBuf(0))) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
        Catch ex As Exception
            Return
        End Try
        ' Offset 11, matching RXishu.SensorD(2).
        ComCmd.WriteJZData = 11 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown10, "")
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(0 To 2)
        ' Each sensor gets 1000 when its ModValue selects the ratio style and 0 when it selects
        ' the offset style, using the same tests as the sensor buttons.
        If (BigConfig_1000.ConfigList(81).ModValue = 9 Or BigConfig_1000.ConfigList(81).ModValue = 10) Then
            JZDataBuf(0) = 1000
        Else
            JZDataBuf(0) = 0
        End If
        If (BigConfig_1000.ConfigList(82).ModValue = 9 Or BigConfig_1000.ConfigList(82).ModValue = 10) Then
            JZDataBuf(1) = 1000
        Else
            JZDataBuf(1) = 0
        End If
        If (BigConfig_1000.ConfigList(83).ModValue = 4 Or BigConfig_1000.ConfigList(83).ModValue = 5) Then
            JZDataBuf(2) = 1000
        Else
            JZDataBuf(2) = 0
        End If
        ' All three sensor values are written from offset 9.
        ComCmd.WriteJZData = 9 + Addr_Adjust_1084

        ErrorProvider1.Clear()
    End Sub


End Class
