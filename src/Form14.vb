''' <summary>
''' Shows a chart whose first series can label each point with its Y value, keeping that on/off
''' choice in the ShowDatalabelModeAlltime setting. Load applies the saved choice, and the menu
''' click applies and saves it. Resizing fits the chart to the form, and hovering a point builds a
''' tooltip.
''' </summary>
Public Class Form14
    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowDataLabelToolStripMenuItem.Checked = My.Settings.ShowDatalabelModeAlltime
        If ShowDataLabelToolStripMenuItem.Checked Then
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If

    End Sub

    Private Sub Form14_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Fixed margins: a 600x400 form gives a 590x365 chart.
        Chart1.Width = Me.Width - 10
        Chart1.Height = Me.Height - 35
    End Sub

    Private Sub Chart1_GetToolTipText(sender As Object, e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles Chart1.GetToolTipText

        If e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint And showToolTip = True Then

            Dim dp As DataVisualization.Charting.DataPoint = e.HitTestResult.Series.Points(e.HitTestResult.PointIndex)
            ' Example: series Sales, axis label Jan and Y value 12 give Sales(Jan) : 12.
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

    Private Sub ShowDataLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDataLabelToolStripMenuItem.Click
        If ShowDataLabelToolStripMenuItem.Checked Then
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If

        My.Settings.ShowDatalabelModeAlltime = ShowDataLabelToolStripMenuItem.Checked
    End Sub
End Class
