' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting): Mono's copy
' compiles but throws NotImplementedException at run time. The collections really hold the chart
' areas, series, points and titles. The control paints them plainly: the titles' text, and in each
' chart area two axes with each enabled series drawn to scale as a line, as points or as columns,
' in its colour and border width, with its markers. 3D, palettes, hatching and legends are kept as
' settings only. SaveImage writes that same drawing in the format asked for.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Chart owns three named collections whose adds, clears and indexed reads invalidate it, so
    ''' any change leads to a repaint. OnPaint and SaveImage both go through Draw, which lays out
    ''' the titles, splits the room left among the chart areas, computes one X and Y range per area
    ''' that all its enabled series share, and maps each point to pixels. HitTest reuses that same
    ''' layout and scaling against ClientRectangle. Mouse moves use HitTest to raise GetToolTipText
    ''' once each time the pointer enters a different point. Series whose points all have X = 0 are
    ''' placed by index, starting at 1.
    ''' </summary>
    Public Enum SeriesChartType
        Point
        FastPoint
        Bubble
        Line
        Spline
        StepLine
        FastLine
        Bar
        StackedBar
        Column
        StackedColumn
        Area
        SplineArea
        StackedArea
        StackedArea100
        Pie
        Doughnut
        Stock
        Candlestick
        RangeBar
        RangeColumn
        Radar
        Polar
        ErrorBar
        BoxPlot
        Renko
        ThreeLineBreak
        Kagi
        Funnel
        Pyramid
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
        Triangle
        Cross
        Star4
        Star5
        Star6
        Star10
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
        Grayscale
        Excel
        Light
        Pastel
        EarthTones
        SemiTransparent
        Berry
        Chocolate
        Fire
        SeaGreen
        BrightPastel
    End Enum

    Public Enum ChartHatchStyle
        None
        BackwardDiagonal
        Cross
        DarkDownwardDiagonal
        DarkHorizontal
        DarkUpwardDiagonal
        DarkVertical
        DashedDownwardDiagonal
        DashedHorizontal
        DashedUpwardDiagonal
        DashedVertical
        DiagonalBrick
        DiagonalCross
        Divot
        DottedDiamond
        DottedGrid
        ForwardDiagonal
        Horizontal
        HorizontalBrick
        LargeCheckerBoard
        LargeConfetti
        LargeGrid
        LightDownwardDiagonal
        LightHorizontal
        LightUpwardDiagonal
        LightVertical
        NarrowHorizontal
        NarrowVertical
        OutlinedDiamond
        Percent05
        Percent10
        Percent20
        Percent25
        Percent30
        Percent40
        Percent50
        Percent60
        Percent70
        Percent75
        Percent80
        Percent90
        Plaid
        Shingle
        SmallCheckerBoard
        SmallConfetti
        SmallGrid
        SolidDiamond
        Sphere
        Trellis
        Vertical
        Wave
        Weave
        WideDownwardDiagonal
        WideUpwardDiagonal
        ZigZag
    End Enum

    Public Enum ChartImageFormat
        Jpeg
        Png
        Bmp
        Tiff
        Gif
        Emf
    End Enum

    Public Enum ChartElementType
        [Nothing]
        PlottingArea
        DataPoint
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = String.Empty
    End Class

    ''' <summary>
    ''' Holds named elements in order. An element looked up through the indexer may then be changed
    ''' by the caller, so every lookup and every change asks the chart to redraw.
    ''' </summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Implements IEnumerable(Of T)
        Friend ReadOnly List As New List(Of T)
        Friend ReadOnly Owner As Chart
        Private ReadOnly _baseName As String

        Friend Sub New(ByVal owner As Chart, ByVal baseName As String)
            Me.Owner = owner
            _baseName = baseName
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Owner.Invalidate()
                Return List(index)
            End Get
        End Property

        ''' <summary>A name that no element has raises ArgumentException.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As T
            Get
                Dim found As T = List.Find(Function(e) e.Name = name)
                If found Is Nothing Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the " & _baseName & " collection.")
                Owner.Invalidate()
                Return found
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function IsUniqueName(ByVal name As String) As Boolean
            Return Not List.Exists(Function(e) e.Name = name)
        End Function

        ''' <summary>The base name followed by the lowest number not yet used, e.g. "ChartArea2".</summary>
        Public Function NextUniqueName() As String
            Dim n As Integer = 1
            While Not IsUniqueName(_baseName & n)
                n += 1
            End While
            Return _baseName & n
        End Function

        Protected Sub AddItem(ByVal item As T)
            If Not IsUniqueName(item.Name) Then Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists in the " & _baseName & " collection.")
            List.Add(item)
            Owner.Invalidate()
        End Sub

        Public Sub Clear()
            List.Clear()
            Owner.Invalidate()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)

        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner, "ChartArea")
        End Sub

        Public Function Add(ByVal name As String) As ChartArea
            Dim area As New ChartArea With {.Name = name}
            AddItem(area)
            Return area
        End Function
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = String.Empty
        Public Property Docking As Docking = Docking.Top
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)

        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner, "Title")
        End Sub

        Public Function Add(ByVal name As String) As Title
            Dim t As New Title With {.Name = name}
            AddItem(t)
            Return t
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property IsEmpty As Boolean
    End Class

    ''' <summary>
    ''' A point added without a numeric X value gets X = 0; a series whose X values are all 0 is
    ''' drawn by point index. An empty (Nothing or DBNull) Y value makes an empty point.
    ''' </summary>
    Public Class DataPointCollection
        Implements IEnumerable(Of DataPoint)
        Friend ReadOnly List As New List(Of DataPoint)
        Private ReadOnly _owner As Chart

        Friend Sub New(ByVal owner As Chart)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As DataPoint
            Get
                _owner.Invalidate()
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Dim p As DataPoint = MakePoint(yValue)
            ' A non-numeric X value, such as a string, is dropped here and the point keeps X = 0;
            ' the real collection also keeps such a value as the point's axis label.
            If xValue IsNot Nothing AndAlso Not TypeOf xValue Is DBNull AndAlso IsNumeric(xValue) Then p.XValue = CDbl(xValue)
            List.Add(p)
            _owner.Invalidate()
            Return List.Count - 1
        End Function

        Public Function AddY(ByVal yValue As Object) As Integer
            List.Add(MakePoint(yValue))
            _owner.Invalidate()
            Return List.Count - 1
        End Function

        Private Shared Function MakePoint(ByVal yValue As Object) As DataPoint
            If yValue Is Nothing OrElse TypeOf yValue Is DBNull Then Return New DataPoint With {.IsEmpty = True}
            Return New DataPoint With {.YValues = New Double() {CDbl(yValue)}}
        End Function

        Public Sub Clear()
            List.Clear()
            _owner.Invalidate()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of DataPoint) Implements IEnumerable(Of DataPoint).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Friend Sub New(ByVal owner As Chart)
            Points = New DataPointCollection(owner)
        End Sub

        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartArea As String = String.Empty
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Enabled As Boolean = True
        Public Property IsVisibleInLegend As Boolean = True
        Public Property AxisLabel As String = String.Empty
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8)
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStep As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner, "Series")
        End Sub

        ''' <summary>A new series is placed in the chart's first chart area, when there is one.</summary>
        Public Function Add(ByVal name As String) As Series
            Dim s As New Series(Owner) With {.Name = name}
            If Owner.ChartAreas.List.Count > 0 Then s.ChartArea = Owner.ChartAreas.List(0).Name
            AddItem(s)
            Return s
        End Function
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType = ChartElementType.[Nothing]
        Public Property ChartArea As ChartArea
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs

        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByVal text As String, ByVal result As HitTestResult)
            Me.X = x
            Me.Y = y
            Me.Text = text
            HitTestResult = result
        End Sub

        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public Property Text As String
        Public ReadOnly Property HitTestResult As HitTestResult
    End Class

    Public Class Chart
        Inherits Control

        ''' <summary>
        ''' The real control's default palette is BrightPastel, so a series without its own colour
        ''' gets a different colour there than the one this fixed list gives by the series' position
        ''' in Series.
        ''' </summary>
        Private Shared ReadOnly AutoColors() As Color = {Color.SteelBlue, Color.OrangeRed, Color.ForestGreen, Color.Goldenrod, Color.MediumOrchid, Color.Teal, Color.Firebrick, Color.SlateGray}

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            Titles = New TitleCollection(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As TitleCollection

        ''' <summary>
        ''' Raised when the mouse comes over a data point; the text the handler sets is shown as
        ''' the tooltip until the mouse leaves that point.
        ''' </summary>
        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)
        Private ReadOnly _toolTip As New ToolTip
        Private _tipPoint As String = String.Empty

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim result As HitTestResult = HitTest(e.X, e.Y)
            Dim key As String = If(result.ChartElementType = ChartElementType.DataPoint, result.Series.Name & "|" & result.PointIndex, String.Empty)
            If key = _tipPoint Then Return
            _tipPoint = key
            _toolTip.Hide(Me)
            ' Only data points reach the handler here, whereas the real control also raises
            ' GetToolTipText for other elements under the pointer and reports their
            ' ChartElementType.
            If key = String.Empty Then Return
            Dim args As New ToolTipEventArgs(e.X, e.Y, String.Empty, result)
            RaiseEvent GetToolTipText(Me, args)
            If Not String.IsNullOrEmpty(args.Text) Then _toolTip.Show(args.Text, Me, e.X + 12, e.Y + 12)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Writes the drawing to a file. GDI+ has no EMF encoder, so Emf is written as PNG.</summary>
        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ChartImageFormat)
            Dim formats() As ImageFormat = {ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Bmp, ImageFormat.Tiff, ImageFormat.Gif, ImageFormat.Png}
            Using picture As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(picture)
                    g.Clear(BackColor)
                    Draw(g, New Rectangle(0, 0, picture.Width, picture.Height))
                End Using
                picture.Save(imageFileName, formats(format))
            End Using
        End Sub

        ''' <summary>The data point within a few pixels of (x, y), else the chart area there, else nothing.</summary>
        Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As HitTestResult
            Dim result As New HitTestResult
            For Each plot As KeyValuePair(Of ChartArea, Rectangle) In PlotAreas(ClientRectangle)
                If Not plot.Value.Contains(x, y) Then Continue For
                result.ChartArea = plot.Key
                result.ChartElementType = ChartElementType.PlottingArea
                For Each s As Series In SeriesIn(plot.Key)
                    Dim pts() As PointF = Scaled(s, plot.Key, plot.Value)
                    For i As Integer = 0 To pts.Length - 1
                        If Math.Abs(pts(i).X - x) <= s.MarkerSize \ 2 + 3 AndAlso Math.Abs(pts(i).Y - y) <= s.MarkerSize \ 2 + 3 Then
                            result.ChartElementType = ChartElementType.DataPoint
                            result.Series = s
                            result.PointIndex = i
                            Return result
                        End If
                    Next
                Next
            Next
            Return result
        End Function

        Private Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            TitleBands(bounds, g)
            For Each plot As KeyValuePair(Of ChartArea, Rectangle) In PlotAreas(bounds)
                Dim r As Rectangle = plot.Value
                Dim xMin, xMax, yMin, yMax As Double
                Ranges(plot.Key, xMin, xMax, yMin, yMax)
                ' Only the two axis lines and the four end values, in G4 format, are drawn,
                ' whereas the real control also draws gridlines, tick marks and labels at regular
                ' intervals.
                g.DrawLine(Pens.Black, r.Left, r.Top, r.Left, r.Bottom)
                g.DrawLine(Pens.Black, r.Left, r.Bottom, r.Right, r.Bottom)
                Using f As New Font(FontFamily.GenericSansSerif, 7)
                    g.DrawString(yMax.ToString("G4"), f, Brushes.Black, r.Left - 44, r.Top - 6)
                    g.DrawString(yMin.ToString("G4"), f, Brushes.Black, r.Left - 44, r.Bottom - 6)
                    g.DrawString(xMin.ToString("G4"), f, Brushes.Black, r.Left, r.Bottom + 2)
                    g.DrawString(xMax.ToString("G4"), f, Brushes.Black, r.Right - 30, r.Bottom + 2)
                End Using
                For Each s As Series In SeriesIn(plot.Key)
                    Dim c As Color = If(s.Color.IsEmpty, AutoColors(Series.List.IndexOf(s) Mod AutoColors.Length), s.Color)
                    Dim all() As PointF = Scaled(s, plot.Key, r)
                    Dim pts() As PointF = Array.FindAll(all, Function(p) Not Single.IsNaN(p.X))
                    Using pen As New Pen(c, Math.Max(1, s.BorderWidth)), brush As New SolidBrush(c)
                        Select Case s.ChartType
                            ' Point, FastPoint and Bubble series are drawn as fixed 6-pixel dots
                            ' whatever MarkerStyle and MarkerSize are set to, whereas the real
                            ' control draws them with their markers and sizes bubbles by a second
                            ' Y value.
                            Case SeriesChartType.Point, SeriesChartType.FastPoint, SeriesChartType.Bubble
                                For Each p As PointF In pts
                                    g.FillEllipse(brush, p.X - 3, p.Y - 3, 6, 6)
                                Next
                            ' Bar types come out here as upright columns, although the real
                            ' control draws them horizontally. The Stacked types are not stacked,
                            ' and the Range types use only their one Y value, whereas the real
                            ' control stacks the former and gives the latter two Y values.
                            Case SeriesChartType.Column, SeriesChartType.StackedColumn, SeriesChartType.RangeColumn, SeriesChartType.Bar, SeriesChartType.StackedBar, SeriesChartType.RangeBar
                                Dim w As Single = Math.Max(2, CSng(r.Width / Math.Max(1, pts.Length) / 2))
                                Dim zero As Single = CSng(r.Bottom - (Math.Min(0, yMax) - yMin) / (yMax - yMin) * r.Height)
                                For Each p As PointF In pts
                                    g.FillRectangle(brush, p.X - w / 2, Math.Min(p.Y, zero), w, Math.Abs(zero - p.Y))
                                Next
                            ' Every other type, including Pie, Doughnut, Area, Spline and Stock,
                            ' is drawn here as a straight polyline through the non-empty points,
                            ' whereas the real control draws each of them in its own form.
                            Case Else
                                If s.BorderDashStyle <> ChartDashStyle.NotSet AndAlso pts.Length > 1 Then
                                    If s.BorderDashStyle <> ChartDashStyle.Solid Then pen.DashStyle = CType([Enum].Parse(GetType(DashStyle), s.BorderDashStyle.ToString()), DashStyle)
                                    g.DrawLines(pen, pts)
                                End If
                        End Select
                    End Using
                    ' Every MarkerStyle is drawn as a filled square of MarkerSize pixels, and
                    ' MarkerBorderColor and MarkerBorderWidth are ignored, whereas the real
                    ' control draws circles, diamonds, triangles, crosses and stars with their
                    ' borders.
                    If s.MarkerStyle <> MarkerStyle.None Then
                        Using mb As New SolidBrush(If(s.MarkerColor.IsEmpty, c, s.MarkerColor))
                            Dim m As Single = Math.Max(1, s.MarkerSize)
                            For i As Integer = 0 To all.Length - 1 Step Math.Max(1, s.MarkerStep)
                                If Not Single.IsNaN(all(i).X) Then g.FillRectangle(mb, all(i).X - m / 2, all(i).Y - m / 2, m, m)
                            Next
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>Draws the titles at their docking sides and returns the room left for the chart areas.</summary>
        Private Function TitleBands(ByVal bounds As Rectangle, ByVal g As Graphics) As Rectangle
            Dim r As Rectangle = bounds
            For Each t As Title In Titles.List
                If String.IsNullOrEmpty(t.Text) Then Continue For
                Dim h As Integer = t.Font.Height + 4
                Using brush As New SolidBrush(t.ForeColor), centred As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    Select Case t.Docking
                        Case Docking.Top
                            If g IsNot Nothing Then g.DrawString(t.Text, t.Font, brush, New RectangleF(r.Left, r.Top, r.Width, h), centred)
                            r = New Rectangle(r.Left, r.Top + h, r.Width, r.Height - h)
                        Case Docking.Bottom
                            If g IsNot Nothing Then g.DrawString(t.Text, t.Font, brush, New RectangleF(r.Left, r.Bottom - h, r.Width, h), centred)
                            r = New Rectangle(r.Left, r.Top, r.Width, r.Height - h)
                        Case Docking.Left
                            If g IsNot Nothing Then DrawTurned(g, t, brush, centred, r.Left + h / 2.0F, r.Top + r.Height / 2.0F, -90)
                            r = New Rectangle(r.Left + h, r.Top, r.Width - h, r.Height)
                        Case Else
                            If g IsNot Nothing Then DrawTurned(g, t, brush, centred, r.Right - h / 2.0F, r.Top + r.Height / 2.0F, 90)
                            r = New Rectangle(r.Left, r.Top, r.Width - h, r.Height)
                    End Select
                End Using
            Next
            Return r
        End Function

        Private Shared Sub DrawTurned(ByVal g As Graphics, ByVal t As Title, ByVal brush As Brush, ByVal centred As StringFormat, ByVal x As Single, ByVal y As Single, ByVal angle As Single)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(x, y)
            g.RotateTransform(angle)
            g.DrawString(t.Text, t.Font, brush, 0, 0, centred)
            g.Restore(state)
        End Sub

        ''' <summary>The chart areas share the room left by the titles, one below the other.</summary>
        Private Function PlotAreas(ByVal bounds As Rectangle) As List(Of KeyValuePair(Of ChartArea, Rectangle))
            Dim result As New List(Of KeyValuePair(Of ChartArea, Rectangle))
            Dim room As Rectangle = TitleBands(bounds, Nothing)
            Dim n As Integer = ChartAreas.List.Count
            For i As Integer = 0 To n - 1
                Dim band As New Rectangle(room.Left, room.Top + room.Height * i \ n, room.Width, room.Height \ n)
                Dim plot As New Rectangle(band.Left + 45, band.Top + 10, band.Width - 60, band.Height - 30)
                If plot.Width > 0 AndAlso plot.Height > 0 Then result.Add(New KeyValuePair(Of ChartArea, Rectangle)(ChartAreas.List(i), plot))
            Next
            Return result
        End Function

        ''' <summary>The enabled series of an area; a series naming no existing area goes to the first one.</summary>
        Private Function SeriesIn(ByVal area As ChartArea) As List(Of Series)
            Return Series.List.FindAll(Function(s) s.Enabled AndAlso (s.ChartArea = area.Name OrElse
                (area Is ChartAreas.List(0) AndAlso Not ChartAreas.List.Exists(Function(a) a.Name = s.ChartArea))))
        End Function

        Private Shared Function XOf(ByVal s As Series, ByVal i As Integer) As Double
            Return If(s.Points.List.TrueForAll(Function(p) p.XValue = 0), i + 1, s.Points.List(i).XValue)
        End Function

        Private Sub Ranges(ByVal area As ChartArea, ByRef xMin As Double, ByRef xMax As Double, ByRef yMin As Double, ByRef yMax As Double)
            xMin = Double.MaxValue : xMax = Double.MinValue : yMin = Double.MaxValue : yMax = Double.MinValue
            For Each s As Series In SeriesIn(area)
                For i As Integer = 0 To s.Points.List.Count - 1
                    If s.Points.List(i).IsEmpty Then Continue For
                    xMin = Math.Min(xMin, XOf(s, i)) : xMax = Math.Max(xMax, XOf(s, i))
                    yMin = Math.Min(yMin, s.Points.List(i).YValues(0)) : yMax = Math.Max(yMax, s.Points.List(i).YValues(0))
                Next
            Next
            If xMin > xMax Then xMin = 0 : xMax = 1
            If yMin > yMax Then yMin = 0 : yMax = 1
            If yMin > 0 Then yMin = 0
            If xMax = xMin Then xMax = xMin + 1
            If yMax = yMin Then yMax = yMin + 1
        End Sub

        ''' <summary>Each point of a series in pixels of the plot rectangle, an empty point as NaN.</summary>
        Private Function Scaled(ByVal s As Series, ByVal area As ChartArea, ByVal r As Rectangle) As PointF()
            Dim xMin, xMax, yMin, yMax As Double
            Ranges(area, xMin, xMax, yMin, yMax)
            Dim pts(s.Points.List.Count - 1) As PointF
            For i As Integer = 0 To pts.Length - 1
                Dim p As DataPoint = s.Points.List(i)
                pts(i) = If(p.IsEmpty, New PointF(Single.NaN, Single.NaN), New PointF(CSng(r.Left + (XOf(s, i) - xMin) / (xMax - xMin) * r.Width), CSng(r.Bottom - (p.YValues(0) - yMin) / (yMax - yMin) * r.Height)))
            Next
            Return pts
        End Function
    End Class

End Namespace
