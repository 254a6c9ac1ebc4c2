' Shows a chart that resizes with its window, and whose first series can show value labels. The
' label choice is stored in My.Settings.ShowDatalabelDXCC and restored on load, and data points
' get hover text while showToolTip is set.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form6

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The menu check is set from the saved setting first, and the label is then chosen from
        ' that check, so menu and chart start out matching.
        ShowDataLabelToolStripMenuItem.Checked = My.Settings.ShowDatalabelDXCC
        If (ShowDataLabelToolStripMenuItem.Checked = True) Then
            ' "#VALY" is a chart keyword that prints each point's Y value, while an empty label
            ' shows no labels.
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If
    End Sub

    Private Sub Form6_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Chart1.Width = Me.Width - 10
        Chart1.Height = Me.Height - 35

    End Sub

    Private Sub ShowDataLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDataLabelToolStripMenuItem.Click
        ' Uses Checked as it stands when Click fires, then saves that same state so the next load
        ' restores it.
        If (ShowDataLabelToolStripMenuItem.Checked = True) Then
            Chart1.Series(0).Label = "#VALY"
        Else
            Chart1.Series(0).Label = ""
        End If
        My.Settings.ShowDatalabelDXCC = ShowDataLabelToolStripMenuItem.Checked
    End Sub

    Private Sub Chart1_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart1.GetToolTipText
        ' Gives the same hover text as the other chart forms, and only for data points while
        ' showToolTip is set.
        If (e.HitTestResult.ChartElementType = ChartElementType.DataPoint And showToolTip) Then
            ' Data Points
            Dim dp As DataPoint = e.HitTestResult.Series.Points(e.HitTestResult.PointIndex)
            ' x-axis values
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub
End Class
