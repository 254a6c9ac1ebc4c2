Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Main window"

    ''' <summary>
    ''' A new year refills both summaries and the charts, while ComboBox2 and ComboBox3 below each
    ''' refill only one summary; selectYear is set before any of the three calls, so they all see
    ''' the new year.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        selectYear = ComboBox1.SelectedItem
        FillBandSummary()
        FillModeSummary()
        DrawMainCharts()
    End Sub

    ''' <summary>
    ''' Only the band summary is refilled for a new mode, so FillModeSummary is not called;
    ''' selectMode is set first so the refill and the redraw both see the new choice.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        selectMode = ComboBox2.SelectedItem
        FillBandSummary()
        DrawMainCharts()
    End Sub

    ''' <summary>
    ''' No field is set from ComboBox3 here; only the mode summary and the main charts are rebuilt
    ''' after the change.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        FillModeSummary()
        DrawMainCharts()
    End Sub

    ''' <summary>
    ''' Reads the file picked, keeping nothing of the one before: rows, lists, counters and menu
    ''' states start again, and the mode goes back to "Mix Mode".
    ''' </summary>
    Private Sub OpenADIFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenADIFileToolStripMenuItem.Click
        ' The file is picked before anything is reset, and readADIF runs last, so the rows, lists
        ' and counters it fills start empty and at zero.
        OpenADIF()
        DT.Rows.Clear()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ' Only ComboBox2 and ComboBox3 sort their items; ComboBox1 keeps the order in which its
        ' items are added.
        ComboBox2.Sorted = True
        ComboBox3.Sorted = True
        tempYear = ""
        tempMode = ""
        tempBand = ""
        tempLine = ""
        numInformationalEntry = 0
        numUnknownDXCC = 0
        numDXCCdeletedField = 0
        My.Settings.ModeIndex = 0
        ' Both menu items are enabled again on every open, whatever state the previous file left
        ' them in.
        ShowInformationalEntriesToolStripMenuItem.Enabled = True
        ShowQSOsWithUnknownDXCCToolStripMenuItem.Enabled = True
        readADIF()
    End Sub

    ''' <summary>
    ''' The three calls run in turn on each click.
    ''' </summary>
    Private Sub GrayBackcolorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrayBackcolorToolStripMenuItem.Click
        GrayBackcolor()
        DatagridColor()
        AwardSummaryBackcolor()
    End Sub

    Private Sub ShowTooltipForNotStackedChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowTooltipForNotStackedChartToolStripMenuItem.Click
        ' Chart_GetToolTipText reads the flag on every hover, so the change takes effect at once;
        ' the setting keeps it for later runs.
        showToolTip = ShowTooltipForNotStackedChartToolStripMenuItem.Checked
        My.Settings.ShowToolTip = showToolTip
    End Sub

    Private Sub ShowInformationalEntriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowInformationalEntriesToolStripMenuItem.Click
        ' InStr gives the 1-based position of "=" in column 2, or 0 when there is none, so a call
        ' such as "AB=1" gives 3 and is listed.
        MsgBox(QsoList(Function(r) InStr(r(2), "=") > 0), , "Informational entries")
    End Sub

    Private Sub ShowQSOsWithUnknownDXCCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowQSOsWithUnknownDXCCToolStripMenuItem.Click
        ' Column 3 is the column the DXCC charts count; only rows whose value there is exactly
        ' "000" are listed.
        MsgBox(QsoList(Function(r) r(3) = "000"), , "QSOs with unknown DXCC")
    End Sub

    ''' <summary>
    ''' One line per QSO that passes: its year, month and call.
    ''' </summary>
    Private Function QsoList(pass As Func(Of DataRow, Boolean)) As String
        ' A row holding 2021, 05 and XX1 in columns 0 to 2 gives "2021/05  XX1"; when no row
        ' passes, the result is an empty string and the message box shows no lines.
        Return String.Join(vbCrLf, DT.Rows.Cast(Of DataRow).Where(pass).Select(Function(r) r(0) & "/" & r(1) & "  " & r(2)))
    End Function

    ''' <summary>
    ''' Every Show data label item of the main charts: CheckOnClick has already set the new state,
    ''' which is kept and drawn.
    ''' </summary>
    Private Sub ShowDataLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDataLabelToolStripMenuItem.Click, ShowDataLabelToolStripMenuItem1.Click, ShowDataLabelToolStripMenuItem2.Click, ShowDataLabelToolStripMenuItem3.Click, ShowDataLabellToolStripMenuItem5.Click
        ' All five settings are rewritten on any click, whichever item raised it, so sender need
        ' not be checked; MainChartLabels then draws the labels from them.
        My.Settings.ShowDatalabelQSO = ShowDataLabelToolStripMenuItem.Checked
        My.Settings.ShowDatalabelDXCC_Main = ShowDataLabelToolStripMenuItem1.Checked
        My.Settings.ShowDatalabelMonth = ShowDataLabelToolStripMenuItem2.Checked
        My.Settings.ShowDatalabelCont = ShowDataLabelToolStripMenuItem3.Checked
        My.Settings.ShowDatalabelQSObyMode = ShowDataLabellToolStripMenuItem5.Checked
        MainChartLabels()
    End Sub

    Private Sub ContextMenuStrip2_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip2.Opening
        ' Only this item is set from its setting before the menu shows, so its check mark matches
        ' the saved value each time the menu opens.
        ShowDataLabelToolStripMenuItem1.Checked = My.Settings.ShowDatalabelDXCC_Main
    End Sub

    Private Sub Chart_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Chart1.GetToolTipText, Chart5.GetToolTipText, Chart6.GetToolTipText, Chart7.GetToolTipText
        ' Only data points get text, and only while showToolTip is set.
        If (e.HitTestResult.ChartElementType = ChartElementType.DataPoint And showToolTip) Then
            Dim dp As DataPoint = e.HitTestResult.Series.Points(e.HitTestResult.PointIndex)
            ' A point in series "20m" with axis label "2021" and value 15 shows "20m(2021) : 15";
            ' only the first Y value is used.
            e.Text = String.Format("{0}({1}) : {2}", e.HitTestResult.Series.Name, dp.AxisLabel, dp.YValues(0))
        End If
    End Sub

#End Region

#Region "All time chart"

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        ' RowsOf(Nothing) supplies the rows for the All time totals of modes, bands, states and
        ' QSLs; CountBy groups them by the mode ModeOf gives.
        Dim counts = CountBy(RowsOf(Nothing), AddressOf ModeOf)
        mCW = CountOf(counts, "CW") : mFT4 = CountOf(counts, "FT4") : mFT8 = CountOf(counts, "FT8") : mPSK = CountOf(counts, "PSK")
        mRTTY = CountOf(counts, "RTTY") : mSSB = CountOf(counts, "SSB") : mOther = CountOf(counts, "Other")
        ' The counts are kept in the m fields as well as charted; the order of the pairs given to
        ' PointTable sets the order of the points.
        ShowChart(Form14, Form14.Chart1, PointTable("CW", mCW, "FT4", mFT4, "FT8", mFT8, "PSK", mPSK, "RTTY", mRTTY, "SSB", mSSB, "Other", mOther), "QSOs by mode All time")
    End Sub

    Private Sub QSOsByYearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOsByYearToolStripMenuItem.Click
        ' FillByYear hands the lambda a year and a column name; each cell is the number of that
        ' year's rows whose mode equals the column name.
        FillByYear(ModesByYearTable, Function(y, mode) RowsOf(y).Count(Function(r) ModeOf(r) = mode))
        ShowChart(Form3, Form3.Chart1, ModesByYearTable, "QSOs by mode/year", SeriesChartType.StackedColumn)
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Dim counts = CountBy(RowsOf(Nothing), AddressOf BandOf)
        m160B = CountOf(counts, "160m") : m80B = CountOf(counts, "80m") : m40B = CountOf(counts, "40m") : m30B = CountOf(counts, "30m")
        m20B = CountOf(counts, "20m") : m17B = CountOf(counts, "17m") : m15B = CountOf(counts, "15m") : m12B = CountOf(counts, "12m")
        m10B = CountOf(counts, "10m") : m6B = CountOf(counts, "6m") : mOtherB = CountOf(counts, "Other")
        ShowChart(Form15, Form15.Chart1, PointTable("160m", m160B, "80m", m80B, "40m", m40B, "30m", m30B, "20m", m20B, "17m", m17B,
                                                    "15m", m15B, "12m", m12B, "10m", m10B, "6m", m6B, "Other", mOtherB), "QSOs by band All time")
    End Sub

    ''' <summary>
    ''' A column named "40" is matched against rows whose BandOf is "40m", while "Other" is compared
    ''' as it stands.
    ''' </summary>
    Private Sub QSOsByBandyearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOsByBandyearToolStripMenuItem.Click
        ' BandsByYearTable's band columns are named without the "m".
        FillByYear(BandsByYearTable, Function(y, band) RowsOf(y).Count(Function(r) BandOf(r) = If(band = "Other", band, band & "m")))
        ' As in the other by-year charts, the stacked type puts the columns of one year on top of
        ' each other.
        ShowChart(Form4, Form4.Chart1, BandsByYearTable, "QSOs by band/year", SeriesChartType.StackedColumn)
    End Sub

    Private Sub QSOsByContinentyearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOsByContinentyearToolStripMenuItem.Click
        ' Column 8 is compared with the column name exactly, with no suffix added as it is for
        ' bands.
        FillByYear(ContinentsByYearTable, Function(y, cont) RowsOf(y).Count(Function(r) r(8) = cont))
        ShowChart(Form5, Form5.Chart1, ContinentsByYearTable, "QSOs by continent/year", SeriesChartType.StackedColumn)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim table = NewTable("QSO")
        ' The column argument is ignored; each value is the count of the rows RowsUpTo gives for
        ' the year, so the chart is cumulative rather than per single year.
        FillByYear(table, Function(y, c) RowsUpTo(y).Count)
        ShowChart(Form10, Form10.Chart1, table, "Cumulative QSOs (All band)")
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The lambda passes every row, so every mode counts.
        ShowCumulativeDXCC(Form11, Form11.Chart1, Function(r) True, "Cumulative DXCC (All band & Mix mode)")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Column 4 holds the mode; only rows whose mode is exactly "CW" pass.
        ShowCumulativeDXCC(Form11a, Form11a.Chart1, Function(r) r(4) = "CW", "Cumulative DXCC (All band & CW mode)")
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' Only these seven mode names count as digital; any other mode is left out of this chart.
        ShowCumulativeDXCC(Form11b, Form11b.Chart1, Function(r) {"FT4", "FT8", "PSK", "RTTY", "JT9", "JT65", "T10"}.Contains(r(4)), "Cumulative DXCC (All band & Digital mode)")
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        ' AM, FM and SSB are the only modes that pass; every other mode is left out.
        ShowCumulativeDXCC(Form11c, Form11c.Chart1, Function(r) {"AM", "FM", "SSB"}.Contains(r(4)), "Cumulative DXCC (All band & Phone mode)")
    End Sub

    ''' <summary>
    ''' Per year, the different DXCC worked up to it in the modes that pass.
    ''' </summary>
    Private Sub ShowCumulativeDXCC(window As Form, chart As Chart, inGroup As Func(Of DataRow, Boolean), title As String)
        Dim table = NewTable("DXCC")
        ' The mode filter runs before Different counts the distinct values of column 3, so a DXCC
        ' counts for year y only if it was worked in a passing mode in the rows RowsUpTo gives.
        FillByYear(table, Function(y, c) Different(RowsUpTo(y).Where(inGroup), 3))
        ShowChart(window, chart, table, title)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' Column 9 is counted over RowsUpTo, so this chart is cumulative like the DXCC ones above.
        FillByYear(CqdxfieldByYearTable, Function(y, c) Different(RowsUpTo(y), 9))
        ShowChart(Form12, Form12.Chart1, CqdxfieldByYearTable, "Cumulative CQDXFIELD (All band & Mix mode)")
    End Sub

    Private Sub DXCCByYearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DXCCByYearToolStripMenuItem.Click
        ' RowsOf gives only the rows of year y, so unlike the cumulative charts each bar counts
        ' the DXCC worked in that year alone.
        FillByYear(DxccByYearTable, Function(y, c) Different(RowsOf(y), 3))
        ShowChart(Form6, Form6.Chart1, DxccByYearTable, "DXCC by year (All band & Mix mode)")
    End Sub

    Private Sub WAZByYearAllBandMixModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WAZByYearAllBandMixModeToolStripMenuItem.Click
        ' Distinct values of column 6 are counted per single year, as for DXCC.
        FillByYear(WazByYearTable, Function(y, c) Different(RowsOf(y), 6))
        ShowChart(Form7, Form7.Chart1, WazByYearTable, "WAZ by year (All band & Mix mode)")
    End Sub

    Private Sub WASByYearAllBandMixModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WASByYearAllBandMixModeToolStripMenuItem.Click
        ' Column 7 is the same column the state chart below groups by.
        FillByYear(WasByYearTable, Function(y, c) Different(RowsOf(y), 7))
        ShowChart(Form8, Form8.Chart1, WasByYearTable, "WAS by year (All band & Mix mode)")
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        ' Rows are grouped by the value of column 7 as it stands.
        Dim counts = CountBy(RowsOf(Nothing), Function(r) r(7))
        nAK = CountOf(counts, "AK") : nAL = CountOf(counts, "AL") : nAR = CountOf(counts, "AR") : nAZ = CountOf(counts, "AZ") : nCA = CountOf(counts, "CA") : nCO = CountOf(counts, "CO") : nCT = CountOf(counts, "CT") : nDE = CountOf(counts, "DE") : nFL = CountOf(counts, "FL") : nGA = CountOf(counts, "GA")
        nHI = CountOf(counts, "HI") : nIA = CountOf(counts, "IA") : nID = CountOf(counts, "ID") : nIL = CountOf(counts, "IL") : nIN = CountOf(counts, "IN") : nKS = CountOf(counts, "KS") : nKY = CountOf(counts, "KY") : nLA = CountOf(counts, "LA") : nMA = CountOf(counts, "MA") : nMD = CountOf(counts, "MD")
        nME = CountOf(counts, "ME") : nMI = CountOf(counts, "MI") : nMN = CountOf(counts, "MN") : nMO = CountOf(counts, "MO") : nMS = CountOf(counts, "MS") : nMT = CountOf(counts, "MT") : nNC = CountOf(counts, "NC") : nND = CountOf(counts, "ND") : nNE = CountOf(counts, "NE") : nNH = CountOf(counts, "NH")
        nNJ = CountOf(counts, "NJ") : nNM = CountOf(counts, "NM") : nNV = CountOf(counts, "NV") : nNY = CountOf(counts, "NY") : nOH = CountOf(counts, "OH") : nOK = CountOf(counts, "OK") : nOR = CountOf(counts, "OR") : nPA = CountOf(counts, "PA") : nRI = CountOf(counts, "RI") : nSC = CountOf(counts, "SC")
        nSD = CountOf(counts, "SD") : nTN = CountOf(counts, "TN") : nTX = CountOf(counts, "TX") : nUT = CountOf(counts, "UT") : nVA = CountOf(counts, "VA") : nVT = CountOf(counts, "VT") : nWA = CountOf(counts, "WA") : nWI = CountOf(counts, "WI") : nWV = CountOf(counts, "WV") : nWY = CountOf(counts, "WY")
        ' Only these 50 codes reach the chart; any other value in column 7 is grouped by CountBy
        ' but not shown.
        ShowChart(Form21, Form21.Chart1, PointTable("AK", nAK, "AL", nAL, "AR", nAR, "AZ", nAZ, "CA", nCA, "CO", nCO, "CT", nCT, "DE", nDE, "FL", nFL, "GA", nGA,
                                                    "HI", nHI, "IA", nIA, "ID", nID, "IL", nIL, "IN", nIN, "KS", nKS, "KY", nKY, "LA", nLA, "MA", nMA, "MD", nMD,
                                                    "ME", nME, "MI", nMI, "MN", nMN, "MO", nMO, "MS", nMS, "MT", nMT, "NC", nNC, "ND", nND, "NE", nNE, "NH", nNH,
                                                    "NJ", nNJ, "NM", nNM, "NV", nNV, "NY", nNY, "OH", nOH, "OK", nOK, "OR", nOR, "PA", nPA, "RI", nRI, "SC", nSC,
                                                    "SD", nSD, "TN", nTN, "TX", nTX, "UT", nUT, "VA", nVA, "VT", nVT, "WA", nWA, "WI", nWI, "WV", nWV, "WY", nWY), "QSOs by US State (All time)")
    End Sub

    Private Sub QSLRcvdSentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSLRcvdSentToolStripMenuItem.Click
        ' The rows are taken once and reused for the six counts and for the total in the label.
        Dim rows = RowsOf(Nothing)
        ' Columns 10 to 12 are the received flags and 13 to 15 the sent flags; only the exact
        ' value "Y" counts.
        mQSLR = rows.Count(Function(r) r(10) = "Y") : mLOTWR = rows.Count(Function(r) r(11) = "Y") : mEQSLR = rows.Count(Function(r) r(12) = "Y")
        mQSLS = rows.Count(Function(r) r(13) = "Y") : mLOTWS = rows.Count(Function(r) r(14) = "Y") : mEQSLS = rows.Count(Function(r) r(15) = "Y")
        ' The label gives the total QSO count the six bars can be read against.
        Form9.Label1.Text = "Out of " & rows.Count & " QSOs"
        ShowChart(Form9, Form9.Chart1, PointTable("QSL Rcvd", mQSLR, "LoTW Rcvd", mLOTWR, "eQSL Rcvd", mEQSLR,
                                                  "QSL Sent", mQSLS, "LoTW Sent", mLOTWS, "eQSL Sent", mEQSLS), "QSL Rcvd/Sent (All time)")
    End Sub

    ''' <summary>
    ''' FillAwardSummary moves ProgressBar1 one step per row from progressIndex, so both are set
    ''' for DT first.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ProgressBar1.Maximum = DT.Rows.Count
        progressIndex = 0
        ProgressBar1.Visible = True
        FillAwardSummary()
        ' The bar is hidden again once FillAwardSummary returns, before the two result windows
        ' open.
        ProgressBar1.Visible = False
        Form13.Show()
        Form16.Show()
    End Sub

#End Region

    Private Sub QSOsByBandThisYearAndLastYearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOsByBandThisYearAndLastYearToolStripMenuItem.Click
        ' Both years come from strThisYear and strLastYear, each read through RowsOf like the
        ' single-year charts.
        Dim thisYear = RowsOf(strThisYear)
        Dim lastYear = RowsOf(strLastYear)
        Dim counts = CountBy(thisYear, AddressOf BandOf)
        ' Unlike the All time band chart, no "Other" count is taken, so QSOs outside the ten bands
        ' are missing from the bars but still in the totals shown in the labels.
        thisYear160 = CountOf(counts, "160m") : thisYear80 = CountOf(counts, "80m") : thisYear40 = CountOf(counts, "40m") : thisYear30 = CountOf(counts, "30m") : thisYear20 = CountOf(counts, "20m")
        thisYear17 = CountOf(counts, "17m") : thisYear15 = CountOf(counts, "15m") : thisYear12 = CountOf(counts, "12m") : thisYear10 = CountOf(counts, "10m") : thisYear6 = CountOf(counts, "6m")
        ' counts is reused for the previous year once all ten this-year fields are set.
        counts = CountBy(lastYear, AddressOf BandOf)
        previousYear160 = CountOf(counts, "160m") : previousYear80 = CountOf(counts, "80m") : previousYear40 = CountOf(counts, "40m") : previousYear30 = CountOf(counts, "30m") : previousYear20 = CountOf(counts, "20m")
        previousYear17 = CountOf(counts, "17m") : previousYear15 = CountOf(counts, "15m") : previousYear12 = CountOf(counts, "12m") : previousYear10 = CountOf(counts, "10m") : previousYear6 = CountOf(counts, "6m")
        ' ChartQSOsByBandThisYearAndLastYear takes no arguments, so all twenty year fields are set
        ' before it runs.
        ChartQSOsByBandThisYearAndLastYear()
        Form22.Label1.Text = "This year " & strThisYear & ": " & thisYear.Count & " QSOs"
        Form22.Label2.Text = "Previous year " & strLastYear & ": " & lastYear.Count & " QSOs"
        ' GrayBackcolor_Chart runs after the chart is built and before Form22 is shown.
        GrayBackcolor_Chart()
        Form22.Show()
    End Sub

End Class
