''' <summary>
''' A page tile for the page designer. A FlowLayoutPanel holds these tiles, and a trailing NewPage
''' tile acts as an add-page placeholder. A normal tile lays out dragged DefineRow_HGM6100N items in
''' TableLayoutPanel1, a grid of two columns by five rows. PageType switches the tile between that
''' grid, the placeholder picture and the two full-page panels. Tiles are reordered by dragging the
''' PictureBox2 handle, and the placeholder, the left/right insert pictures and the PictureBox3
''' delete picture add or remove tiles, holding the panel to twelve controls. Hover handlers share
''' UserPageDefine_HGM6100N.CurrentPage and CurrentRow, and every change of order or count ends with
''' ModSub.SetPageID on the panel.
''' </summary>
Public Class DefinePage_HGM6100N

    '托拽行（代表节点）属性设置
    Dim dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Working-area origin taken when a drag starts; PictureBox2_QueryContinueDrag subtracts it
    ''' from the pointer position before comparing with the form's desktop bounds.
    ''' </summary>
    Dim screenOffset As Point

    Private _PageType As Enum_PageType '节点的显示类型：0是新建节点，1是一般节点，2是停机报警窗体，3是用户自定义窗体
    ''' <summary>
    ''' Setting the type rearranges the tile at once. Each non-normal type empties and disables
    ''' TableLayoutPanel1, so rows placed on the page are discarded, and switching back to
    ''' NormalPage re-enables the grid without restoring them. The setter reaches designer controls,
    ''' so it can only run after InitializeComponent.
    ''' </summary>
    <System.ComponentModel.Description("节点显示类型")> _
    Public Property PageType() As Enum_PageType
        Get
            Return _PageType
        End Get
        Set(ByVal value As Enum_PageType)
            _PageType = value
            Select Case _PageType
                Case Enum_PageType.NormalPage
                    Me.TableLayoutPanel1.Enabled = True
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = False
                    Me.PicNewPage.Visible = False

                Case Enum_PageType.NewPage

                    Me.TableLayoutPanel1.Controls.Clear()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = False
                    Me.PicNewPage.Visible = True

                Case Enum_PageType.FullPage_Alarm
                    Me.TableLayoutPanel1.Controls.Clear()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = True
                    Me.PnlUserpage.Visible = False
                    ' The label texts below follow NorleNix.Common.Language at the moment the type
                    ' is set, with English for any language other than the two Chinese ones.
                    Me.PicNewPage.Visible = False
                    '根据语言代码设置内容

                    If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then '中文
                        Me.Label1.Text = "无停机报警"
                        Me.Label2.Text = "无警告报警"
                    ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then '繁體中文
                        Me.Label1.Text = "無停機報警"
                        Me.Label2.Text = "無警告報警"
                    Else

                        Me.Label1.Text = "No shutdown alarm"
                        Me.Label2.Text = "No warn"
                    End If


                Case Enum_PageType.FullPage_UserPage
                    Me.TableLayoutPanel1.Controls.Clear()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = True
                    Me.PicNewPage.Visible = False
            End Select


        End Set
    End Property

    ''' <summary>
    ''' The PictureBox2 MouseDown handler is attached by AddHandler, not by Handles, so each
    ''' constructor has to attach it or the drag handle never arms.
    ''' </summary>
    Public Sub New()

        ' this call is required by the windows form designer.
        InitializeComponent()

        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub

    Public Sub New(ByVal _PageType As Enum_PageType)

        ' this call is required by the windows form designer.
        InitializeComponent()
        ' PageType is assigned after InitializeComponent because its setter touches the designer
        ' controls.
        Me.PageType = _PageType
        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub

    ''' <summary>
    ''' Arms the page drag: PictureBox2_MouseMove starts it once the pointer leaves this box.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The box is DragSize centred on the press point, e.g. a 4×4 DragSize and a press at
        ' (10,10) give the rectangle (8,8,4,4), so small movements during a click stay inside it.
        Dim dragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - (dragSize.Width \ 2), e.Y - (dragSize.Height \ 2)), dragSize)
    End Sub

    ''' <summary>
    ''' The delete picture shows the grey image while pressed or away and the red one while hovered
    ''' or released; the other picture buttons below follow the same pattern with their own images.
    ''' </summary>
    Private Sub PictureBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        Me.PictureBox3.Image = My.Resources.关闭红
    End Sub

    Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        Me.PictureBox3.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        Me.PictureBox3.Image = My.Resources.关闭红
        ' Hides the buttons of the row held in UserPageDefine_HGM6100N.CurrentRow, so they do not
        ' stay shown while the pointer is on this tile's own buttons.
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        Me.PictureBox3.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        Me.PictureBox2.Image = My.Resources.movered
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        Me.PictureBox2.Image = My.Resources.move
    End Sub

    ''' <summary>
    ''' 显示或隐藏功能按钮
    ''' </summary>
    ''' <param name="isShow"></param>
    ''' <remarks></remarks>
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = 0)
        ' Move and delete pictures appear only on non-placeholder tiles when isShow is True. The
        ' insert pictures also need room: fewer than twelve controls in the parent, or exactly
        ' twelve with the last one (index 11) being the placeholder that an insert removes. The
        ' cast at index 11 takes every sibling to be a DefinePage_HGM6100N. With isShow False, the
        ' default, all four pictures are hidden.
        If isShow And (Me.PageType <> Enum_PageType.NewPage) Then
            PictureBox2.Visible = True
            PictureBox3.Visible = True
            If Me.Parent.Controls.Count < 12 Then
                PicLeftNew.Visible = True
                PicRightNew.Visible = True
            ElseIf Me.Parent.Controls.Count = 12 Then
                If (CType(Me.Parent.Controls(11), DefinePage_HGM6100N).PageType = Enum_PageType.NewPage) Then
                    PicLeftNew.Visible = True
                    PicRightNew.Visible = True
                End If
            End If
        Else
            PictureBox2.Visible = False
            PictureBox3.Visible = False

            PicLeftNew.Visible = False
            PicRightNew.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hover bookkeeping: hides the buttons and both full-page close pictures of the previously
    ''' current tile, records this tile in UserPageDefine_HGM6100N.CurrentPage, then shows this
    ''' tile's buttons. On the first hover CurrentPage is Nothing and is only set.
    ''' </summary>
    Public Sub MouseEnter_Define()

        If UserPageDefine_HGM6100N.CurrentPage Is Nothing Then
            UserPageDefine_HGM6100N.CurrentPage = Me
        Else
            If UserPageDefine_HGM6100N.CurrentPage IsNot Me Then
                UserPageDefine_HGM6100N.CurrentPage.SetButtonVisible(False)
                UserPageDefine_HGM6100N.CurrentPage.PictureBox4.Visible = False
                UserPageDefine_HGM6100N.CurrentPage.PictureBox1.Visible = False
            End If
            UserPageDefine_HGM6100N.CurrentPage = Me
        End If
        SetButtonVisible(True)

    End Sub

    ''' <summary>
    ''' Wired to the tile and its child controls, so a tile can be dropped anywhere on this one.
    ''' Dropping on the right half puts the source just after this tile, and the left half just
    ''' before it. SetChildIndex takes the source out before inserting, so with the source earlier
    ''' the target's index drops by one: source 1, target 3, right half → SetChildIndex(source,3)
    ''' leaves the target at 2 and the source at 3; left half → index 2 puts the source at 2 and the
    ''' target at 3.
    ''' </summary>
    Private Sub DefinePage_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, PictureBox2.DragDrop, PictureBox3.DragDrop, PicNewPage.DragDrop, Panel1.DragDrop, PnlAlarm.DragDrop, Label2.DragDrop, Label1.DragDrop, PnlUserpage.DragDrop
        If e.Data.GetDataPresent(GetType(DefinePage_HGM6100N)) Then
            Dim ReorderSourceRow As DefinePage_HGM6100N = CType(e.Data.GetData(GetType(DefinePage_HGM6100N)), DefinePage_HGM6100N)
            If Me Is ReorderSourceRow Then
                Return
            End If
            ' The tile must sit directly in a FlowLayoutPanel for this cast, and the screen
            ' pointer is converted into this tile's client coordinates to decide which half it is
            ' over.
            Dim fparent As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
            Dim point As Point = Me.PointToClient(Control.MousePosition)

            If point.X > Me.Width / 2 Then
                If fparent.Controls.IndexOf(ReorderSourceRow) < fparent.Controls.IndexOf(Me) Then
                    fparent.Controls.SetChildIndex(ReorderSourceRow, fparent.Controls.IndexOf(Me))

                Else

                    ' With the source later, removing it does not shift the target, so +1 lands
                    ' right after it, e.g. source 5, target 2 → source at 3, and the left half
                    ' uses the target's own index 2, pushing it to 3.
                    fparent.Controls.SetChildIndex(ReorderSourceRow, fparent.Controls.IndexOf(Me) + 1)
                End If

            Else
                If fparent.Controls.IndexOf(ReorderSourceRow) < fparent.Controls.IndexOf(Me) Then


                    fparent.Controls.SetChildIndex(ReorderSourceRow, fparent.Controls.IndexOf(Me) - 1)
                Else

                    fparent.Controls.SetChildIndex(ReorderSourceRow, fparent.Controls.IndexOf(Me))
                End If

            End If
            ' Runs after the new order is in place, so it sees the final child order; the same
            ' call ends every add, delete and reorder in this class.
            ModSub.SetPageID(fparent)
        End If
    End Sub

    ''' <summary>
    ''' Accepts only page-tile data and never lets a tile land on the placeholder. Copy is chosen
    ''' when offered; PictureBox2's drag offers Move only, so tile reorders arrive as Move.
    ''' </summary>
    Private Sub DefinePage_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, PictureBox2.DragEnter, PictureBox3.DragEnter, PicNewPage.DragEnter, Panel1.DragEnter, PnlAlarm.DragEnter, Label2.DragEnter, Label1.DragEnter, PnlUserpage.DragEnter
        If e.Data.GetDataPresent(GetType(DefinePage_HGM6100N)) Then
            Dim UserCtrl As DefinePage_HGM6100N = CType(e.Data.GetData(GetType(DefinePage_HGM6100N)), DefinePage_HGM6100N)

            If Me.PageType = Enum_PageType.NewPage Then

                e.Effect = DragDropEffects.None
            Else
                If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                    e.Effect = DragDropEffects.Copy

                ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                    e.Effect = DragDropEffects.Move


                Else
                    e.Effect = DragDropEffects.None
                End If
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Also runs when a child panel or label re-raises this tile's MouseEnter through OnMouseEnter,
    ''' so hovering any part of the tile makes it current.
    ''' </summary>
    Private Sub DefinePage_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        MouseEnter_Define()
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)

        End If
    End Sub

    ''' <summary>
    ''' Hides the close pictures of the alarm and user-page panels; Label1_MouseEnter and
    ''' PnlUserpage_MouseEnter show them again on re-entry.
    ''' </summary>
    Private Sub DefinePage_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If
        PictureBox4.Visible = False
        PictureBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Drops onto the grid: a row item either turns the whole tile into a full-page alarm or user
    ''' page, or is placed into one grid cell, while page tiles dropped here are reordered as in
    ''' DefinePage_DragDrop.
    ''' </summary>
    Private Sub TableLayoutPanel1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragDrop
        Dim TemXIndex, TemYIndex As Integer
        If e.Data.GetDataPresent(GetType(DefineRow_HGM6100N)) Then
            Dim UserCtrl As DefineRow_HGM6100N = CType(e.Data.GetData(GetType(DefineRow_HGM6100N)), DefineRow_HGM6100N)

            '停机报警，用户窗体，不是从工具箱处直接拖动的
            If UserCtrl.NodeType = Enum_NodeType.FullPage_Alarm Then
                Me.PageType = Enum_PageType.FullPage_Alarm
                Return
            ElseIf UserCtrl.NodeType = Enum_NodeType.FullPage_UserPage Then
                Me.PageType = Enum_PageType.FullPage_UserPage
                Return
            End If

            ' The cell comes from the drop point divided by the first row height and first column
            ' width, so all rows and columns are taken as that size; e.g. row height 30 and column
            ' width 120 with a client point (150,95) give row 3, column 1. Points past five rows
            ' or two columns, and occupied cells, make the drop do nothing.
            TemYIndex = (Me.TableLayoutPanel1.PointToClient(New System.Drawing.Point(e.X, e.Y)).Y \ Me.TableLayoutPanel1.RowStyles(0).Height)
            TemXIndex = Me.TableLayoutPanel1.PointToClient(New System.Drawing.Point(e.X, e.Y)).X \ Me.TableLayoutPanel1.ColumnStyles(0).Width
            If TemYIndex > 4 Or TemXIndex > 1 Then
                Return
            End If
            If Me.TableLayoutPanel1.GetControlFromPosition(TemXIndex, TemYIndex) IsNot Nothing Then
                Return
            End If

            ' DO rows take a whole grid row, so whatever sits in either cell of that row is
            ' deleted and the row is placed at column 0 spanning both columns. DI rows take one
            ' cell. Full-row and mini-row items likewise, as the page load and save read them.
            Select Case UserCtrl.NodeType
                '   如果是到DO，则选择的列为0
                Case Enum_NodeType.ToDo, Enum_NodeType.ToDo_Alarm, Enum_NodeType.ToDo_Output, Enum_NodeType.FullRow_FixedInfo, Enum_NodeType.FullRow_UserText, Enum_NodeType.FullRow_UserValue
                    '前一列如果有，删除那个控件
                    If Me.TableLayoutPanel1.GetControlFromPosition(0, TemYIndex) IsNot Nothing Then
                        CType(Me.TableLayoutPanel1.GetControlFromPosition(0, TemYIndex), DefineRow_HGM6100N).DeleteMe()

                    End If
                    '  后一列如果有，删除那个控件
                    If Me.TableLayoutPanel1.GetControlFromPosition(1, TemYIndex) IsNot Nothing Then
                        CType(Me.TableLayoutPanel1.GetControlFromPosition(1, TemYIndex), DefineRow_HGM6100N).DeleteMe()

                    End If

                    ' The span is set before the cell position and Add below, so a full-width row
                    ' claims both cells of its grid row.
                    If Me.TableLayoutPanel1.GetColumnSpan(UserCtrl) <> 2 Then
                        Me.TableLayoutPanel1.SetColumnSpan(UserCtrl, 2)
                    End If
                    TemXIndex = 0
                Case Enum_NodeType.ToDi, Enum_NodeType.ToDi_Monitor, Enum_NodeType.ToDi_Alarm, Enum_NodeType.MiniRow_FixedInfo, Enum_NodeType.MiniRow_UserText, Enum_NodeType.MiniRow_UserValue
                    Me.TableLayoutPanel1.SetColumnSpan(UserCtrl, 1)
            End Select

            ' For a Move the row is detached from its old parent first; the Copy branch adds
            ' nothing, so the dragged control itself is placed here in both cases.
            If e.Effect = DragDropEffects.Move Then '表示拖动
                UserCtrl.Parent.Controls.Remove(UserCtrl)

            ElseIf e.Effect = DragDropEffects.Copy Then '表示复制

            End If
            ' The cell position is assigned before Add so the control lands in the computed cell,
            ' and ParentPage is then pointed back at this tile.
            Me.TableLayoutPanel1.SetCellPosition(UserCtrl, New TableLayoutPanelCellPosition(TemXIndex, TemYIndex))
            Me.TableLayoutPanel1.Controls.Add(UserCtrl)
            UserCtrl.ParentPage = Me
        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM6100N)) Then
            '页
            Dim ReorderSourcePage As DefinePage_HGM6100N = CType(e.Data.GetData(GetType(DefinePage_HGM6100N)), DefinePage_HGM6100N)
            ' Same half-based reorder and index arithmetic as DefinePage_DragDrop, for tiles
            ' dropped onto the grid area.
            If Me Is ReorderSourcePage Then
                Return
            End If
            Dim fparent As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
            Dim point As Point = Me.PointToClient(Control.MousePosition)

            If point.X > Me.Width / 2 Then
                If fparent.Controls.IndexOf(ReorderSourcePage) < fparent.Controls.IndexOf(Me) Then
                    fparent.Controls.SetChildIndex(ReorderSourcePage, fparent.Controls.IndexOf(Me))

                Else

                    fparent.Controls.SetChildIndex(ReorderSourcePage, fparent.Controls.IndexOf(Me) + 1)
                End If

            Else
                If fparent.Controls.IndexOf(ReorderSourcePage) < fparent.Controls.IndexOf(Me) Then


                    fparent.Controls.SetChildIndex(ReorderSourcePage, fparent.Controls.IndexOf(Me) - 1)
                Else

                    fparent.Controls.SetChildIndex(ReorderSourcePage, fparent.Controls.IndexOf(Me))
                End If

            End If
            ModSub.SetPageID(fparent)
        End If
    End Sub

    ''' <summary>
    ''' Re-raises this tile's MouseEnter when the pointer enters the grid or Panel1, so
    ''' DefinePage_MouseEnter runs even though a child control received the event.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.MouseEnter, Panel1.MouseEnter
        MyBase.OnMouseEnter(e)
    End Sub

    ''' <summary>
    ''' Likewise re-raises this tile's MouseLeave from Panel1, which runs DefinePage_MouseLeave.
    ''' </summary>
    Private Sub Panel1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.MouseLeave
        MyBase.OnMouseLeave(e)
    End Sub


    ''' <summary>
    ''' Deletes this tile after an OK/Cancel confirmation whose texts come from Common_6100N.Info.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        If MsgBox(Common_6100N.Info(ParaSet_6100N.info_Text.确定删除吗), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common_6100N.Info(ParaSet_6100N.info_Text.警告)) = MsgBoxResult.Cancel Then

            Exit Sub


        End If
        Dim f As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        f.Controls.Remove(Me)
        ' Eleven controls left with a non-placeholder last one means the panel held twelve real
        ' pages and no placeholder, so a placeholder is appended to allow adding again; with a
        ' placeholder already last, nothing is added.
        If f.Controls.Count = 11 Then
            If CType(f.Controls(10), DefinePage_HGM6100N).PageType <> Enum_PageType.NewPage Then
                Dim newpage As New DefinePage_HGM6100N() With {.PageType = Enum_PageType.NewPage}
                f.Controls.Add(newpage)
            End If
        End If
        ModSub.SetPageID(f)
        ' Dispose is queued with BeginInvoke so it runs after this click handler returns, not
        ' while the tile's own event is still being handled.
        f.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

    ''' <summary>
    ''' For row drags Copy is chosen over Move when both are allowed. For tile drags a placeholder
    ''' source exits before Effect is set, leaving the effect as it was; other tiles get Copy or
    ''' Move the same way.
    ''' </summary>
    Private Sub TableLayoutPanel1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragEnter
        If e.Data.GetDataPresent(GetType(DefineRow_HGM6100N)) Then

            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then '表示复制
                e.Effect = DragDropEffects.Copy

            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then '表示拖动
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If

        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM6100N)) Then
            Dim ReorderSourcePage As DefinePage_HGM6100N = CType(e.Data.GetData(GetType(DefinePage_HGM6100N)), DefinePage_HGM6100N)
            If ReorderSourcePage.PageType = Enum_PageType.NewPage Then
                Exit Sub
            End If
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then '表示复制
                e.Effect = DragDropEffects.Copy

            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then '表示拖动
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Placeholder picture uses 加页2 while hovered or released and 加页1 while pressed or away.
    ''' </summary>
    Private Sub PicNewPage_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseEnter
        Me.PicNewPage.Image = My.Resources.加页2
    End Sub

    Private Sub PicNewPage_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseLeave
        Me.PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseDown
        Me.PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseUp
        Me.PicNewPage.Image = My.Resources.加页2
    End Sub

    ''' <summary>
    ''' Closing the alarm view returns the tile to a normal grid, which stays empty because it was
    ''' cleared when the alarm type was set.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.PnlAlarm.Visible = False
        PageType = Enum_PageType.NormalPage
    End Sub


    ''' <summary>
    ''' Shared by both full-page close pictures; sender.Image relies on late binding, so sender must
    ''' be a control with an Image property.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown, PictureBox1.MouseDown
        sender.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter, PictureBox1.MouseEnter
        sender.Image = My.Resources.关闭红
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave, PictureBox1.MouseLeave
        sender.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp, PictureBox1.MouseUp
        sender.Image = My.Resources.关闭红
    End Sub

    ''' <summary>
    ''' Re-raises this tile's MouseEnter for the alarm panel and its labels, then shows the alarm
    ''' close picture that DefinePage_MouseLeave hides.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter, Label2.MouseEnter, PnlAlarm.MouseEnter
        MyBase.OnMouseEnter(e)
        Me.PictureBox4.Visible = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.PnlUserpage.Visible = False
        PageType = Enum_PageType.NormalPage
    End Sub

    Private Sub PnlUserpage_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PnlUserpage.MouseEnter
        MyBase.OnMouseEnter(e)
        Me.PictureBox1.Visible = True
    End Sub

    Private Sub DefinePage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets the drag handle accept drops, so DefinePage_DragDrop also fires when a tile is
        ' dropped onto another tile's handle.
        PictureBox2.AllowDrop = True
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        ' Starts the tile drag only with the left button held and after MouseDown has set the box;
        ' PictureBox2_MouseUp clears it, so moving after release starts nothing.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then

            If (dragBoxFromMouseDown <> Rectangle.Empty) And (Not dragBoxFromMouseDown.Contains(e.X, e.Y)) Then

                Try

                Catch

                Finally
                    screenOffset = Windows.Forms.SystemInformation.WorkingArea.Location
                    ' DoDragDrop passes the tile itself as the data and blocks until the drop
                    ' ends; drop targets read it back by its type.
                    Dim returnValue As DragDropEffects = Me.DoDragDrop(Me, DragDropEffects.Move)
                    If returnValue = DragDropEffects.None Then


                    End If
                End Try
            End If
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub PictureBox2_QueryContinueDrag(ByVal sender As Object, _
ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PictureBox2.QueryContinueDrag

        Dim form As Form = PictureBox2.FindForm()
        If _
      ((Control.MousePosition.X - screenOffset.X) < form.DesktopBounds.Left) Or _
              ((Control.MousePosition.X - screenOffset.X) > form.DesktopBounds.Right) Or _
      ((Control.MousePosition.Y - screenOffset.Y) < form.DesktopBounds.Top) Or _
              ((Control.MousePosition.Y - screenOffset.Y) > form.DesktopBounds.Bottom) Then

        End If

    End Sub
    ''' <summary>
    ''' Both operators defer to the shared Object.Equals: True for two Nothing values, False when
    ''' only one is Nothing, otherwise Node1.Equals(Node2), which is reference identity unless
    ''' Equals is overridden.
    ''' </summary>
    Public Shared Operator =(ByVal Node1 As DefinePage_HGM6100N, ByVal Node2 As DefinePage_HGM6100N) As Boolean
        Return Equals(Node1, Node2)
    End Operator

    Public Shared Operator <>(ByVal Node1 As DefinePage_HGM6100N, ByVal Node2 As DefinePage_HGM6100N) As Boolean
        Return Not Equals(Node1, Node2)
    End Operator

    ''' <summary>
    ''' Inserts a new normal tile just before this one. When the panel already holds twelve
    ''' controls, a trailing placeholder is removed to make room; with no placeholder the panel is
    ''' full and nothing happens.
    ''' </summary>
    Private Sub PicLeftNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicLeftNew.Click
        Dim f As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        Dim i As Integer
        If f.Controls.Count >= 12 Then
            Dim pageobj As DefinePage_HGM6100N = CType(f.Controls(f.Controls.Count - 1), DefinePage_HGM6100N)
            If pageobj.PageType = Enum_PageType.NewPage Then
                f.Controls.Remove(pageobj)
            Else
                Exit Sub
            End If
        End If
        ' IndexOf gives -1 when this tile is not in the panel, and that is clamped to 0 so
        ' SetChildIndex gets a valid index.
        i = f.Controls.IndexOf(Me)
        If i < 0 Then
            i = 0
        End If
        Dim newpage As New DefinePage_HGM6100N() With {.PageType = Enum_PageType.NormalPage}
        f.Controls.Add(newpage)
        f.Controls.SetChildIndex(newpage, i)
        ModSub.SetPageID(f)
        ' Once twelve controls are reached without a trailing placeholder, this tile hides its
        ' insert pictures. E.g. eleven controls ending in the placeholder: the new tile makes
        ' twelve with the placeholder still last, so the pictures stay; twelve with the
        ' placeholder: it is removed, the insert restores twelve, the last is now a real page, so
        ' they are hidden.
        If f.Controls.Count >= 12 Then

            Dim pageobj As DefinePage_HGM6100N = CType(f.Controls(f.Controls.Count - 1), DefinePage_HGM6100N)
            If pageobj.PageType = Enum_PageType.NewPage Then
            Else

                PicLeftNew.Visible = False
                PicRightNew.Visible = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors PicLeftNew_Click, but the new tile goes just after this one, at this tile's index
    ''' plus one.
    ''' </summary>
    Private Sub PicRightNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRightNew.Click

        Dim f As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        Dim i As Integer
        If f.Controls.Count >= 12 Then
            Dim pageobj As DefinePage_HGM6100N = CType(f.Controls(f.Controls.Count - 1), DefinePage_HGM6100N)
            If pageobj.PageType = Enum_PageType.NewPage Then
                f.Controls.Remove(pageobj)
            Else
                Exit Sub
            End If
        End If
        i = f.Controls.IndexOf(Me) + 1
        If i < 0 Then
            i = 0
        End If

        Dim newpage As New DefinePage_HGM6100N() With {.PageType = Enum_PageType.NormalPage}
        f.Controls.Add(newpage)
        f.Controls.SetChildIndex(newpage, i)
        ModSub.SetPageID(f)
        If f.Controls.Count >= 12 Then
            Dim pageobj As DefinePage_HGM6100N = CType(f.Controls(f.Controls.Count - 1), DefinePage_HGM6100N)
            If pageobj.PageType = Enum_PageType.NewPage Then

            Else

                PicLeftNew.Visible = False
                PicRightNew.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Left and right insert pictures follow the same pressed/hover image pattern as the delete
    ''' picture.
    ''' </summary>
    Private Sub PicLeftNew_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseDown
        Me.PicLeftNew.Image = My.Resources.LeftNew
    End Sub

    Private Sub PicLeftNew_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseEnter
        Me.PicLeftNew.Image = My.Resources.LeftNewRed
    End Sub

    Private Sub PicLeftNew_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseLeave
        Me.PicLeftNew.Image = My.Resources.LeftNew
    End Sub

    Private Sub PicLeftNew_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseUp
        Me.PicLeftNew.Image = My.Resources.LeftNewRed
    End Sub

    Private Sub PicRightNew_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseDown
        Me.PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseEnter
        Me.PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    Private Sub PicRightNew_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseLeave
        Me.PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseUp
        Me.PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    ''' <summary>
    ''' With fewer than twelve controls, a normal tile is inserted at the placeholder's index,
    ''' pushing the placeholder to the end; e.g. eleven controls become twelve with the placeholder
    ''' still last. At twelve, the placeholder itself turns into the twelfth normal tile and no
    ''' placeholder remains.
    ''' </summary>
    Private Sub PicNewPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicNewPage.Click
        Dim f As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)

        If f.Controls.Count < 12 Then
            Dim newpage As New DefinePage_HGM6100N() With {.PageType = Enum_PageType.NormalPage}
            f.Controls.Add(newpage)
            f.Controls.SetChildIndex(newpage, f.Controls.IndexOf(Me))
        Else

            PageType = Enum_PageType.NormalPage
        End If

        ModSub.SetPageID(f)


    End Sub

End Class
