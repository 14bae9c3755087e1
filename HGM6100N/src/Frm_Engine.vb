' Edits engine and cranking settings kept in two shared config tables, BigConfig_1000 and
' BigConfig_2000, each addressed by a fixed index into ConfigList, with the value held in
' IndataValue. On load the form fills its two combo boxes, sets captions for the current language,
' then ReadValue copies the table values into the controls. Each time the form is re-enabled, the
' global ReadValueFlag chooses between re-reading the tables and writing the controls back.
' ValuesRead links the two directions: WriteValue does nothing unless the most recent ReadValue
' finished, so a half-filled form cannot overwrite the tables.
Imports System
Imports NorleNix
Public Class Frm_Engine
    ''' <summary>
    ''' Set False at the start of every ReadValue and True only after its last assignment, so any
    ''' exception during a read leaves it False until a later read succeeds.
    ''' </summary>
    Private ValuesRead As Boolean = False
    ''' <summary>
    ''' EnabledChanged fires on both disabling and enabling; only the switch back to enabled does
    ''' any work.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the current control values, so edits made since the last re-enable are
        ' kept. Nothing is stored if the last read stopped early.
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must exist before ReadValue assigns SelectedIndex, because an index beyond
    ''' the item count throws and would send ReadValue to its Catch with ValuesRead still False.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddComboItem(ComboBox1, EngineType_C, EngineType_TW, EngineType_E)
        AddComboItem(ComboBox2, ChargerSelect_C, ChargerSelect_TW, ChargerSelect_E)
        Me.Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Dim Value_uint16 As UInt16
        ValuesRead = False
        Try
            ' A stored value outside a combo's item range throws here, so the controls below keep
            ' their previous contents and the read counts as failed.
            ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(50).IndataValue

            ' The editors are not paired with indices in numeric order (EditConfig_3 holds index
            ' 20, EditConfig_1 holds 25); WriteValue must keep exactly these pairings or values
            ' end up in the wrong slots.
            EditConfig_1.CValue = BigConfig_1000.ConfigList(25).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(26).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(20).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(32).IndataValue
            EditConfig_5.CValue = BigConfig_1000.ConfigList(39).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(40).IndataValue
            EditConfig_7.CValue = BigConfig_1000.ConfigList(41).IndataValue

            ' A stored value outside the control's Minimum to Maximum range throws and ends the
            ' read here.
            NumericUpDown1.Value = BigConfig_1000.ConfigList(8).IndataValue
            ' Index 74 packs the three check boxes into one of seven codes, one for each
            ' combination with at least one box checked; for example 3 means boxes 1 and 3 are
            ' checked and box 2 is clear. A value outside 0 to 6 leaves the boxes as they were.
            Select Case BigConfig_1000.ConfigList(74).IndataValue
                Case 0
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False

                Case 1
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False

                Case 2
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False

                Case 3
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True

                Case 4
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True

                Case 5
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True

                Case 6
                    CheckBox1.Checked = False
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True

            End Select

            EditConfig_8.CValue = BigConfig_1000.ConfigList(75).IndataValue
            EditConfig_9.CValue = BigConfig_1000.ConfigList(76).IndataValue
            EditConfig_10.CValue = BigConfig_1000.ConfigList(77).IndataValue
            EditConfig_11.CValue = BigConfig_1000.ConfigList(78).IndataValue

            EditConfig_12.CValue = BigConfig_2000.ConfigList(53).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(54).IndataValue
            ' Placed last so that only a read that got through every assignment enables writing.
            ValuesRead = True
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    Private Sub WriteValue()

        Dim tempValue As Byte

        ' Guards against storing control contents that were never filled from the tables.
        If ValuesRead = False Then Exit Sub
        Try
            BigConfig_2000.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_2000.ConfigList(50).IndataValue = ComboBox2.SelectedIndex

            BigConfig_1000.ConfigList(20).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(25).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(26).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(32).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(39).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(40).IndataValue = EditConfig_6.CValue
            BigConfig_1000.ConfigList(41).IndataValue = EditConfig_7.CValue


            BigConfig_1000.ConfigList(8).IndataValue = NumericUpDown1.Value

            ' Inverse of the Select in ReadValue, using the same seven codes. Each branch also
            ' sets BigConfig_2000 index 2, which works out to 1 exactly when CheckBox2 is clear
            ' (codes 0, 3 and 6) and 0 otherwise; ReadValue never reads that index back, so it is
            ' only derived here.
            If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False Then
                tempValue = 0
                BigConfig_2000.ConfigList(2).IndataValue = 1
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = True And CheckBox3.Checked = False Then
                tempValue = 1
                BigConfig_2000.ConfigList(2).IndataValue = 0
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False Then
                tempValue = 2
                BigConfig_2000.ConfigList(2).IndataValue = 0
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = True Then
                tempValue = 3
                BigConfig_2000.ConfigList(2).IndataValue = 1
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = True And CheckBox3.Checked = True Then
                tempValue = 4
                BigConfig_2000.ConfigList(2).IndataValue = 0
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True Then
                tempValue = 5
                BigConfig_2000.ConfigList(2).IndataValue = 0
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = True Then
                tempValue = 6
                BigConfig_2000.ConfigList(2).IndataValue = 1
            End If
            ' If no branch matched, which requires all three boxes to be clear, tempValue keeps
            ' its Byte default of 0 and BigConfig_2000 index 2 is left unchanged.
            BigConfig_1000.ConfigList(74).IndataValue = tempValue
            BigConfig_1000.ConfigList(75).IndataValue = EditConfig_8.CValue
            BigConfig_1000.ConfigList(76).IndataValue = EditConfig_9.CValue
            BigConfig_1000.ConfigList(77).IndataValue = EditConfig_10.CValue
            BigConfig_1000.ConfigList(78).IndataValue = EditConfig_11.CValue

            BigConfig_2000.ConfigList(53).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(54).IndataValue = EditConfig_13.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Click is raised after the box has already toggled, so if this click cleared the only checked
    ''' box it is checked again. This keeps at least one of the three boxes checked, and so the
    ''' state always matches one of the seven codes.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox2.Checked = False And CheckBox3.Checked = False Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as CheckBox1_Click: the last checked box cannot be cleared.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox1.Checked = False And CheckBox3.Checked = False Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule again for the third box.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            CheckBox3.Checked = True
        End If
    End Sub

#Region "语言选择"

    ''' <summary>
    ''' Sets captions for Simplified Chinese, Traditional Chinese, or, for any other language value,
    ''' English. Each EditConfig caption must describe the same table slot that ReadValue and
    ''' WriteValue pair with that editor.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            GroupBox1.Text = "发动机选项"

            Label1.Text = "发动机类型"
            Label2.Text = "充电机电压采样选择"

            EditConfig_3.CName = "发动机齿数"
            EditConfig_1.CName = "欠速停机阈值"
            EditConfig_2.CName = "超速停机阈值"
            EditConfig_4.CName = "速度信号丢失延时"
            EditConfig_5.CName = "充电失败电压差"
            EditConfig_6.CName = "电池过压警告阈值"
            EditConfig_7.CName = "电池欠压警告阈值"

            GroupBox2.Text = "起动"

            Label11.Text = "起动次数"
            Label24.Text = "(1-10)次"

            GroupBox3.Text = "起动成功条件内容"

            EditConfig_8.CName = "转速"
            EditConfig_9.CName = "频率"
            EditConfig_10.CName = "油压"
            EditConfig_11.CName = "起动成功时油压延时"
            EditConfig_12.CName = "发动机怠速转速"
            EditConfig_13.CName = "ECU调速步长"

        ElseIf Common.Language = Common._Language.TradChines Then
            GroupBox1.Text = "發動機選項"

            Label1.Text = "發動機類型"
            Label2.Text = "充電機電壓采樣選擇"

            EditConfig_3.CName = "發動機齒數"
            EditConfig_1.CName = "欠速停機閾值"
            EditConfig_2.CName = "超速停機閾值"
            EditConfig_4.CName = "速度信號丟失延時"
            EditConfig_5.CName = "充電失敗電壓差"
            EditConfig_6.CName = "電池過壓警告閾值"
            EditConfig_7.CName = "電池欠壓警告閾值"

            GroupBox2.Text = "起動"

            Label11.Text = "起動次數"
            Label24.Text = "(1-10)次"

            GroupBox3.Text = "起動成功條件內容"

            EditConfig_8.CName = "轉速"
            EditConfig_9.CName = "頻率"
            EditConfig_10.CName = "油壓"
            EditConfig_11.CName = "起動成功時油壓延時"
            EditConfig_12.CName = "發動機怠速轉速"
            EditConfig_13.CName = "ECU調速步長"
        Else
            ' English fallback branch; its captions correspond one to one with the Chinese
            ' branches above.
            GroupBox1.Text = "Engine Options"

            Label1.Text = "Engine Type"
            Label2.Text = "D+ Sample Selection"

            EditConfig_3.CName = "Flywheel Teeth"
            EditConfig_1.CName = "Under Speed Shutdown"
            EditConfig_2.CName = "Over Speed Shutdown"
            EditConfig_4.CName = "Loss of Speed Signal"
            EditConfig_5.CName = "Charge Alternator fail"
            EditConfig_6.CName = "Battery Over Voltage"
            EditConfig_7.CName = "Battery Under Voltage"

            GroupBox2.Text = "Cranking"

            Label11.Text = "Start Attempts"
            Label24.Text = "(1-10)"

            GroupBox3.Text = "Crank Disconnect"

            EditConfig_8.CName = "Engine Speed"
            EditConfig_9.CName = "Frequency"
            EditConfig_10.CName = "Oil Pressure"
            EditConfig_11.CName = "Disconnect OP Time"
            EditConfig_12.CName = "Idle Speed"
            EditConfig_13.CName = "ECU Inc./Dec. steps"

        End If
    End Sub
#End Region

End Class
