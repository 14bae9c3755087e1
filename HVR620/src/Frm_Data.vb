Imports NorleNix.Common

''' <summary>
''' The detail of one event record (Data Analysis, "Data"): its samples (Tag = MoreEventRecord(), one
''' row each) with the readings the curves can show; Curves opens Frm_DataCurve with those readings
''' (Tag = Double(,), a row per enum_PointData item, a column per sample).
''' </summary>
Public Class Frm_Data
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents Button1 As New Button

    Public Sub New()
        Me.Size = New Size(900, 500)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.DataGridView1.Dock = DockStyle.Fill
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.Button1.Dock = DockStyle.Bottom
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
    End Sub

    Private Sub Frm_Data_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Rec As _EventRecord = EventRecord(selectID)
        If Language = _Language.Chinese Then
            Me.Text = "详细数据 " & Rec.EventDate & " " & Rec.EventTime
            Button1.Text = "曲线分析"
        ElseIf Language = _Language.TradChin Then
            Me.Text = "詳細數據 " & Rec.EventDate & " " & Rec.EventTime
            Button1.Text = "曲綫分析"
        Else
            Me.Text = "Data " & Rec.EventDate & " " & Rec.EventTime
            Button1.Text = "Curve Analysis"
        End If
        Dim Data(,) As Double = Me.Values()
        DataGridView1.Columns.Add("No", "No.")
        For i As Integer = 0 To Data.GetLength(0) - 1
            DataGridView1.Columns.Add("C" & i, NorleNix.SharedFun.GetLanString(i, ParaSet_HVR620.Display_Item_C, ParaSet_HVR620.Display_Item_TW, ParaSet_HVR620.Display_Item_E))
        Next
        Dim Records() As _MoreEventRecord = Me.Tag
        For k As Integer = 0 To Records.Length - 1
            Dim Row As New List(Of Object) From {k + 1}
            For i As Integer = 0 To Data.GetLength(0) - 1
                Row.Add(Me.Field(Records(k), i))
            Next
            DataGridView1.Rows.Add(Row.ToArray())
        Next
    End Sub

    ''' <summary>The reading of enum_PointData item i in a sample: the field of the same name.</summary>
    Private Function Field(ByVal Rec As _MoreEventRecord, ByVal i As Integer) As String
        Return GetType(_MoreEventRecord).GetField([Enum].GetName(GetType(enum_PointData), i)).GetValue(Rec)
    End Function

    ''' <summary>The readings of the samples, a row per enum_PointData item, a column per sample.</summary>
    Private Function Values() As Double(,)
        Dim Records() As _MoreEventRecord = Me.Tag
        Dim Data(enum_PointData.总数 - 1, Records.Length - 1) As Double
        For i As Integer = 0 To enum_PointData.总数 - 1
            For k As Integer = 0 To Records.Length - 1
                Data(i, k) = Val(Me.Field(Records(k), i))
            Next
        Next
        Return Data
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Curve As New Frm_DataCurve
        Curve.Tag = Me.Values()
        Curve.ShowDialog()
        Curve.Close()
    End Sub
End Class
