' Builds a stacked-column chart on Form19 that shows, for each of twelve months, a count per band.
' GetData_BandsByMonth packs per-month band counters, held in fields of this class, into a
' one-table DataSet. In that table the first column holds the month label and each other column
' becomes one series in ChartBandsByMonth. The menu handler copies this form's ComboBox1 items
' into Form19's combo, selects the last one and calls ShowBandsByMonth. The timer handler switches
' itself off before calling readADIF, so each enabling of the timer gives one read.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ChartBandsByMonth()

        ' Series are removed first because the loop adds them by name, and Series.Add fails on a
        ' name already in the collection when the chart is built again.
        Form19.Chart1.Series.Clear()
        Dim datasetBandsByMonth As DataSet = GetData_BandsByMonth()
        Form19.Chart1.DataSource = datasetBandsByMonth
        ' Starting at index 1 skips the Month column, which serves as the X value. With the table
        ' built below, this makes ten series, 160m through 6m.
        For I = 1 To datasetBandsByMonth.Tables(0).Columns.Count - 1
            Dim sSeriesName As String = datasetBandsByMonth.Tables(0).Columns(I).ColumnName
            Form19.Chart1.Series.Add(sSeriesName)
            Form19.Chart1.Series(sSeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
            ' Every series takes column 0 ("Month") as its X member, so all the stacks share the
            ' labels "01" to "12".
            Form19.Chart1.Series(sSeriesName).XValueMember = datasetBandsByMonth.Tables(0).Columns(0).ColumnName
            Form19.Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            ' The title ends with the text of Form19's combo, which the menu handler sets to the
            ' last item copied from this form.
            Form19.Chart1.ChartAreas(0).AxisX.Title = "QSO by Band for each Month " & Form19.ComboBox1.Text
            ' The Y member is found by the series name, so series names must stay equal to the
            ' column names from GetData_BandsByMonth.
            Form19.Chart1.Series(sSeriesName).YValueMembers = sSeriesName
            Form19.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Next

        With Form19.Chart1.ChartAreas(0).AxisX
            ' An interval of 1 gives each of the twelve month categories its own label, so the
            ' axis skips none of them.
            .Interval = 1
            .IsLabelAutoFit = True
            ' Both flags are combined so auto-fit may grow or shrink labels, but only within the 8
            ' to 10 point range set below.
            .LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 9, FontStyle.Regular)
        End With

        With Form19.Chart1.ChartAreas(0).AxisY
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 10, FontStyle.Regular)
        End With

        GrayBackcolor_Chart()

        ' Binding comes last, after every series has its X and Y member names, so each series
        ' reads its own band column from the data source.
        Form19.Chart1.DataBind()

    End Sub

    Private Function GetData_BandsByMonth() As DataSet
        Dim dataset As New DataSet()
        ' Only one table is built, and ChartBandsByMonth reads it as Tables(0) in this column
        ' order.
        Dim onetable As New DataTable

        '// Create columns for the table.
        onetable.Columns.Add("Month", Type.GetType("System.String"))
        ' Band columns are Int32, so each counter assigned below must convert to an integer. The
        ' order must match the indexes row(1) to row(10).
        onetable.Columns.Add("160m", Type.GetType("System.Int32"))
        onetable.Columns.Add("80m", Type.GetType("System.Int32"))
        onetable.Columns.Add("40m", Type.GetType("System.Int32"))
        onetable.Columns.Add("30m", Type.GetType("System.Int32"))
        onetable.Columns.Add("20m", Type.GetType("System.Int32"))
        onetable.Columns.Add("17m", Type.GetType("System.Int32"))
        onetable.Columns.Add("15m", Type.GetType("System.Int32"))
        onetable.Columns.Add("12m", Type.GetType("System.Int32"))
        onetable.Columns.Add("10m", Type.GetType("System.Int32"))
        onetable.Columns.Add("6m", Type.GetType("System.Int32"))
        dataset.Tables.Add(onetable)


        Dim row As DataRow
        ' Each block fills one row by index: index 0 holds the two-digit month label and indexes 1
        ' to 10 hold the band counters with the same suffix. For example, row(1) gets m160_01 for
        ' month "01". Rows are added in month order, which becomes the left-to-right order on the
        ' chart.
        row = dataset.Tables(0).NewRow
        row(0) = "01"
        row(1) = m160_01
        row(2) = m80_01
        row(3) = m40_01
        row(4) = m30_01
        row(5) = m20_01
        row(6) = m17_01
        row(7) = m15_01
        row(8) = m12_01
        row(9) = m10_01
        row(10) = m6_01
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "02"
        row(1) = m160_02
        row(2) = m80_02
        row(3) = m40_02
        row(4) = m30_02
        row(5) = m20_02
        row(6) = m17_02
        row(7) = m15_02
        row(8) = m12_02
        row(9) = m10_02
        row(10) = m6_02
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "03"
        row(1) = m160_03
        row(2) = m80_03
        row(3) = m40_03
        row(4) = m30_03
        row(5) = m20_03
        row(6) = m17_03
        row(7) = m15_03
        row(8) = m12_03
        row(9) = m10_03
        row(10) = m6_03
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "04"
        row(1) = m160_04
        row(2) = m80_04
        row(3) = m40_04
        row(4) = m30_04
        row(5) = m20_04
        row(6) = m17_04
        row(7) = m15_04
        row(8) = m12_04
        row(9) = m10_04
        row(10) = m6_04
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "05"
        row(1) = m160_05
        row(2) = m80_05
        row(3) = m40_05
        row(4) = m30_05
        row(5) = m20_05
        row(6) = m17_05
        row(7) = m15_05
        row(8) = m12_05
        row(9) = m10_05
        row(10) = m6_05
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "06"
        row(1) = m160_06
        row(2) = m80_06
        row(3) = m40_06
        row(4) = m30_06
        row(5) = m20_06
        row(6) = m17_06
        row(7) = m15_06
        row(8) = m12_06
        row(9) = m10_06
        row(10) = m6_06
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "07"
        row(1) = m160_07
        row(2) = m80_07
        row(3) = m40_07
        row(4) = m30_07
        row(5) = m20_07
        row(6) = m17_07
        row(7) = m15_07
        row(8) = m12_07
        row(9) = m10_07
        row(10) = m6_07
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "08"
        row(1) = m160_08
        row(2) = m80_08
        row(3) = m40_08
        row(4) = m30_08
        row(5) = m20_08
        row(6) = m17_08
        row(7) = m15_08
        row(8) = m12_08
        row(9) = m10_08
        row(10) = m6_08
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "09"
        row(1) = m160_09
        row(2) = m80_09
        row(3) = m40_09
        row(4) = m30_09
        row(5) = m20_09
        row(6) = m17_09
        row(7) = m15_09
        row(8) = m12_09
        row(9) = m10_09
        row(10) = m6_09
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "10"
        row(1) = m160_10
        row(2) = m80_10
        row(3) = m40_10
        row(4) = m30_10
        row(5) = m20_10
        row(6) = m17_10
        row(7) = m15_10
        row(8) = m12_10
        row(9) = m10_10
        row(10) = m6_10
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "11"
        row(1) = m160_11
        row(2) = m80_11
        row(3) = m40_11
        row(4) = m30_11
        row(5) = m20_11
        row(6) = m17_11
        row(7) = m15_11
        row(8) = m12_11
        row(9) = m10_11
        row(10) = m6_11
        dataset.Tables(0).Rows.Add(row)

        row = dataset.Tables(0).NewRow
        row(0) = "12"
        row(1) = m160_12
        row(2) = m80_12
        row(3) = m40_12
        row(4) = m30_12
        row(5) = m20_12
        row(6) = m17_12
        row(7) = m15_12
        row(8) = m12_12
        row(9) = m10_12
        row(10) = m6_12
        dataset.Tables(0).Rows.Add(row)


        Return dataset

    End Function

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click

        Form19.ComboBox1.Items.Clear()
        ' Cast and ToArray turn the item collection into the array that AddRange takes.
        Form19.ComboBox1.Items.AddRange(ComboBox1.Items.Cast(Of Object).ToArray())
        ' Count - 1 picks the last item. If the source combo is empty this is -1, which leaves
        ' nothing selected and the chart title without a suffix.
        Form19.ComboBox1.SelectedIndex = Form19.ComboBox1.Items.Count - 1

        ShowBandsByMonth()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes each tick a one-shot, so readADIF runs once each time
        ' the timer is enabled rather than on every interval.
        Timer1.Enabled = False

        readADIF()


    End Sub

End Class
