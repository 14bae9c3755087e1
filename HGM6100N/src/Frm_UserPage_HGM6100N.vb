' Edits user-page layouts: items from a tree are dragged onto pages held in three flow panels, one
' for the default layout and two for the layouts stored in configuration block 3000.
' UserPageDefine_HGM6100N.UserPageData is a 60-word array shared by all three panels. ReadValue
' decodes that array into page and row controls, and DataToArray encodes a panel back into it, so
' every load and save passes through it. GetValue and SetValue move the array to and from block
' items 0–59 (layout 1) or 60–119 (layout 2), and item 120 holds the chosen theme. LoadTree must
' run before ReadValue, because decoding looks up each stored byte as a tree node Name and takes
' the row's type, text and image from that node.
Imports NorleNix.Specifications.Controls.Labels
Imports NorleNix.My.Resources
Imports HGM6100N.ModSub
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Public Class Frm_UserPage_HGM6100N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Palette of page items: each node's Name is the byte code stored in a layout, and its Tag is
    ''' read as the item's Enum_NodeType.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Filled in LoadTree; the tree nodes index into it, and each row control copies its image from
    ''' here.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

#Region "成员变量"
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp; a non-empty value means a press in the tree has
    ''' armed a drag.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Working-area origin captured when a drag starts, then subtracted from the cursor position in
    ''' QueryContinueDrag.
    ''' </summary>
    Private screenOffset As Point
#End Region

#Region " 放置区拖放功能 "

#Region "公共过程函数"
    ''' <summary>
    ''' Rebuilds one panel from a layout. Unless openFile is set, in which case UserPageData is used
    ''' as it already stands, id 0 copies the default table, id 1 copies block items 0–59 and id 2
    ''' copies items 60–119. The 60 words are read as 12 pages of 5 words each. A page is either a
    ''' full-page marker or up to 5 rows of two cells, with one byte per cell.
    ''' </summary>
    Private Sub ReadValue(ByRef FLP As FlowLayoutPanel, ByVal SelectId As Byte, Optional ByVal openFile As Boolean = False)

        If Not openFile Then
            If SelectId = 0 Then
                Array.Copy(Initvalue_6100N.InitValue_Config_3000, 0, UserPageDefine_HGM6100N.UserPageData, 0, UserPageDefine_HGM6100N.UserPageData.Length)
            ElseIf SelectId = 1 Then
                GetValue(0)
            ElseIf SelectId = 2 Then
                GetValue(60)
            End If
        End If
        ' Pages are collected here and swapped into the panel at the end, so the panel keeps its
        ' old pages if decoding throws partway.
        Dim FLPData As New List(Of DefinePage_HGM6100N)
        Dim i As Integer = 0
        ' i steps 5 words per page, so one layout yields at most 12 pages.
        While (i < 60)
            '寻找空页面
            Dim PageSpace As Boolean = True
            Dim index As Integer = i
            ' A page counts as blank only when it and every later word are zero; a zero page
            ' followed by data is not blank and decodes as a normal page with no rows.
            While (index < 60)
                If UserPageDefine_HGM6100N.UserPageData(index) <> 0 Then
                    PageSpace = False
                    Exit While
                End If
                index += 1
            End While
            If PageSpace Then
                ' The whole zero tail becomes a single empty page, unless 12 pages are already
                ' present, and decoding stops there. Example: data in words 0–14 gives three
                ' decoded pages, then at i = 15 the rest is zero, so a fourth, empty page is
                ' added.
                If FLPData.Count < 12 Then
                    FLPData.Add(New DefinePage_HGM6100N(0))
                End If
                Exit While
            End If
            Dim TmpPage As New DefinePage_HGM6100N
            ' Only the high byte of the page's first word is tested for &HFE (user picture) and
            ' &HFF (alarm page); the other four words of a full page are not read.
            If (UserPageDefine_HGM6100N.UserPageData(i) >> 8) = &HFE Then
                TmpPage.PageType = Enum_PageType.FullPage_UserPage
                FLPData.Add(TmpPage)
            ElseIf (UserPageDefine_HGM6100N.UserPageData(i) >> 8) = &HFF Then
                TmpPage.PageType = Enum_PageType.FullPage_Alarm
                FLPData.Add(TmpPage)
            Else
                TmpPage.PageType = Enum_PageType.NormalPage
                Dim value As Integer = 0
                ' Each of the page's 5 words is one table row: the high byte fills column 0, the
                ' low byte fills column 1, and a zero byte leaves that cell empty. Example: &H1534
                ' puts node 21 (mains UA) on the left and node 52 (gen UA) on the right.
                While (value < 5)
                    If (UserPageDefine_HGM6100N.UserPageData(i + value) >> 8) <> 0 Then
                        Dim rowType As New DefineRow_HGM6100N
                        Dim node As TreeNode
                        ' The byte is matched against node Names at every tree level and the first
                        ' match is used. A byte with no node makes Find return an empty array, so
                        ' the index throws and the caller's handler shows the read error.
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
                            ' Full-row items span both columns; mini rows take one cell.
                            Case Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 2)
                            Case Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_UserText, Enum_NodeType.MiniRow_UserValue
                                TmpPage.TableLayoutPanel1.SetColumnSpan(rowType, 1)
                        End Select
                        '添加
                        TmpPage.TableLayoutPanel1.Controls.Add(rowType, 0, value)
                    End If
                    ' The low byte is decoded the same way as the high byte above, but its row
                    ' goes into column 1.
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


            i += 5
        End While

        ' The old pages are disposed, not only removed, so that they take no further pointer events.
        Do While FLP.Controls.Count > 0
            ' Disposing a child takes it out of FLP.Controls, so taking index 0 each pass empties
            ' the panel and ends the loop.
            FLP.Controls(0).Dispose()
        Loop
        ' Layout is suspended while all pages are added and numbered, so the panel arranges them
        ' once.
        FLP.SuspendLayout()
        FLP.Controls.AddRange(FLPData.ToArray)
        SetPageID(FLP)
        FLP.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Encodes the panel into UserPageData, then copies it to block items 0–59 for id 1 or 60–119
    ''' for id 2. For id 0, the default layout, it is encoded but not stored in the block.
    ''' </summary>
    Public Sub WriteValue(ByRef FLP As FlowLayoutPanel, ByVal SelectID As Integer)
        DataToArray(FLP)
        If SelectID = 1 Then
            SetValue(0)
        ElseIf SelectID = 2 Then
            SetValue(60)
        End If
    End Sub
    ''' <summary>
    ''' Inverse of ReadValue's decoding. The array is zeroed, then pages are written in panel order
    ''' at 5 words each, so words after the last page stay zero, and ReadValue reads them back as
    ''' the blank tail.
    ''' </summary>
    Public Sub DataToArray(ByRef FLP As FlowLayoutPanel)
        '进行页面保存
        Array.Clear(UserPageDefine_HGM6100N.UserPageData, 0, UserPageDefine_HGM6100N.UserPageData.Length)
        Dim bHighAddress As UShort = 0
        Dim bHowAddress As UShort = 0
        Dim PageID As Integer = 0
        Dim iRows As Integer = 0
        For Each TmpCtrl As Control In FLP.Controls
            ' Each child is converted to a page, since ReadValue fills these panels with page
            ' controls; a child of another type would fail this conversion.
            Dim TmpPageType As DefinePage_HGM6100N = TmpCtrl
            If TmpPageType.PageType = Enum_PageType.FullPage_Alarm Then
                ' A full page writes its marker into the high byte of its first word and leaves
                ' its other 4 words zero, matching the single word ReadValue tests.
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
                            ' A full-row item covers both cells, so the right cell is not read and
                            ' the low byte stays 0.
                            Case Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                                fullRow = True
                        End Select
                    End If
                    If Not fullRow Then
                        If TmpPageType.TableLayoutPanel1.GetControlFromPosition(1, iRows) Is Nothing Then
                            bHowAddress = 0
                        Else
                            Dim scells As DefineRow_HGM6100N = TmpPageType.TableLayoutPanel1.GetControlFromPosition(1, iRows)
                            bHowAddress = scells.NodeIndex
                        End If
                    End If
                    ' Example: left NodeIndex 21 and right 52 give 21 * 256 + 52 = 5428 (&H1534),
                    ' the word ReadValue splits back into the same two cells.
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
    ''' <summary>
    ''' Hides the buttons of the page and row held as current in UserPageDefine_HGM6100N; either
    ''' reference may be Nothing and is then skipped.
    ''' </summary>
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles FlowLayoutPanel1.MouseEnter, FlowLayoutPanel2.MouseEnter, FlowLayoutPanel3.MouseEnter
        If UserPageDefine_HGM6100N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub

    ''' <summary>
    ''' Same as on enter, so the buttons are hidden whichever way the pointer crosses a panel edge.
    ''' </summary>
    Private Sub FlowLayoutPanel1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles FlowLayoutPanel1.MouseLeave, FlowLayoutPanel2.MouseLeave, FlowLayoutPanel3.MouseLeave
        If UserPageDefine_HGM6100N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If
    End Sub

    ''' <summary>
    ''' Runs when a row is dragged over the tree. Only DefineRow_HGM6100N data is accepted, and Copy
    ''' is chosen over Move when the source allows both.
    ''' </summary>
    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragEnter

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

    ''' <summary>
    ''' Starts a drag from a tree node. It needs a left-button press that MouseDown armed and
    ''' MouseUp has not yet cleared. It builds a new row control for the node, so the node itself
    ''' stays in the tree.
    ''' </summary>
    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag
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
                    ' The working-area origin is kept for QueryContinueDrag, which subtracts it
                    ' from the cursor before comparing with the form's bounds.
                    screenOffset = SystemInformation.WorkingArea.Location
                    SourceNode = CType(e.Item, TreeNode)
                    ' Group nodes carry NoDragMove and start no drag.
                    If SourceNode.Tag <> Enum_NodeType.NoDragMove Then  '固定组态不可以拖动   
                        Drv = New DefineRow_HGM6100N(CType(SourceNode.Tag, Enum_NodeType))
                        Drv.DispalyText = SourceNode.Text
                        Drv.NodeIndex = Val(SourceNode.Name)
                        Drv.PictureBox1.Image = ImageList1.Images(SourceNode.ImageIndex)
                        ' The row is set up the way ReadValue sets up a decoded row, so a dropped
                        ' item matches one read from a layout.
                        SetStatusRow(Drv)
                        ' DoDragDrop returns only once the drop ends or is cancelled.
                        dropEffect = Me.DoDragDrop(Drv, DragDropEffects.Copy)
                    End If
                End Try
            End If
        End If
    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove

    End Sub

    Private Sub TreeView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        ' Reset the drag rectangle when the mouse button is raised.
        dragBoxFromMouseDown = Rectangle.Empty

    End Sub
    ''' <summary>
    ''' Example: with screenOffset at (0, 0), the form's right edge at 1280 and the cursor at X =
    ''' 1300, the drag is cancelled.
    ''' </summary>
    Private Sub TreeView1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles TreeView1.QueryContinueDrag
        Dim controlForm As Form

        controlForm = TreeView1.FindForm()

        ' If the drag point is outside the Form, cancel the drag 
        ' operation.

        If ((MousePosition.X - screenOffset.X) < controlForm.DesktopBounds.Left Or _
            (MousePosition.X - screenOffset.X) > controlForm.DesktopBounds.Right Or _
            (MousePosition.Y - screenOffset.Y) < controlForm.DesktopBounds.Top Or _
            (MousePosition.Y - screenOffset.Y) > controlForm.DesktopBounds.Bottom) Then

            e.Action = DragAction.Cancel

        End If
    End Sub
#End Region

#End Region

#End Region

#Region "窗体过程函数"
    ''' <summary>
    ''' Order matters: the combo items, captions, tree and images must exist before ReadValue looks
    ''' up nodes and images. Any failure in these steps is caught and reported as a ReadValue error.
    ''' </summary>
    Private Sub Frm_UserPage_HGM6100N_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AddComboItem(ComboBox1, UserPageSelect_C, UserPageSelect_TW, UserPageSelect_E)
            Linguister()
            LoadTree()
            ' Item 120 of block 3000 is the theme the controller shows (0 default, 1 OEM, 2 end user).
            ComboBox1.SelectedIndex = BigConfig_3000.ConfigList(120).IndataValue
            ' The shown layout is built now; Timer1 builds the other two.
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ReadValue(FlowLayoutPanel1, 0, False)
                Case 1
                    ReadValue(FlowLayoutPanel2, 1, False)
                Case 2
                    ReadValue(FlowLayoutPanel3, 2, False)
            End Select
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Written on FormClosing: Mono disposes a closing MDI child, emptying its panels, before FormClosed.
    ''' </summary>
    Private Sub Frm_UserPage_HGM6100N_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveLayouts()
    End Sub

    ''' <summary>
    ''' After a read or a file load (ReadValueFlag) the two layouts are rebuilt from block 3000;
    ''' otherwise they are written to it.
    ''' </summary>
    Private Sub Frm_UserPage_HGM6100N_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled is handled. After a read or file load, panel 1 (the default
        ' layout) is not rebuilt here.
        If Me.Enabled = True Then
            If (ReadValueFlag = True) Then
                Try
                    ' The theme is restored from the same item 120 that Load reads, before the two
                    ' panels are rebuilt.
                    ComboBox1.SelectedIndex = BigConfig_3000.ConfigList(120).IndataValue
                    ReadValue(FlowLayoutPanel2, 1, False)
                    ReadValue(FlowLayoutPanel3, 2, False)
                Catch ex As Exception
                    MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
                End Try
            Else
                SaveLayouts()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes layouts 1 and 2 and the chosen theme to block 3000. A layout Timer1 has not built
    ''' yet is empty and is not written.
    ''' </summary>
    Private Sub SaveLayouts()
        ' Panel 1 holds the default layout and is never written here; the two layouts are written
        ' before the theme.
        If FlowLayoutPanel2.Controls.Count > 0 Then
            WriteValue(FlowLayoutPanel2, 1)
        End If
        If FlowLayoutPanel3.Controls.Count > 0 Then
            WriteValue(FlowLayoutPanel3, 2)
        End If
        ' SelectedIndex is -1 when nothing is chosen, and item 120 then keeps its value.
        If ComboBox1.SelectedIndex >= 0 Then
            BigConfig_3000.ConfigList(120).IndataValue = ComboBox1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Copies block 3000 items offset to offset + 59 into UserPageData.
    ''' </summary>
    Private Sub GetValue(ByVal offset As Integer)
        ' Offset 0 reads layout 1 (items 0–59) and offset 60 reads layout 2 (items 60–119), so
        ' neither reaches item 120, the theme.
        For i As Integer = 0 To UserPageDefine_HGM6100N.UserPageData.Length - 1
            UserPageDefine_HGM6100N.UserPageData(i) = BigConfig_3000.ConfigList(offset + i).IndataValue
        Next
    End Sub

    ''' <summary>
    ''' Copies UserPageData into block 3000 items offset to offset + 59.
    ''' </summary>
    Private Sub SetValue(ByVal offset As Integer)
        ' Uses the same offsets as GetValue, so layout 2 ends at item 119 and the theme at item
        ' 120 is left as it is.
        For i As Integer = 0 To UserPageDefine_HGM6100N.UserPageData.Length - 1
            BigConfig_3000.ConfigList(offset + i).IndataValue = UserPageDefine_HGM6100N.UserPageData(i)
        Next
    End Sub

    ''' <summary>
    ''' Arms the node drag that TreeView1_ItemDrag starts.
    ''' </summary>
    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        Dim dragSize As Size = SystemInformation.DragSize
        ' The box is DragSize centred on the press point. With a 4 × 4 size and a press at (50,
        ' 30), it spans (48, 28) to (52, 32). ItemDrag only checks that the box is non-empty.
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - (dragSize.Width \ 2), e.Y - (dragSize.Height \ 2)), dragSize)
    End Sub

    ''' <summary>
    ''' The items a page can show, under their groups (Name 0: a group, not draggable). A node's
    ''' Name is the byte stored in UserPageData for it; 255 and 254 are the full-page markers.
    ''' </summary>
    Private TreeItem_Name() As Integer = New Integer() {0, 255, 254, _
        0, 1, 2, 8, 23, 27, 64, 110, _
        0, 21, 26, 33, 39, _
        0, 52, 57, 54, 58, _
        0, 78, 91, 97, 103, 99, 120, 128, 145, 146, 149, 122, 136, 116, _
        0, 76, 93, 117, 124, 125, 206, 152, 155, _
        0, 158, 162, 166, 170, 174, 194, 178, 182, 186, 190}
    ''' <summary>
    ''' Indexed together with TreeItem_Name and the three text arrays: entry i of each describes the
    ''' same node, so all of them must keep the same order and cover every index of TreeItem_Name.
    ''' </summary>
    Private TreeItem_Type() As Enum_NodeType = New Enum_NodeType() {Enum_NodeType.NoDragMove, Enum_NodeType.FullPage_Alarm, Enum_NodeType.FullPage_UserPage, _
        Enum_NodeType.NoDragMove, Enum_NodeType.StatusRow, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, _
        Enum_NodeType.NoDragMove, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, _
        Enum_NodeType.NoDragMove, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, _
        Enum_NodeType.NoDragMove, Enum_NodeType.FullRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, _
        Enum_NodeType.NoDragMove, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.MiniRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, Enum_NodeType.FullRow_UserValue, _
        Enum_NodeType.NoDragMove, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_FixedInfo}
    ''' <summary>
    ''' Simplified Chinese captions, one per TreeItem_Name entry.
    ''' </summary>
    Private TreeItem_C() As String = New String() {"整页", "停机报警页", "用户画面", _
        "状态", "状态行", "机组状态", "日期时间", "市电状态", "开关状态", "发电状态", "维护倒计时", _
        "市电", "市电UA", "市电频率", "市电相电压", "市电线电压", _
        "发电", "发电UA", "发电频率", "发电相电压", "发电线电压", _
        "负载", "三相电流", "A相电流", "B相电流", "C相电流", "负载率", "三相有功功率", "三相功率因数", "总无功功率", "总有功功率", "总视在功率", "平均功率因数", "累计有功电能", "累计无功电能", _
        "发动机", "转速", "电池电压", "充电电压", "水温", "油压", "液位", "累计运行时间", "累计开机次数", _
        "输入输出", "输入口1", "输入口2", "输入口3", "输入口4", "输入口5", "急停输入", "输出口1", "输出口2", "输出口3", "输出口4"}
    ''' <summary>
    ''' Traditional Chinese captions in the same order.
    ''' </summary>
    Private TreeItem_TW() As String = New String() {"整頁", "停機報警頁", "用戶畫面", _
        "狀態", "狀態行", "機組狀態", "日期時間", "市電狀態", "開關狀態", "發電狀態", "維護倒計時", _
        "市電", "市電UA", "市電頻率", "市電相電壓", "市電線電壓", _
        "發電", "發電UA", "發電頻率", "發電相電壓", "發電線電壓", _
        "負載", "三相電流", "A相電流", "B相電流", "C相電流", "負載率", "三相有功功率", "三相功率因數", "總無功功率", "總有功功率", "總視在功率", "平均功率因數", "累計有功電能", "累計無功電能", _
        "發動機", "轉速", "電池電壓", "充電電壓", "水溫", "油壓", "液位", "累計運行時間", "累計開機次數", _
        "輸入輸出", "輸入口1", "輸入口2", "輸入口3", "輸入口4", "輸入口5", "急停輸入", "輸出口1", "輸出口2", "輸出口3", "輸出口4"}
    ''' <summary>
    ''' English captions in the same order, used for any other language.
    ''' </summary>
    Private TreeItem_E() As String = New String() {"Full pages", "Alarm page", "User picture", _
        "Status", "Status row", "Genset status", "Date and time", "Mains status", "Switch status", "Gen status", "Maintenance due", _
        "Mains", "Mains UA", "Mains freq.", "Mains L-N volts", "Mains L-L volts", _
        "Generator", "Gen UA", "Gen freq.", "Gen L-N volts", "Gen L-L volts", _
        "Load", "Currents", "Current IA", "Current IB", "Current IC", "Load %", "Active power", "Power factors", "Total kvar", "Total kW", "Total kVA", "Average PF", "Energy kWh", "Energy kvarh", _
        "Engine", "Speed", "Battery volts", "Charger volts", "Water temp.", "Oil pressure", "Fuel level", "Run time", "Starts", _
        "Inputs/outputs", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Emergency stop", "Output 1", "Output 2", "Output 3", "Output 4"}

    ''' <summary>
    ''' Fills ImageList1 (0 group, 1 full page, 2 status, 3 value, 4 input/output) and the tree.
    ''' </summary>
    Private Sub LoadTree()
        ' The caption array is chosen by the current language, with English for any language other
        ' than the two Chinese ones.
        Dim ItemText() As String
        Dim GroupNode As TreeNode = Nothing
        Dim ImageIndex As Integer
        ' Items take their group's image: full pages, status, the four value groups, inputs/outputs.
        Dim GroupImage() As Integer = New Integer() {1, 2, 3, 3, 3, 3, 4}
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            ItemText = TreeItem_C
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
            ItemText = TreeItem_TW
        Else
            ItemText = TreeItem_E
        End If

        ImageList1.Images.Clear()
        ' Each colour becomes one 16 × 16 image added in order, so its position in this list is
        ' its image index.
        For Each ImageColor As Color In New Color() {Color.Goldenrod, Color.SteelBlue, Color.SeaGreen, Color.DarkOrange, Color.MediumPurple}
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.FillRectangle(New SolidBrush(ImageColor), 2, 2, 12, 12)
                ' The 11 × 11 outline covers pixels 2 to 13, the same span as the 12 × 12 fill, so
                ' the border sits on the square's edge.
                g.DrawRectangle(Pens.Black, 2, 2, 11, 11)
            End Using
            ImageList1.Images.Add(bmp)
        Next

        TreeView1.BeginUpdate()
        TreeView1.Nodes.Clear()
        For i As Integer = 0 To TreeItem_Name.Length - 1
            ' A Name of 0 opens a new top-level group, and the entries after it, up to the next 0,
            ' become its children. The first entry must be 0, because an item before any group
            ' would have no GroupNode to join.
            If TreeItem_Name(i) = 0 Then
                AddNode(TreeView1.Nodes, 0, TreeItem_Type(i), "", ItemText(i))
                GroupNode = TreeView1.Nodes(TreeView1.Nodes.Count - 1)
                ' Group k, counted from 0, gives its items GroupImage(k), so GroupImage needs one
                ' entry per group: 7, matching the seven 0 entries in TreeItem_Name.
                ImageIndex = GroupImage(TreeView1.Nodes.Count - 1)
            Else
                ' The item's Name is its byte code as text; ReadValue finds it with Nodes.Find,
                ' and DataToArray reads it back through NodeIndex.
                AddNode(GroupNode.Nodes, ImageIndex, TreeItem_Type(i), CStr(TreeItem_Name(i)), ItemText(i))
            End If
        Next
        TreeView1.ExpandAll()
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Sets the three button captions by the same language rule as LoadTree: Simplified Chinese,
    ''' Traditional Chinese, otherwise English.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Button1.Text = "恢复默认"
            Button2.Text = "打开文件"
            Button3.Text = "保存文件"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
            Button1.Text = "恢復默認"
            Button2.Text = "打開文件"
            Button3.Text = "保存文件"
        Else
            Button1.Text = "Default"
            Button2.Text = "Open File"
            Button3.Text = "Save File"
        End If
    End Sub
#End Region

End Class
