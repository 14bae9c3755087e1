Imports NorleNix.Common

''' <summary>
''' Event log. Read asks the work cycle for the log (ComCmd.ReadEventLog), which fills EventRecord
''' and raises ReadOverEvent; clear asks it, after the confirmation, to clear the module's log
''' (ComCmd.ClrEventLog), which raises Clear_Event; save writes the records shown to a text file,
''' one a line, the fields separated by tabs.
''' </summary>
Public Class Frm_Event

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Linguister()
        ' Read and clear finish in the work cycle, so these handlers let the results refresh the
        ' list.
        AddHandler Common_6100N.ReadOverEvent, AddressOf Me.ShowEvent
        AddHandler Common_6100N.Clear_Event, AddressOf Me.ClearEventList
        ' This first call shows whatever EventRecord holds from an earlier read, or leaves the
        ' list empty if it is Nothing.
        ShowEvent()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Without removing the handlers, the shared events would keep a delegate to this closed
        ' form and keep calling it.
        RemoveHandler Common_6100N.ReadOverEvent, AddressOf Me.ShowEvent
        RemoveHandler Common_6100N.Clear_Event, AddressOf Me.ClearEventList
    End Sub

    Public Sub Linguister()
        If Language = _Language.Chinese Then
            Me.GroupBox1.Text = "历史记录"
            SetTexts(New String() {"序号", "类型", "事件", "日期", "时间"}, New String() {"读取", "保存", "清除"})
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "歷史記錄"
            SetTexts(New String() {"序號", "類型", "事件", "日期", "時間"}, New String() {"讀取", "保存", "清除"})
        Else
            Me.GroupBox1.Text = "Event Log"
            SetTexts(New String() {"No.", "Type", "Event", "Date", "Time"}, New String() {"Read", "Save", "Clear"})
        End If
    End Sub

    ''' <summary>
    ''' Columns must not hold more entries than ListView1 has columns, and Buttons needs exactly
    ''' three captions.
    ''' </summary>
    Private Sub SetTexts(ByVal Columns() As String, ByVal Buttons() As String)
        For i As Integer = 0 To Columns.Length - 1
            Me.ListView1.Columns(i).Text = Columns(i)
        Next
        Me.Button1.Text = Buttons(0)
        Me.Button2.Text = Buttons(1)
        Me.Button3.Text = Buttons(2)
    End Sub

    ''' <summary>Shows EventRecord as the last read left it, newest first.</summary>
    Private Sub ShowEvent()
        ' Clearing first makes the list mirror EventRecord, so a Nothing record leaves it empty.
        Me.ListView1.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            With EventRecord(i)
                ' Numbering counts from 1, so the record at index 0 is shown as No. 1.
                Me.ListView1.Items.Add(New ListViewItem(New String() {i + 1, .EventType, .EventItem, .EventDate, .EventTime}))
            End With
        Next
    End Sub

    Private Sub ClearEventList()
        ' ReDim to -1 gives an empty array rather than Nothing, and ShowEvent then shows an empty
        ' list.
        ReDim EventRecord(-1)
        ShowEvent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This only raises the flag for the work cycle and does not wait. The records arrive later
        ' through ReadOverEvent.
        ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Me.ListView1.Items.Count = 0 Then
            MsgBox(Info(ParaSet_6100N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Exit Sub
        End If
        If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' Passing False overwrites an existing file. Using closes the file even when a write
            ' fails.
            Using File As New IO.StreamWriter(Me.SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
                ' The first line holds the column headings. Each item after it is written as its
                ' subitems joined by tabs, for example "1", tab, type, tab, event, tab, date, tab,
                ' time.
                File.WriteLine(String.Join(vbTab, Me.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text)))
                For Each Item As ListViewItem In Me.ListView1.Items
                    File.WriteLine(String.Join(vbTab, Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
                Next
            End Using
            MsgBox(Info(ParaSet_6100N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Info(ParaSet_6100N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox(Info(ParaSet_6100N.info_Text.清除历史记录提示), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Info(ParaSet_6100N.info_Text.提示)) = MsgBoxResult.Yes Then
            ' Only a Yes answer raises the flag. The list itself is emptied later, when
            ' Clear_Event calls ClearEventList.
            ComCmd.ClrEventLog = True
        End If
    End Sub
End Class
