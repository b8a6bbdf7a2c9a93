' Plain stand-in for the WinForms chart (System.Windows.Forms.DataVisualization.Charting): Mono's
' assembly of that name is an empty shell and no package serves one for .NET Framework. It holds
' only the members that the program's forms call, and draws what they put in it: titles, the two
' axes with their titles and scale, the legend, and each series as a curve through its points.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Spline
    End Enum

    Public Enum ChartColorPalette
        Berry
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        Solid
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Number
    End Enum

    Public Enum LegendTableStyle
        Tall
    End Enum

    Public Enum ChartImageFormat
        Png
    End Enum

    ''' <summary>Grid lines, tick marks and labels of an axis.</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property LineColor As Color = Color.LightGray
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class AxisScaleView
        Public Property MinSizeType As DateTimeIntervalType
    End Class

    Public Class Axis
        Public Property Title As String = ""
        ''' <summary>NaN until set: the scale then starts at 0 and ends at the data.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property Crossing As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property MajorGrid As New Grid()
        Public ReadOnly Property MinorGrid As New Grid() With {.Enabled = False}
        Public ReadOnly Property MajorTickMark As New Grid()
        Public ReadOnly Property LabelStyle As New Grid()
        Public ReadOnly Property ScaleView As New AxisScaleView()
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property TableStyle As LegendTableStyle
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property Alignment As ContentAlignment = ContentAlignment.TopCenter
        Public Property BackColor As Color = Color.Transparent
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds the value at X = its place in the series (1, 2, ...). An empty text is an
        ''' empty point, which is not drawn.</summary>
        Public Function AddY(yValue As Object) As Integer
            Dim y As Double = If(TypeOf yValue Is String AndAlso CStr(yValue) = "", Double.NaN, Convert.ToDouble(yValue))
            Add(New DataPoint With {.XValue = Count + 1, .YValues = {y}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property ShadowOffset As Integer
        Public Property IsValueShownAsLabel As Boolean
        Public ReadOnly Property Points As New DataPointCollection()

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>A list of chart elements that repaints its chart when it changes.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' Only inserting and clearing repaint the chart here. Removing or replacing an element
        ''' does not, whereas the library's collections also repaint on those changes.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Public ReadOnly Property Titles As ChartElementCollection(Of Title)
        Public Property Palette As ChartColorPalette
        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me)
            Legends = New ChartElementCollection(Of Legend)(Me)
            Series = New ChartElementCollection(Of Series)(Me)
            Titles = New ChartElementCollection(Of Title)(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Writes the same picture as on screen, of the control's size.</summary>
        Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
            Using picture As New Bitmap(Width, Height)
                Using g As Graphics = Graphics.FromImage(picture)
                    Draw(g)
                End Using
                ' The format argument is ignored and the picture is always written as PNG, whereas
                ' the library writes the format it is given.
                picture.Save(imageStream, ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        Private Shared Function Dashed(color As Color, style As ChartDashStyle, Optional width As Integer = 1) As Pen
            Return New Pen(color, width) With {.DashStyle = If(style = ChartDashStyle.Dash, DashStyle.Dash, DashStyle.Solid)}
        End Function

        Private Sub Draw(g As Graphics)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(Color.White)
            If BorderlineDashStyle <> ChartDashStyle.NotSet Then
                Using border As Pen = Dashed(BorderlineColor, BorderlineDashStyle)
                    g.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
                End Using
            End If

            Dim top As Single = 4
            For Each t As Title In Titles
                Dim titleFont As Font = If(t.Font, Font)
                Dim size As SizeF = g.MeasureString(t.Text, titleFont)
                ' Alignment and BackColor of a title are ignored here: every title is centred on a
                ' line of its own with no background, while the library honours both.
                g.DrawString(t.Text, titleFont, Brushes.Black, (Width - size.Width) / 2, top)
                top += size.Height
            Next

            ' The legend stands at the right: its title, then each series' name beside its colour.
            Dim legendTitle As String = If(Legends.Count > 0, Legends(0).Title, "")
            Dim legendFont As Font = If(Legends.Count > 0 AndAlso Legends(0).TitleFont IsNot Nothing, Legends(0).TitleFont, Font)
            Dim legendWidth As Single = g.MeasureString(legendTitle, legendFont).Width
            For Each s As Series In Series
                legendWidth = Math.Max(legendWidth, g.MeasureString(s.Name, Font).Width + 30)
            Next
            Dim legendLeft As Single = Width - legendWidth - 10
            Dim legendTop As Single = top + 10
            ' Only the first legend's title is used, and every series is listed whatever its
            ' Legend and the legend's TableStyle say; the library can draw several legends and
            ' puts each series in the one it names.
            g.DrawString(legendTitle, legendFont, Brushes.Black, legendLeft, legendTop)
            legendTop += g.MeasureString(legendTitle, legendFont).Height
            For Each s As Series In Series
                Using line As New Pen(SeriesColor(s), 3)
                    g.DrawLine(line, legendLeft, legendTop + 7, legendLeft + 22, legendTop + 7)
                End Using
                g.DrawString(s.Name, Font, Brushes.Black, legendLeft + 28, legendTop)
                legendTop += Font.Height + 4
            Next

            ' Only the first chart area is drawn and every series goes into it, whatever its
            ' ChartArea names; the library draws each area and places each series in the area it
            ' names.
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea())
            Dim x As Axis = area.AxisX
            Dim y As Axis = area.AxisY
            Dim plot As New RectangleF(60, top + 10, legendLeft - 80, Height - top - 10 - 2 * Font.Height - 20)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return

            ' Scales: X from its Minimum (or 0) to its Maximum (or one past the longest series),
            ' Y from its Minimum (or 0) up to the largest value, rounded up to the next grid line.
            Dim longest As Integer = 0
            Dim largest As Double = Double.NaN
            For Each s As Series In Series
                longest = Math.Max(longest, s.Points.Count)
                For Each p As DataPoint In s.Points
                    If Not Double.IsNaN(p.YValues(0)) AndAlso Not p.YValues(0) <= largest Then largest = p.YValues(0)
                Next
            Next
            Dim xMin As Double = If(Double.IsNaN(x.Minimum), 0, x.Minimum)
            Dim xMax As Double = If(Double.IsNaN(x.Maximum), longest + 1, x.Maximum)
            Dim yStep As Double = If(y.Interval > 0, y.Interval, 10)
            Dim yMin As Double = If(Double.IsNaN(y.Minimum), 0, y.Minimum)
            Dim yMax As Double = If(Double.IsNaN(y.Maximum), Math.Ceiling(If(Double.IsNaN(largest), yMin + yStep, largest) / yStep) * yStep, y.Maximum)
            If yMax <= yMin Then yMax = yMin + yStep
            If xMax <= xMin Then xMax = xMin + 1
            Dim toX = Function(value As Double) CSng(plot.Left + (value - xMin) / (xMax - xMin) * plot.Width)
            Dim toY = Function(value As Double) CSng(plot.Bottom - (value - yMin) / (yMax - yMin) * plot.Height)

            If y.MinorGrid.Enabled AndAlso y.MinorGrid.Interval > 0 Then
                Using minor As Pen = Dashed(y.MinorGrid.LineColor, y.MinorGrid.LineDashStyle)
                    For v As Double = yMin To yMax Step y.MinorGrid.Interval
                        g.DrawLine(minor, plot.Left, toY(v), plot.Right, toY(v))
                    Next
                End Using
            End If
            ' Major grid lines are always light grey and solid, and they are drawn even when
            ' MajorGrid.Enabled is False. Their spacing comes from the axis Interval, and
            ' MajorGrid.Interval is ignored; the library honours all of these grid settings.
            Using major As New Pen(Color.LightGray)
                For v As Double = yMin To yMax + yStep / 1000 Step yStep
                    g.DrawLine(major, plot.Left, toY(v), plot.Right, toY(v))
                    Dim label As String = v.ToString("0.##")
                    g.DrawString(label, Font, Brushes.Black, plot.Left - g.MeasureString(label, Font).Width - 4, toY(v) - Font.Height / 2)
                Next
                Dim xStep As Double = If(x.Interval > 0, x.Interval, 1)
                For v As Double = xMin To xMax + xStep / 1000 Step xStep
                    g.DrawLine(major, toX(v), plot.Top, toX(v), plot.Bottom)
                    Dim label As String = v.ToString("0.##")
                    g.DrawString(label, Font, Brushes.Black, toX(v) - g.MeasureString(label, Font).Width / 2, plot.Bottom + 3)
                Next
            End Using
            g.DrawRectangle(Pens.Black, plot.Left, plot.Top, plot.Width, plot.Height)
            Dim xTitle As SizeF = g.MeasureString(x.Title, Font)
            g.DrawString(x.Title, Font, Brushes.Black, plot.Left + (plot.Width - xTitle.Width) / 2, plot.Bottom + Font.Height + 6)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(4, plot.Top + (plot.Height + g.MeasureString(y.Title, Font).Width) / 2)
            g.RotateTransform(-90)
            g.DrawString(y.Title, Font, Brushes.Black, 0, 0)
            g.Restore(state)

            ' Each series is a smooth curve through its points, with the values beside them where
            ' asked; an empty point breaks the curve.
            g.SetClip(plot)
            For Each s As Series In Series
                Dim run As New List(Of PointF)
                ' ShadowOffset is ignored here, while the library draws a shadow for a non-zero
                ' offset.
                Using pen As New Pen(SeriesColor(s), s.BorderWidth)
                    For i As Integer = 0 To s.Points.Count
                        Dim p As DataPoint = If(i < s.Points.Count, s.Points(i), Nothing)
                        If p IsNot Nothing AndAlso Not Double.IsNaN(p.YValues(0)) Then
                            run.Add(New PointF(toX(p.XValue), toY(p.YValues(0))))
                            If s.IsValueShownAsLabel Then g.DrawString(p.YValues(0).ToString("0.##"), Font, Brushes.Black, toX(p.XValue) + 2, toY(p.YValues(0)) - Font.Height - 2)
                        ElseIf run.Count > 1 Then
                            g.DrawCurve(pen, run.ToArray(), 0.5F)
                            run.Clear()
                        Else
                            run.Clear()
                        End If
                    Next
                End Using
            Next
            g.ResetClip()
        End Sub

        Private Shared Function SeriesColor(s As Series) As Color
            ' Palette is never read: every series without its own colour is drawn blue-violet,
            ' whereas the library gives such series colours from the chart's palette.
            Return If(s.Color.IsEmpty, Color.BlueViolet, s.Color)
        End Function
    End Class

End Namespace
