' Lets the user open, create, edit and save an XML file of curves, lists its curves in a grid, and
' returns the picked curve to the caller. The document, its path, the unsaved-changes flag and the
' current curve live in shared variables (xmlDoc, CurveFileName, ifTipSave, selectCurve) outside
' this class. Every edit goes through the same cycle: change the in-memory document, then rebuild
' the grid with AddData. Each row's Tag is read back as a CurveInfo. Closing with OK plus
' selectCurve set signals a selection.
Imports System.Xml
Public Class frm_SelectCurve
    Private Sub frm_SelectCurve_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ifTipSave is set only by a deletion here; the user is prompted once, and the flag is
        ' cleared whether or not they choose to save.
        If ifTipSave = True Then
            If MsgBox(Info(info_Text.曲线已更改是否保存), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, Info(info_Text.警告)) = MsgBoxResult.Ok Then
                xmlDoc.Save(CurveFileName)
            End If
            ifTipSave = False
        End If
    End Sub

    Private Sub frm_SelectCurve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clear the path label first so it stays empty when no usable document is carried over.
        ToolStripLabel2.Text = ""
        Linguister()
        selectCurve = New CurveInfo
        ' A document left from an earlier opening is kept only while its file still exists;
        ' otherwise both the document and the path are cleared, so Save has no target until a file
        ' is opened or created.
        If Not xmlDoc Is Nothing Then
            If IO.File.Exists(CurveFileName) Then
                ToolStripLabel2.Text = CurveFileName
                AddData(xmlDoc, DataGridView1)
            Else
                xmlDoc = Nothing
                CurveFileName = ""
            End If
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Any exception from the dialog, the XML load or the grid refill is reported with the same
        ' generic open-error message.
        Try
            Dim fileloader As New OpenFileDialog()
            fileloader.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"
            fileloader.RestoreDirectory = True
            If fileloader.ShowDialog = Windows.Forms.DialogResult.OK Then
                CurveFileName = fileloader.FileName
                xmlDoc = New XmlDocument()
                xmlDoc.Load(CurveFileName)
                AddData(xmlDoc, DataGridView1)
                ToolStripLabel2.Text = CurveFileName
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Information, Info(info_Text.信息))
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Saving needs both a loaded document and a known path; a document with no path has
        ' nothing to save to.
        If xmlDoc IsNot Nothing And CurveFileName <> "" Then
            xmlDoc.Save(CurveFileName)
            ifTipSave = False
            MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Information, Info(info_Text.信息))
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If xmlDoc IsNot Nothing Then
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"
            SaveFileDialog1.RestoreDirectory = True
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Save As writes a copy only: CurveFileName and ifTipSave stay unchanged, so later
                ' Saves still go to the original file.
                xmlDoc.Save(SaveFileDialog1.FileName)
                MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Information, Info(info_Text.信息))
            End If
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The selected row's Tag is taken as the current curve before the edit dialog opens; a
            ' row whose CurveTypeNode is Nothing is not edited.
            selectCurve = DataGridView1.SelectedRows(0).Tag
            If Not selectCurve.CurveTypeNode Is Nothing Then
                Dim frm As New frm_ModifyCurve
                ' Only a Yes result means the curve changed, so only then is the grid rebuilt from
                ' the document.
                If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    AddData(xmlDoc, DataGridView1)
                End If
                frm.Close()
            End If
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Deleting needs at least two grid rows; with one row or fewer nothing happens.
        If DataGridView1.RowCount >= 2 Then
            If DataGridView1.SelectedRows.Count > 0 Then
                Dim curve As CurveInfo = DataGridView1.SelectedRows(0).Tag
                If Not curve.CurveNode Is Nothing Then
                    If MsgBox(Info(info_Text.确定删除该曲线吗), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, Info(info_Text.警告)) = MsgBoxResult.Ok Then
                        ' The curve's node is detached from its type node in memory only; nothing
                        ' is written to disk. ifTipSave makes closing the form ask whether to
                        ' save.
                        curve.CurveTypeNode.RemoveChild(curve.CurveNode)
                        AddData(xmlDoc, DataGridView1)
                        ifTipSave = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            ' With no document loaded, a skeleton is built first: a Curve root holding empty
            ' TempCurve, PressCurve and LevelCurve elements. It is saved straight away to a
            ' user-chosen file so later saves have a path.
            If xmlDoc Is Nothing Then
                xmlDoc = New XmlDocument
                Dim curveSet As XmlNode = xmlDoc.CreateElement("Curve")
                xmlDoc.AppendChild(curveSet)
                Dim curveNode As XmlNode = xmlDoc.CreateElement("TempCurve")
                curveSet.AppendChild(curveNode)
                curveNode = xmlDoc.CreateElement("PressCurve")
                curveSet.AppendChild(curveNode)
                curveNode = xmlDoc.CreateElement("LevelCurve")
                curveSet.AppendChild(curveNode)
                Dim SaveFileDialog1 As New SaveFileDialog
                SaveFileDialog1.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"
                SaveFileDialog1.RestoreDirectory = True
                If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CurveFileName = SaveFileDialog1.FileName
                    ToolStripLabel2.Text = CurveFileName
                    xmlDoc.Save(CurveFileName)
                Else
                    xmlDoc = Nothing
                    CurveFileName = ""
                    Return
                End If
            End If
        Catch ex As Exception
            ' A failure while building or saving the skeleton leaves no document and no path, and
            ' nothing is added.
            xmlDoc = Nothing
            CurveFileName = ""
            Return
        End Try
        ' The selected row's curve, if any, becomes the starting point for the add dialog;
        ' otherwise an empty CurveInfo is used.
        If DataGridView1.SelectedRows.Count > 0 Then
            selectCurve = DataGridView1.SelectedRows(0).Tag
        Else
            selectCurve = New CurveInfo
        End If

        Dim frm_AddCurve As New frm_AddCurve
        If frm_AddCurve.ShowDialog = Windows.Forms.DialogResult.Yes Then
            AddData(xmlDoc, DataGridView1)
        End If
        frm_AddCurve.Close()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The last grid row is never accepted as a selection. For example, with 4 rows, only
            ' indexes 0 to 2 close the form.
            If DataGridView1.SelectedRows(0).Index <> DataGridView1.RowCount - 1 Then
                selectCurve = DataGridView1.SelectedRows(0).Tag
                selectCurve = selectCurve
                ' Setting DialogResult to OK lets the caller tell a real selection apart from a
                ' plain close, which leaves the result unset.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' A double-click behaves exactly like the edit button, including its checks on the
        ' selected row.
        ToolStripButton5.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets form, button and column captions for the current Language. Any value other than the two
    ''' Chinese options falls back to English. The column indexes assume the grid has at least four
    ''' columns.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.Text = "选择曲线"
            ToolStripButton1.Text = "打开文件"
            ToolStripButton2.Text = "保存文件"
            ToolStripButton3.Text = "文件另存为"
            ToolStripButton4.Text = "增加曲线"
            ToolStripButton5.Text = "修改曲线"
            ToolStripButton6.Text = "删除曲线"
            ToolStripButton10.Text = "选择曲线"
            ToolStripButton7.Text = "退出"
            DataGridView1.Columns(0).HeaderText = "序号"
            DataGridView1.Columns(1).HeaderText = "类型"
            DataGridView1.Columns(2).HeaderText = "曲线名称"
            DataGridView1.Columns(3).HeaderText = "曲线点"
        ElseIf Language = _Language.繁体中文 Then
            Me.Text = "選擇曲綫"
            ToolStripButton1.Text = "打開文件"
            ToolStripButton2.Text = "保存文件"
            ToolStripButton3.Text = "文件另存爲"
            ToolStripButton4.Text = "增加曲綫"
            ToolStripButton5.Text = "修改曲綫"
            ToolStripButton6.Text = "删除曲綫"
            ToolStripButton10.Text = "選擇曲綫"
            ToolStripButton7.Text = "退出"
            DataGridView1.Columns(0).HeaderText = "序號"
            DataGridView1.Columns(1).HeaderText = "類型"
            DataGridView1.Columns(2).HeaderText = "曲綫名稱"
            DataGridView1.Columns(3).HeaderText = "曲綫點"
        Else
            Me.Text = "Select Curve"
            ToolStripButton1.Text = "Open File"
            ToolStripButton2.Text = "Save"
            ToolStripButton3.Text = "Save As"
            ToolStripButton4.Text = "Add Curve"
            ToolStripButton5.Text = "Edit Curve"
            ToolStripButton6.Text = "Delete Curve"
            ToolStripButton10.Text = "Select"
            ToolStripButton7.Text = "Exit"
            DataGridView1.Columns(0).HeaderText = "ID"
            DataGridView1.Columns(1).HeaderText = "Type"
            DataGridView1.Columns(2).HeaderText = "Curve Name"
            DataGridView1.Columns(3).HeaderText = "Points"
        End If
    End Sub
End Class
