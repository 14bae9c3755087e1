' Drives the user-page editor form. A combo box picks one of three flow panels, and the load, save
' and default buttons move the shared 60-word UserPageData buffer between .upg text files, the
' built-in defaults and the selected panel. Panels 2 and 3 are editable and use the buttons, while
' panel 1 hides them. ReadValue fills a panel from the buffer, and DataToArray copies a panel back
' into the buffer before saving. A one-shot timer refreshes the panels that are not shown, and the
' size handlers keep the main panel centred.
Imports System.Threading
Imports NorleNix.My.Resources

Partial Public Class Frm_UserPage_HGM6100N
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Adds a tree node that uses the same image index whether selected or not; Name serves as the
    ''' lookup key, and Tag holds the node type so handlers can read the type back from the node.
    ''' </summary>
    Private Sub AddNode(ByRef FNode As TreeNodeCollection, ByVal ImageIndex As Integer, ByVal NodeType As Enum_NodeType, ByVal strName As String, ByVal strText As String)
        Dim TempNode As New TreeNode(strText, ImageIndex, ImageIndex)
        TempNode.Name = strName
        TempNode.Tag = CType(NodeType, Enum_NodeType)
        FNode.Add(TempNode)
    End Sub

    ''' <summary>
    ''' Turns a status row into a plain full-width text row reading stop mode in the current
    ''' language: 0 gives simplified Chinese, 2 gives traditional Chinese, and any other value gives
    ''' English. The trailing spaces pad each text to a fixed width. Rows of any other type are left
    ''' untouched.
    ''' </summary>
    Private Sub SetStatusRow(ByRef tempDefineRow As DefineRow_HGM6100N)
        If tempDefineRow.NodeType = Enum_NodeType.StatusRow Then
            If NorleNix.Common.Language = 0 Then
                tempDefineRow.DispalyText = "停机模式              "
            ElseIf NorleNix.Common.Language = 2 Then
                tempDefineRow.DispalyText = "停機模式              "
            Else
                tempDefineRow.DispalyText = "Stop mode             "
            End If

            tempDefineRow.NodeType = Enum_NodeType.FullRow_Str
        End If
    End Sub

    ''' <summary>
    ''' Index 0 shows panel 1 and hides the file and default buttons; indexes 1 and 2 show panel 2
    ''' or panel 3 with the buttons. Any other index, such as -1 when nothing is selected, changes
    ''' nothing.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            FlowLayoutPanel1.Visible = True
            FlowLayoutPanel2.Visible = False
            FlowLayoutPanel3.Visible = False
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            FlowLayoutPanel1.Visible = False
            FlowLayoutPanel2.Visible = True
            FlowLayoutPanel3.Visible = False
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            FlowLayoutPanel1.Visible = False
            FlowLayoutPanel2.Visible = False
            FlowLayoutPanel3.Visible = True
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim F As New OpenFileDialog
        Dim filepath As String
        Dim strValue As String
        Dim FileNo As Integer
        Dim k As UShort
        k = 0
        strValue = ""
        Try
            F.Filter = "UPG(*.upg)|*.upg"
            If (F.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                filepath = F.FileName
                FileNo = FreeFile()
                FileOpen(FileNo, filepath, OpenMode.Input)

                ' The buffer is zeroed first so a short file leaves the tail at 0; for example, a
                ' file with 10 values loads words 0 to 9 and clears words 10 to 59.
                Array.Clear(UserPageData, 0, UserPageData.Length)

                Do While Not EOF(FileNo)
                    Input(FileNo, strValue)
                    ' Val yields 0 for text that is not a number. A value below 0 or above 65535
                    ' throws on conversion and lands in the Catch, leaving the words read so far
                    ' in the buffer.
                    UserPageData(k) = CType(Val(strValue), UInt16)
                    k = CUShort(k + 1)
                    ' Stops after 60 values, so extra lines in a longer file are ignored.
                    If k >= UserPageData.Length Then Exit Do
                Loop

                ' Only panels 2 and 3 are refreshed from the loaded buffer; with index 0 the data
                ' is loaded but not shown.
                If ComboBox1.SelectedIndex = 1 Then
                    ReadValue(FlowLayoutPanel2, 1, True)
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    ReadValue(FlowLayoutPanel3, 2, True)
                End If
            End If

        Catch ex As Exception
            MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common_6100N.Info(ParaSet_6100N.info_Text.保存))
        Finally
            FileClose(FileNo)
        End Try


    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim FileNo As Integer
        Dim i As Integer
        Dim k As Integer
        Dim F As New SaveFileDialog
        k = 0
        i = 0
        FileNo = 0
        With F
            .FileName = ""
            .Filter = "UPG(*.upg)|*.upg"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    ' Accepts only names ending in .upg, in any letter case. For "a.UPG", which
                    ' has length 5, Mid starts at position 2 and takes the last four characters.
                    If Len(.FileName) < 5 Then Exit Sub
                    If Not (LCase(Mid(.FileName, Len(.FileName) - 3, 4)) = ".upg") Then Exit Sub

                    ' The buffer is first refreshed from the visible editable panel; with index 0
                    ' the buffer is written exactly as it stands.
                    Select Case ComboBox1.SelectedIndex
                        Case 1
                            DataToArray(FlowLayoutPanel2)
                        Case 2
                            DataToArray(FlowLayoutPanel3)
                    End Select

                    FileNo = FreeFile()
                    FileOpen(FileNo, .FileName, OpenMode.Output)
                    ' Writes all 60 words as decimal text, one per line, which is the same layout
                    ' Button2 reads back.
                    For i = 0 To UserPageData.Length - 1
                        Print(FileNo, UserPageData(i) & vbCrLf)
                    Next i

                    MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Common_6100N.Info(ParaSet_6100N.info_Text.保存))
                Catch ex As Exception
                    MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.错误))
                Finally
                    FileClose(FileNo)
                End Try


            End If
        End With
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If ComboBox1.SelectedIndex = 1 Then
            ' Loads defaults by copying the first 60 words of the default table into the buffer,
            ' which requires that table to hold at least 60 entries, and then refreshes the
            ' visible panel.
            Array.Copy(Initvalue_6100N.InitValue_Config_3000, 0, UserPageData, 0, UserPageData.Length)
            ReadValue(FlowLayoutPanel2, 1, True)
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Array.Copy(Initvalue_6100N.InitValue_Config_3000, 0, UserPageData, 0, UserPageData.Length)
            ReadValue(FlowLayoutPanel3, 2, True)
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the two panels that are not currently shown and then disables itself, so each time
    ''' the timer is enabled it gives exactly one refresh.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Select Case ComboBox1.SelectedIndex
            Case 0
                ReadValue(FlowLayoutPanel2, 1, False)
                ReadValue(FlowLayoutPanel3, 2, False)
            Case 1
                ReadValue(FlowLayoutPanel1, 0, False)
                ReadValue(FlowLayoutPanel3, 2, False)
            Case 2
                ReadValue(FlowLayoutPanel1, 0, False)
                ReadValue(FlowLayoutPanel2, 1, False)
        End Select

        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides the buttons of the row and page last marked as current; either one may be Nothing
    ''' before anything has been chosen.
    ''' </summary>
    Private Sub Frm_UserPage_HGM6100N_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If

        If UserPageDefine_HGM6100N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
        End If
    End Sub

    Private Sub Frm_UserPage_HGM6100N_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Me.HorizontalScroll.Value = 0
    End Sub

    Private Sub Frm_UserPage_HGM6100N_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Centres Panel1 when the form is wider than it; for example, width 1000 and panel width
        ' 800 give Left 100. Otherwise the panel is pinned 10 pixels from the left edge.
        If Me.Width > Panel1.Width Then
            Me.HorizontalScroll.Value = 0
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Me.HorizontalScroll.Value = 0
            Panel1.Left = 10
        End If
    End Sub
End Class
