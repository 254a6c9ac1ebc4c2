' Shows a chart that fills its window as it is resized, and gives data points hover text with
' series name, axis label and first Y value while showToolTip is set.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Form4_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The chart stays 10 pixels narrower and 35 shorter than the form, so an 800 by 500 form
        ' gives 790 by 465.
        Chart1.Width = Me.Width - 10
        Chart1.Height = Me.Height - 35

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
