Namespace Global.UserControl

    ''' <summary>
    ''' Edits one parameter. CValue is the raw register value; the box shows CValue / CNTScale with
    ''' CNumPoint decimals between CNumMin and CNumMax, then the unit and the range text. The track
    ''' styles move between the raw bounds CTrackMin and CTrackMax; the view styles show the value as
    ''' the text in CView beside the track (code may set its own text there). CValueChange is raised
    ''' whenever the value changes.
    ''' </summary>
    Public Class EditConfig_
        Inherits System.Windows.Forms.UserControl

        ''' <summary>The styles, under every name the pages use.</summary>
        Public Enum CVType
            ''' <summary>
            ''' Several names share one value, so CText, TextBox, Style1, cvWith, Click, Spin and
            ''' Style2 all give the plain box, and CView_X1 and CView_digit are the same style as
            ''' CView wherever _style is compared.
            ''' </summary>
            CText = 0
            TextBox = 0
            Style1 = 0
            cvWith = 0
            Click = 0
            Spin = 0
            Style2 = 0
            CTrack = 1
            CView = 2
            CView_X1 = 2
            CView_digit = 2
        End Enum

        Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

        Private WithEvents lblName As New Label()
        Private WithEvents nudValue As New NumericUpDown()
        Private WithEvents trkValue As New TrackBar()
        Private WithEvents lblUnit As New Label()
        Private WithEvents lblRange As New Label()
        Private WithEvents lblView As New Label()
        ''' <summary>
        ''' The raw register value; what is shown is this divided by _scale.
        ''' </summary>
        Private _value As Long
        ''' <summary>
        ''' The divisor from raw to shown value; the CNTScale setter turns 0 into 1, so it is never
        ''' zero.
        ''' </summary>
        Private _scale As Long = 1
        Private _style As CVType
        Private _numMove As Integer
        Private _rangeMove As Integer
        ''' <summary>
        ''' Set while ShowValue writes into the box, so nudValue_ValueChanged does not feed the
        ''' shown value back into CValue.
        ''' </summary>
        Private showing As Boolean

        Public Sub New()
            Me.lblName.AutoSize = False
            Me.lblName.TextAlign = ContentAlignment.MiddleLeft
            Me.lblUnit.TextAlign = ContentAlignment.MiddleLeft
            Me.lblRange.TextAlign = ContentAlignment.MiddleLeft
            Me.lblView.TextAlign = ContentAlignment.MiddleLeft
            Me.trkValue.TickStyle = TickStyle.None
            Me.trkValue.AutoSize = False
            ' Wide default bounds for the box, used until a page sets CNumMin and CNumMax.
            Me.nudValue.Maximum = 65535
            Me.nudValue.Minimum = -65535
            Me.Controls.AddRange(New Control() {Me.lblName, Me.nudValue, Me.trkValue, Me.lblUnit, Me.lblRange, Me.lblView})
            Me.AutoScaleMode = AutoScaleMode.None
            Me.Size = New Size(420, 24)
            Me.ArrangeControls()
        End Sub

        Public Property CName() As String
            Get
                Return Me.lblName.Text
            End Get
            Set(ByVal value As String)
                Me.lblName.Text = value
            End Set
        End Property

        Public Property CUnit() As String
            Get
                Return Me.lblUnit.Text
            End Get
            Set(ByVal value As String)
                Me.lblUnit.Text = value
                Me.ArrangeControls()
            End Set
        End Property

        Public Property CRange() As String
            Get
                Return Me.lblRange.Text
            End Get
            Set(ByVal value As String)
                Me.lblRange.Text = value
                Me.ArrangeControls()
            End Set
        End Property

        Public Property CView() As String
            Get
                Return Me.lblView.Text
            End Get
            Set(ByVal value As String)
                Me.lblView.Text = value
                Me.ArrangeControls()
            End Set
        End Property

        Public Property CValue() As Long
            Get
                Return Me._value
            End Get
            Set(ByVal value As Long)
                ' An unchanged value returns here, so CValueChange is raised only on a real change
                ' and ShowValue is not run again.
                If value = Me._value Then Exit Property
                Me._value = value
                Me.ShowValue()
                RaiseEvent CValueChange(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CNTScale() As Long
            Get
                Return Me._scale
            End Get
            Set(ByVal value As Long)
                ' Zero becomes 1 so that the division in ShowValue cannot fail; a negative scale
                ' is kept as given.
                Me._scale = IIf(value = 0, 1, value)
                Me.ShowValue()
            End Set
        End Property

        Public Property CNumMin() As Decimal
            Get
                Return Me.nudValue.Minimum
            End Get
            Set(ByVal value As Decimal)
                Me.nudValue.Minimum = value
                Me.ShowValue()
            End Set
        End Property

        Public Property CNumMax() As Decimal
            Get
                Return Me.nudValue.Maximum
            End Get
            Set(ByVal value As Decimal)
                Me.nudValue.Maximum = value
                Me.ShowValue()
            End Set
        End Property

        Public Property CNumIncrement() As Decimal
            Get
                Return Me.nudValue.Increment
            End Get
            Set(ByVal value As Decimal)
                Me.nudValue.Increment = value
            End Set
        End Property

        Public Property CNumPoint() As Integer
            Get
                Return Me.nudValue.DecimalPlaces
            End Get
            Set(ByVal value As Integer)
                ' A negative number of decimals is shown as 0 decimals.
                Me.nudValue.DecimalPlaces = Math.Max(0, value)
            End Set
        End Property

        ''' <summary>Moves the value box right (or left when negative) by this many pixels.</summary>
        Public Property CNumRightMove() As Integer
            Get
                Return Me._numMove
            End Get
            Set(ByVal value As Integer)
                Me._numMove = value
                Me.ArrangeControls()
            End Set
        End Property

        ''' <summary>Moves the range text right (or left when negative) by this many pixels.</summary>
        Public Property CRangeRightMove() As Integer
            Get
                Return Me._rangeMove
            End Get
            Set(ByVal value As Integer)
                Me._rangeMove = value
                Me.ArrangeControls()
            End Set
        End Property

        Public Property CTrackMin() As Integer
            Get
                Return Me.trkValue.Minimum
            End Get
            Set(ByVal value As Integer)
                Me.trkValue.Minimum = value
                Me.ShowValue()
            End Set
        End Property

        Public Property CTrackMax() As Integer
            Get
                Return Me.trkValue.Maximum
            End Get
            Set(ByVal value As Integer)
                Me.trkValue.Maximum = value
                Me.ShowValue()
            End Set
        End Property

        Public Property CViewStyle() As CVType
            Get
                Return Me._style
            End Get
            Set(ByVal value As CVType)
                Me._style = value
                Me.ArrangeControls()
                Me.ShowValue()
            End Set
        End Property

        ''' <summary>Shows the raw value in the box and on the track, kept within their bounds.</summary>
        Private Sub ShowValue()
            Me.showing = True
            ' Example: raw 2305 with scale 10 gives 230.5, then clamped to the box's bounds; the
            ' stored raw value itself is not clamped.
            Dim v As Decimal = CDec(Me._value) / Me._scale
            Me.nudValue.Value = Math.Min(Me.nudValue.Maximum, Math.Max(Me.nudValue.Minimum, v))
            ' The track works in raw units, not scaled ones, so CTrackMin and CTrackMax are raw
            ' bounds; a raw value outside them leaves the track at the nearer end.
            Me.trkValue.Value = CInt(Math.Min(Me.trkValue.Maximum, Math.Max(Me.trkValue.Minimum, Me._value)))
            ' Only the CView styles rewrite the view text, with the box's decimal count, e.g.
            ' 230.5 with one decimal gives "230.5"; setting CView also lays the controls out
            ' again.
            If Me._style = CVType.CView Then Me.CView = v.ToString("F" & Me.nudValue.DecimalPlaces)
            Me.showing = False
        End Sub

        Private Sub nudValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudValue.ValueChanged
            ' The shown value times the scale is rounded to a Long, e.g. 230.5 × 10 gives 2305;
            ' with the showing guard this runs only for the user's own edits.
            If Not Me.showing Then Me.CValue = CLng(Me.nudValue.Value * Me._scale)
        End Sub

        Private Sub trkValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trkValue.Scroll
            ' The track's position is already raw, so it goes to CValue without scaling and raises
            ' CValueChange through that setter.
            Me.CValue = Me.trkValue.Value
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ' Layout runs again after every resize, so the positions follow the control's size.
            Me.ArrangeControls()
        End Sub

        ''' <summary>Name on the left; the box (or the track) after it; then view, unit and range.</summary>
        Private Sub ArrangeControls()
            Dim h As Integer = Me.ClientSize.Height
            ' The box starts halfway across, but never further than 250 pixels, moved by
            ' CNumRightMove; at the default width of 420 this is 210.
            Dim x As Integer = Math.Min(250, Me.Width \ 2) + Me._numMove
            ' The track is shown in the CTrack style and in the CView styles, where it sits beside
            ' the view text.
            Dim track As Boolean = (Me._style = CVType.CTrack Or Me._style = CVType.CView)
            ' The name fills everything left of the box, less a 4-pixel gap, and never gets a
            ' negative width.
            Me.lblName.SetBounds(0, 0, Math.Max(0, x - 4), h)
            ' The box is hidden only in the CView styles; CTrack shows the box and the track
            ' together.
            Me.nudValue.Visible = (Me._style <> CVType.CView)
            Me.trkValue.Visible = track
            Me.lblView.Visible = (Me._style = CVType.CView)
            If Me.nudValue.Visible Then
                ' The box is 80 pixels wide and centred vertically; each later control starts 4
                ' pixels after the one before it.
                Me.nudValue.SetBounds(x, (h - Me.nudValue.Height) \ 2, 80, Me.nudValue.Height)
                x += 84
            End If
            If track Then
                Me.trkValue.SetBounds(x, 0, 120, h)
                x += 124
            End If
            If Me.lblView.Visible Then
                Me.lblView.SetBounds(x, 0, Me.lblView.PreferredWidth, h)
                x += Me.lblView.PreferredWidth + 4
            End If
            ' The unit and range labels take their preferred widths, so longer text pushes the
            ' range further right.
            Me.lblUnit.SetBounds(x, 0, Me.lblUnit.PreferredWidth, h)
            x += Me.lblUnit.PreferredWidth + 4
            ' CRangeRightMove shifts only the range text; nothing after it depends on its
            ' position.
            Me.lblRange.SetBounds(x + Me._rangeMove, 0, Me.lblRange.PreferredWidth, h)
        End Sub
    End Class
End Namespace
