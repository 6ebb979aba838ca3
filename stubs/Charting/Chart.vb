' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono copy cannot be
' created or draw. It keeps each series' points and paints them as plain lines (marks for a
' Point series), with a base-10 logarithmic Y scale when AxisY.IsLogarithmic is set; only the
' members that Kille 3.1 calls are here.
Imports System.Drawing.Imaging
Imports System.Windows.Forms

''' <summary>
''' Paints all series into one frame scaled to their points, on screen through OnPaint and into a
''' file through SaveImage, both via Draw; after EndInit, adding or clearing points or switching the
''' Y scale repaints it. Area, legend, palette, marker and axis settings other than IsLogarithmic
''' are kept but never drawn, and Spline and Area series come out as plain joined lines, unlike the
''' library's chart.
''' </summary>
Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
    Public ReadOnly Property Legends As New Collection(Of Legend)
    Public ReadOnly Property Series As New Collection(Of Series)
    Public Property Palette As ChartColorPalette
    Public Property PaletteCustomColors As Color()

    Public Sub New()
        DoubleBuffered = True
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    ' The designer adds the areas and series between BeginInit and EndInit; from now on a change
    ' of their points or scale repaints this chart.
    Public Sub EndInit() Implements ISupportInitialize.EndInit
        For Each s In Series
            s.Points.Owner = Me
        Next
        For Each a In ChartAreas
            a.AxisY.Owner = Me
        Next
    End Sub

    Public Sub SaveImage(fileName As String, format As ChartImageFormat)
        Dim formats = {ImageFormat.Bmp, ImageFormat.Emf, ImageFormat.Gif, ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Tiff}
        Using picture As New Bitmap(Width, Height)
            Using g = Graphics.FromImage(picture)
                Draw(g)
            End Using
            picture.Save(fileName, formats(format))
        End Using
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Draw(e.Graphics)
    End Sub

    Private Sub Draw(g As Graphics)
        g.Clear(Color.White)
        Dim logarithmic = ChartAreas.Count > 0 AndAlso ChartAreas(0).AxisY.IsLogarithmic
        Dim scaleY = Function(y As Double) If(logarithmic, Math.Log10(y), y)
        ' Points with Y at or below zero are dropped on a logarithmic axis, where the library's
        ' chart raises an error.
        Dim drawable = Function(p As PointF) Not logarithmic OrElse p.Y > 0
        Dim shown = (From s In Series From p In s.Points Where drawable(p) Select p).ToList()
        If shown.Count = 0 Then Return
        Dim minX = shown.Min(Function(p) p.X), maxX = shown.Max(Function(p) p.X)
        Dim minY = shown.Min(Function(p) scaleY(p.Y)), maxY = shown.Max(Function(p) scaleY(p.Y))
        Const margin = 10
        Dim place = Function(p As PointF) New PointF(
            CSng(margin + (p.X - minX) / Math.Max(maxX - minX, 1) * (Width - 2 * margin)),
            CSng(Height - margin - (scaleY(p.Y) - minY) / Math.Max(maxY - minY, 0.000001) * (Height - 2 * margin)))
        For Each s In Series
            Dim marks = (From p In s.Points Where drawable(p) Select place(p)).ToArray()
            If s.ChartType = SeriesChartType.Point Then
                Using brush As New SolidBrush(s.Color)
                    For Each m In marks
                        g.FillRectangle(brush, m.X - 2, m.Y - 2, 4, 4)
                    Next
                End Using
            ElseIf marks.Length > 1 Then
                Using pen As New Pen(s.Color, Math.Max(s.BorderWidth, 1))
                    g.DrawLines(pen, marks)
                End Using
            End If
        Next
    End Sub
End Class

Public Class ChartArea
    Public Property Name As String
    Public Property AxisX As New Axis
    Public Property AxisY As New Axis
    Public Property BackColor As Color
    Public Property BackGradientStyle As GradientStyle
    Public Property BackSecondaryColor As Color
    Public Property ShadowColor As Color
End Class

Public Class Axis
    Friend Owner As Control
    Private Logarithmic As Boolean

    Public Property IsStartedFromZero As Boolean
    Public Property MajorGrid As New Grid
    Public Property MinorGrid As New Grid
    Public Property Minimum As Double
    Public Property Title As String
    Public Property TitleForeColor As Color

    Public Property IsLogarithmic As Boolean
        Get
            Return Logarithmic
        End Get
        Set(value As Boolean)
            Logarithmic = value
            Owner?.Invalidate()
        End Set
    End Property
End Class

Public Class Grid
    Public Property LineColor As Color
    Public Property Enabled As Boolean
End Class

Public Class Legend
    Public Property Name As String
    Public Property Enabled As Boolean
End Class

Public Class Series
    Public Property Name As String
    Public ReadOnly Property Points As New DataPointCollection
    Public Property ChartArea As String
    Public Property ChartType As SeriesChartType
    Public Property Color As Color
    Public Property BorderColor As Color
    Public Property BorderWidth As Integer
    Public Property BackGradientStyle As GradientStyle
    Public Property BackSecondaryColor As Color
    Public Property Legend As String
    Public Property LegendText As String
    Public Property MarkerBorderColor As Color
    Public Property MarkerColor As Color
    Public Property MarkerSize As Integer
    Public Property MarkerStyle As MarkerStyle
    Public Property ToolTip As String
End Class

Public Class DataPointCollection
    Inherits Collection(Of PointF)

    Friend Owner As Control

    Public Sub AddXY(xValue As Double, yValue As Double)
        Add(New PointF(CSng(xValue), CSng(yValue)))
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As PointF)
        MyBase.InsertItem(index, item)
        Owner?.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Owner?.Invalidate()
    End Sub
End Class

Public Enum GradientStyle
    None
    TopBottom
End Enum

Public Enum ChartColorPalette
    None
End Enum

Public Enum SeriesChartType
    Point
    Spline
    Area
End Enum

Public Enum MarkerStyle
    None
    Square
End Enum

Public Enum ChartImageFormat
    Bmp
    Emf
    Gif
    Jpeg
    Png
    Tiff
End Enum
