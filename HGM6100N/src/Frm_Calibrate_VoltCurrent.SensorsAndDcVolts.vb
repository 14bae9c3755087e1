' Turns reference values typed by the operator into calibration words, puts them in JZDataBuf and
' queues a write by setting ComCmd.WriteJZData to an offset added to Addr_Adjust_1084. Each write
' handler first returns while WriteJZData is still above zero, so a click during a pending write
' is dropped. Sensor and DC-voltage words are worked out from the live readings in RValue and the
' current coefficients in RXishu. Out-of-band words are either replaced by UInt16.MaxValue with an
' ErrorProvider mark, or they stop the write. A set of shared fields keeps standard values between
' form instances, and LoadXSValue and SaveXSValue move them to and from the numeric boxes.
Imports System.Windows.Forms
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' 显示值数据结构
    ''' </summary>
    Structure ReadValue

        ''' <summary>
        ''' One array per measured quantity, indexed by channel; in this file SensorD is read at
        ''' indexes 0 to 2 and DCVolt at 0 and 1.
        ''' </summary>
        Dim MainVolt() As UInt16 '市电电压
        Dim GenVolt() As UInt16 '发电机电压
        Dim Current() As UInt16 '发电机电流
        Dim DCVolt() As UInt16 '直流电压
        Dim PFG() As UInt16 '有功功率
        Dim SensorR() As UInt16 '传感器采集电阻
        Dim SensorD() As UInt16  '传感器采集电流

    End Structure

    ''' <summary>
    ''' 系数数据结构
    ''' </summary>
    Structure ReadXishu
        ''' <summary>
        ''' Same layout as ReadValue, holding the coefficients currently in use rather than the
        ''' readings.
        ''' </summary>
        Dim MainVolt() As UInt16 '市电电压
        Dim GenVolt() As UInt16 '发电机电压
        Dim Current() As UInt16 '发电机电流
        Dim DCVolt() As UInt16 '直流电压
        Dim PFG() As UInt16 '有功功率
        Dim SensorR() As UInt16 '传感器采集电阻
        Dim SensorD() As UInt16  '传感器采集电流

    End Structure

    ''' <summary>
    ''' Shared, so the values outlive the form for the life of the process; the voltages are UInt16,
    ''' so a fraction typed into their boxes is lost on save.
    ''' </summary>
    Private Shared Mains_U1, Mains_U2, Mains_U3, Gen_U1, Gen_U2, Gen_U3 As UInt16
    Private Shared Load_I1, Load_I2, Load_I3 As Double
    Private Shared Voltage_B, Voltage_D As Double

    Private Sub Button27_Click(ByVal sender As System.Object, _
                  ByVal e As System.EventArgs) Handles Button27.Click
        ' A nonzero WriteJZData means a buffer is still queued; overwriting JZDataBuf now would
        ' change it under the pending write.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Three words, one per sensor channel, in the order config 81/box 20, config 82/box 11,
        ' config 83/box 10.
        ReDim JZDataBuf(2)
        ErrorProvider1.SetError(NumericUpDown20, "")
        ErrorProvider1.SetError(NumericUpDown11, "")
        ErrorProvider1.SetError(NumericUpDown10, "")
        ' Ratio mode: word = entered × 10 × coefficient ÷ reading. The divisor |reading − 1| + 1
        ' equals the reading for readings of 1 or more and is never zero. Example: 20 entered,
        ' coefficient 1000, reading 190 gives 200000 / 190 = 1052.6, rounded to 1053, which is in
        ' band.
        If BigConfig_1000.ConfigList(81).ModValue = 9 Or BigConfig_1000.ConfigList(81).ModValue = 10 Then '0 ~10v 或 1-5V
            JZDataBuf(0) = Convert.ToInt64(Decimal.Divide(NumericUpDown20.Value * 10 * RXishu.SensorD(0), System.Math.Abs(RValue.SensorD(0) - 1) + 1))

            ' A rejected channel stays in the buffer as UInt16.MaxValue instead of stopping the
            ' write, so the other channels are still sent.
            If JZDataBuf(0) < 600 Or JZDataBuf(0) > 1300 Then  '误差太大 不准写
                JZDataBuf(0) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown20, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown20, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        Else
            ' Offset mode: word = entered × 10 − reading + coefficient. Example: 300 entered,
            ' reading 2990, coefficient 5 gives 3000 − 2990 + 5 = 15, inside the ±200 limit
            ' checked below.
            JZDataBuf(0) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - Cint16(RValue.SensorD(0)) + Cint16(RXishu.SensorD(0)))

            If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then '误差太大不准写
                JZDataBuf(0) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown20, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown20, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        End If
        If BigConfig_1000.ConfigList(82).ModValue = 9 Or BigConfig_1000.ConfigList(82).ModValue = 10 Then '0 ~10v 或 1-5V
            JZDataBuf(1) = Convert.ToInt64(Decimal.Divide(NumericUpDown11.Value * 10 * RXishu.SensorD(1), System.Math.Abs(RValue.SensorD(1) - 1) + 1))
            If JZDataBuf(1) < 600 Or JZDataBuf(1) > 1300 Then  '误差太大 不准写
                JZDataBuf(1) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown11, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        Else
            JZDataBuf(1) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - Cint16(RValue.SensorD(1)) + Cint16(RXishu.SensorD(1)))
            If Cint16(JZDataBuf(1)) > 200 Or Cint16(JZDataBuf(1)) < -200 Then '误差太大不准写
                JZDataBuf(1) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown11, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        End If
        ' Config 83 selects the ratio branch with mode values 4 and 5 rather than 9 and 10;
        ' SetLevelInitValue follows the same split.
        If BigConfig_1000.ConfigList(83).ModValue = 4 Or BigConfig_1000.ConfigList(83).ModValue = 5 Then '0 ~10v 或 1-5V
            JZDataBuf(2) = Convert.ToInt64(Decimal.Divide(NumericUpDown10.Value * 10 * RXishu.SensorD(2), System.Math.Abs(RValue.SensorD(2) - 1) + 1))
            If JZDataBuf(2) < 600 Or JZDataBuf(2) > 1300 Then  '误差太大 不准写
                JZDataBuf(2) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown10, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        Else
            JZDataBuf(2) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - Cint16(RValue.SensorD(2)) + Cint16(RXishu.SensorD(2)))
            If Cint16(JZDataBuf(2)) > 200 Or Cint16(JZDataBuf(2)) < -200 Then '误差太大不准写
                JZDataBuf(2) = UInt16.MaxValue
                ErrorProvider1.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown10, Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
            End If
        End If
        ' Queues the three-word buffer at offset 9; the guard above then blocks further writes
        ' until WriteJZData drops back to zero.
        ComCmd.WriteJZData = 9 + Mod_Enum_6100N.Addr_Adjust_1084
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles Button15.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            ' Same ratio formula as the sensors, with a narrower 700–1300 band; any conversion
            ' error is caught and leaves nothing queued.
            JZDataBuf(0) = Convert.ToInt64(Decimal.Divide(NumericUpDown15.Value * 10 * RXishu.DCVolt(0), System.Math.Abs(RValue.DCVolt(0) - 1) + 1))
            ' Unlike Button24, a rejected value shows a message and writes nothing, rather than
            ' sending a MaxValue marker.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then  '误差太大 不准写
                MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_6100N.Info(ParaSet_6100N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' The first DC-voltage word goes to offset 12; Button19 sends the second to offset 13.
        ComCmd.WriteJZData = 12 + Mod_Enum_6100N.Addr_Adjust_1084
        Me.ErrorProvider1.SetError(NumericUpDown15, "")

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles Button19.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToInt64(Decimal.Divide(NumericUpDown19.Value * 10 * RXishu.DCVolt(1), System.Math.Abs(RValue.DCVolt(1) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then  '误差太大 不准写
                MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_6100N.Info(ParaSet_6100N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 13 + Mod_Enum_6100N.Addr_Adjust_1084
        Me.ErrorProvider1.SetError(NumericUpDown19, "")
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, _
                  ByVal e As System.EventArgs) Handles Button32.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)
        ' Fixed 1000 for both DC words, sent with no range check, at the same offset 12 that
        ' Button24 uses for its two-word buffer.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ComCmd.WriteJZData = 12 + Mod_Enum_6100N.Addr_Adjust_1084
        Me.ErrorProvider1.Clear()
    End Sub


    Private Sub Button24_Click(ByVal sender As System.Object, _
                   ByVal e As System.EventArgs) Handles Button24.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(1)
            ' Both DC channels are computed before checking, so either failing conversion drops
            ' the whole write through the catch.
            JZDataBuf(0) = Convert.ToInt64(Decimal.Divide(NumericUpDown15.Value * 10 * RXishu.DCVolt(0), System.Math.Abs(RValue.DCVolt(0) - 1) + 1))
            JZDataBuf(1) = Convert.ToInt64(Decimal.Divide(NumericUpDown19.Value * 10 * RXishu.DCVolt(1), System.Math.Abs(RValue.DCVolt(1) - 1) + 1))
            Dim NUD(1) As Windows.Forms.NumericUpDown
            NUD(0) = NumericUpDown15
            NUD(1) = NumericUpDown19
            Me.ErrorProvider1.Clear()
            ' Each out-of-band word is marked with UInt16.MaxValue and flagged on its own box,
            ' while the in-band word still goes out.
            For i As Byte = 0 To JZDataBuf.Length - 1
                If JZDataBuf(i) < 700 Or JZDataBuf(i) > 1300 Then  '误差太大 不准写
                    JZDataBuf(i) = UInt16.MaxValue
                    ErrorProvider1.SetIconAlignment(NUD(i), ErrorIconAlignment.MiddleLeft)
                    ErrorProvider1.SetError(NUD(i), Common_6100N.Info(ParaSet_6100N.info_Text.误差太大_不能写入))
                End If
            Next

            ' Queued even when one or both words were flagged; an exception skips this line, so
            ' nothing is queued and no error is shown.
            ComCmd.WriteJZData = 12 + Mod_Enum_6100N.Addr_Adjust_1084
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) Handles Button16.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Set before the Try, so it stays True even if queuing the write fails.
        ReadContrName = True
        Try
            ReDim JZDataBuf(0)
            ' Index 0 sends 11; any other index, including −1 when nothing is selected, sends 10.
            If Me.ComboBox5.SelectedIndex = 0 Then
                JZDataBuf(0) = 11
            Else
                JZDataBuf(0) = 10
            End If

            ComCmd.WriteJZData = 15 + Mod_Enum_6100N.Addr_Adjust_1084
        Catch ex As Exception

        End Try
    End Sub

#Region "默认值"
    Private Sub SetTempInitValue()
        ' Mode 9 starts the box at 20, mode 10 at 5, and every other mode at 300, matching the
        ' branches Button27 picks for config 81.
        If BigConfig_1000.ConfigList(81).ModValue = 9 Then '0 ~10v 或 1-5V
            NumericUpDown20.Value = 20
        ElseIf BigConfig_1000.ConfigList(81).ModValue = 10 Then
            NumericUpDown20.Value = 5
        Else

            NumericUpDown20.Value = 300
        End If

    End Sub

    Private Sub SetOilInitValue()
        If BigConfig_1000.ConfigList(82).ModValue = 9 Then '0 ~10v 或 1-5V
            NumericUpDown11.Value = 20
        ElseIf BigConfig_1000.ConfigList(82).ModValue = 10 Then
            NumericUpDown11.Value = 5
        Else

            NumericUpDown11.Value = 300
        End If
    End Sub

    Private Sub SetLevelInitValue()
        If BigConfig_1000.ConfigList(83).ModValue = 4 Then '0 ~10v 或 1-5V
            NumericUpDown10.Value = 20
        ElseIf BigConfig_1000.ConfigList(83).ModValue = 5 Then
            NumericUpDown10.Value = 5
        Else

            NumericUpDown10.Value = 300
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Red when the shown value differs from the standard by more than Range, purple otherwise; for
    ''' example Range 5, standard 220 and shown 226 gives red.
    ''' </summary>
    Private Sub DisplayText(ByRef txt As Windows.Forms.Label, ByVal Range As Double, ByVal BZvalue As Double, ByVal XSvalue As Double)
        If Math.Abs(XSvalue - BZvalue) > Range Then
            txt.ForeColor = System.Drawing.Color.Red
        Else
            txt.ForeColor = System.Drawing.Color.Purple
        End If
    End Sub

#Region "读出或写入系数"
    Private Sub LoadXSValue()
        ' NumericUpDown.Value throws ArgumentOutOfRangeException if a stored value is outside that
        ' box's Minimum..Maximum.
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3

        NumericUpDown6.Value = Gen_U1
        NumericUpDown5.Value = Gen_U2
        NumericUpDown4.Value = Gen_U3

        NumericUpDown9.Value = Load_I1
        NumericUpDown8.Value = Load_I2
        NumericUpDown7.Value = Load_I3

        NumericUpDown15.Value = Voltage_B
        NumericUpDown19.Value = Voltage_D

    End Sub

    Private Sub SaveXSValue()
        ' Decimal values assigned to the UInt16 fields are rounded to whole numbers; the current
        ' and DC-voltage fields are Double and keep fractions.
        Mains_U1 = NumericUpDown1.Value
        Mains_U2 = NumericUpDown2.Value
        Mains_U3 = NumericUpDown3.Value

        Gen_U1 = NumericUpDown6.Value
        Gen_U2 = NumericUpDown5.Value
        Gen_U3 = NumericUpDown4.Value

        Load_I1 = NumericUpDown9.Value
        Load_I2 = NumericUpDown8.Value
        Load_I3 = NumericUpDown7.Value

        Voltage_B = NumericUpDown15.Value
        Voltage_D = NumericUpDown19.Value

    End Sub

    Private Sub InitXSValue()
        ' Defaults for the standard values: 220 for each voltage phase, 500 for each current and
        ' 27.6 for both DC voltages.
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220

        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220

        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500

        Voltage_B = 27.6
        Voltage_D = 27.6

    End Sub
#End Region


    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ' Defaults go into the shared fields first, so they already hold them before LoadXSValue
        ' copies them into the boxes.
        InitXSValue()
        LoadXSValue()
    End Sub
End Class
