' Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build throws
' NotImplementedException in Chart.BeginInit. Only the members DAQ Monitor calls are here: it keeps
' each series' points and draws them plainly (lines or dots) inside its area's axis limits.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        FastLine
        FastPoint
    End Enum

    Public Class Grid
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>
        ''' OnPaint reads neither Interval nor MajorGrid, so this stub draws no grid lines and
        ''' labels only the two ends of each axis, unlike the library's chart, which draws grid
        ''' lines and labels at these intervals.
        ''' </summary>
        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Owner As Series

        ''' <summary>
        ''' This is a Sub here, whereas the library's AddXY returns the index of the new point.
        ''' </summary>
        Public Sub AddXY(x As Object, y As Object)
            Add(New DataPoint With {.XValue = CDbl(x), .YValues = {CDbl(y)}})
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Changed()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.FastLine
        Public Property Color As Color = Color.Blue
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection With {.Owner = Me}
        Friend Chart As Chart

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Friend Chart As Chart

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = Chart
            MyBase.InsertItem(index, item)
            Chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection With {.Chart = Me}

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' Gives an axis' limits, or those of the values when the axis has none set.
        Private Shared Sub Limits(axis As Axis, values As IEnumerable(Of Double), ByRef lo As Double, ByRef hi As Double)
            lo = axis.Minimum
            hi = axis.Maximum
            Dim finite = values.Where(Function(v) Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v)).ToList()
            If Double.IsNaN(lo) Then lo = If(finite.Count > 0, finite.Min(), 0)
            If Double.IsNaN(hi) Then hi = If(finite.Count > 0, finite.Max(), 1)
            If hi <= lo Then hi = lo + 1
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            ' Only the first area is drawn, and every series goes into it, since Series.ChartArea
            ' and the Legends are never read, unlike the library's chart, which draws each area
            ' with the series that name it and shows legends.
            Dim area = ChartAreas(0)
            Dim box As New Rectangle(30, 10, Math.Max(1, Width - 40), Math.Max(1, Height - 30))
            e.Graphics.DrawRectangle(Pens.Black, box)
            Dim all = Series.SelectMany(Function(s) s.Points).ToList()
            Dim x0, x1, y0, y1 As Double
            Limits(area.AxisX, all.Select(Function(p) p.XValue), x0, x1)
            Limits(area.AxisY, all.Select(Function(p) p.YValues(0)), y0, y1)
            e.Graphics.DrawString(Format(y1, "G4"), Font, Brushes.Black, 0, box.Top)
            e.Graphics.DrawString(Format(y0, "G4"), Font, Brushes.Black, 0, box.Bottom - 12)
            e.Graphics.DrawString(Format(x0, "G4"), Font, Brushes.Black, box.Left, box.Bottom + 2)
            e.Graphics.DrawString(Format(x1, "G4"), Font, Brushes.Black, box.Right - 30, box.Bottom + 2)
            e.Graphics.SetClip(box)
            For Each s In Series
                Dim pts As New List(Of PointF)
                For Each p In s.Points
                    Dim x = p.XValue, y = p.YValues(0)
                    If Double.IsNaN(x) OrElse Double.IsInfinity(x) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(y) Then Continue For
                    pts.Add(New PointF(CSng(box.Left + (x - x0) / (x1 - x0) * box.Width), CSng(box.Bottom - (y - y0) / (y1 - y0) * box.Height)))
                Next
                Using pen As New Pen(s.Color, s.BorderWidth), brush As New SolidBrush(s.Color)
                    If s.ChartType = SeriesChartType.FastLine AndAlso pts.Count > 1 Then
                        e.Graphics.DrawLines(pen, pts.ToArray())
                    ElseIf s.ChartType = SeriesChartType.FastPoint Then
                        For Each p In pts
                            e.Graphics.FillRectangle(brush, p.X - 1.5F, p.Y - 1.5F, 3, 3)
                        Next
                    End If
                End Using
            Next
        End Sub
    End Class

End Namespace
