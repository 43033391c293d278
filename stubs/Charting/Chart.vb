' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build is an empty
' shell (Chart.BeginInit throws NotImplementedException). It holds only the types and members that
' the program uses and paints each enabled series as plain lines scaled to its axes, with the axis
' ranges and the legend texts.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        Dot
        Solid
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

    ''' <summary>
    ''' Only Line and Spline exist here, and OnPaint draws both as straight segments, where the
    ''' library draws Spline as a smoothed curve.
    ''' </summary>
    Public Enum SeriesChartType
        Line
        Spline
    End Enum

    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents tmrRepaint As New Timer With {.Interval = 500, .Enabled = True}

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        ''' <summary>
        ''' Legend objects are stored but never read: OnPaint always writes the legend texts
        ''' top-left inside the plot, whatever a Legend's Docking or style says.
        ''' </summary>
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New Collection(Of Charting.Series)
        Public Property BorderlineColor As Color
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' Points are added from the program's own loop; the chart repaints itself twice a second.
        Private Sub tmrRepaint_Tick(sender As Object, e As EventArgs) Handles tmrRepaint.Tick
            If Visible Then Invalidate()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tmrRepaint.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim g As Graphics = e.Graphics
            ' Only the first chart area is painted, and every enabled series is drawn into it
            ' whatever its ChartArea name, unlike the library, which lays out every area.
            Dim area As ChartArea = ChartAreas(0)
            Dim plot As New Rectangle(50, 10, Math.Max(Width - 100, 10), Math.Max(Height - 40, 10))
            Using brBack As New SolidBrush(area.BackColor)
                g.FillRectangle(brBack, plot)
            End Using
            g.DrawRectangle(Pens.Black, plot)
            g.DrawString(Fmt(area.AxisX.Minimum), Font, Brushes.Black, plot.Left, plot.Bottom + 2)
            g.DrawString(Fmt(area.AxisX.Maximum), Font, Brushes.Black, plot.Right - 20, plot.Bottom + 2)
            g.DrawString(area.AxisX.Title, Font, Brushes.Black, plot.Left + plot.Width \ 2 - 40, plot.Bottom + 2)
            g.DrawString(Fmt(area.AxisY.Maximum), Font, Brushes.Blue, 2, plot.Top)
            g.DrawString(Fmt(area.AxisY.Minimum), Font, Brushes.Blue, 2, plot.Bottom - 12)
            If area.AxisY2.Enabled <> AxisEnabled.False Then
                g.DrawString(Fmt(area.AxisY2.Maximum), Font, Brushes.Green, plot.Right + 2, plot.Top)
                g.DrawString(Fmt(area.AxisY2.Minimum), Font, Brushes.Green, plot.Right + 2, plot.Bottom - 12)
            End If

            Dim yLegend As Integer = plot.Top + 2
            For Each s As Charting.Series In Series
                If Not s.Enabled Then Continue For
                Dim ax As Axis = If(s.XAxisType = AxisType.Secondary, area.AxisX2, area.AxisX)
                Dim ay As Axis = If(s.YAxisType = AxisType.Secondary, area.AxisY2, area.AxisY)
                Using pen As New Pen(If(s.Color.IsEmpty, Color.Black, s.Color), 2)
                    Dim pts As New List(Of PointF)
                    For Each p As DataPoint In s.Points
                        Dim pt As New PointF(Scale(p.XValue, ax, plot.Left, plot.Width, False), Scale(p.YValue, ay, plot.Bottom, plot.Height, True))
                        pts.Add(pt)
                        If p.Label <> "" Then g.DrawString(p.Label, Font, pen.Brush, pt.X + 2, pt.Y)
                    Next
                    If pts.Count > 1 Then g.DrawLines(pen, pts.ToArray())
                    g.DrawString(s.LegendText, Font, pen.Brush, plot.Left + 4, yLegend)
                End Using
                yLegend += Font.Height + 2
            Next
        End Sub

        Private Shared Function Fmt(dblValue As Double) As String
            Return dblValue.ToString("0.##")
        End Function

        Private Shared Function Scale(dblValue As Double, ax As Axis, intStart As Integer, intLength As Integer, bolUp As Boolean) As Single
            Dim dblSpan As Double = ax.Maximum - ax.Minimum
            If dblSpan <= 0 Then dblSpan = 1
            Dim dblPart As Double = Math.Max(-0.1, Math.Min(1.1, (dblValue - ax.Minimum) / dblSpan))
            Return CSng(If(bolUp, intStart - dblPart * intLength, intStart + dblPart * intLength))
        End Function
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class Axis
        Public Property Minimum As Double = 0
        ''' <summary>
        ''' Library axes default Minimum and Maximum to NaN and scale to the data; here an axis
        ''' never set spans 0 to 100, and Scale clamps points beyond it to just past the plot edge.
        ''' </summary>
        Public Property Maximum As Double = 100
        Public Property Interval As Double
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color
        Public Property TextOrientation As TextOrientation
        ''' <summary>
        ''' Grids, tick marks, label styles and scroll bars are kept only as settings; OnPaint never
        ''' draws them, while the library draws them.
        ''' </summary>
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property ScrollBar As New AxisScrollBar
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property LineColor As Color
        Public Property LineDashStyle As ChartDashStyle
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color
    End Class

    Public Class AxisScrollBar
        Public Property Size As Double
        Public Property BackColor As Color
        Public Property ButtonColor As Color
        Public Property LineColor As Color
    End Class

    Public Class Cursor
        Public Property Interval As Double
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property LineColor As Color
        Public Property SelectionColor As Color
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property BackColor As Color
        Public Property DockedToChartArea As String
        Public Property Docking As Docking
        Public Property LegendStyle As LegendStyle
        Public Property MaximumAutoSize As Single
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property Legend As String
        Public Property LegendText As String = ""
        Public Property XAxisType As AxisType
        Public Property YAxisType As AxisType
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValue = yValue})
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
        Public Property Label As String = ""
    End Class

End Namespace
