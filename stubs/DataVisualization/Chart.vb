' Stand-in for the framework's Chart control (Mono ships only an empty shell of this assembly).
' It binds each series to DataSource (one point per row), paints plain bars (stacked types
' stacked) with axis labels, the X axis title and "#VALY" values, repaints when a series label
' changes, and raises GetToolTipText while the mouse rests on a drawn point, showing its text there.
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Crimson,
            Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray, Color.Chocolate, Color.HotPink, Color.Olive}
        Private ReadOnly tip As New ToolTip
        Private tipText As String = ""

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As New SeriesCollection
        Public Property DataSource As Object

        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)

        Public Sub New()
            Series.Owner = Me
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>One point per row of the bound table in every series.</summary>
        Public Sub DataBind()
            Dim table As DataTable = If(TypeOf DataSource Is DataSet, DataSource.Tables(0), DataSource)
            For Each s In Series
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    s.Points.Add(New DataPoint With {.AxisLabel = row(s.XValueMember).ToString(), .YValues = {Val(row(s.YValueMembers).ToString())}})
                Next
            Next
            Invalidate()
        End Sub

        Private Function PlotArea() As Rectangle
            Return New Rectangle(40, 20, Math.Max(Width - 50, 1), Math.Max(Height - 60, 1))
        End Function

        ''' <summary>The rectangle of every drawn bar, with its series and point index.</summary>
        Private Function Bars() As List(Of Tuple(Of RectangleF, Series, Integer, Double))
            Dim result As New List(Of Tuple(Of RectangleF, Series, Integer, Double))
            Dim shown = Series.Where(Function(s) s.Points.Count > 0).ToList()
            If shown.Count = 0 Then Return result
            Dim count = shown.Max(Function(s) s.Points.Count)
            ' Every chart type other than Column is stacked and drawn as bars in this stub, while
            ' the real Chart draws each SeriesChartType in its own form, such as lines or pies.
            Dim stacked = shown.Where(Function(s) s.ChartType <> SeriesChartType.Column).ToList()
            Dim plain = shown.Except(stacked).ToList()
            Dim value = Function(s As Series, i As Integer) If(i < s.Points.Count, s.Points(i).YValues(0), 0)
            Dim top As Double = 1
            For i = 0 To count - 1
                Dim index = i
                top = Math.Max(top, stacked.Sum(Function(s) value(s, index)))
                For Each s In plain
                    top = Math.Max(top, value(s, i))
                Next
            Next
            Dim plot = PlotArea()
            Dim slot = plot.Width / count
            Dim width = slot * 0.8 / (plain.Count + If(stacked.Count > 0, 1, 0))
            For i = 0 To count - 1
                Dim x = plot.Left + i * slot + slot * 0.1
                Dim base As Double = 0
                For Each s In plain.Concat(stacked)
                    Dim v = value(s, i)
                    Dim h = CSng(v / top * plot.Height)
                    Dim y = CSng(plot.Bottom - base / top * plot.Height - h)
                    result.Add(Tuple.Create(New RectangleF(x, y, width, h), s, i, v))
                    If stacked.Contains(s) Then base += v Else x += width
                Next
            Next
            Return result
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim area = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            Dim plot = PlotArea()
            Using back As New SolidBrush(area.BackColor), axisPen As New Pen(area.AxisX.LabelStyle.ForeColor),
                  labelBrush As New SolidBrush(area.AxisX.LabelStyle.ForeColor), titleBrush As New SolidBrush(area.AxisX.TitleForeColor)
                e.Graphics.FillRectangle(back, plot)
                e.Graphics.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                e.Graphics.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                Dim labelled As New HashSet(Of Integer)
                For Each bar In Bars()
                    Using fill As New SolidBrush(Palette(Series.IndexOf(bar.Item2) Mod Palette.Length)), valueBrush As New SolidBrush(bar.Item2.LabelForeColor)
                        e.Graphics.FillRectangle(fill, bar.Item1)
                        ' Only a label exactly equal to "#VALY" is drawn here, as the plain value,
                        ' while the real Chart resolves any label text with its keywords and
                        ' format strings.
                        If bar.Item2.Label = "#VALY" Then e.Graphics.DrawString(bar.Item4.ToString(), Font, valueBrush, bar.Item1.Left, bar.Item1.Top - Font.Height)
                    End Using
                    If labelled.Add(bar.Item3) Then
                        e.Graphics.DrawString(bar.Item2.Points(bar.Item3).AxisLabel, Font, labelBrush, bar.Item1.Left, plot.Bottom + 2)
                    End If
                Next
                e.Graphics.DrawString(area.AxisX.Title, If(area.AxisX.TitleFont, Font), titleBrush, plot.Left, plot.Bottom + Font.Height + 4)
            End Using
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim text = ""
            Dim bar = Bars().FirstOrDefault(Function(b) b.Item1.Contains(e.Location))
            ' This stub raises the event only over a drawn bar and always as a DataPoint hit,
            ' while the real Chart also raises it over other chart elements.
            If bar IsNot Nothing Then
                Dim args As New ToolTipEventArgs With {.HitTestResult = New HitTestResult With {.ChartElementType = ChartElementType.DataPoint, .Series = bar.Item2, .PointIndex = bar.Item3}}
                RaiseEvent GetToolTipText(Me, args)
                text = args.Text
            End If
            If text = tipText Then Return
            tipText = text
            If text = "" Then tip.Hide(Me) Else tip.Show(text, Me, e.X + 12, e.Y + 12)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            tipText = ""
            tip.Hide(Me)
        End Sub

    End Class

End Namespace
