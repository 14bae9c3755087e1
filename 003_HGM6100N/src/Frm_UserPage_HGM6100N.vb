Imports NorleNix.Specifications.Controls.Labels
Imports NorleNix.My.Resources
Imports HGM6100N.ModSub
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Public Class Frm_UserPage_HGM6100N
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

#Region "成员变量"
    Private dragBoxFromMouseDown As Rectangle
    Private screenOffset As Point
#End Region

#Region " 放置区拖放功能 "

#Region "公共过程函数"
    Private Sub ReadValue(ByRef FLP As FlowLayoutPanel, ByVal SelectId As Byte, Optional ByVal openFile As Boolean = False)

        ' With openFile set, UserPageData is used as already filled and nothing is reloaded.
        If Not openFile Then
            If SelectId = 0 Then
                ' SelectId 0 loads the defaults; 1 and 2 read the two 60-word blocks at offsets 0
                ' and 60.
                Array.Copy(Initvalue_6100N.InitValue_Config_3000, 0, UserPageDefine_HGM6100N.UserPageData, 0, UserPageDefine_HGM6100N.UserPageData.Length)
            ElseIf SelectId = 1 Then
                GetValue(0)
            ElseIf SelectId = 2 Then
                GetValue(60)
            End If
        End If
        Dim FLPData As New List(Of DefinePage_HGM6100N)
        Dim i As Integer = 0
        While (i < 60)
            '寻找空页面
            Dim PageSpace As Boolean = True
            Dim index As Integer = i
            ' Once every word from here to the end is zero, the layout ends, so an all-zero page
            ' is kept only if a nonzero page follows it.
            While (index < 60)
                If UserPageDefine_HGM6100N.UserPageData(index) <> 0 Then
                    PageSpace = False
                    Exit While
                End If
                index += 1
            End While
            If PageSpace Then
                ' One empty page is appended after the last used page, unless 12 pages (60 words)
                ' are already shown.
                If FLPData.Count < 12 Then
                    FLPData.Add(New DefinePage_HGM6100N(0))
                End If
                Exit While
            End If
            Dim TmpPage As New DefinePage_HGM6100N
            ' Only the first word of a page carries the full-page marker (&HFE user page, &HFF
            ' alarm page); its other four words are not read.
            If (UserPageDefine_HGM6100N.UserPageData(i) >> 8) = &HFE Then
                TmpPage.PageType = Enum_PageType.FullPage_UserPage
                FLPData.Add(TmpPage)
            ElseIf (UserPageDefine_HGM6100N.UserPageData(i) >> 8) = &HFF Then
                TmpPage.PageType = Enum_PageType.FullPage_Alarm
                FLPData.Add(TmpPage)
            Else
                ' A normal page is five words, one per row: the high byte is the left-column node
                ' index and the low byte the right-column one, with 0 meaning an empty cell.
                TmpPage.PageType = Enum_PageType.NormalPage
                Dim value As Integer = 0
                While (value < 5)
                    If (UserPageDefine_HGM6100N.UserPageData(i + value) >> 8) <> 0 Then
                        Dim rowType As New DefineRow_HGM6100N
                        Dim node As TreeNode
                        ' Each nonzero byte must match the Name of a tree node; Find returns an
                        ' empty array for an unknown byte and indexing it fails.
                        node = TreeView1.Nodes.Find(CStr(UserPageDefine_HGM6100N.UserPageData(i + value) >> 8), True)(0)
                        rowType.NodeType = node.Tag
                        rowType.DispalyText = node.Text
                        rowType.NodeIndex = Val(node.Name)
                        rowType.PictureBox1.Image = ImageList1.Images(node.ImageIndex)
                        rowType.ParentPage = TmpPage
                        '设置状态
                        SetStatusRow(rowType)
                        '设置合并
                        Select Case rowType.NodeType
                            Case Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                                ' Full-row items span both columns; mini-row items take one,
                                ' leaving the right cell for the low byte.
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 2)
                            Case Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_UserText, Enum_NodeType.MiniRow_UserValue
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 1)
                        End Select
                        '添加
                        TmpPage.TableLayoutPanel1.Controls.Add(rowType, 0, value)
                    End If
                    If (UserPageDefine_HGM6100N.UserPageData(i + value) And 255) <> 0 Then
                        Dim rowType As New DefineRow_HGM6100N
                        Dim node As TreeNode
                        node = TreeView1.Nodes.Find(CStr(UserPageDefine_HGM6100N.UserPageData(i + value) And 255), True)(0)
                        rowType.NodeType = node.Tag
                        rowType.DispalyText = node.Text
                        rowType.NodeIndex = Val(node.Name)
                        rowType.PictureBox1.Image = ImageList1.Images(node.ImageIndex)
                        rowType.ParentPage = TmpPage
                        '设置状态
                        SetStatusRow(rowType)
                        '设置合并
                        Select Case rowType.NodeType
                            Case Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 2)
                            Case Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_UserText, Enum_NodeType.MiniRow_UserValue
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 1)
                        End Select
                        '添加
                        TmpPage.TableLayoutPanel1.Controls.Add(rowType, 1, value)
                    End If
                    value += 1
                End While
                FLPData.Add(TmpPage)

            End If


            ' i steps by 5 through 0..55, so i + value never passes index 59.
            i += 5
        End While

        FLP.Controls.Clear()
        FLP.SuspendLayout()
        FLP.Controls.AddRange(FLPData.ToArray)
        SetPageID(FLP)
        FLP.ResumeLayout()
    End Sub

    Public Sub WriteValue(ByRef FLP As FlowLayoutPanel, ByVal SelectID As Integer)
        DataToArray(FLP)
        ' Any SelectID other than 1 or 2 only rebuilds UserPageData and saves nothing.
        If SelectID = 1 Then
            SetValue(0)
        ElseIf SelectID = 2 Then
            SetValue(60)
        End If
    End Sub
    Public Sub DataToArray(ByRef FLP As FlowLayoutPanel)
        '进行页面保存
        Array.Clear(UserPageDefine_HGM6100N.UserPageData, 0, UserPageDefine_HGM6100N.UserPageData.Length)
        Dim bHighAddress As UShort = 0
        Dim bHowAddress As UShort = 0
        Dim PageID As Integer = 0
        Dim iRows As Integer = 0
        ' Every control in FLP must be a DefinePage_HGM6100N, and at most 12 pages fit the 60
        ' words.
        For Each TmpCtrl As Control In FLP.Controls
            Dim TmpPageType As DefinePage_HGM6100N = TmpCtrl
            If TmpPageType.PageType = Enum_PageType.FullPage_Alarm Then
                ' A full page writes only its marker word; the other four stay zero from the
                ' clear.
                UserPageDefine_HGM6100N.UserPageData(PageID) = &HFF00
                PageID += 5
            ElseIf TmpPageType.PageType = Enum_PageType.FullPage_UserPage Then
                UserPageDefine_HGM6100N.UserPageData(PageID) = &HFE00
                PageID += 5
            ElseIf TmpPageType.PageType = Enum_PageType.NormalPage Then
                iRows = 0
                While (iRows < 5)
                    bHighAddress = 0 : bHowAddress = 0
                    Dim fullRow As Boolean = False
                    If TmpPageType.TableLayoutPanel1.GetControlFromPosition(0, iRows) Is Nothing Then
                        bHighAddress = 0
                    Else
                        Dim scells As DefineRow_HGM6100N = TmpPageType.TableLayoutPanel1.GetControlFromPosition(0, iRows)
                        bHighAddress = scells.NodeIndex
                        Select Case scells.NodeType
                            Case Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                                fullRow = True
                        End Select
                    End If
                    ' A full-row item in column 0 covers both cells, so column 1 is not read and
                    ' the low byte stays 0.
                    If Not fullRow Then
                        If TmpPageType.TableLayoutPanel1.GetControlFromPosition(1, iRows) Is Nothing Then
                            bHowAddress = 0
                        Else
                            Dim scells As DefineRow_HGM6100N = TmpPageType.TableLayoutPanel1.GetControlFromPosition(1, iRows)
                            bHowAddress = scells.NodeIndex
                        End If
                    End If
                    ' Example: left index 3 and right index 7 give 3 * 256 + 7 = 775 (&H0307);
                    ' indices must stay within 1..255 to fit their byte.
                    UserPageDefine_HGM6100N.UserPageData(PageID) = bHighAddress * 256 + bHowAddress
                    PageID += 1
                    iRows += 1
                End While
                '处理一页
            End If
        Next
    End Sub
#End Region
#Region "事件过程函数"

#Region "FlowLayoutPanel1事件函数"
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        ' Moving onto or off the page panel hides the buttons of the current page and current row.
        If UserPageDefine_HGM6100N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub

    Private Sub FlowLayoutPanel1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        If UserPageDefine_HGM6100N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If
    End Sub

    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        'Checks if the data format is compatible with the Treeview class
        If Not (e.Data.GetDataPresent(GetType(DefineRow_HGM6100N))) Then
            e.Effect = DragDropEffects.None
        Else

            If (e.AllowedEffect And DragDropEffects.Copy) = _
                       DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy

            ElseIf (e.AllowedEffect And DragDropEffects.Move) = _
                DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move

            Else
                e.Effect = DragDropEffects.None

            End If

        End If
    End Sub

    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
        Dim SourceNode As TreeNode
        Dim dropEffect As DragDropEffects
        Dim Drv As DefineRow_HGM6100N
        If e.Item.GetType IsNot GetType(TreeNode) Then
            Return
        End If
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If (dragBoxFromMouseDown <> Rectangle.Empty) Then
                Try
                Catch ex As Exception
                Finally
                    ' The working-area origin taken here is subtracted from the mouse position in
                    ' QueryContinueDrag.
                    screenOffset = SystemInformation.WorkingArea.Location
                    SourceNode = CType(e.Item, TreeNode)
                    ' NoDragMove nodes cannot be dragged; other nodes yield a new row, so the tree
                    ' node itself stays in place.
                    If SourceNode.Tag <> Enum_NodeType.NoDragMove Then  '固定组态不可以拖动   
                        Drv = New DefineRow_HGM6100N(CType(SourceNode.Tag, Enum_NodeType))
                        Drv.DispalyText = SourceNode.Text
                        Drv.NodeIndex = Val(SourceNode.Name)
                        Drv.PictureBox1.Image = ImageList1.Images(SourceNode.ImageIndex)
                        SetStatusRow(Drv)
                        ' Dragging is offered as Copy only, so every drop of the same node creates
                        ' a separate row.
                        dropEffect = Me.DoDragDrop(Drv, DragDropEffects.Copy)
                    End If
                End Try
            End If
        End If
    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub TreeView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Reset the drag rectangle when the mouse button is raised.
        dragBoxFromMouseDown = Rectangle.Empty

    End Sub
    Private Sub TreeView1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)
        Dim controlForm As Form

        controlForm = TreeView1.FindForm()

        ' If the drag point is outside the Form, cancel the drag 
        ' operation.

        If ((MousePosition.X - screenOffset.X) < controlForm.DesktopBounds.Left Or _
            (MousePosition.X - screenOffset.X) > controlForm.DesktopBounds.Right Or _
            (MousePosition.Y - screenOffset.Y) < controlForm.DesktopBounds.Top Or _
            (MousePosition.Y - screenOffset.Y) > controlForm.DesktopBounds.Bottom) Then

            ' The drag is cancelled as soon as the offset cursor leaves the form's desktop bounds.
            e.Action = DragAction.Cancel

        End If
    End Sub
#End Region

#End Region

#End Region

End Class
