' Stand-in for System.Windows.Forms.DataVisualization, built under its assembly name where the
' framework's own Chart cannot run (Mono throws NotImplementedException from Chart.BeginInit,
' EndInit and Dispose). It holds only the members that DalveLin calls. Its Chart paints each
' series' points as joined lines in the series' colour, scaled to the chart area, and nothing
' more: no axes, titles, legends or other chart types.
Namespace Charting

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New Collection(Of Series)

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim all = Series.SelectMany(Function(s) s.Points).ToList()
            If all.Count = 0 Then Return
            Dim minX As Double = all.Min(Function(p) p.XValue), maxX As Double = all.Max(Function(p) p.XValue)
            ' Like the framework's chart, the value axis starts from zero.
            Dim minY As Double = Math.Min(0, all.Min(Function(p) p.YValues(0))), maxY As Double = all.Max(Function(p) p.YValues(0))
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-10, -10)
            For Each s As Series In Series.Where(Function(x) x.Points.Count > 1)
                Dim line = s.Points.Select(Function(p) New PointF(
                    CSng(area.Left + (p.XValue - minX) * area.Width / Math.Max(maxX - minX, 1)),
                    CSng(area.Bottom - (p.YValues(0) - minY) * area.Height / Math.Max(maxY - minY, 1)))).ToArray()
                Using pen As New Pen(s.Color, 2)
                    e.Graphics.DrawLines(pen, line)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Title As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

End Namespace
