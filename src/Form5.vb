' Shows a chart sized to its window, and gives data points hover text with series name, axis label
' and first Y value while showToolTip is set.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form5

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Form5_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The height margin here is 30 rather than 35, so a 600 by 400 form gives a 590 by 370
        ' chart.
        Chart1.Width = Me.Width - 10
        Chart1.Height = Me.Height - 30
    End Sub

    Private Sub Chart1_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart1.GetToolTipText
        ' Only data points get text, and only while showToolTip is set.
        If (e.HitTestResult.ChartElementType = ChartElementType.DataPoint And showToolTip) Then
            ' Data Points
            Dim dp As DataPoint = e.HitTestResult.Series.Points(e.HitTestResult.PointIndex)
            ' x-axis values
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

End Class
