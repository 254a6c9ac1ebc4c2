Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' The band and mode columns of the grids and charts, as FillAwardSummary names them; any other band or
    ' mode counts as "Other".
    Private ReadOnly BandList As String() = {"160m", "80m", "40m", "30m", "20m", "17m", "15m", "12m", "10m", "6m"}
    Private ReadOnly ModeList As String() = {"CW", "FT4", "FT8", "PSK", "RTTY", "SSB"}
    Private ReadOnly ContList As String() = {"AF", "AS", "EU", "NA", "OC", "SA"}

    ''' <summary>
    ''' The DT rows of one year. Nothing gives every year; an empty string gives none.
    ''' </summary>
    Private Function RowsOf(year As String) As DataRow()
        Return DT.Rows.Cast(Of DataRow).Where(Function(r) year Is Nothing OrElse r(0) = year).ToArray()
    End Function

    ''' <summary>
    ''' The DT rows of every year up to and including this one.
    ''' </summary>
    Private Function RowsUpTo(year As String) As DataRow()
        Return DT.Rows.Cast(Of DataRow).Where(Function(r) r(0) <= year).ToArray()
    End Function

    Private Function BandOf(r As DataRow) As String
        Return If(BandList.Contains(r(5)), r(5), "Other")
    End Function

    Private Function ModeOf(r As DataRow) As String
        Return If(ModeList.Contains(r(4)), r(4), "Other")
    End Function

    ''' <summary>
    ''' The number of different non-empty values in one DT column. DXCC "000" never counts.
    ''' </summary>
    Private Function Different(rows As IEnumerable(Of DataRow), column As Integer) As Integer
        Return rows.Select(Function(r) CStr(r(column))).Where(Function(v) v <> "" And v <> "000").Distinct().Count()
    End Function

    ''' <summary>
    ''' How many rows give each key.
    ''' </summary>
    Private Function CountBy(rows As IEnumerable(Of DataRow), key As Func(Of DataRow, String)) As Dictionary(Of String, Integer)
        Return rows.GroupBy(key).ToDictionary(Function(g) g.Key, Function(g) g.Count())
    End Function

    ''' <summary>
    ''' The count kept for a key, 0 when no row gave it.
    ''' </summary>
    Private Function CountOf(counts As Dictionary(Of String, Integer), key As String) As Integer
        Return If(counts.ContainsKey(key), counts(key), 0)
    End Function

    ''' <summary>
    ''' Writes one column of a summary grid: the QSOs, then the different DXCC, WAZ, WAS, WAC and
    ''' CQDXFIELD among the rows.
    ''' </summary>
    Private Sub FillSummary(grid As DataGridView, column As Integer, rows As IEnumerable(Of DataRow))
        grid.Rows(0).Cells(column).Value = rows.Count()
        Dim y = 1
        For Each c In {3, 6, 7, 8, 9}
            grid.Rows(y).Cells(column).Value = Different(rows, c)
            y += 1
        Next
    End Sub

    ''' <summary>
    ''' DataGridView3: the year and mode chosen ("Mix Mode" is every mode), one column per band,
    ''' then Other and All.
    ''' </summary>
    Private Sub FillBandSummary()
        Dim rows = RowsOf(selectYear).Where(Function(r) selectMode = "Mix Mode" OrElse r(4) = selectMode).ToList()
        For b = 1 To 11
            Dim band As String = DataGridView3.Columns(b).HeaderText
            FillSummary(DataGridView3, b, rows.Where(Function(r) BandOf(r) = band))
        Next
        FillSummary(DataGridView3, 12, rows)
    End Sub

    ''' <summary>
    ''' DataGridView2: the year and band chosen ("All Band" is every band), one column per mode,
    ''' then Other and Mix.
    ''' </summary>
    Private Sub FillModeSummary()
        Dim band As String = ComboBox3.SelectedItem
        Dim rows = RowsOf(selectYear).Where(Function(r) band = "All Band" OrElse r(5) = band).ToList()
        For m = 1 To 7
            Dim mode As String = DataGridView2.Columns(m).HeaderText
            FillSummary(DataGridView2, m, rows.Where(Function(r) ModeOf(r) = mode))
        Next
        FillSummary(DataGridView2, 8, rows)
    End Sub

    ''' <summary>
    ''' The main charts for the year chosen: Chart1 and Chart7 show the QSO and DXCC rows of
    ''' DataGridView3 and DataGridView2, Chart5 the QSOs per month (kept in DataGridView1 too) and
    ''' Chart6 the QSOs per continent. The grids are coloured last.
    ''' </summary>
    Private Sub DrawMainCharts()
        BindChart(Chart1, GridTable(DataGridView3, 11))
        BindChart(Chart7, GridTable(DataGridView2, 7))
        Dim rows = RowsOf(selectYear)
        Dim months = CountBy(rows, Function(r) r(1))
        Dim monthTable = NewTable("QSO")
        For m = 0 To 11
            Dim month = (m + 1).ToString("00")
            DataGridView1.Rows(m).Cells(1).Value = CountOf(months, month)
            monthTable.Rows.Add(month, CountOf(months, month))
        Next
        BindChart(Chart5, monthTable)
        BindChart(Chart6, CountTable(ContList, rows, Function(r) r(8)))
        MainChartLabels()
        DatagridColor()
    End Sub

    ''' <summary>
    ''' Puts the "#VALY" labels on the main charts whose Show data label item is checked.
    ''' </summary>
    Private Sub MainChartLabels()
        Chart1.Series(0).Label = If(ShowDataLabelToolStripMenuItem.Checked, "#VALY", "")
        Chart1.Series(1).Label = If(ShowDataLabelToolStripMenuItem1.Checked, "#VALY", "")
        Chart5.Series(0).Label = If(ShowDataLabelToolStripMenuItem2.Checked, "#VALY", "")
        Chart6.Series(0).Label = If(ShowDataLabelToolStripMenuItem3.Checked, "#VALY", "")
        Chart7.Series(0).Label = If(ShowDataLabellToolStripMenuItem5.Checked, "#VALY", "")
    End Sub

    ''' <summary>
    ''' A chart table: the X labels in column "X", then one Int32 column per series.
    ''' </summary>
    Private Function NewTable(ParamArray columns() As String) As DataTable
        Dim table As New DataTable
        table.Columns.Add("X")
        For Each c In columns
            table.Columns.Add(c, GetType(Integer))
        Next
        Return table
    End Function

    ''' <summary>
    ''' The QSO and DXCC rows of a summary grid, one chart row per column header from 1 to last.
    ''' </summary>
    Private Function GridTable(grid As DataGridView, last As Integer) As DataTable
        Dim table = NewTable("QSO", "DXCC")
        For c = 1 To last
            table.Rows.Add(grid.Columns(c).HeaderText, grid.Rows(0).Cells(c).Value, grid.Rows(1).Cells(c).Value)
        Next
        Return table
    End Function

    ''' <summary>
    ''' One chart row per label, holding the number of rows whose key is that label.
    ''' </summary>
    Private Function CountTable(labels As IEnumerable(Of String), rows As IEnumerable(Of DataRow), key As Func(Of DataRow, String)) As DataTable
        Dim counts = CountBy(rows, key)
        Dim table = NewTable("QSO")
        For Each label In labels
            table.Rows.Add(label, CountOf(counts, label))
        Next
        Return table
    End Function

    ''' <summary>
    ''' A one-series chart table from label and value pairs.
    ''' </summary>
    Private Function PointTable(ParamArray labelsAndValues() As Object) As DataTable
        Dim table = NewTable("QSO")
        For i = 0 To labelsAndValues.Length - 1 Step 2
            table.Rows.Add(labelsAndValues(i), labelsAndValues(i + 1))
        Next
        Return table
    End Function

    ''' <summary>
    ''' Empties a year table and adds one row per year in the log, oldest first: the year, then
    ''' value(year, column name) in each further column.
    ''' </summary>
    Private Sub FillByYear(table As DataTable, value As Func(Of String, String, Integer))
        table.Rows.Clear()
        For Each logYear In DT.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).Distinct().OrderBy(Function(y) y)
            Dim row = table.Rows.Add(logYear)
            For c = 1 To table.Columns.Count - 1
                row(c) = value(logYear, table.Columns(c).ColumnName)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Binds a chart to a table: X from its first column and one series per further column. The
    ''' chart's own series are kept when their number fits, so their label settings stay; else they
    ''' are replaced by series named after the columns.
    ''' </summary>
    Private Sub BindChart(chart As Chart, table As DataTable, Optional type As SeriesChartType = SeriesChartType.Column)
        If chart.Series.Count <> table.Columns.Count - 1 Then
            chart.Series.Clear()
            For c = 1 To table.Columns.Count - 1
                chart.Series.Add(table.Columns(c).ColumnName)
            Next
        End If
        For c = 1 To table.Columns.Count - 1
            chart.Series(c - 1).ChartType = type
            chart.Series(c - 1).XValueMember = table.Columns(0).ColumnName
            chart.Series(c - 1).YValueMembers = table.Columns(c).ColumnName
        Next
        chart.DataSource = table
        chart.DataBind()
    End Sub

    ''' <summary>
    ''' Binds a chart window's Chart1, titles it, applies the theme and shows the window.
    ''' </summary>
    Private Sub ShowChart(window As Form, chart As Chart, table As DataTable, title As String, Optional type As SeriesChartType = SeriesChartType.Column)
        BindChart(chart, table, type)
        chart.ChartAreas(0).AxisX.Title = title
        GrayBackcolor_Chart()
        window.Show()
    End Sub

    ''' <summary>
    ''' Counts the QSOs per band and month of the year picked in Form19, draws them and shows it.
    ''' </summary>
    Friend Sub ShowBandsByMonth()
        Dim counts = CountBy(RowsOf(Form19.ComboBox1.Text), Function(r) r(5) & r(1))
        m160_01 = CountOf(counts, "160m01") : m160_02 = CountOf(counts, "160m02") : m160_03 = CountOf(counts, "160m03") : m160_04 = CountOf(counts, "160m04") : m160_05 = CountOf(counts, "160m05") : m160_06 = CountOf(counts, "160m06") : m160_07 = CountOf(counts, "160m07") : m160_08 = CountOf(counts, "160m08") : m160_09 = CountOf(counts, "160m09") : m160_10 = CountOf(counts, "160m10") : m160_11 = CountOf(counts, "160m11") : m160_12 = CountOf(counts, "160m12")
        m80_01 = CountOf(counts, "80m01") : m80_02 = CountOf(counts, "80m02") : m80_03 = CountOf(counts, "80m03") : m80_04 = CountOf(counts, "80m04") : m80_05 = CountOf(counts, "80m05") : m80_06 = CountOf(counts, "80m06") : m80_07 = CountOf(counts, "80m07") : m80_08 = CountOf(counts, "80m08") : m80_09 = CountOf(counts, "80m09") : m80_10 = CountOf(counts, "80m10") : m80_11 = CountOf(counts, "80m11") : m80_12 = CountOf(counts, "80m12")
        m40_01 = CountOf(counts, "40m01") : m40_02 = CountOf(counts, "40m02") : m40_03 = CountOf(counts, "40m03") : m40_04 = CountOf(counts, "40m04") : m40_05 = CountOf(counts, "40m05") : m40_06 = CountOf(counts, "40m06") : m40_07 = CountOf(counts, "40m07") : m40_08 = CountOf(counts, "40m08") : m40_09 = CountOf(counts, "40m09") : m40_10 = CountOf(counts, "40m10") : m40_11 = CountOf(counts, "40m11") : m40_12 = CountOf(counts, "40m12")
        m30_01 = CountOf(counts, "30m01") : m30_02 = CountOf(counts, "30m02") : m30_03 = CountOf(counts, "30m03") : m30_04 = CountOf(counts, "30m04") : m30_05 = CountOf(counts, "30m05") : m30_06 = CountOf(counts, "30m06") : m30_07 = CountOf(counts, "30m07") : m30_08 = CountOf(counts, "30m08") : m30_09 = CountOf(counts, "30m09") : m30_10 = CountOf(counts, "30m10") : m30_11 = CountOf(counts, "30m11") : m30_12 = CountOf(counts, "30m12")
        m20_01 = CountOf(counts, "20m01") : m20_02 = CountOf(counts, "20m02") : m20_03 = CountOf(counts, "20m03") : m20_04 = CountOf(counts, "20m04") : m20_05 = CountOf(counts, "20m05") : m20_06 = CountOf(counts, "20m06") : m20_07 = CountOf(counts, "20m07") : m20_08 = CountOf(counts, "20m08") : m20_09 = CountOf(counts, "20m09") : m20_10 = CountOf(counts, "20m10") : m20_11 = CountOf(counts, "20m11") : m20_12 = CountOf(counts, "20m12")
        m17_01 = CountOf(counts, "17m01") : m17_02 = CountOf(counts, "17m02") : m17_03 = CountOf(counts, "17m03") : m17_04 = CountOf(counts, "17m04") : m17_05 = CountOf(counts, "17m05") : m17_06 = CountOf(counts, "17m06") : m17_07 = CountOf(counts, "17m07") : m17_08 = CountOf(counts, "17m08") : m17_09 = CountOf(counts, "17m09") : m17_10 = CountOf(counts, "17m10") : m17_11 = CountOf(counts, "17m11") : m17_12 = CountOf(counts, "17m12")
        m15_01 = CountOf(counts, "15m01") : m15_02 = CountOf(counts, "15m02") : m15_03 = CountOf(counts, "15m03") : m15_04 = CountOf(counts, "15m04") : m15_05 = CountOf(counts, "15m05") : m15_06 = CountOf(counts, "15m06") : m15_07 = CountOf(counts, "15m07") : m15_08 = CountOf(counts, "15m08") : m15_09 = CountOf(counts, "15m09") : m15_10 = CountOf(counts, "15m10") : m15_11 = CountOf(counts, "15m11") : m15_12 = CountOf(counts, "15m12")
        m12_01 = CountOf(counts, "12m01") : m12_02 = CountOf(counts, "12m02") : m12_03 = CountOf(counts, "12m03") : m12_04 = CountOf(counts, "12m04") : m12_05 = CountOf(counts, "12m05") : m12_06 = CountOf(counts, "12m06") : m12_07 = CountOf(counts, "12m07") : m12_08 = CountOf(counts, "12m08") : m12_09 = CountOf(counts, "12m09") : m12_10 = CountOf(counts, "12m10") : m12_11 = CountOf(counts, "12m11") : m12_12 = CountOf(counts, "12m12")
        m10_01 = CountOf(counts, "10m01") : m10_02 = CountOf(counts, "10m02") : m10_03 = CountOf(counts, "10m03") : m10_04 = CountOf(counts, "10m04") : m10_05 = CountOf(counts, "10m05") : m10_06 = CountOf(counts, "10m06") : m10_07 = CountOf(counts, "10m07") : m10_08 = CountOf(counts, "10m08") : m10_09 = CountOf(counts, "10m09") : m10_10 = CountOf(counts, "10m10") : m10_11 = CountOf(counts, "10m11") : m10_12 = CountOf(counts, "10m12")
        m6_01 = CountOf(counts, "6m01") : m6_02 = CountOf(counts, "6m02") : m6_03 = CountOf(counts, "6m03") : m6_04 = CountOf(counts, "6m04") : m6_05 = CountOf(counts, "6m05") : m6_06 = CountOf(counts, "6m06") : m6_07 = CountOf(counts, "6m07") : m6_08 = CountOf(counts, "6m08") : m6_09 = CountOf(counts, "6m09") : m6_10 = CountOf(counts, "6m10") : m6_11 = CountOf(counts, "6m11") : m6_12 = CountOf(counts, "6m12")
        ChartBandsByMonth()
        Form19.Show()
    End Sub

    ''' <summary>
    ''' Counts the QSOs of the year and month picked in Form17 per day, band, mode and continent,
    ''' draws its four charts and shows it.
    ''' </summary>
    Friend Sub ShowMonthActivity()
        Dim rows = RowsOf(Form17.ComboBox1.Text).Where(Function(r) r(1) = Form17.ComboBox2.Text).ToList()
        BindChart(Form17.Chart1, CountTable(Enumerable.Range(1, 31).Select(Function(d) d.ToString("00")), rows, Function(r) r(19)))
        BindChart(Form17.Chart2, CountTable(BandList.Concat({"Other"}), rows, AddressOf BandOf))
        BindChart(Form17.Chart3, CountTable(ModeList.Concat({"Other"}), rows, AddressOf ModeOf))
        BindChart(Form17.Chart4, CountTable(ContList, rows, Function(r) r(8)))
        Form17.Label1.Text = Form17.ComboBox1.Text & "/" & Form17.ComboBox2.Text
        Form17.Label2.Text = "Total " & rows.Count & " QSOs"
        GrayBackcolor_Chart()
        Form17.Show()
    End Sub

    ''' <summary>
    ''' Counts the QSOs of the year picked in Form20 per two-hour UTC slot (hours 00 and 01 go to
    ''' OT00, 02 and 03 to OT02, and so on) by band and by continent, draws both charts and shows it.
    ''' </summary>
    Friend Sub CheckQSObyOperatingTime()
        Dim rows = RowsOf(Form20.ComboBox1.Text)
        Dim slot = Function(r As DataRow) ((Val(r(20)) \ 2) * 2).ToString("00")
        Dim counts = CountBy(rows, Function(r) r(5) & slot(r))
        m160_OT00 = CountOf(counts, "160m00") : m80_OT00 = CountOf(counts, "80m00") : m40_OT00 = CountOf(counts, "40m00") : m30_OT00 = CountOf(counts, "30m00") : m20_OT00 = CountOf(counts, "20m00") : m17_OT00 = CountOf(counts, "17m00") : m15_OT00 = CountOf(counts, "15m00") : m12_OT00 = CountOf(counts, "12m00") : m10_OT00 = CountOf(counts, "10m00") : m6_OT00 = CountOf(counts, "6m00")
        m160_OT02 = CountOf(counts, "160m02") : m80_OT02 = CountOf(counts, "80m02") : m40_OT02 = CountOf(counts, "40m02") : m30_OT02 = CountOf(counts, "30m02") : m20_OT02 = CountOf(counts, "20m02") : m17_OT02 = CountOf(counts, "17m02") : m15_OT02 = CountOf(counts, "15m02") : m12_OT02 = CountOf(counts, "12m02") : m10_OT02 = CountOf(counts, "10m02") : m6_OT02 = CountOf(counts, "6m02")
        m160_OT04 = CountOf(counts, "160m04") : m80_OT04 = CountOf(counts, "80m04") : m40_OT04 = CountOf(counts, "40m04") : m30_OT04 = CountOf(counts, "30m04") : m20_OT04 = CountOf(counts, "20m04") : m17_OT04 = CountOf(counts, "17m04") : m15_OT04 = CountOf(counts, "15m04") : m12_OT04 = CountOf(counts, "12m04") : m10_OT04 = CountOf(counts, "10m04") : m6_OT04 = CountOf(counts, "6m04")
        m160_OT06 = CountOf(counts, "160m06") : m80_OT06 = CountOf(counts, "80m06") : m40_OT06 = CountOf(counts, "40m06") : m30_OT06 = CountOf(counts, "30m06") : m20_OT06 = CountOf(counts, "20m06") : m17_OT06 = CountOf(counts, "17m06") : m15_OT06 = CountOf(counts, "15m06") : m12_OT06 = CountOf(counts, "12m06") : m10_OT06 = CountOf(counts, "10m06") : m6_OT06 = CountOf(counts, "6m06")
        m160_OT08 = CountOf(counts, "160m08") : m80_OT08 = CountOf(counts, "80m08") : m40_OT08 = CountOf(counts, "40m08") : m30_OT08 = CountOf(counts, "30m08") : m20_OT08 = CountOf(counts, "20m08") : m17_OT08 = CountOf(counts, "17m08") : m15_OT08 = CountOf(counts, "15m08") : m12_OT08 = CountOf(counts, "12m08") : m10_OT08 = CountOf(counts, "10m08") : m6_OT08 = CountOf(counts, "6m08")
        m160_OT10 = CountOf(counts, "160m10") : m80_OT10 = CountOf(counts, "80m10") : m40_OT10 = CountOf(counts, "40m10") : m30_OT10 = CountOf(counts, "30m10") : m20_OT10 = CountOf(counts, "20m10") : m17_OT10 = CountOf(counts, "17m10") : m15_OT10 = CountOf(counts, "15m10") : m12_OT10 = CountOf(counts, "12m10") : m10_OT10 = CountOf(counts, "10m10") : m6_OT10 = CountOf(counts, "6m10")
        m160_OT12 = CountOf(counts, "160m12") : m80_OT12 = CountOf(counts, "80m12") : m40_OT12 = CountOf(counts, "40m12") : m30_OT12 = CountOf(counts, "30m12") : m20_OT12 = CountOf(counts, "20m12") : m17_OT12 = CountOf(counts, "17m12") : m15_OT12 = CountOf(counts, "15m12") : m12_OT12 = CountOf(counts, "12m12") : m10_OT12 = CountOf(counts, "10m12") : m6_OT12 = CountOf(counts, "6m12")
        m160_OT14 = CountOf(counts, "160m14") : m80_OT14 = CountOf(counts, "80m14") : m40_OT14 = CountOf(counts, "40m14") : m30_OT14 = CountOf(counts, "30m14") : m20_OT14 = CountOf(counts, "20m14") : m17_OT14 = CountOf(counts, "17m14") : m15_OT14 = CountOf(counts, "15m14") : m12_OT14 = CountOf(counts, "12m14") : m10_OT14 = CountOf(counts, "10m14") : m6_OT14 = CountOf(counts, "6m14")
        m160_OT16 = CountOf(counts, "160m16") : m80_OT16 = CountOf(counts, "80m16") : m40_OT16 = CountOf(counts, "40m16") : m30_OT16 = CountOf(counts, "30m16") : m20_OT16 = CountOf(counts, "20m16") : m17_OT16 = CountOf(counts, "17m16") : m15_OT16 = CountOf(counts, "15m16") : m12_OT16 = CountOf(counts, "12m16") : m10_OT16 = CountOf(counts, "10m16") : m6_OT16 = CountOf(counts, "6m16")
        m160_OT18 = CountOf(counts, "160m18") : m80_OT18 = CountOf(counts, "80m18") : m40_OT18 = CountOf(counts, "40m18") : m30_OT18 = CountOf(counts, "30m18") : m20_OT18 = CountOf(counts, "20m18") : m17_OT18 = CountOf(counts, "17m18") : m15_OT18 = CountOf(counts, "15m18") : m12_OT18 = CountOf(counts, "12m18") : m10_OT18 = CountOf(counts, "10m18") : m6_OT18 = CountOf(counts, "6m18")
        m160_OT20 = CountOf(counts, "160m20") : m80_OT20 = CountOf(counts, "80m20") : m40_OT20 = CountOf(counts, "40m20") : m30_OT20 = CountOf(counts, "30m20") : m20_OT20 = CountOf(counts, "20m20") : m17_OT20 = CountOf(counts, "17m20") : m15_OT20 = CountOf(counts, "15m20") : m12_OT20 = CountOf(counts, "12m20") : m10_OT20 = CountOf(counts, "10m20") : m6_OT20 = CountOf(counts, "6m20")
        m160_OT22 = CountOf(counts, "160m22") : m80_OT22 = CountOf(counts, "80m22") : m40_OT22 = CountOf(counts, "40m22") : m30_OT22 = CountOf(counts, "30m22") : m20_OT22 = CountOf(counts, "20m22") : m17_OT22 = CountOf(counts, "17m22") : m15_OT22 = CountOf(counts, "15m22") : m12_OT22 = CountOf(counts, "12m22") : m10_OT22 = CountOf(counts, "10m22") : m6_OT22 = CountOf(counts, "6m22")
        counts = CountBy(rows, Function(r) r(8) & slot(r))
        mAF_OT00 = CountOf(counts, "AF00") : mAS_OT00 = CountOf(counts, "AS00") : mEU_OT00 = CountOf(counts, "EU00") : mNA_OT00 = CountOf(counts, "NA00") : mOC_OT00 = CountOf(counts, "OC00") : mSA_OT00 = CountOf(counts, "SA00")
        mAF_OT02 = CountOf(counts, "AF02") : mAS_OT02 = CountOf(counts, "AS02") : mEU_OT02 = CountOf(counts, "EU02") : mNA_OT02 = CountOf(counts, "NA02") : mOC_OT02 = CountOf(counts, "OC02") : mSA_OT02 = CountOf(counts, "SA02")
        mAF_OT04 = CountOf(counts, "AF04") : mAS_OT04 = CountOf(counts, "AS04") : mEU_OT04 = CountOf(counts, "EU04") : mNA_OT04 = CountOf(counts, "NA04") : mOC_OT04 = CountOf(counts, "OC04") : mSA_OT04 = CountOf(counts, "SA04")
        mAF_OT06 = CountOf(counts, "AF06") : mAS_OT06 = CountOf(counts, "AS06") : mEU_OT06 = CountOf(counts, "EU06") : mNA_OT06 = CountOf(counts, "NA06") : mOC_OT06 = CountOf(counts, "OC06") : mSA_OT06 = CountOf(counts, "SA06")
        mAF_OT08 = CountOf(counts, "AF08") : mAS_OT08 = CountOf(counts, "AS08") : mEU_OT08 = CountOf(counts, "EU08") : mNA_OT08 = CountOf(counts, "NA08") : mOC_OT08 = CountOf(counts, "OC08") : mSA_OT08 = CountOf(counts, "SA08")
        mAF_OT10 = CountOf(counts, "AF10") : mAS_OT10 = CountOf(counts, "AS10") : mEU_OT10 = CountOf(counts, "EU10") : mNA_OT10 = CountOf(counts, "NA10") : mOC_OT10 = CountOf(counts, "OC10") : mSA_OT10 = CountOf(counts, "SA10")
        mAF_OT12 = CountOf(counts, "AF12") : mAS_OT12 = CountOf(counts, "AS12") : mEU_OT12 = CountOf(counts, "EU12") : mNA_OT12 = CountOf(counts, "NA12") : mOC_OT12 = CountOf(counts, "OC12") : mSA_OT12 = CountOf(counts, "SA12")
        mAF_OT14 = CountOf(counts, "AF14") : mAS_OT14 = CountOf(counts, "AS14") : mEU_OT14 = CountOf(counts, "EU14") : mNA_OT14 = CountOf(counts, "NA14") : mOC_OT14 = CountOf(counts, "OC14") : mSA_OT14 = CountOf(counts, "SA14")
        mAF_OT16 = CountOf(counts, "AF16") : mAS_OT16 = CountOf(counts, "AS16") : mEU_OT16 = CountOf(counts, "EU16") : mNA_OT16 = CountOf(counts, "NA16") : mOC_OT16 = CountOf(counts, "OC16") : mSA_OT16 = CountOf(counts, "SA16")
        mAF_OT18 = CountOf(counts, "AF18") : mAS_OT18 = CountOf(counts, "AS18") : mEU_OT18 = CountOf(counts, "EU18") : mNA_OT18 = CountOf(counts, "NA18") : mOC_OT18 = CountOf(counts, "OC18") : mSA_OT18 = CountOf(counts, "SA18")
        mAF_OT20 = CountOf(counts, "AF20") : mAS_OT20 = CountOf(counts, "AS20") : mEU_OT20 = CountOf(counts, "EU20") : mNA_OT20 = CountOf(counts, "NA20") : mOC_OT20 = CountOf(counts, "OC20") : mSA_OT20 = CountOf(counts, "SA20")
        mAF_OT22 = CountOf(counts, "AF22") : mAS_OT22 = CountOf(counts, "AS22") : mEU_OT22 = CountOf(counts, "EU22") : mNA_OT22 = CountOf(counts, "NA22") : mOC_OT22 = CountOf(counts, "OC22") : mSA_OT22 = CountOf(counts, "SA22")
        QSObyOperatingTimeBand()
        QSObyOperatingTimeCont()
        Form20.Label1.Text = "QSOs by band in " & Form20.ComboBox1.Text
        Form20.Label2.Text = "QSOs by continent in " & Form20.ComboBox1.Text
        GrayBackcolor_Chart()
        Form20.Show()
    End Sub

    ''' <summary>
    ''' Colours the award windows, Form13 and Form16, and their grids in the current theme.
    ''' </summary>
    Private Sub AwardSummaryBackcolor()
        Dim back = If(GrayBackcolorToolStripMenuItem.Checked, Color.DimGray, Color.White)
        Dim fore = If(GrayBackcolorToolStripMenuItem.Checked, Color.White, Color.Black)
        For Each window In New Form() {Form13, Form16}
            window.BackColor = back
            For Each grid In window.Controls.OfType(Of DataGridView)
                grid.BackgroundColor = back
                grid.DefaultCellStyle.BackColor = back
                grid.DefaultCellStyle.ForeColor = fore
            Next
        Next
    End Sub

End Class
