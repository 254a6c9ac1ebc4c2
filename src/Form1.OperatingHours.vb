' Builds two stacked-bar charts on Form20 from counter fields of this form, and handles two menu
' items that fill pickers on other forms before handing off. Each chart routine clears its chart's
' series and asks its paired GetData function for a one-table DataSet of twelve rows. It then adds
' one series per numeric column and calls DataBind only after every member name is set. Column 0
' of each table holds the time label used on the X axis; the first chart splits each bar by ten
' band columns and the second by six two-letter columns. The menu handlers copy this form's
' ComboBox1 entries into another form's ComboBox1, select the last entry, then call
' ShowMonthActivity or CheckQSObyOperatingTime.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Operating Hours"

    ' Quickly readable Operating Hours Chart
    Private Sub QSObyOperatingTimeBand()

        ' Fills Form20.Chart1 with one stacked series per band column, so each time row becomes a
        ' single bar whose length is the total across all bands. Clearing comes first because the
        ' loop adds series by column name, and the chart rejects a second series with a name it
        ' already holds, so a repeat call would fail without it.
        Form20.Chart1.Series.Clear()

        ' The DataSet is rebuilt from the current field values on every call, so the chart shows
        ' the counts as they stand at that moment.
        Dim ds = GetData_QSObyOperatingTimeBand()
        Form20.Chart1.DataSource = ds

        ' Column 0 is the time label, so the loop starts at 1 and every remaining column becomes
        ' its own series; with ten band columns that gives ten series, stacked in column order.
        For i = 1 To ds.Tables(0).Columns.Count - 1
            Dim strName As String
            strName = ds.Tables(0).Columns(i).ColumnName

            Form20.Chart1.Series.Add(strName)

            Form20.Chart1.Series(strName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar

            ' Every series shares the Time column as its X member, so the segments for one row
            ' line up on one bar labelled like "00-01".
            Form20.Chart1.Series(strName).XValueMember = ds.Tables(0).Columns(0).ColumnName

            Form20.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form20.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False

            ' YValueMembers names the column whose value sets this series' segment length; for a
            ' row with 160m = 3 and 80m = 5 the bar starts with a 3-long segment followed by a
            ' 5-long one, reaching 8 before the other bands are added.
            Form20.Chart1.Series(strName).YValueMembers = strName

        Next i

        Form20.Chart1.ChartAreas(0).AxisX.Title = "UTC"
        ' An interval of 1 puts a label on every category, so all twelve time rows keep their
        ' label instead of the chart skipping some when space is short.
        Form20.Chart1.ChartAreas(0).AxisX.Interval = 1

        With Form20.Chart1.ChartAreas(0).AxisX
            .IsLabelAutoFit = True
            ' Both flags are combined so the label font can grow or shrink, held between the 8 and
            ' 10 point limits set next.
            .LabelAutoFitStyle = LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 9, FontStyle.Regular)
        End With

        ' DataBind has to come after every XValueMember and YValueMembers is set, because it reads
        ' the DataSource using those names; ten series over twelve rows give 120 points.
        Form20.Chart1.DataBind()

    End Sub

    ''' <summary>
    ''' Builds a single-table DataSet: a string Time column, ten Int32 columns, then twelve rows,
    ''' one per two-hour slot from "00-01" to "22-23". Item indexes follow column order, so item 1
    ''' is 160m and item 10 is 6m; adding a column needs both a Columns.Add here and an Item
    ''' assignment in every row. Each field value must convert to Int32, or the assignment to the
    ''' typed column throws.
    ''' </summary>
    Private Function GetData_QSObyOperatingTimeBand() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable

        dt.Columns.Add("Time", Type.GetType("System.String"))

        dt.Columns.Add("160m", Type.GetType("System.Int32"))
        dt.Columns.Add("80m", Type.GetType("System.Int32"))
        dt.Columns.Add("40m", Type.GetType("System.Int32"))
        dt.Columns.Add("30m", Type.GetType("System.Int32"))
        dt.Columns.Add("20m", Type.GetType("System.Int32"))
        dt.Columns.Add("17m", Type.GetType("System.Int32"))
        dt.Columns.Add("15m", Type.GetType("System.Int32"))
        dt.Columns.Add("12m", Type.GetType("System.Int32"))
        dt.Columns.Add("10m", Type.GetType("System.Int32"))
        dt.Columns.Add("6m", Type.GetType("System.Int32"))

        ' The table is added before the rows are built because every row below is created through
        ' ds.Tables(0).NewRow, which gives it this table's schema.
        ds.Tables.Add(dt)

        Dim dr As DataRow

#Region "Band Statistics"

        ' NewRow only creates a row with the table's columns; it does not belong to the table
        ' until Rows.Add, so each block ends with that call.
        dr = ds.Tables(0).NewRow

        ' The label names a two-hour slot, and the values come from the fields whose suffix is the
        ' slot's first hour, here 00.
        dr.Item(0) = "00-01"
        dr.Item(1) = m160_OT00
        dr.Item(2) = m80_OT00
        dr.Item(3) = m40_OT00
        dr.Item(4) = m30_OT00
        dr.Item(5) = m20_OT00
        dr.Item(6) = m17_OT00
        dr.Item(7) = m15_OT00
        dr.Item(8) = m12_OT00
        dr.Item(9) = m10_OT00
        dr.Item(10) = m6_OT00
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "02-03"
        dr.Item(1) = m160_OT02
        dr.Item(2) = m80_OT02
        dr.Item(3) = m40_OT02
        dr.Item(4) = m30_OT02
        dr.Item(5) = m20_OT02
        dr.Item(6) = m17_OT02
        dr.Item(7) = m15_OT02
        dr.Item(8) = m12_OT02
        dr.Item(9) = m10_OT02
        dr.Item(10) = m6_OT02
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "04-05"
        dr.Item(1) = m160_OT04
        dr.Item(2) = m80_OT04
        dr.Item(3) = m40_OT04
        dr.Item(4) = m30_OT04
        dr.Item(5) = m20_OT04
        dr.Item(6) = m17_OT04
        dr.Item(7) = m15_OT04
        dr.Item(8) = m12_OT04
        dr.Item(9) = m10_OT04
        dr.Item(10) = m6_OT04
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "06-07"
        dr.Item(1) = m160_OT06
        dr.Item(2) = m80_OT06
        dr.Item(3) = m40_OT06
        dr.Item(4) = m30_OT06
        dr.Item(5) = m20_OT06
        dr.Item(6) = m17_OT06
        dr.Item(7) = m15_OT06
        dr.Item(8) = m12_OT06
        dr.Item(9) = m10_OT06
        dr.Item(10) = m6_OT06
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "08-09"
        dr.Item(1) = m160_OT08
        dr.Item(2) = m80_OT08
        dr.Item(3) = m40_OT08
        dr.Item(4) = m30_OT08
        dr.Item(5) = m20_OT08
        dr.Item(6) = m17_OT08
        dr.Item(7) = m15_OT08
        dr.Item(8) = m12_OT08
        dr.Item(9) = m10_OT08
        dr.Item(10) = m6_OT08
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "10-11"
        dr.Item(1) = m160_OT10
        dr.Item(2) = m80_OT10
        dr.Item(3) = m40_OT10
        dr.Item(4) = m30_OT10
        dr.Item(5) = m20_OT10
        dr.Item(6) = m17_OT10
        dr.Item(7) = m15_OT10
        dr.Item(8) = m12_OT10
        dr.Item(9) = m10_OT10
        dr.Item(10) = m6_OT10
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "12-13"
        dr.Item(1) = m160_OT12
        dr.Item(2) = m80_OT12
        dr.Item(3) = m40_OT12
        dr.Item(4) = m30_OT12
        dr.Item(5) = m20_OT12
        dr.Item(6) = m17_OT12
        dr.Item(7) = m15_OT12
        dr.Item(8) = m12_OT12
        dr.Item(9) = m10_OT12
        dr.Item(10) = m6_OT12
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "14-15"
        dr.Item(1) = m160_OT14
        dr.Item(2) = m80_OT14
        dr.Item(3) = m40_OT14
        dr.Item(4) = m30_OT14
        dr.Item(5) = m20_OT14
        dr.Item(6) = m17_OT14
        dr.Item(7) = m15_OT14
        dr.Item(8) = m12_OT14
        dr.Item(9) = m10_OT14
        dr.Item(10) = m6_OT14
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "16-17"
        dr.Item(1) = m160_OT16
        dr.Item(2) = m80_OT16
        dr.Item(3) = m40_OT16
        dr.Item(4) = m30_OT16
        dr.Item(5) = m20_OT16
        dr.Item(6) = m17_OT16
        dr.Item(7) = m15_OT16
        dr.Item(8) = m12_OT16
        dr.Item(9) = m10_OT16
        dr.Item(10) = m6_OT16
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "18-19"
        dr.Item(1) = m160_OT18
        dr.Item(2) = m80_OT18
        dr.Item(3) = m40_OT18
        dr.Item(4) = m30_OT18
        dr.Item(5) = m20_OT18
        dr.Item(6) = m17_OT18
        dr.Item(7) = m15_OT18
        dr.Item(8) = m12_OT18
        dr.Item(9) = m10_OT18
        dr.Item(10) = m6_OT18
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "20-21"
        dr.Item(1) = m160_OT20
        dr.Item(2) = m80_OT20
        dr.Item(3) = m40_OT20
        dr.Item(4) = m30_OT20
        dr.Item(5) = m20_OT20
        dr.Item(6) = m17_OT20
        dr.Item(7) = m15_OT20
        dr.Item(8) = m12_OT20
        dr.Item(9) = m10_OT20
        dr.Item(10) = m6_OT20
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "22-23"
        dr.Item(1) = m160_OT22
        dr.Item(2) = m80_OT22
        dr.Item(3) = m40_OT22
        dr.Item(4) = m30_OT22
        dr.Item(5) = m20_OT22
        dr.Item(6) = m17_OT22
        dr.Item(7) = m15_OT22
        dr.Item(8) = m12_OT22
        dr.Item(9) = m10_OT22
        dr.Item(10) = m6_OT22
        ds.Tables(0).Rows.Add(dr)


#End Region

        Return ds
    End Function

    ' Quickly readable Operating Hours Chart
    Private Sub QSObyOperatingTimeCont()

        ' Same steps as the band chart, but on Form20.Chart2 with the columns from
        ' GetData_QSObyOperatingTimeCont, so each bar is split into six stacked segments.
        Form20.Chart2.Series.Clear()

        Dim ds = GetData_QSObyOperatingTimeCont()

        Form20.Chart2.DataSource = ds

        ' Columns.Count - 1 is 6 here, giving six series named after the columns.
        For i = 1 To ds.Tables(0).Columns.Count - 1

            Dim strName As String
            strName = ds.Tables(0).Columns(i).ColumnName

            Form20.Chart2.Series.Add(strName)

            Form20.Chart2.Series(strName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar

            Form20.Chart2.Series(strName).XValueMember = ds.Tables(0).Columns(0).ColumnName

            Form20.Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form20.Chart2.ChartAreas(0).AxisX.MinorGrid.Enabled = False

            Form20.Chart2.Series(strName).YValueMembers = strName
        Next

        Form20.Chart2.ChartAreas(0).AxisX.Title = "UTC"


        With Form20.Chart2.ChartAreas(0).AxisX
            .Interval = 1
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.DecreaseFont
            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New Font("Arial", 9, FontStyle.Regular)
        End With

        ' Binding last fills the six series from the twelve rows, giving 72 points in all.
        Form20.Chart2.DataBind()

    End Sub

    ''' <summary>
    ''' Builds the DataSet for Chart2: Time as string, then six Int32 columns, and the same twelve
    ''' two-hour rows as the band table, so both charts show identical X labels. Items 1 to 6 follow
    ''' the column order AF, AS, EU, NA, OC, SA, and the fields read for each row follow that same
    ''' order.
    ''' </summary>
    Private Function GetData_QSObyOperatingTimeCont() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable

        dt.Columns.Add("Time", Type.GetType("System.String"))

        dt.Columns.Add("AF", Type.GetType("System.Int32"))
        dt.Columns.Add("AS", Type.GetType("System.Int32"))
        dt.Columns.Add("EU", Type.GetType("System.Int32"))
        dt.Columns.Add("NA", Type.GetType("System.Int32"))
        dt.Columns.Add("OC", Type.GetType("System.Int32"))
        dt.Columns.Add("SA", Type.GetType("System.Int32"))

        ds.Tables.Add(dt)

        Dim dr As DataRow

#Region "ContinentStatistics"

        ' Each block repeats per slot; the field suffix is the slot's first hour, so the "22-23"
        ' row reads the fields ending in 22.
        dr = ds.Tables(0).NewRow

        dr.Item(0) = "00-01"
        dr.Item(1) = mAF_OT00
        dr.Item(2) = mAS_OT00
        dr.Item(3) = mEU_OT00
        dr.Item(4) = mNA_OT00
        dr.Item(5) = mOC_OT00
        dr.Item(6) = mSA_OT00
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "02-03"
        dr.Item(1) = mAF_OT02
        dr.Item(2) = mAS_OT02
        dr.Item(3) = mEU_OT02
        dr.Item(4) = mNA_OT02
        dr.Item(5) = mOC_OT02
        dr.Item(6) = mSA_OT02
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "04-05"
        dr.Item(1) = mAF_OT04
        dr.Item(2) = mAS_OT04
        dr.Item(3) = mEU_OT04
        dr.Item(4) = mNA_OT04
        dr.Item(5) = mOC_OT04
        dr.Item(6) = mSA_OT04
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "06-07"
        dr.Item(1) = mAF_OT06
        dr.Item(2) = mAS_OT06
        dr.Item(3) = mEU_OT06
        dr.Item(4) = mNA_OT06
        dr.Item(5) = mOC_OT06
        dr.Item(6) = mSA_OT06
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "08-09"
        dr.Item(1) = mAF_OT08
        dr.Item(2) = mAS_OT08
        dr.Item(3) = mEU_OT08
        dr.Item(4) = mNA_OT08
        dr.Item(5) = mOC_OT08
        dr.Item(6) = mSA_OT08
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "10-11"
        dr.Item(1) = mAF_OT10
        dr.Item(2) = mAS_OT10
        dr.Item(3) = mEU_OT10
        dr.Item(4) = mNA_OT10
        dr.Item(5) = mOC_OT10
        dr.Item(6) = mSA_OT10
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "12-13"
        dr.Item(1) = mAF_OT12
        dr.Item(2) = mAS_OT12
        dr.Item(3) = mEU_OT12
        dr.Item(4) = mNA_OT12
        dr.Item(5) = mOC_OT12
        dr.Item(6) = mSA_OT12
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "14-15"
        dr.Item(1) = mAF_OT14
        dr.Item(2) = mAS_OT14
        dr.Item(3) = mEU_OT14
        dr.Item(4) = mNA_OT14
        dr.Item(5) = mOC_OT14
        dr.Item(6) = mSA_OT14
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "16-17"
        dr.Item(1) = mAF_OT16
        dr.Item(2) = mAS_OT16
        dr.Item(3) = mEU_OT16
        dr.Item(4) = mNA_OT16
        dr.Item(5) = mOC_OT16
        dr.Item(6) = mSA_OT16
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "18-19"
        dr.Item(1) = mAF_OT18
        dr.Item(2) = mAS_OT18
        dr.Item(3) = mEU_OT18
        dr.Item(4) = mNA_OT18
        dr.Item(5) = mOC_OT18
        dr.Item(6) = mSA_OT18
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "20-21"
        dr.Item(1) = mAF_OT20
        dr.Item(2) = mAS_OT20
        dr.Item(3) = mEU_OT20
        dr.Item(4) = mNA_OT20
        dr.Item(5) = mOC_OT20
        dr.Item(6) = mSA_OT20
        ds.Tables(0).Rows.Add(dr)

        dr = ds.Tables(0).NewRow

        dr.Item(0) = "22-23"
        dr.Item(1) = mAF_OT22
        dr.Item(2) = mAS_OT22
        dr.Item(3) = mEU_OT22
        dr.Item(4) = mNA_OT22
        dr.Item(5) = mOC_OT22
        dr.Item(6) = mSA_OT22
        ds.Tables(0).Rows.Add(dr)


#End Region

        Return ds
    End Function

#End Region

#Region "More chart menu"
    ''' <summary>
    ''' Prepares Form17's two pickers before calling ShowMonthActivity: the first receives this
    ''' form's ComboBox1 entries and the second offers the twelve month numbers.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click

        Form17.ComboBox1.Items.Clear()
        ' Entries are copied as an object array, so Form17 lists the same entries in the same
        ' order; the Clear before it keeps repeated clicks from appending a second copy.
        Form17.ComboBox1.Items.AddRange(ComboBox1.Items.Cast(Of Object).ToArray)
        ' Count - 1 selects the last copied entry; with no entries it is -1, which leaves the
        ' picker with nothing selected.
        Form17.ComboBox1.SelectedIndex = Form17.ComboBox1.Items.Count - 1

        Form17.ComboBox2.Items.Clear()
        With Form17.ComboBox2
            ' Two-digit strings keep index and month aligned: index 0 holds "01" and index 11
            ' holds "12".
            .Items.Add("01")
            .Items.Add("02")
            .Items.Add("03")
            .Items.Add("04")
            .Items.Add("05")
            .Items.Add("06")
            .Items.Add("07")
            .Items.Add("08")
            .Items.Add("09")
            .Items.Add("10")
            .Items.Add("11")
            .Items.Add("12")
            ' Val turns the month text into a number and 1 is subtracted to get the zero-based
            ' index; for "07" Val gives 7, so index 6 selects "07". A month above 12 gives an
            ' index past 11, which the combo box rejects with an exception.
            .SelectedIndex = Val(strThisMonth) - 1
        End With

        ' Both pickers already hold their selections when ShowMonthActivity is called.
        ShowMonthActivity()

    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click

        ' Mirrors the other handler for Form20: its ComboBox1 gets a fresh copy of this form's
        ' entries with the last one selected, so CheckQSObyOperatingTime runs with that selection
        ' already in place.
        Form20.ComboBox1.Items.Clear()
        Form20.ComboBox1.Items.AddRange(ComboBox1.Items.Cast(Of Object).ToArray)
        Form20.ComboBox1.SelectedIndex = Form20.ComboBox1.Items.Count - 1

        CheckQSObyOperatingTime()

    End Sub
#End Region
End Class
