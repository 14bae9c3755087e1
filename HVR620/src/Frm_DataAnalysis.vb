' Shows a device's event log in a grid, asks for log reads and clears by setting flags on ComCmd,
' and receives the results through shared events. ReadLog fills the grid from
' Define_HVR620.EventRecord, and a click on a row's read cell asks for that row's detail, which
' ReadLog_Small then shows in a dialog. The event handlers are attached on load and detached on
' close. The panel stays disabled while ComData_Err is set, and the grid can be exported to CSV.
Imports System.IO
Imports NorleNix.Common
Public Class Frm_DataAnalysis
  Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    ' A blank number cell in the first row means no log has been loaded yet.
    If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then Exit Sub
    ' Column 4 is the per-row read cell, and a RowIndex of -1 is the header row.
    If (e.RowIndex > -1) And (e.ColumnIndex = 4) Then
      ' A detail read that is still pending blocks a second request.
      If ComCmd.ReadMoreEventLog_Small = True Then Exit Sub

      ' Grid row i was filled from EventRecord(i) by ReadLog, so the row index selects the
      ' matching record's detail address.
      Define_HVR620.MoreEventRecord_SmallAddr = Define_HVR620.EventRecord(e.RowIndex).MoreEvent_SmallAddr

      ComCmd.ReadMoreEventLog_Small = True
      ProgressBar.Visible = True
      ProgressBar.Value = 10

      Define_HVR620.selectID = e.RowIndex

    End If
  End Sub

  Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Detaching here stops the shared events from calling into a closed form, because each load
    ' attaches them again.
    RemoveHandler Common_HVR620.ReadMoreOverEvent_Big, AddressOf ReadLog
    RemoveHandler WorkMain_HVR620.ReadMoreOverEvent_Small, AddressOf ReadLog_Small
    RemoveHandler Common_HVR620.Clear_MoreEvent, AddressOf ClearDatagridView
  End Sub

  Private Sub Frm_DataAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    Me.DataGridView1.AutoGenerateColumns = False
    ' Without the new-row line, RowCount in ReadLog counts only records and the export reads no empty row.
    Me.DataGridView1.AllowUserToAddRows = False
    Me.DataGridView1.Rows.Clear()
    Me.DataGridView1.Refresh()

    AddHandler Common_HVR620.ReadMoreOverEvent_Big, AddressOf ReadLog
    AddHandler WorkMain_HVR620.ReadMoreOverEvent_Small, AddressOf ReadLog_Small
    AddHandler Common_HVR620.Clear_MoreEvent, AddressOf ClearDatagridView

    Linguister()
    Timer1.Enabled = True
    ' Sets the starting state here, and Timer1 repeats the check on every tick.
    If ComData_Err = True Then
      Me.Panel1.Enabled = False
    Else
      Me.Panel1.Enabled = True
    End If
  End Sub

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    If ComData_Err = True Then
      Me.Panel1.Enabled = False
    Else
      Me.Panel1.Enabled = True
    End If
  End Sub

  Private Sub Linguister()
    If Language = _Language.中体 Then
      GroupBox18.Text = " 数据分析"
      With DataGridView1
        .Columns(0).HeaderText = "序号"
        .Columns(1).HeaderText = "事件类型"
        .Columns(2).HeaderText = "事件项目"
        .Columns(3).HeaderText = "运行时长"
        .Columns(4).HeaderText = "详细数据"
        ' Column 4 cells are never given a value, so this NullValue is the caption each row shows.
        .Columns(4).DefaultCellStyle.NullValue = "读取"
      End With
      Button1.Text = "读记录"
      Button3.Text = "清除记录"
      Button2.Text = "导出记录(CSV)"
    ElseIf Language = _Language.繁体 Then
      GroupBox18.Text = " 數據分析"
      With DataGridView1
        .Columns(0).HeaderText = "序號"
        .Columns(1).HeaderText = "事件類型"
        .Columns(2).HeaderText = "事件項目"
        .Columns(3).HeaderText = "运行时长"
        .Columns(4).HeaderText = "詳細數據"
        .Columns(4).DefaultCellStyle.NullValue = "讀取"
      End With
      Button1.Text = "讀記錄"
      Button3.Text = "清除記錄"
      Button2.Text = "導出記錄(CSV)"
    Else
      GroupBox18.Text = "Data Analysis"
      With DataGridView1
        .Columns(0).HeaderText = "No."
        .Columns(1).HeaderText = "Event Type"
        .Columns(2).HeaderText = "Event Item"
        .Columns(3).HeaderText = "Run Time"
        .Columns(4).HeaderText = "Data"
        .Columns(4).DefaultCellStyle.NullValue = "Read"
      End With
      Button1.Text = "Read Log"
      Button3.Text = "Clear"
      Button2.Text = "Export(CSV)"
    End If
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Dim i As Integer = 0
    Try
      If DataGridView1.Rows.Count = 0 OrElse Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
        MsgBox(Common_HVR620.Info(ParaSet_HVR620.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_HVR620.Info(ParaSet_HVR620.info_Text.提示))
        Exit Sub
      End If

      Dim savefiledialog1 As New SaveFileDialog
      ' The file is then overwritten (append False) and written as UTF-8.
      savefiledialog1.Filter = "CSV(.CSV)|*.CSV"
      If savefiledialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Exit Sub
      End If
      Dim File As String = savefiledialog1.FileName
      Using sw As New StreamWriter(File, False, System.Text.Encoding.UTF8)
        Dim str As String = ""
        Dim Col As Integer
        ' ReadLog sets six columns, so with 6 - 3 = 3 only columns 0 to 3 (number, type, item, run
        ' time) are written, and the read column and the last column are left out.
        For i = 0 To DataGridView1.ColumnCount - 3
          If i = 0 Then
            str = DataGridView1.Columns(i).HeaderText
          Else
            str = str & "," & DataGridView1.Columns(i).HeaderText
          End If
        Next
        sw.WriteLine(str)
        For i = 0 To DataGridView1.Rows.Count - 1
          str = ""
          For Col = 0 To DataGridView1.ColumnCount - 3
            If Col = 0 Then
              ' Each of these cells was filled by ReadLog, so Value is set for every exported row.
              str = DataGridView1(Col, i).Value.ToString()
            Else
              str = str & "," & DataGridView1(Col, i).Value.ToString()
            End If
          Next
          sw.WriteLine(str)
        Next
      End Using
      MsgBox(Common_HVR620.Info(ParaSet_HVR620.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_HVR620.Info(ParaSet_HVR620.info_Text.提示))
    Catch ex As Exception
      ' Any failure, including an unwritable file, is reported as the full exception text.
      MsgBox(ex.ToString)
    End Try
  End Sub

  Public Sub ReadLog_Small()
    ' The detail record is passed to the modal dialog through Tag, and Close runs once the dialog
    ' has returned.
    Dim E_log As New Frm_Data
    E_log.Tag = Define_HVR620.MoreEventRecord
    E_log.ShowDialog()
    E_log.Close()
  End Sub

  Public Sub ReadLog()

    ' Re-enables the button that Button1_Click disabled while a read was pending.
    Button1.Enabled = True
    Dim iRowCount As Integer = Define_HVR620.EventRecord.GetLength(0)
    ' With an empty record array the grid stays as Button1_Click left it, which is cleared.
    If iRowCount <= 0 Then Exit Sub

    Me.DataGridView1.RowCount = iRowCount
    Me.DataGridView1.ColumnCount = 6

    For i As Integer = 0 To iRowCount - 1
      ' Rows are numbered from 1, so three records are numbered 1, 2 and 3.
      DataGridView1(0, i).Value = i + 1
      DataGridView1(1, i).Value = Define_HVR620.EventRecord(i).EventType
      DataGridView1(2, i).Value = Define_HVR620.EventRecord(i).EventItem
      ' The run time column shows the record's EventDate.
      DataGridView1(3, i).Value = Define_HVR620.EventRecord(i).EventDate
    Next

  End Sub

  Public Sub ClearDatagridView()
    ' Runs when Clear_MoreEvent is raised.
    Me.DataGridView1.Rows.Clear()
    Me.DataGridView1.Refresh()
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Me.DataGridView1.Rows.Clear()
    Me.DataGridView1.Refresh()
    ' Stays disabled until ReadLog runs, so only one log read is pending at a time.
    Button1.Enabled = False
    ComCmd.ReadMoreEventLog_Big = True
    ProgressBar.Visible = True
    ProgressBar.Value = 10

  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    If MsgBox(Common_HVR620.Info(ParaSet_HVR620.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Common_HVR620.Info(ParaSet_HVR620.info_Text.警告)) = MsgBoxResult.Ok Then
      ' The clear request is raised only when the user confirms with OK.
      ComCmd.ClrMoreEventLog = True
    End If
  End Sub

End Class
