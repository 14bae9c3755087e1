' STAND-IN for the TeeChart ActiveX chart (AxTeeChart.AxTChart with its TeeChart.ISeries), which
' cannot be had here, with the members that HVR620's Frm_DataCurve calls. A control that draws
' its series itself with System.Drawing (the DataVisualization chart that ships with Mono throws
' NotImplementedException): each active series as a line through its points, on the left and
' bottom axes' ranges (SetMinMax; 0 to 100 until set), with a legend of the titles. Linked into
' HVR620.dll.
Imports System.ComponentModel

Namespace Global.TeeChart
    Public Interface ISeries
        Property Active As Boolean
        Property Title As String
        Property ValueFormat As String
        ReadOnly Property PointValue(ByVal Index As Integer) As Double
        Sub Clear()
        ''' <summary>Adds NumValues points: y from YArray, x from XArray (arrays of numbers).</summary>
        Sub AddArray(ByVal NumValues As Integer, ByVal YArray As Object, ByVal XArray As Object)
    End Interface
End Namespace

Namespace Global.AxTeeChart
    Public Class AxTChart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mSeries As New List(Of ChartSeries)
        Public ReadOnly Property Axis As New ChartAxes(Me)
        Public ReadOnly Property Legend As New ChartLegend(Me)
        ''' <summary>The ActiveX control's saved state; the stand-in keeps no state of its own there.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public Sub New()
            Me.DoubleBuffered = True
            Me.BackColor = Color.White
        End Sub

        ''' <summary>Series Index; the series up to it are made when first asked for.</summary>
        Public ReadOnly Property Series(ByVal Index As Integer) As TeeChart.ISeries
            Get
                Dim colors() As Color = {Color.Red, Color.Green, Color.Blue, Color.Orange, Color.Purple}
                While mSeries.Count <= Index
                    mSeries.Add(New ChartSeries(Me, colors(mSeries.Count Mod colors.Length)))
                End While
                Return mSeries(Index)
            End Get
        End Property

        ''' <summary>
        ''' Both methods are empty here, so the designer's BeginInit and EndInit calls do nothing.
        ''' In a real control wrapped by AxHost, EndInit is where the ActiveX control is created
        ''' once the control has a parent.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim shown = mSeries.Where(Function(s) s.Active AndAlso s.Points.Count > 0 AndAlso s.Title <> "").ToList()
            Dim legendWidth As Integer = 0
            If Me.Legend.Visible Then
                For Each s As ChartSeries In shown
                    legendWidth = Math.Max(legendWidth, CInt(g.MeasureString(s.Title, Me.Font).Width) + 40)
                Next
            End If
            Dim plot As New Rectangle(60, 20, Me.Width - 80 - legendWidth, Me.Height - 50)
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub
            Dim ax As ChartAxis = Me.Axis.Bottom, ay As ChartAxis = Me.Axis.Left
            Dim px = Function(x As Double) CSng(plot.Left + (x - ax.Minimum) / (ax.Maximum - ax.Minimum) * plot.Width)
            Dim py = Function(y As Double) CSng(plot.Bottom - (y - ay.Minimum) / (ay.Maximum - ay.Minimum) * plot.Height)
            ' The grid and the axis labels: five divisions each way.
            For i As Integer = 0 To 5
                Dim x As Double = ax.Minimum + (ax.Maximum - ax.Minimum) * i / 5
                Dim y As Double = ay.Minimum + (ay.Maximum - ay.Minimum) * i / 5
                g.DrawLine(Pens.Gainsboro, px(x), plot.Top, px(x), plot.Bottom)
                g.DrawLine(Pens.Gainsboro, plot.Left, py(y), plot.Right, py(y))
                Dim tx As String = Format(x, "0.##"), ty As String = Format(y, "0.##")
                g.DrawString(tx, Me.Font, Brushes.Black, px(x) - g.MeasureString(tx, Me.Font).Width / 2, plot.Bottom + 4)
                g.DrawString(ty, Me.Font, Brushes.Black, plot.Left - g.MeasureString(ty, Me.Font).Width - 4, py(y) - Me.Font.Height / 2)
            Next
            g.DrawRectangle(Pens.Black, plot)
            g.SetClip(plot)
            For Each s As ChartSeries In mSeries.Where(Function(c) c.Active AndAlso c.Points.Count > 0)
                Dim pts() As PointF = s.Points.Select(Function(p) New PointF(px(p.X), py(p.Y))).ToArray()
                Using pen As New Pen(s.Color, 2)
                    If pts.Length > 1 Then g.DrawLines(pen, pts) Else g.DrawEllipse(pen, pts(0).X - 2, pts(0).Y - 2, 4, 4)
                End Using
            Next
            g.ResetClip()
            If legendWidth > 0 Then
                Dim top As Integer = plot.Top
                g.DrawRectangle(Pens.Black, plot.Right + 10, top, legendWidth, shown.Count * (Me.Font.Height + 6) + 6)
                For Each s As ChartSeries In shown
                    top += 6
                    Using pen As New Pen(s.Color, 2)
                        g.DrawLine(pen, plot.Right + 16, top + Me.Font.Height \ 2, plot.Right + 40, top + Me.Font.Height \ 2)
                    End Using
                    g.DrawString(s.Title, Me.Font, Brushes.Black, plot.Right + 44, top)
                    top += Me.Font.Height
                Next
            End If
        End Sub
    End Class

    Public Class ChartAxes
        Public ReadOnly Property Left As ChartAxis
        Public ReadOnly Property Bottom As ChartAxis

        Public Sub New(ByVal Chart As AxTChart)
            Me.Left = New ChartAxis(Chart)
            Me.Bottom = New ChartAxis(Chart)
        End Sub
    End Class

    Public Class ChartAxis
        Private ReadOnly chart As AxTChart
        Public Property Minimum As Double = 0
        Public Property Maximum As Double = 100

        Public Sub New(ByVal Chart As AxTChart)
            Me.chart = Chart
        End Sub

        ''' <summary>Shows Min to Max on this axis; an empty range is widened by one.</summary>
        Public Sub SetMinMax(ByVal Min As Double, ByVal Max As Double)
            Me.Minimum = Min
            Me.Maximum = IIf(Max > Min, Max, Min + 1)
            Me.chart.Invalidate()
        End Sub
    End Class

    Public Class ChartLegend
        Private ReadOnly chart As AxTChart
        Private mVisible As Boolean = True

        Public Sub New(ByVal Chart As AxTChart)
            Me.chart = Chart
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                Me.chart.Invalidate()
            End Set
        End Property
    End Class

    Friend Class ChartSeries
        Implements TeeChart.ISeries

        Private ReadOnly chart As AxTChart
        Private mActive As Boolean = True
        Private mTitle As String = ""
        Public ReadOnly Color As Color
        Public ReadOnly Points As New List(Of PointF)

        Public Sub New(ByVal Chart As AxTChart, ByVal Color As Color)
            Me.chart = Chart
            Me.Color = Color
        End Sub

        Public Property Active As Boolean Implements TeeChart.ISeries.Active
            Get
                Return mActive
            End Get
            Set(ByVal value As Boolean)
                mActive = value
                Me.chart.Invalidate()
            End Set
        End Property

        Public Property Title As String Implements TeeChart.ISeries.Title
            Get
                Return mTitle
            End Get
            Set(ByVal value As String)
                mTitle = value
                Me.chart.Invalidate()
            End Set
        End Property

        ''' <summary>The format of the series' values, kept as the control holds it.</summary>
        Public Property ValueFormat As String = "#,##0.###" Implements TeeChart.ISeries.ValueFormat

        ''' <summary>The y value of point Index; 0 where the series has no such point (not loaded yet).</summary>
        Public ReadOnly Property PointValue(ByVal Index As Integer) As Double Implements TeeChart.ISeries.PointValue
            Get
                If Index < 0 OrElse Index >= Me.Points.Count Then Return 0
                Return Me.Points(Index).Y
            End Get
        End Property

        Public Sub Clear() Implements TeeChart.ISeries.Clear
            Me.Points.Clear()
            Me.chart.Invalidate()
        End Sub

        Public Sub AddArray(ByVal NumValues As Integer, ByVal YArray As Object, ByVal XArray As Object) Implements TeeChart.ISeries.AddArray
            For i As Integer = 0 To NumValues - 1
                Me.Points.Add(New PointF(CSng(XArray(i)), CSng(YArray(i))))
            Next
            Me.chart.Invalidate()
        End Sub
    End Class
End Namespace
