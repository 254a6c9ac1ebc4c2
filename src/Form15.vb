''' <summary>
''' Shows a chart whose first series can label each point with its Y value, keeping that choice in
''' the ShowDatalabelBandAlltime setting, apart from Form14's setting. Load restores the choice, and
''' the menu click applies and stores it. Resizing fits the chart to the form, and hovering a point
''' gives a tooltip.
''' </summary>
Public Class Form15
    Private Sub Form15_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowDataLabelToolStripMenuItem.Checked = My.Settings.ShowDatalabelBandAlltime
        If ShowDataLabelToolStripMenuItem.Checked Then
            ' #VALY is the chart keyword for each point's Y value; an empty string removes the
            ' labels.
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If
    End Sub

    Private Sub Form15_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Chart1.Width = Me.Width - 10
        Chart1.Height = Me.Height - 35
    End Sub

    Private Sub Chart1_GetToolTipText(sender As Object, e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles Chart1.GetToolTipText
        If e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint And showToolTip = True Then
            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(e.HitTestResult.PointIndex)
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

    Private Sub ShowDataLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDataLabelToolStripMenuItem.Click
        If ShowDataLabelToolStripMenuItem.Checked Then
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If

        My.Settings.ShowDatalabelBandAlltime = ShowDataLabelToolStripMenuItem.Checked

    End Sub
End Class
