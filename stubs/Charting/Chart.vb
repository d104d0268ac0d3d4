' Stand-in for the chart control of System.Windows.Forms.DataVisualization.Charting.
' Mono ships that assembly as an empty shell (Chart.BeginInit throws NotImplementedException), and
' no package served here provides it, so this plain replacement holds only the members that
' Reloada's code uses. It keeps chart areas with their axes and strip lines, legends and series
' with their points, and draws a frame for the axes and each series' points joined by lines,
' scaled to the data, redrawn whenever series or points are added or cleared. Legend layout,
' labels and styles are kept but not drawn.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Keeps a chart's areas, axes, legends and series as plain data and paints one framed plot for
    ''' every series through Draw, which OnPaint, SaveImage and PrintPaint all call; adding or
    ''' clearing series or points invalidates the chart so that it repaints.
    ''' </summary>
    Public Enum ChartImageFormat
        Png
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum

    Public Enum SeriesChartType
        Line
        Spline
        ErrorBar
    End Enum

    Public Enum LabelAutoFitStyles
        None
        StaggeredLabels
    End Enum

    Public Enum DateTimeIntervalType
        Auto
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Printing As PrintingManager

        Public Sub New()
            Series = New SeriesCollection(Me)
            Printing = New PrintingManager(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                ' The format argument is not read, so this stub always writes PNG, where the real
                ' Chart saves in the format it is given.
                bmp.Save(imageFileName, ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Fills the background, frames the plot area and joins each series' points by lines, with
        ''' both axes scaled to the smallest and largest values of all points.
        ''' </summary>
        Friend Sub Draw(g As Graphics, bounds As Rectangle)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            Dim plot As New Rectangle(bounds.X + 10, bounds.Y + 10, Math.Max(bounds.Width - 20, 1), Math.Max(bounds.Height - 20, 1))
            Dim frameColor As Color = Color.DimGray
            If ChartAreas.Count > 0 AndAlso Not ChartAreas(0).AxisX.LineColor.IsEmpty Then frameColor = ChartAreas(0).AxisX.LineColor
            Using framePen As New Pen(frameColor)
                g.DrawRectangle(framePen, plot)
            End Using

            Dim points As New List(Of DataPoint)
            For Each s As Series In Series
                points.AddRange(s.Points)
            Next
            If points.Count = 0 Then Return
            ' Here all series share one scale on each axis, taken from the data alone; the real
            ' control scales the axes of each chart area on their own and honours Axis.Minimum,
            ' which this stub ignores.
            Dim minX As Double = Double.MaxValue, maxX As Double = Double.MinValue
            Dim minY As Double = Double.MaxValue, maxY As Double = Double.MinValue
            For Each p As DataPoint In points
                minX = Math.Min(minX, p.XValue) : maxX = Math.Max(maxX, p.XValue)
                minY = Math.Min(minY, p.YValues(0)) : maxY = Math.Max(maxY, p.YValues(0))
            Next
            Dim spanX As Double = If(maxX > minX, maxX - minX, 1)
            Dim spanY As Double = If(maxY > minY, maxY - minY, 1)

            For Each s As Series In Series
                If s.Points.Count = 0 Then Continue For
                Dim line(s.Points.Count - 1) As PointF
                For i As Integer = 0 To s.Points.Count - 1
                    line(i) = New PointF(CSng(plot.Left + (s.Points(i).XValue - minX) / spanX * plot.Width),
                                         CSng(plot.Bottom - (s.Points(i).YValues(0) - minY) / spanY * plot.Height))
                Next
                ' ChartType and ChartArea are not read, so a Spline or ErrorBar series is drawn as
                ' straight lines in the one plot, and an empty Color is drawn blue; the real
                ' control draws curves or error bars in the named area and takes colours from its
                ' palette.
                Using linePen As New Pen(If(s.Color.IsEmpty, Color.Blue, s.Color), Math.Max(s.BorderWidth, 1))
                    If line.Length > 1 Then g.DrawLines(linePen, line) Else g.DrawEllipse(linePen, line(0).X - 2, line(0).Y - 2, 4, 4)
                End Using
            Next
        End Sub
    End Class

    Public Class PrintingManager
        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Public Sub PrintPaint(graphics As Graphics, position As Rectangle)
            _chart.Draw(graphics, position)
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property LineColor As Color
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark
        Public ReadOnly Property StripLines As New List(Of StripLine)
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property Minimum As Double = Double.NaN
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property LineColor As Color
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Format As String
    End Class

    Public Class StripLine
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property IntervalOffset As Double
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Font As Font
        Public Property IsTextAutoFit As Boolean
        Public Property Docking As Docking
        Public Property LegendStyle As LegendStyle
        Public Property DockedToChartArea As String
        Public Property BackColor As Color
        Public Property Alignment As StringAlignment
        Public Property TextWrapThreshold As Integer

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)

        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Public Overloads Sub Add(item As Series)
            item.Points.Chart = _chart
            MyBase.Add(item)
            _chart.Invalidate()
        End Sub

        Public Overloads Sub Clear()
            MyBase.Clear()
            _chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property YValuesPerPoint As Integer = 1
        Public Property ToolTip As String
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        ''' <summary>The chart that shows these points, set when their series is added to it.</summary>
        Friend Property Chart As Chart

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Chart?.Invalidate()
        End Sub

        Public Overloads Sub Clear()
            MyBase.Clear()
            Chart?.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

End Namespace
