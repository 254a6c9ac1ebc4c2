' Builds a grouped column chart on Form22.Chart1 that compares per-band counts for this year and
' the previous year. GetData_QSOsByBandThisYearAndLastYear copies the class's thisYear and
' previousYear fields into a one-table DataSet. ChartQSOsByBandThisYearAndLastYear binds that
' table to the chart, makes one series per count column and sets axis styling before calling
' DataBind. Dispose releases the form's component list.
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ChartQSOsByBandThisYearAndLastYear()

        ' Clearing first means a repeated call starts from an empty chart and does not add the
        ' same series names again.
        Form22.Chart1.Series.Clear()
        Dim ValuesDataSet As DataSet = GetData_QSOsByBandThisYearAndLastYear()
        Form22.Chart1.DataSource = ValuesDataSet


        ' The loop starts at 1 to skip column 0, the band label column that serves as X for every
        ' series. With the three columns built below, this yields two series: "This Year" and
        ' "Previous Year".
        For c = 1 To ValuesDataSet.Tables(0).Columns.Count - 1
            Dim cname As String = ValuesDataSet.Tables(0).Columns(c).ColumnName

            Form22.Chart1.Series.Add(cname)
            Form22.Chart1.Series(cname).ChartType =
                       DataVisualization.Charting.SeriesChartType.Column
            Form22.Chart1.Series(cname).XValueMember =
                      ValuesDataSet.Tables(0).Columns(0).ColumnName
            Form22.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Form22.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            ' Binding reads each series' bar heights from the column with the series' own name.
            Form22.Chart1.Series(cname).YValueMembers = cname

        Next

        With Form22.Chart1.ChartAreas(0).AxisX
            ' An interval of 1 places a label on every category, so all ten band names can show.
            .Interval = 1
            .IsLabelAutoFit = True
            ' Labels may grow or shrink to fit, limited to the 8–10 point range set below.
            .LabelAutoFitStyle = LabelAutoFitStyles.IncreaseFont Or
                LabelAutoFitStyles.DecreaseFont


            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 8
            .TitleFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

        End With

        With Form22.Chart1.ChartAreas(0).AxisY
            .IsLabelAutoFit = True
            .LabelAutoFitStyle = LabelAutoFitStyles.IncreaseFont Or
                LabelAutoFitStyles.DecreaseFont


            .LabelAutoFitMaxFontSize = 10
            .LabelAutoFitMinFontSize = 7

            .TitleFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

        End With
        ' This runs after every series member is set, so each table row becomes one point per
        ' series.
        Form22.Chart1.DataBind()


    End Sub
    ''' <summary>
    ''' The values come from class fields read at call time, so those fields must be current before
    ''' charting.
    ''' </summary>
    Private Function GetData_QSOsByBandThisYearAndLastYear() As DataSet



        Dim ValuesDataSet As New DataSet()
        Dim table As New DataTable()
        ' Column order matters: the chart uses column 0 for X values and each later column as a
        ' series.
        table.Columns.Add("Band", Type.GetType("System.String"))
        table.Columns.Add("This Year", Type.GetType("System.Int32"))
        table.Columns.Add("Previous Year", Type.GetType("System.Int32"))

        ' Add Rows.
        ValuesDataSet.Tables.Add(table)


        ' Row order fixes the x-axis order, from 160m down to 6m. Cells 1 and 2 hold this year's
        ' and the previous year's counts.
        Dim row As DataRow = ValuesDataSet.Tables(0).NewRow()
        row(0) = "160m"
        row(1) = thisYear160
        row(2) = previousYear160
        ValuesDataSet.Tables(0).Rows.Add(row)


        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "80m"
        row(1) = thisYear80
        row(2) = previousYear80
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "40m"
        row(1) = thisYear40
        row(2) = previousYear40
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "30m"
        row(1) = thisYear30
        row(2) = previousYear30
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "20m"
        row(1) = thisYear20
        row(2) = previousYear20
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "17m"
        row(1) = thisYear17
        row(2) = previousYear17
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "15m"
        row(1) = thisYear15
        row(2) = previousYear15
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "12m"
        row(1) = thisYear12
        row(2) = previousYear12
        ValuesDataSet.Tables(0).Rows.Add(row)

        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "10m"
        row(1) = thisYear10
        row(2) = previousYear10
        ValuesDataSet.Tables(0).Rows.Add(row)
        row = ValuesDataSet.Tables(0).NewRow()
        row(0) = "6m"
        row(1) = thisYear6
        row(2) = previousYear6
        ValuesDataSet.Tables(0).Rows.Add(row)


        Return ValuesDataSet




    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures base disposal runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
