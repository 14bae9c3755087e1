' Plots up to three rows of a two-dimensional data array as curves on a TeeChart control, with
' each row chosen by checking an entry in a list view. The chosen row indexes live in three saved
' settings, Series0 to Series2, one per chart series, where -1 marks an empty slot. Load repairs
' those settings and draws the saved curves. ItemChecked then fills or frees slots as the user
' checks or unchecks entries. Both paths call LoadCurve to fill a series and SetTChart_MaxMin to
' fit the axes.
Imports TeeChart
Imports NorleNix.Common
Public Class Frm_DataCurve
    '文件存储地址
    Private FileName As String
    ''' <summary>
    ''' Stays False while Load checks list items in code, so ItemChecked ignores those events.
    ''' </summary>
    Private FrmLoad As Boolean = False
    ''' <summary>
    ''' Whole-number bounds of the left axis; values read from the series are rounded when stored
    ''' here.
    ''' </summary>
    Private MinY, MaxY As Integer
    ''' <summary>
    ''' Indexed (item, sample); the item index matches the list view row and the saved slot values.
    ''' </summary>
    Private DisplayData(,) As Double
    Private Sub Frm_ReadLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller must place the Double(,) array in Tag before the form loads.
        DisplayData = Me.Tag
        '加键值列表
        Add_Item(ListView1)
        If (Language = _Language.Chinese) Then
            Me.Text = "曲线分析"
        ElseIf (Language = _Language.TradChin) Then
            Me.Text = "曲綫分析"
        Else
            Me.Text = "Curve Analysis"
        End If

        ' A saved index at or past the item count falls back to the slot's default row; -1 is left
        ' alone.
        If (My.Settings.Series0 >= ParaSet_HVR620.Display_Item_C.Length) Then My.Settings.Series0 = 0
        If (My.Settings.Series1 >= ParaSet_HVR620.Display_Item_C.Length) Then My.Settings.Series1 = 1
        If (My.Settings.Series2 >= ParaSet_HVR620.Display_Item_C.Length) Then My.Settings.Series2 = 2
        ' Duplicates are resolved in slot order: Series0 beats Series1 and Series2, and Series1
        ' beats Series2. For example, 5,5,5 becomes 5,-1,-1.
        If (My.Settings.Series0 = My.Settings.Series1) Then
            My.Settings.Series1 = -1
            My.Settings.Save()
        End If
        If (My.Settings.Series0 = My.Settings.Series2) Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If

        If (My.Settings.Series1 = My.Settings.Series2) Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If
        If (My.Settings.Series0 <> -1) Then
            ' Checking here raises ItemChecked, which returns at once because FrmLoad is still
            ' False.
            ListView1.Items.Item(My.Settings.Series0).Checked = True
            LoadCurve(AxTChart1.Series(0), My.Settings.Series0)
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(0).Title = ListView1.Items(My.Settings.Series0).Text
        Else
            AxTChart1.Series(0).Active = False
            AxTChart1.Series(0).Clear()
        End If
        If (My.Settings.Series1 <> -1) Then
            ListView1.Items.Item(My.Settings.Series1).Checked = True
            LoadCurve(AxTChart1.Series(1), My.Settings.Series1)
            AxTChart1.Series(1).Active = True
            AxTChart1.Series(1).Title = ListView1.Items(My.Settings.Series1).Text
        Else
            AxTChart1.Series(1).Active = False
            AxTChart1.Series(1).Clear()
        End If
        If (My.Settings.Series2 <> -1) Then
            ListView1.Items.Item(My.Settings.Series2).Checked = True
            LoadCurve(AxTChart1.Series(2), My.Settings.Series2)
            AxTChart1.Series(2).Active = True
            AxTChart1.Series(2).Title = ListView1.Items(My.Settings.Series2).Text
        Else
            AxTChart1.Series(2).Active = False
            AxTChart1.Series(2).Clear()
        End If

        ' Run once after all slots are filled, because LoadCurve skips the range while FrmLoad is
        ' False.
        Call SetTChart_MaxMin()
        ' With no curve chosen, Series0 is switched on but left empty, so an empty grid still
        ' shows on fixed axes.
        If (My.Settings.Series0 = (-1) And My.Settings.Series1 = (-1) And My.Settings.Series2 = (-1)) Then
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(0).Clear()
            AxTChart1.Axis.Left.SetMinMax(0, 3000)
            AxTChart1.Axis.Bottom.SetMinMax(0, 100)
            AxTChart1.Legend.Visible = False
        End If
        FrmLoad = True
    End Sub

    Private Sub ListView1_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        If (FrmLoad = False) Then
            Exit Sub
        End If
        ListView1.SelectedItems.Clear()
        e.Item.Selected = True
        e.Item.Focused = True
        ' A count of 4 means a fourth item was just checked. Unchecking it raises this event again
        ' with Checked False, and that pass finds no slot holding the index.
        If (ListView1.CheckedItems.Count >= 4) Then
            e.Item.Checked = False
            If (Language = _Language.Chinese) Then
                MsgBox("最多选择3项", MsgBoxStyle.Information, "提示")
            ElseIf (Language = _Language.TradChin) Then
                MsgBox("最多選擇3項", MsgBoxStyle.Information, "提示")
            Else
                MsgBox("Choose no more than 3 options", MsgBoxStyle.Information, "Information")
            End If
            Exit Sub
        End If

        If (e.Item.Checked = True) Then
            ' The newly checked row takes the first free slot, in order 0, 1, 2.
            If (My.Settings.Series0 = -1) Then
                My.Settings.Series0 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(0), e.Item.Index)
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = e.Item.Text
            ElseIf (My.Settings.Series1 = -1) Then
                My.Settings.Series1 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(1), e.Item.Index)
                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = e.Item.Text
            ElseIf (My.Settings.Series2 = -1) Then
                My.Settings.Series2 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(2), e.Item.Index)
                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = e.Item.Text
            End If
        Else
            ' Each slot is tested separately. The range is then recomputed from the slots still
            ' set, since SetTChart_MaxMin reads only those.
            If (My.Settings.Series0 = e.Item.Index) Then
                My.Settings.Series0 = -1
                My.Settings.Save()
                AxTChart1.Series(0).Active = False
                SetTChart_MaxMin()
            End If
            If (My.Settings.Series1 = e.Item.Index) Then
                My.Settings.Series1 = -1
                My.Settings.Save()
                AxTChart1.Series(1).Active = False
                SetTChart_MaxMin()

            End If
            If (My.Settings.Series2 = e.Item.Index) Then
                My.Settings.Series2 = -1
                My.Settings.Save()
                AxTChart1.Series(2).Active = False
                SetTChart_MaxMin()

            End If
            ' Unchecking the last curve restores the same empty chart that Load shows.
            If (My.Settings.Series0 = (-1) And My.Settings.Series1 = (-1) And My.Settings.Series2 = (-1)) Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, 100)
                AxTChart1.Legend.Visible = False
            End If
        End If
    End Sub
    Private Sub LoadCurve(ByRef Series As ISeries, ByVal index As Integer)
        setSeriesPoint(Series, index)
        ' One point per column, with X set to the column index 0, 1, 2 and so on.
        Dim tmpX(DisplayData.GetLength(1) - 1) As Int16
        Dim tmpY(DisplayData.GetLength(1) - 1) As Double
        Series.Clear()
        For i = 0 To DisplayData.GetLength(1) - 1
            tmpX(i) = i
            tmpY(i) = DisplayData(index, i)
        Next
        Series.AddArray(tmpX.Length, tmpY, tmpX)
        ' While Load fills the slots, the range waits until every chosen series holds its points.
        If FrmLoad Then Call SetTChart_MaxMin()
        AxTChart1.Legend.Visible = True
    End Sub

    ''' <summary>
    ''' Scans every column of each active slot's series, so each active series must already hold one
    ''' point per column, as LoadCurve provides.
    ''' </summary>
    Private Sub SetTChart_MaxMin()
        If (DisplayData Is Nothing) Then
            Exit Sub
        End If
        If (DisplayData.Length = 0) Then
            Exit Sub
        End If
        ' Starting both bounds at 0 keeps 0 inside the range even when all values share one sign.
        MinY = 0
        MaxY = 0
        For i = 0 To DisplayData.GetLength(1) - 1
            If (My.Settings.Series0 <> -1) Then
                If (AxTChart1.Series(0).PointValue(i) < MinY) Then MinY = AxTChart1.Series(0).PointValue(i)
                If (AxTChart1.Series(0).PointValue(i) > MaxY) Then MaxY = AxTChart1.Series(0).PointValue(i)
            End If
            If (My.Settings.Series1 <> -1) Then
                If (AxTChart1.Series(1).PointValue(i) < MinY) Then MinY = AxTChart1.Series(1).PointValue(i)
                If (AxTChart1.Series(1).PointValue(i) > MaxY) Then MaxY = AxTChart1.Series(1).PointValue(i)
            End If
            If (My.Settings.Series2 <> -1) Then
                If (AxTChart1.Series(2).PointValue(i) < MinY) Then MinY = AxTChart1.Series(2).PointValue(i)
                If (AxTChart1.Series(2).PointValue(i) > MaxY) Then MaxY = AxTChart1.Series(2).PointValue(i)
            End If
        Next
        ' Example: values from 40 to 250 give Min 0, which becomes -20, and Max 250, which is
        ' raised to 300, so the axis spans -22 to 330. Values from -50 to 1200 give -55 to 1320.
        If (MinY = 0) Then MinY = -20
        If (MaxY < 300) Then MaxY = 300
        AxTChart1.Axis.Left.SetMinMax(MinY * 1.1, MaxY * 1.1)
        ' The bottom axis always shows only X from -1 to 20, whatever the number of samples.
        AxTChart1.Axis.Bottom.SetMinMax(-1, 20)
    End Sub

    Private Sub setSeriesPoint(ByRef tcs As ISeries, ByVal index As Integer)
        Dim tempStr As String
        ' Sets the decimal places of a series' value labels from its row index: two places for row
        ' 3, none for rows 4, 15 and 18 and any other index above 17, and one place for the rest.
        Select Case index
            Case 0, 1, 2, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 16, 17
                tempStr = "0.0"
            Case 3
                tempStr = "0.00"
            Case Else ' 4,15,18 
                tempStr = "0"
        End Select
        tcs.ValueFormat = tempStr
    End Sub

End Class
