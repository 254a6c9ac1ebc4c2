Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Switches every chart, label and window listed here between the two themes. The choice comes
    ''' only from GrayBackcolorToolStripMenuItem.Checked, so calling it again with the same state
    ''' gives the same colors. Any chart or window not listed here keeps whatever colors it had.
    ''' Every chart touched needs at least one chart area, and every chart that reads Legends(0) or
    ''' Series(0) needs that legend or series. Otherwise the index lookup throws, and the windows
    ''' after it in the list stay half recolored.
    ''' </summary>
    Private Sub GrayBackcolor_Chart()


        ' This reads Checked but never sets it. It has to run after the menu item has taken its
        ' new state, or it applies the theme the user just left.
        If GrayBackcolorToolStripMenuItem.Checked = True Then
            ' Chart1 and Chart7 also color AxisY2's labels and title, unlike the other charts. A
            ' chart that gains a secondary Y axis needs these two lines in both branches, or that
            ' axis keeps its old text color.
            With Chart1
                ' The chart's BackColor fills everything outside the plot region, which is the
                ' space behind the legend, the axis labels and the titles, so the white text
                ' colors set below are drawn over this gray. DimGray is RGB 105, 105, 105, dark
                ' enough that white and yellow text stay readable on it, while White in the other
                ' branch pairs with black text.
                .BackColor = Color.DimGray
                ' The chart area background is set separately from the chart background. If only
                ' the chart's BackColor changed, the plot region would keep its old color.
                .ChartAreas(0).BackColor = Color.DimGray
                ' The legend background is set to match so it does not show as a box of the other
                ' theme's color. Its ForeColor is set next so the text stays readable on it.
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                ' Tick labels and axis titles are colored through two separate properties,
                ' LabelStyle.ForeColor and TitleForeColor, so each needs its own line. Changing
                ' one leaves the other at its previous color, for example white numbers under a
                ' black axis title.
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                ' The X axis title is colored on every chart in this method, in both branches, so
                ' a title given to any listed chart's X axis follows the theme without further
                ' code.
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                ' Y tick labels are also colored on every chart in both branches. Among the Y-axis
                ' text, only the title and the secondary axis vary from block to block.
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                ' Setting the secondary axis colors does not turn that axis on. The colors only
                ' show where AxisY2 is drawn, so on a chart that plots everything against the
                ' primary Y axis these two lines have no visible effect.
                .ChartAreas(0).AxisY2.LabelStyle.ForeColor = Color.White
                ' Only the Chart1 and Chart7 blocks set AxisY.TitleForeColor. On every other chart
                ' in this method, through Form22, the Y axis title keeps a single color under both
                ' themes, whatever color it was given elsewhere.
                .ChartAreas(0).AxisY.TitleForeColor = Color.White
                .ChartAreas(0).AxisY2.TitleForeColor = Color.White
                ' Only the first series gets its point-label color here. If Chart1 holds two
                ' series, the labels of the second keep whatever LabelForeColor they already had
                ' in both themes, so they can end up as black text on the gray background.
                .Series(0).LabelForeColor = Color.White
            End With
            ' Chart5 colors only the X axis title, not the Y axis title. Its series label color is
            ' set further down, after all the other windows.
            With Chart5
                ' This block never reads Series(0), but the separate Chart5 line near the end of
                ' this branch does. Chart5 still needs at least one series whenever the gray theme
                ' is applied, or the method throws there after almost every other window has
                ' already turned gray.
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
            ' Chart6 sets no Y title and no AxisY2 colors, so five text colors follow the theme
            ' here: legend text, X tick labels, X title, Y tick labels and the first series' point
            ' labels.
            With Chart6
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                ' Chart6 reads Series(0) in its own block, unlike Chart5, so its point labels
                ' change with the theme without a separate line at the end of the branch.
                .Series(0).LabelForeColor = Color.White
            End With
            ' Same property set as Chart1, including AxisY2. Keep the two blocks in step.
            With Chart7
                ' Like Chart1, this block sets eleven properties, the most of any block here, and
                ' its white-branch counterpart sets the same eleven.
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisY2.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisY.TitleForeColor = Color.White
                .ChartAreas(0).AxisY2.TitleForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' The blocks from here through Form15 color the X axis title but not the Y axis title.
            ' Unlike the main window's charts, these windows are reached through their form names.
            With Form3.Chart1
                ' Form3, Form4 and Form5 are the only charts reached through another window whose
                ' blocks never read Series(0). These three charts may hold no series at all when
                ' this runs, and their point labels keep one color under both themes.
                .BackColor = Color.DimGray
                ' Only the first chart area is colored. A chart with a second chart area would
                ' keep that area's background and axis text unchanged in both themes.
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray

                ' Only Legends(0) is colored, so a second legend on the same chart keeps its own
                ' background and text colors.
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
            ' Form4's block matches Form3's: seven properties, no series lookup and no Y title, so
            ' it needs only a chart area and a legend at index 0.
            With Form4.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
            ' Form5 is the last of the three series-free blocks. Every later chart block in this
            ' branch reads Series(0).
            With Form5.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            End With
            ' From Form6 on, each block also sets Series(0).LabelForeColor, so each of these
            ' charts must hold at least one series at the moment this runs. A chart whose series
            ' were cleared and not yet re-added throws here. ChartBandsByMonth keeps that order by
            ' calling this method only after its loop has re-added Form19's series.
            With Form6.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form7.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form8.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form9's chart is colored before the form's own BackColor and Label1 lines below it.
            ' A missing legend or series on this chart therefore also leaves Form9's background
            ' and label in the old theme.
            With Form9.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With

            ' Form9's window background and Label1 follow the theme. Label1's background is set
            ' explicitly so it matches the form whatever color it had before.
            Form9.BackColor = Color.DimGray
            ' Label1's ForeColor and BackColor are set as a pair in both branches, so after any
            ' switch both match the current theme. If the BackColor line were dropped from the
            ' white branch only, switching from gray to white would leave black text on a DimGray
            ' label inside a white window.
            Form9.Label1.ForeColor = Color.Yellow
            Form9.Label1.BackColor = Color.DimGray


            ' Form10's block is the eight-property pattern shared by most windows reached by name:
            ' chart and plot backgrounds, legend back and fore colors, X tick labels and title, Y
            ' tick labels, and the first series' labels.
            With Form10.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form11, Form11a, Form11b and Form11c each get that same eight-property block, so
            ' each of their charts needs a chart area, a legend and a series at index 0.
            With Form11.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form11a.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form11b.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form11c.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form12.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form14.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form15.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form17's four chart blocks all run before the form's own BackColor and label lines.
            ' A missing legend or series on any of Chart1 to Chart4 leaves Form17's window and
            ' labels in the previous theme.
            With Form17.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form17 holds four charts, Chart1 to Chart4, each colored the same way. A chart added
            ' to Form17 needs its own block in both branches.
            With Form17.Chart2
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form17.Chart3
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            With Form17.Chart4
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form17's labels get ForeColor only. Unlike Form9, Form20 and Form22, their BackColor
            ' is never set here. A WinForms label whose BackColor was never set follows its
            ' container's background, so a label sitting directly on Form17 turns gray with the
            ' form, while one given its own BackColor keeps it.
            Form17.BackColor = Color.DimGray
            Form17.Label1.ForeColor = Color.Yellow
            ' Label2 is treated exactly like Label1: yellow text here and blue in the white
            ' branch, with no background line in either branch.
            Form17.Label2.ForeColor = Color.Yellow

            ' ChartBandsByMonth calls this method right after rebuilding Form19.Chart1's series,
            ' so Series(0) here is the first band column, 160m. Only that series gets the theme
            ' label color. The other nine band series, 80m through 6m, keep the label color a new
            ' series starts with. Each redraw of that one chart also recolors every other window
            ' in this list.
            With Form19.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                ' With the eleven columns GetData_BandsByMonth builds, the loop in
                ' ChartBandsByMonth always adds ten series before this call, so Series(0) exists.
                ' A band table holding only its Month column would add none, and this line would
                ' throw.
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form19 has no labels recolored here, only its chart and its window background.
            Form19.BackColor = Color.DimGray

            ' Both Form20 charts are colored before the form's background and labels. Form20's
            ' window therefore changes only if Chart1 and Chart2 each have a chart area, a legend
            ' and a series at index 0.
            With Form20.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With

            ' Form20's second chart takes the same settings as its first one.
            With Form20.Chart2
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form20's labels use plain white text on gray, not the yellow accent used on Form9,
            ' Form17 and Form22. In the white theme they turn black.
            Form20.BackColor = Color.DimGray
            Form20.Label1.ForeColor = Color.White
            Form20.Label1.BackColor = Color.DimGray
            ' Label2 repeats Label1's pair of lines. A third label on Form20 would need both its
            ' ForeColor and its BackColor set in both branches, or it would keep the other theme's
            ' text or background after a switch.
            Form20.Label2.ForeColor = Color.White
            Form20.Label2.BackColor = Color.DimGray


            ' Form21's chart has no Legends(0) lines in either branch, so its legend keeps its own
            ' colors and this block does not need a legend to exist.
            With Form21.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray

                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                ' This line still reads Series(0), so Form21's chart must hold at least one series
                ' even though, unlike the others, it needs no legend.
                .Series(0).LabelForeColor = Color.White
            End With
            ' Outside its chart, Form21's window background is the only thing changed. None of its
            ' labels are recolored in either branch.
            Form21.BackColor = Color.DimGray

            ' Form22's chart is the last one reached through another window in this branch. After
            ' it come only Form22's own colors, the Chart1 and Chart5 series-label lines and the
            ' main window's accent labels.
            With Form22.Chart1
                .BackColor = Color.DimGray
                .ChartAreas(0).BackColor = Color.DimGray
                .Legends(0).BackColor = Color.DimGray
                .Legends(0).ForeColor = Color.White
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
                .ChartAreas(0).AxisX.TitleForeColor = Color.White
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
                .Series(0).LabelForeColor = Color.White
            End With
            ' Form22's two labels take the yellow accent, each with an explicit gray background to
            ' match the form.
            Form22.BackColor = Color.DimGray
            Form22.Label1.ForeColor = Color.Yellow
            Form22.Label1.BackColor = Color.DimGray
            Form22.Label2.ForeColor = Color.Yellow
            Form22.Label2.BackColor = Color.DimGray
            ' Chart1's series label color was already set in its own block. Chart5's block above
            ' leaves its series labels alone, so this line is the only place they follow the gray
            ' theme.
            Chart1.Series(0).LabelForeColor = Color.White
            ' Once Chart5's series labels are set here, Chart5 has every text color white on its
            ' gray background.
            Chart5.Series(0).LabelForeColor = Color.White
            ' The main window's accent labels turn yellow for contrast on gray. This method never
            ' sets the main window's own BackColor.
            Label1.ForeColor = Color.Yellow
            ' Label3 and Label4 follow Label1. There is no Label2 line for the main window in
            ' either branch, so only these three of its labels switch between yellow and blue, and
            ' their backgrounds are left as they are.
            Label3.ForeColor = Color.Yellow
            Label4.ForeColor = Color.Yellow

        Else
            ' Light theme: white backgrounds, black chart text, and blue accent labels in place of
            ' the yellow ones. Each block here has to touch the same properties as its gray
            ' counterpart. A property set in only one branch keeps its gray-theme color after
            ' switching back to white, or the reverse.
            With Chart1
                ' Each value here mirrors the gray branch: every DimGray background becomes White
                ' and every White text color becomes Black. Switching back and forth therefore
                ' always lands each listed property on one of the same two values.
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                ' The legend's text turns black at the same time its box turns white. Without this
                ' line, the white legend text from the gray theme would vanish on the white box.
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                ' These two AxisY2 lines mirror the gray Chart1 block, so Chart1's secondary axis
                ' text turns black in this theme wherever that axis is drawn.
                .ChartAreas(0).AxisY2.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisY.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY2.TitleForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Chart5's Y title color is set in neither branch, so it keeps one color under both
            ' themes. Every other text color of Chart5 flips, including its series labels through
            ' the line near the end of this branch.
            With Chart5
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            End With
            With Chart6
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Chart7's light block also sets eleven properties, the same set as the gray Chart7
            ' block and the light Chart1 block.
            With Chart7
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisY2.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisY.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY2.TitleForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Form3 through Form5 again skip Series(0), matching their gray blocks, so in this
            ' branch too those three charts need only a chart area and a legend at index 0.
            With Form3.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            End With
            With Form4.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            End With
            With Form5.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
            End With
            With Form6.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form7.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form8.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form9.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With

            ' Form9's Label1 gets black text here, while Form17 and Form22 use blue for their
            ' labels.
            Form9.BackColor = Color.White
            Form9.Label1.ForeColor = Color.Black
            Form9.Label1.BackColor = Color.White

            With Form10.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form11.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form11a.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form11b.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form11c.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form12.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form14.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form15.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' As in the gray branch, Form17's four charts come before the form's own colors, so
            ' Form17's window turns white only after all four blocks succeed.
            With Form17.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form17.Chart2
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form17.Chart3
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form17.Chart4
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Blue is the light-theme counterpart of the yellow set on these labels in the gray
            ' theme.
            Form17.BackColor = Color.White
            ' Label1 and Label2 get only their text color here, as in the gray branch. Their
            ' background still comes from their own BackColor or from their container.
            Form17.Label1.ForeColor = Color.Blue
            Form17.Label2.ForeColor = Color.Blue

            ' When ChartBandsByMonth redraws under the light theme, this block gives its freshly
            ' built 160m series black point labels and gives Form19's legend a white box with
            ' black text.
            With Form19.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                ' As in the gray block, only this first series gets the theme label color. That is
                ' 160m when ChartBandsByMonth is the caller, and the other bands keep their
                ' starting label color.
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Only Form19's chart and background change, the same as in the gray branch.
            Form19.BackColor = Color.White

            With Form20.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            With Form20.Chart2
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Form20's labels go back to black on white, matching their plain white-on-gray look
            ' in the gray theme.
            Form20.BackColor = Color.White
            ' Both labels get their text and background set again, so neither keeps a DimGray
            ' background after switching to the light theme.
            Form20.Label1.ForeColor = Color.Black
            Form20.Label1.BackColor = Color.White
            Form20.Label2.ForeColor = Color.Black
            Form20.Label2.BackColor = Color.White

            ' Like the gray branch, this block leaves Form21's legend alone.
            With Form21.Chart1
                ' Form21's block sets six properties in each branch: two backgrounds, three axis
                ' text colors and the first series' labels.
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White

                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                ' Form21 reads Series(0) in this branch as well, so its chart needs a series under
                ' both themes.
                .Series(0).LabelForeColor = Color.Black
            End With
            Form21.BackColor = Color.White


            With Form22.Chart1
                .BackColor = Color.White
                .ChartAreas(0).BackColor = Color.White
                .Legends(0).BackColor = Color.White
                .Legends(0).ForeColor = Color.Black
                .ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                .ChartAreas(0).AxisX.TitleForeColor = Color.Black
                .ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                .Series(0).LabelForeColor = Color.Black
            End With
            ' Form22's labels take the blue accent, each with a white background to match the
            ' form.
            Form22.BackColor = Color.White
            Form22.Label1.ForeColor = Color.Blue
            Form22.Label1.BackColor = Color.White
            Form22.Label2.ForeColor = Color.Blue
            Form22.Label2.BackColor = Color.White

            ' As in the gray branch, this is the only place Chart5's series label color is set for
            ' the white theme.
            Chart1.Series(0).LabelForeColor = Color.Black
            ' This line runs after every other window in this branch. A missing chart area, legend
            ' or series anywhere above stops the method before Chart5's labels turn black and
            ' before the three accent labels below change.
            Chart5.Series(0).LabelForeColor = Color.Black
            ' Blue replaces yellow for the main window's accent labels, because yellow is hard to
            ' read on white.
            Label1.ForeColor = Color.Blue
            Label3.ForeColor = Color.Blue
            Label4.ForeColor = Color.Blue

        End If

    End Sub


End Class
