''' <summary>
''' One item of a user page (a tree node dropped on a DefinePage_HGM6100N grid): icon, text, and
''' move/delete buttons shown while the pointer is on it. Dragging it moves it to another cell.
''' </summary>
Public Class DefineRow_HGM6100N

    '托拽行属性设置
    Dim dragBoxFromMouseDown As Rectangle

    Private _NodeType As Enum_NodeType '节点类型（来自树节点的Tag）
    <System.ComponentModel.Description("节点类型")> _
    Public Property NodeType() As Enum_NodeType
        Get
            Return _NodeType
        End Get
        Set(ByVal value As Enum_NodeType)
            _NodeType = value
        End Set
    End Property

    <System.ComponentModel.Description("显示内容")> _
    Public Property DispalyText() As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal value As String)
            Me.Label1.Text = value
        End Set
    End Property

    Private _NodeIndex As Byte '节点序号，存入 UserPageData 的高/低字节
    <System.ComponentModel.Description("节点序号")> _
    Public Property NodeIndex() As Byte
        Get
            Return _NodeIndex
        End Get
        Set(ByVal value As Byte)
            _NodeIndex = value
        End Set
    End Property

    Private _ParentPage As DefinePage_HGM6100N '所在页面
    Public Property ParentPage() As DefinePage_HGM6100N
        Get
            Return _ParentPage
        End Get
        Set(ByVal value As DefinePage_HGM6100N)
            _ParentPage = value
        End Set
    End Property

    Public Sub New()

        ' this call is required by the windows form designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal _NodeType As Enum_NodeType)

        ' this call is required by the windows form designer.
        InitializeComponent()
        Me.NodeType = _NodeType
    End Sub

    ''' <summary>
    ''' 显示或隐藏功能按钮
    ''' </summary>
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = False)
        PictureBox2.Visible = isShow
        PictureBox3.Visible = isShow
    End Sub

    ''' <summary>
    ''' 从所在页面删除本行
    ''' </summary>
    Public Sub DeleteMe()
        If UserPageDefine_HGM6100N.CurrentRow Is Me Then
            UserPageDefine_HGM6100N.CurrentRow = Nothing
        End If
        If Me.Parent IsNot Nothing Then
            Me.Parent.Controls.Remove(Me)
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only one row shows its buttons at a time, as with the pages.
    ''' </summary>
    Private Sub DefineRow_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Label1.MouseEnter, PictureBox1.MouseEnter, PictureBox2.MouseEnter, PictureBox3.MouseEnter
        If UserPageDefine_HGM6100N.CurrentRow IsNot Nothing AndAlso UserPageDefine_HGM6100N.CurrentRow IsNot Me Then
            UserPageDefine_HGM6100N.CurrentRow.SetButtonVisible(False)
        End If
        UserPageDefine_HGM6100N.CurrentRow = Me
        If Me.ParentPage IsNot Nothing Then
            Me.ParentPage.MouseEnter_Define()
        End If
        SetButtonVisible(True)
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        Me.PictureBox2.Image = My.Resources.movered
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        Me.PictureBox2.Image = My.Resources.move
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        Me.PictureBox3.Image = My.Resources.关闭红
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        Me.PictureBox3.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        DeleteMe()
    End Sub

    ''' <summary>
    ''' Arms the row drag: DefineRow_MouseMove starts it once the pointer leaves this box.
    ''' </summary>
    Private Sub DefineRow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, Label1.MouseDown, PictureBox1.MouseDown, PictureBox2.MouseDown
        Dim dragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - (dragSize.Width \ 2), e.Y - (dragSize.Height \ 2)), dragSize)
    End Sub

    Private Sub DefineRow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Label1.MouseMove, PictureBox1.MouseMove, PictureBox2.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            If (dragBoxFromMouseDown <> Rectangle.Empty) And (Not dragBoxFromMouseDown.Contains(e.X, e.Y)) Then
                dragBoxFromMouseDown = Rectangle.Empty
                ' The row itself is the drag data; the page grid it is dropped on moves it there.
                Me.DoDragDrop(Me, DragDropEffects.Move)
            End If
        End If
    End Sub

    Private Sub DefineRow_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, Label1.MouseUp, PictureBox1.MouseUp, PictureBox2.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

End Class
