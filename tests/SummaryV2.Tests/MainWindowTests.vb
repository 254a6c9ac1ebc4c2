''' <summary>
''' The main window's grids, pickers and menus, each through Form1 started as the program starts it on test.adi.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartReadsTheLogIntoTitleListsGridsAndCharts()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        ' The title counts 14 QSOs, one of which is informational, and spans from
                        ' 2019 to the current year, because the log's {THIS} and {LAST}
                        ' placeholders are written as real years.
                        Assert.Equal("Total  14 QSOs found in test.adi from 2019 to " & Program.ThisYear & "  (including  1 informational entries)", form.Text)
                        Assert.Equal({"2019", "2020", Program.LastYear, Program.ThisYear}, form.ComboBox1.Items.Cast(Of String))
                        Assert.Equal(Program.ThisYear, form.ComboBox1.SelectedItem)
                        ' The mode and band pickers list only the values the log holds, in
                        ' alphabetical order, after the "Mix Mode" and "All Band" entries.
                        Assert.Equal({"Mix Mode", "CW", "FT4", "FT8", "PSK", "RTTY", "SSB"}, form.ComboBox2.Items.Cast(Of String))
                        Assert.Equal({"All Band", "10m", "15m", "160m", "20m", "40m", "60m", "6m"}, form.ComboBox3.Items.Cast(Of String))
                        ' This year, Mix Mode: 160m 80m 40m 30m 20m 17m 15m 12m 10m 6m Other All.
                        Assert.Equal({1, 0, 2, 0, 2, 0, 0, 0, 0, 1, 0, 6}, Program.Cells(form.DataGridView3, 0))
                        ' Only row 0 is checked as a sum: 1+2+2+1 = 6 in its All column, just as
                        ' row 0 of the mode grid gives 1+1+2+1+1 = 6 in its Mix column.
                        Assert.Equal({1, 0, 1, 0, 2, 0, 0, 0, 0, 1, 0, 3}, Program.Cells(form.DataGridView3, 1))
                        Assert.Equal({1, 0, 1, 0, 1, 0, 0, 0, 0, 1, 0, 4}, Program.Cells(form.DataGridView3, 2))
                        Assert.Equal({1, 0, 0, 0, 1, 0, 0, 0, 0, 1, 0, 3}, Program.Cells(form.DataGridView3, 3))
                        Assert.Equal({1, 0, 1, 0, 1, 0, 0, 0, 0, 1, 0, 2}, Program.Cells(form.DataGridView3, 4))
                        Assert.Equal({1, 0, 1, 0, 1, 0, 0, 0, 0, 1, 0, 4}, Program.Cells(form.DataGridView3, 5))
                        ' This year, All Band: CW FT4 FT8 PSK RTTY SSB Other Mix.
                        Assert.Equal({1, 1, 2, 0, 1, 1, 0, 6}, Program.Cells(form.DataGridView2, 0))
                        ' Each row of the mode grid is read the same way as the band grid, through
                        ' Cells, from column 1 onwards.
                        Assert.Equal({1, 1, 2, 0, 1, 0, 0, 3}, Program.Cells(form.DataGridView2, 1))
                        Assert.Equal({1, 1, 2, 0, 1, 0, 0, 4}, Program.Cells(form.DataGridView2, 2))
                        Assert.Equal({1, 1, 1, 0, 0, 0, 0, 3}, Program.Cells(form.DataGridView2, 3))
                        Assert.Equal({1, 1, 2, 0, 1, 1, 0, 2}, Program.Cells(form.DataGridView2, 4))
                        Assert.Equal({1, 1, 2, 0, 1, 0, 0, 4}, Program.Cells(form.DataGridView2, 5))
                        ' Chart1's two series repeat rows 0 and 1 of the band grid without the All
                        ' column, so they have 11 points rather than 12.
                        Assert.Equal({1, 0, 2, 0, 2, 0, 0, 0, 0, 1, 0}, Program.Values(form.Chart1.Series(0)))
                        Assert.Equal({1, 0, 1, 0, 2, 0, 0, 0, 0, 1, 0}, Program.Values(form.Chart1.Series(1)))
                        ' Chart7 repeats row 0 of the mode grid without the Mix column.
                        Assert.Equal({1, 1, 2, 0, 1, 1, 0}, Program.Values(form.Chart7.Series(0)))
                        ' Chart5 has 12 points and Chart6 has 6 points, and each set sums to the
                        ' same 6 QSOs as the All column of row 0.
                        Assert.Equal({0, 0, 3, 0, 0, 0, 3, 0, 0, 0, 0, 0}, Program.Values(form.Chart5.Series(0)))
                        Assert.Equal({0, 2, 0, 4, 0, 0}, Program.Values(form.Chart6.Series(0)))
                        Assert.Equal("AS", form.Chart6.Series(0).Points(1).AxisLabel)
                        ' A log with a header and no record loads with no QSO, and no record has the
                        ' deleted flag.
                        form = Program.Start(log:="empty.adi")
                        ' Instead of a QSO total, the window title carries the message about the
                        ' missing deleted-flag field.
                        Assert.Equal("<APP_LOGGER32_DXCC_DELETED:1>Y/N field not found", form.Text)
                        ' New Integer(11) {} is twelve zeros, one for each band column after the
                        ' first.
                        Assert.Equal(New Integer(11) {}, Program.Cells(form.DataGridView3, 0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunAsksForTheLogAndKeepsItForTheNextStart()
        Program.Run(Sub()
                        ' Closing the form and clearing Form1 makes the next Forms.Form1 access
                        ' build a new window, and the empty FileName makes that window behave as
                        ' it does on a first run.
                        Program.Start().Close()
                        Program.Forms.Form1 = Nothing
                        SummaryV2.My.MySettings.Default.FileName = ""
                        ' The dialog is closed unanswered; the name it holds is the one picked.
                        Program.Forms.Form1.OpenFileDialog1.FileName = Program.WriteLog("second.adi")
                        Dim asked = False
                        ' The timer ticks every 100 ms on the UI thread and keeps firing while the
                        ' modal dialog runs its own message loop, so it can record that a dialog
                        ' was asked and close it.
                        Using timer As New Timer With {.Interval = 100}
                            AddHandler timer.Tick, Sub()
                                                       For Each modal In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                                           asked = True
                                                           modal.Close()
                                                       Next
                                                   End Sub
                            timer.Start()
                            ' ShowMain returns only after Timer1 has been disabled, which means
                            ' the log has been read.
                            Dim form = Program.ShowMain()
                            Assert.True(asked)
                            Assert.StartsWith("Total  2 QSOs found in second.adi", form.Text)
                        End Using
                        ' WriteLog rewrites the same file and returns the same path, so the
                        ' comparison holds only if the chosen name was saved to settings.
                        Assert.Equal(Program.WriteLog("second.adi"), SummaryV2.My.MySettings.Default.FileName)
                        ' With keepSettings set, the settings are not reset, so the saved FileName
                        ' is the log that gets loaded.
                        Assert.StartsWith("Total  2 QSOs found in second.adi", Program.Start(keepSettings:=True).Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndKeepsTheMode()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        form.ComboBox2.SelectedItem = "SSB"
                        form.ExitToolStripMenuItem.PerformClick()
                        Assert.True(form.IsDisposed)
                        Assert.Equal(6, SummaryV2.My.MySettings.Default.ModeIndex)
                    End Sub)
    End Sub

    <Fact>
    Public Sub PickersRedrawTheirGridsAndChartsAndTheModeIsKept()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        form.ComboBox1.SelectedItem = "2019"
                        ' Column 12 is the All column of row 0; in 2019 the log holds 2 QSOs.
                        Assert.Equal(2, form.DataGridView3.Rows(0).Cells(12).Value)
                        Assert.Equal({0, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0}, Program.Values(form.Chart1.Series(0)))
                        Assert.Equal({1, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, Program.Values(form.Chart5.Series(0)))
                        ' Changing the mode redraws with the year still at 2019, so the row sums
                        ' to 1 and the chart shows the single CW point.
                        form.ComboBox2.SelectedItem = "CW"
                        Assert.Equal({0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 1}, Program.Cells(form.DataGridView3, 0))
                        Assert.Equal({0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, Program.Values(form.Chart1.Series(0)))
                        ' Choosing a band fills the mode grid and Chart7 for 40m alone, with the
                        ' year and mode choices unchanged.
                        form.ComboBox3.SelectedItem = "40m"
                        Assert.Equal({0, 0, 1, 0, 0, 0, 0, 1}, Program.Cells(form.DataGridView2, 0))
                        Assert.Equal({0, 0, 1, 0, 0, 0, 0}, Program.Values(form.Chart7.Series(0)))
                        form.Close()
                        form = Program.Start(keepSettings:=True)
                        Assert.Equal("CW", form.ComboBox2.SelectedItem)
                        Assert.Equal(1, form.DataGridView3.Rows(0).Cells(12).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub OpenAdiFileShowsTheNewLogAlone()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        form.ComboBox2.SelectedItem = "FT8"
                        ' CloseModal closes the Open dialog without an answer, and the path set
                        ' here is what that dialog holds as the picked file.
                        form.OpenFileDialog1.FileName = Program.WriteLog("second.adi")
                        Program.CloseModal(form.OpenADIFileToolStripMenuItem)
                        Assert.Equal("Total  2 QSOs found in second.adi from 2018 to 2018  (including  0 informational entries)", form.Text)
                        Assert.Equal({"2018"}, form.ComboBox1.Items.Cast(Of String))
                        Assert.Equal({"Mix Mode", "CW", "SSB"}, form.ComboBox2.Items.Cast(Of String))
                        ' FT8 is not in the new log's mode list, so the selection falls back to
                        ' Mix Mode.
                        Assert.Equal("Mix Mode", form.ComboBox2.SelectedItem)
                        Assert.Equal({"All Band", "20m", "40m"}, form.ComboBox3.Items.Cast(Of String))
                        ' The grid shows only the two QSOs of second.adi; nothing from test.adi
                        ' remains.
                        Assert.Equal({0, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 2}, Program.Cells(form.DataGridView3, 0))
                        ' A list with nothing to show keeps its menu item disabled.
                        Assert.False(form.ShowInformationalEntriesToolStripMenuItem.Enabled)
                        Assert.False(form.ShowQSOsWithUnknownDXCCToolStripMenuItem.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GrayBackcolorSwitchesEveryWindowAtOnce()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        form.GrayBackcolorToolStripMenuItem.PerformClick()
                        Assert.Equal(Color.DimGray, form.BackColor)
                        Assert.Equal(Color.DimGray, form.DataGridView3.Rows(0).Cells(0).Style.BackColor)
                        Assert.Equal(Color.DimGray, form.Chart1.BackColor)
                        ' Forms that are not yet shown, reached through Program.Forms, take the
                        ' gray color too.
                        Assert.Equal(Color.DimGray, Program.Forms.Form3.Chart1.BackColor)
                        Assert.Equal(Color.DimGray, Program.Forms.Form13.BackColor)
                        Assert.Equal(Color.DimGray, Program.Forms.Form2.BackColor)
                        ' A second click switches every window back to white, and the checked
                        ' charts then draw their axis titles in black.
                        form.GrayBackcolorToolStripMenuItem.PerformClick()
                        Assert.Equal(Color.White, form.BackColor)
                        Assert.Equal(Color.White, Program.Forms.Form22.Chart1.BackColor)
                        With Program.Forms
                            For Each chart In {.Form3.Chart1, .Form4.Chart1, .Form5.Chart1, .Form6.Chart1, .Form7.Chart1, .Form8.Chart1, .Form9.Chart1, .Form10.Chart1,
                                               .Form11.Chart1, .Form11a.Chart1, .Form11b.Chart1, .Form11c.Chart1, .Form12.Chart1, .Form14.Chart1, .Form15.Chart1}
                                Assert.Equal(Color.Black, chart.ChartAreas(0).AxisX.TitleForeColor)
                            Next
                        End With
                        Assert.Equal(Color.White, Program.Forms.Form16.BackColor)
                        ' A third click leaves the window gray, and closing it saves that state to
                        ' GrayBackcolor.
                        form.GrayBackcolorToolStripMenuItem.PerformClick()
                        form.Close()
                        Assert.True(SummaryV2.My.MySettings.Default.GrayBackcolor)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ShowTooltipGivesThePointUnderTheMouse()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        ' Before the menu item is clicked, hovering over the chart produces no
                        ' tooltip text.
                        Assert.Empty(Hover(form.Chart1))
                        form.ShowTooltipForNotStackedChartToolStripMenuItem.PerformClick()
                        Assert.True(SummaryV2.showToolTip)
                        Assert.True(SummaryV2.My.MySettings.Default.ShowToolTip)
                        ' The label and value come from Chart1 series 0: 40m is its third point,
                        ' and that point's value is 2.
                        Assert.Contains("Series1(40m) : 2", Hover(form.Chart1))
                        ' "03" labels Chart5's third point, and that point's value is 3.
                        Assert.Contains("Series1(03) : 3", Hover(form.Chart5))
                        ' NA is Chart6's fourth point, and that point's value is 4.
                        Assert.Contains("Series1(NA) : 4", Hover(form.Chart6))
                        Assert.Contains("Series1(FT8) : 2", Hover(form.Chart7))
                        form.ShowTooltipForNotStackedChartToolStripMenuItem.PerformClick()
                        Assert.False(SummaryV2.showToolTip)
                    End Sub)
    End Sub

    ''' <summary>
    ''' Moves the mouse along the foot of a chart's bars and gathers the tooltip texts given.
    ''' </summary>
    Private Shared Function Hover(chart As DataVisualization.Charting.Chart) As List(Of String)
        Dim texts As New List(Of String)
        ' Empty texts are skipped, so only points the mouse actually passes over are collected.
        Dim collect As EventHandler(Of DataVisualization.Charting.ToolTipEventArgs) = Sub(s, e) If e.Text <> "" Then texts.Add(e.Text)
        AddHandler chart.GetToolTipText, collect
        ' OnMouseMove is protected, so it is called through reflection; this runs the chart's own
        ' tooltip handling without moving a real mouse.
        Dim move = GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Stepping two pixels at a time across the whole width reaches every bar.
        For x = 0 To chart.Width Step 2
            ' The y position of Height - 41 keeps the pointer inside the bars near their base,
            ' whatever their heights are.
            move.Invoke(chart, {New MouseEventArgs(MouseButtons.None, 0, x, chart.Height - 41, 0)})
        Next
        ' The handler is removed so that later hovers over the same chart do not add to this list.
        RemoveHandler chart.GetToolTipText, collect
        ' Consecutive x positions over the same bar return the same text, so duplicate texts are
        ' removed.
        Return texts.Distinct().ToList()
    End Function

    <Fact>
    Public Sub ShowInformationalEntriesAndUnknownDxccListTheirQsos()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        ' CloseModal returns the string fields of the message box it closed, and
                        ' one of those fields is the listed text.
                        Dim informational = Program.CloseModal(form.ShowInformationalEntriesToolStripMenuItem)
                        Assert.Contains(Program.ThisYear & "/03  JA1=TEST", informational)
                        ' W1AW is an ordinary QSO, so it must not appear among the informational
                        ' entries.
                        Assert.DoesNotContain("W1AW", informational)
                        Dim unknown = Program.CloseModal(form.ShowQSOsWithUnknownDXCCToolStripMenuItem)
                        ' XX0X is the record that has DXCC 0, and JA1=TEST must not appear in this
                        ' list.
                        Assert.Contains(Program.ThisYear & "/07  XX0X", unknown)
                        Assert.DoesNotContain("JA1=TEST", unknown)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ShowDataLabelTogglesAndKeepsTheValueLabels()
        Program.Run(Sub()
                        Dim form = Program.Start()
                        form.ShowDataLabelToolStripMenuItem.PerformClick()
                        form.ShowDataLabelToolStripMenuItem2.PerformClick()
                        form.ShowDataLabelToolStripMenuItem3.PerformClick()
                        form.ShowDataLabellToolStripMenuItem5.PerformClick()
                        ' ShowDataLabelToolStripMenuItem sets a label only on Chart1 series 0;
                        ' series 1 is left unchanged.
                        Assert.Equal({"#VALY", ""}, form.Chart1.Series.Select(Function(s) s.Label))
                        Assert.Equal("#VALY", form.Chart5.Series(0).Label)
                        Assert.Equal("#VALY", form.Chart6.Series(0).Label)
                        Assert.Equal("#VALY", form.Chart7.Series(0).Label)
                        Assert.True(SummaryV2.My.MySettings.Default.ShowDatalabelQSO)
                        Assert.True(SummaryV2.My.MySettings.Default.ShowDatalabelCont)
                        ' ShowDataLabelToolStripMenuItem1 controls Chart1 series 1 and its own
                        ' setting.
                        form.ShowDataLabelToolStripMenuItem1.PerformClick()
                        Assert.Equal("#VALY", form.Chart1.Series(1).Label)
                        Assert.True(SummaryV2.My.MySettings.Default.ShowDatalabelDXCC_Main)
                        ' Clicking the item a second time clears the label and sets the saved flag
                        ' back to False.
                        form.ShowDataLabelToolStripMenuItem.PerformClick()
                        Assert.Equal("", form.Chart1.Series(0).Label)
                        Assert.False(SummaryV2.My.MySettings.Default.ShowDatalabelQSO)
                        ' The kept choice is applied when the charts are drawn again.
                        form.Close()
                        form = Program.Start(keepSettings:=True)
                        ' After a restart the kept flags give series 0 no label and series 1 a
                        ' label.
                        Assert.Equal({"", "#VALY"}, form.Chart1.Series.Select(Function(s) s.Label))
                        Assert.Equal("#VALY", form.Chart7.Series(0).Label)
                        ' Setting the flag directly and then opening the context menu shows that
                        ' the item's Checked state is read from the settings each time the menu
                        ' opens.
                        SummaryV2.My.MySettings.Default.ShowDatalabelDXCC_Main = False
                        form.ContextMenuStrip2.Show(form, Point.Empty)
                        Assert.False(form.ShowDataLabelToolStripMenuItem1.Checked)
                        ' The menu is closed so it does not stay open while the next test runs on
                        ' the UI thread.
                        form.ContextMenuStrip2.Close()
                    End Sub)
    End Sub

End Class
