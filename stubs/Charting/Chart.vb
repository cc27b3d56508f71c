' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono copy throws
' NotImplementedException as soon as a ChartArea or Series is added. It is no charting engine:
' only the types and members DRARETRA calls, painting plainly one chart area's frame, grid, axis
' titles and labels, the chart titles, each enabled series as a polyline, the legend as the
' series' names, the visible text annotations and the cursors.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [False]
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dot
        Solid
    End Enum

    Public Enum TextOrientation
        Auto
        Rotated270
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum

    Public Enum LegendTableStyle
        Auto
        Tall
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum ChartElementType
        [Nothing]
        DataPoint
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A list whose entries are found by index or by name; an unknown name throws.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits List(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named " & name)
            End Get
        End Property

        Default Public Overloads Property Item(index As Integer) As T
            Get
                Return MyBase.Item(index)
            End Get
            Set(value As T)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    Public Class TitleCollection
        Inherits NamedCollection(Of Title)
        Public Overloads Function Add(text As String) As Title
            Dim t As New Title With {.Text = text, .Name = "Title" & (Count + 1)}
            Add(t)
            Return t
        End Function
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 10)
    End Class

    Public Class Annotation
        Inherits ChartNamedElement
        Public Property Visible As Boolean = True
        Public Property X As Double
        Public Property Y As Double
        Public Property Width As Double
        Public Property Height As Double
        Public Property Alignment As ContentAlignment
        Public Property AnchorAlignment As ContentAlignment
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8)
    End Class

    Public Class TextAnnotation
        Inherits Annotation
        Public Property Text As String = ""
        Public Property IsMultiline As Boolean
    End Class

    Public Class AnnotationGroup
        Inherits Annotation
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single = 100
        Public Property Height As Single = 100

        ''' <summary>The rectangle this position takes within outer, or outer shrunk by margin when Auto.</summary>
        Friend Function Place(outer As RectangleF, margin As Single) As RectangleF
            If Auto Then Return RectangleF.Inflate(outer, -margin, -margin)
            Return New RectangleF(outer.X + outer.Width * X / 100, outer.Y + outer.Height * Y / 100,
                                  outer.Width * Width / 100, outer.Height * Height / 100)
        End Function
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IsLogarithmic As Boolean
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font(FontFamily.GenericSansSerif, 8)
        Public Property TextOrientation As TextOrientation
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
        Public ReadOnly Property LabelStyle As New LabelStyle

        ''' <summary>The value in axis units: log10 of it on a logarithmic axis.</summary>
        Friend Function Scale(value As Double) As Double
            If IsLogarithmic Then Return Math.Log10(value)
            Return value
        End Function

        ''' <summary>Where value lies between Minimum (0) and Maximum (1).</summary>
        Friend Function Fraction(value As Double) As Double
            Return (Scale(value) - Scale(Minimum)) / (Scale(Maximum) - Scale(Minimum))
        End Function

        ''' <summary>The values at which major grid lines are drawn.</summary>
        Friend Function GridValues() As List(Of Double)
            Dim values As New List(Of Double)
            If Double.IsNaN(Minimum) Or Double.IsNaN(Maximum) Or Maximum <= Minimum Then Return values
            If IsLogarithmic Then
                For d As Double = Math.Ceiling(Math.Log10(Minimum)) To Math.Log10(Maximum) + 0.000000001
                    values.Add(10 ^ d)
                Next
            Else
                Dim stepSize As Double = If(Interval > 0, Interval, (Maximum - Minimum) / 10)
                For v As Double = Minimum To Maximum + stepSize / 1000 Step stepSize
                    values.Add(v)
                Next
            End If
            Return values
        End Function
    End Class

    Public Class Cursor
        Public Property AutoScroll As Boolean = True
        Public Property Interval As Double = 1
        Public Property IntervalType As DateTimeIntervalType
        Public Property Position As Double = Double.NaN

        Public Sub SetCursorPosition(newPosition As Double)
            Position = newPosition
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property Alignment As StringAlignment
        Public Property BorderColor As Color = Color.Empty
        Public Property DockedToChartArea As String = ""
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8)
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property IsTextAutoFit As Boolean = True
        Public Property TableStyle As LegendTableStyle
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub DataBindXY(xValues As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            Dim ys As IEnumerator = yValues(0).GetEnumerator()
            For Each x As Object In xValues
                ys.MoveNext()
                Add(New DataPoint(CDbl(x), CDbl(ys.Current)))
            Next
        End Sub

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        Public Function FindMaxByValue() As DataPoint
            Dim found As DataPoint = Nothing
            For Each p As DataPoint In Me
                If found Is Nothing OrElse p.YValues(0) > found.YValues(0) Then found = p
            Next
            Return found
        End Function

        Public Function FindMinByValue() As DataPoint
            Dim found As DataPoint = Nothing
            For Each p As DataPoint In Me
                If found Is Nothing OrElse p.YValues(0) < found.YValues(0) Then found = p
            Next
            Return found
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Black
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property [Object] As Object
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property Annotations As New NamedCollection(Of Annotation)
        Public Property BorderlineColor As Color

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub UpdateCursor()
            Invalidate()
        End Sub

        Public Sub SaveImage(imageStream As Stream, format As ImageFormat)
            Using image As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(image)
                    Draw(g)
                End Using
                image.Save(imageStream, format)
            End Using
        End Sub

        ''' <summary>The data point drawn within 5 pixels of (x, y), if any.</summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            Dim result As New HitTestResult With {.ChartElementType = ChartElementType.Nothing}
            If ChartAreas.Count = 0 Then Return result
            Dim plot As RectangleF = PlotArea()
            Dim best As Double = 5
            For Each s As Series In Series
                If Not s.Enabled Or s.BorderWidth = 0 Then Continue For
                For Each p As DataPoint In s.Points
                    Dim at As PointF = ToPixel(plot, p)
                    Dim distance As Double = Math.Sqrt((at.X - x) ^ 2 + (at.Y - y) ^ 2)
                    If distance <= best Then
                        best = distance
                        result.ChartElementType = ChartElementType.DataPoint
                        result.Object = p
                    End If
                Next
            Next
            Return result
        End Function

        ''' <summary>The code calls PerformLayout after changing the data: paint it anew.</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics)
        End Sub

        Private Function PlotArea() As RectangleF
            Dim area As ChartArea = ChartAreas(0)
            Return area.InnerPlotPosition.Place(area.Position.Place(ClientRectangle, 0), 40)
        End Function

        Private Function ToPixel(plot As RectangleF, p As DataPoint) As PointF
            Dim area As ChartArea = ChartAreas(0)
            Return New PointF(CSng(plot.Left + plot.Width * area.AxisX.Fraction(p.XValue)),
                              CSng(plot.Bottom - plot.Height * area.AxisY.Fraction(p.YValues(0))))
        End Function

        Private Sub Draw(g As Graphics)
            g.Clear(BackColor)
            Dim top As Single = 2
            For Each t As Title In Titles
                Dim size As SizeF = g.MeasureString(t.Text, t.Font)
                g.DrawString(t.Text, t.Font, Brushes.Black, (Width - size.Width) / 2, top)
                top += size.Height
            Next
            If ChartAreas.Count > 0 Then DrawArea(g, ChartAreas(0))
            For Each a As Annotation In Annotations
                DrawAnnotation(g, a, New RectangleF(0, 0, Width, Height))
            Next
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea)
            Dim plot As RectangleF = PlotArea()
            If plot.Width <= 0 Or plot.Height <= 0 Then Return
            Dim x As Axis = area.AxisX, y As Axis = area.AxisY
            Dim font As New Font(FontFamily.GenericSansSerif, 7)
            If Not Double.IsNaN(y.Minimum) And Not Double.IsNaN(x.Minimum) Then
                Using gridPen As New Pen(y.MajorGrid.LineColor)
                    For Each v As Double In y.GridValues()
                        Dim py As Single = CSng(plot.Bottom - plot.Height * y.Fraction(v))
                        g.DrawLine(gridPen, plot.Left, py, plot.Right, py)
                        Dim label As String = v.ToString(y.LabelStyle.Format)
                        g.DrawString(label, font, Brushes.Black, plot.Left - g.MeasureString(label, font).Width - 2, py - 6)
                    Next
                End Using
                Using gridPen As New Pen(x.MajorGrid.LineColor), minorPen As New Pen(x.MinorGrid.LineColor)
                    minorPen.DashStyle = DashStyle.Dot
                    For Each v As Double In x.GridValues()
                        Dim px As Single = CSng(plot.Left + plot.Width * x.Fraction(v))
                        g.DrawLine(gridPen, px, plot.Top, px, plot.Bottom)
                        If x.IsLogarithmic And x.MinorGrid.Enabled Then
                            For k As Integer = 2 To 9
                                If v * k < x.Maximum Then
                                    Dim mx As Single = CSng(plot.Left + plot.Width * x.Fraction(v * k))
                                    g.DrawLine(minorPen, mx, plot.Top, mx, plot.Bottom)
                                End If
                            Next
                        End If
                        g.DrawString(XLabel(v), font, Brushes.Black, px - 8, plot.Bottom + 2)
                    Next
                End Using
                Dim oldClip As Region = g.Clip
                g.SetClip(plot)
                For Each s As Series In Series
                    If Not s.Enabled Or s.BorderWidth = 0 Or s.Points.Count < 2 Then Continue For
                    Dim pts As New List(Of PointF)
                    For Each p As DataPoint In s.Points
                        pts.Add(ToPixel(plot, p))
                    Next
                    Using linePen As New Pen(s.Color, s.BorderWidth)
                        g.DrawLines(linePen, pts.ToArray())
                    End Using
                Next
                Using cursorPen As New Pen(Color.Red)
                    If Not Double.IsNaN(area.CursorX.Position) Then
                        Dim px As Single = CSng(plot.Left + plot.Width * (area.CursorX.Position - x.Scale(x.Minimum)) / (x.Scale(x.Maximum) - x.Scale(x.Minimum)))
                        g.DrawLine(cursorPen, px, plot.Top, px, plot.Bottom)
                    End If
                    If Not Double.IsNaN(area.CursorY.Position) Then
                        Dim py As Single = CSng(plot.Bottom - plot.Height * y.Fraction(area.CursorY.Position))
                        g.DrawLine(cursorPen, plot.Left, py, plot.Right, py)
                    End If
                End Using
                g.Clip = oldClip
            End If
            g.DrawRectangle(Pens.Black, plot.X, plot.Y, plot.Width, plot.Height)
            Dim xTitle As SizeF = g.MeasureString(x.Title, x.TitleFont)
            g.DrawString(x.Title, x.TitleFont, Brushes.Black, plot.Left + (plot.Width - xTitle.Width) / 2, plot.Bottom + 14)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(2, plot.Top + plot.Height / 2 + g.MeasureString(y.Title, y.TitleFont).Width / 2)
            g.RotateTransform(-90)
            g.DrawString(y.Title, y.TitleFont, Brushes.Black, 0, 0)
            g.Restore(state)
            If Legends.Count > 0 AndAlso Legends(0).Enabled Then
                Dim entries As New List(Of Series)
                For Each s As Series In Series
                    If s.IsVisibleInLegend And s.Points.Count > 0 Then entries.Add(s)
                Next
                ' Along the plot's right side, as the legend's Alignment says.
                Dim ly As Single = plot.Top
                If Legends(0).Alignment = StringAlignment.Center Then ly = plot.Top + (plot.Height - entries.Count * 14) / 2
                If Legends(0).Alignment = StringAlignment.Far Then ly = plot.Bottom - entries.Count * 14
                For Each s As Series In entries
                    Using b As New SolidBrush(s.Color)
                        g.FillRectangle(b, plot.Right + 8, ly + 4, 12, 4)
                    End Using
                    g.DrawString(If(s.LegendText <> "", s.LegendText, s.Name), Legends(0).Font, Brushes.Black, plot.Right + 22, ly)
                    ly += 14
                Next
            End If
        End Sub

        ''' <summary>The label a point of the chart's series gives this X value, else the value itself.</summary>
        Private Function XLabel(v As Double) As String
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    If p.AxisLabel <> "" AndAlso Math.Abs(p.XValue - v) <= Math.Abs(v) * 0.000001 Then Return p.AxisLabel
                Next
            Next
            Return v.ToString("G4")
        End Function

        Private Sub DrawAnnotation(g As Graphics, a As Annotation, outer As RectangleF)
            If Not a.Visible Then Return
            Dim box As New RectangleF(outer.X + outer.Width * CSng(a.X) / 100, outer.Y + outer.Height * CSng(a.Y) / 100,
                                      outer.Width * CSng(a.Width) / 100, outer.Height * CSng(a.Height) / 100)
            If TypeOf a Is TextAnnotation Then
                g.DrawString(DirectCast(a, TextAnnotation).Text, a.Font, Brushes.Black, box)
            ElseIf TypeOf a Is AnnotationGroup Then
                For Each child As Annotation In DirectCast(a, AnnotationGroup).Annotations
                    DrawAnnotation(g, child, box)
                Next
            End If
        End Sub
    End Class

End Namespace
