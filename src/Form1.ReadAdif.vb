' Loads an ADIF logbook into the DataTable DT, one row per QSO, and prepares the form that
' summarizes it. Form1_Load must run before readADIF: it creates DT's columns in the exact order
' that readADIF's DT.Rows.Add fills them, labels the grids, restores menu settings and the saved
' file, and asks for a file when none is saved. readADIF joins physical lines into one record per
' <EOR> and cuts each field out at fixed offsets from its tag. Records are written into form-level
' string variables, and the distinct years, modes and bands go into the three combo boxes.
' FillBandSummary, FillModeSummary and DrawMainCharts then run on the finished table.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one row per record with &lt;EOR&gt;. "Date" receives the two-digit month, "Today" the
    ''' two-digit day and "OT" the hour from TIME_ON, because Rows.Add fills the columns by
    ''' position.
    ''' </summary>
    Dim DT As New DataTable
    ''' <summary>
    ''' Each by-year table gets only its columns here, and Columns.Add with just a name makes String
    ''' columns, so all counts stored in them are text.
    ''' </summary>
    Dim ModesByYearTable As New DataTable
    Dim BandsByYearTable As New DataTable
    Dim ContinentsByYearTable As New DataTable
    Dim CqdxfieldByYearTable As New DataTable
    Dim DxccByYearTable As New DataTable
    Dim WazByYearTable As New DataTable
    Dim WasByYearTable As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DT.Columns.Add("Year")
        DT.Columns.Add("Date")
        DT.Columns.Add("Call")
        DT.Columns.Add("DXCC")
        DT.Columns.Add("Mode")
        DT.Columns.Add("Band")
        DT.Columns.Add("WAZ")
        DT.Columns.Add("WAS")
        DT.Columns.Add("WAC")
        DT.Columns.Add("Grid")
        DT.Columns.Add("QSL_R")
        DT.Columns.Add("LoTW_R")
        DT.Columns.Add("eQSL_R")
        DT.Columns.Add("QSL_S")
        DT.Columns.Add("LoTW_S")
        DT.Columns.Add("eQSL_S")
        DT.Columns.Add("CNTY")
        DT.Columns.Add("DXCCdeleted")
        DT.Columns.Add("WPX")
        DT.Columns.Add("Today")
        DT.Columns.Add("OT")

        ModesByYearTable.Columns.Add("Year")
        ModesByYearTable.Columns.Add("CW")
        ModesByYearTable.Columns.Add("FT4")
        ModesByYearTable.Columns.Add("FT8")
        ModesByYearTable.Columns.Add("PSK")
        ModesByYearTable.Columns.Add("RTTY")
        ModesByYearTable.Columns.Add("SSB")
        ModesByYearTable.Columns.Add("Other")

        BandsByYearTable.Columns.Add("Year")
        BandsByYearTable.Columns.Add("160")
        BandsByYearTable.Columns.Add("80")
        BandsByYearTable.Columns.Add("40")
        BandsByYearTable.Columns.Add("30")
        BandsByYearTable.Columns.Add("20")
        BandsByYearTable.Columns.Add("17")
        BandsByYearTable.Columns.Add("15")
        BandsByYearTable.Columns.Add("12")
        BandsByYearTable.Columns.Add("10")
        BandsByYearTable.Columns.Add("6")
        BandsByYearTable.Columns.Add("Other")

        ContinentsByYearTable.Columns.Add("Year")
        ContinentsByYearTable.Columns.Add("AF")
        ContinentsByYearTable.Columns.Add("AS")
        ContinentsByYearTable.Columns.Add("EU")
        ContinentsByYearTable.Columns.Add("NA")
        ContinentsByYearTable.Columns.Add("OC")
        ContinentsByYearTable.Columns.Add("SA")

        CqdxfieldByYearTable.Columns.Add("year")
        CqdxfieldByYearTable.Columns.Add("CQDXFIELD")

        DxccByYearTable.Columns.Add("year")
        DxccByYearTable.Columns.Add("DXCC")

        WazByYearTable.Columns.Add("year")
        WazByYearTable.Columns.Add("WAZ")
        WasByYearTable.Columns.Add("year")
        WasByYearTable.Columns.Add("WAS")

        ' The twelve rows are labelled "01" to "12", the same two-digit form as the month readADIF
        ' stores in DT's "Date" column.
        With DataGridView1
            .RowCount = 12
            .Rows(0).Cells(0).Value = "01"
            .Rows(1).Cells(0).Value = "02"
            .Rows(2).Cells(0).Value = "03"
            .Rows(3).Cells(0).Value = "04"
            .Rows(4).Cells(0).Value = "05"
            .Rows(5).Cells(0).Value = "06"
            .Rows(6).Cells(0).Value = "07"
            .Rows(7).Cells(0).Value = "08"
            .Rows(8).Cells(0).Value = "09"
            .Rows(9).Cells(0).Value = "10"
            .Rows(10).Cells(0).Value = "11"
            .Rows(11).Cells(0).Value = "12"
            .ClearSelection()
        End With

        ' Six rows at 15 pixels take 90 of the fixed 97-pixel grid height.
        With DataGridView3
            .RowCount = 6
            For x = 0 To 5
                .Rows(x).Height = 15
            Next
            .Height = 97
            .Width = 700
            .Rows(0).Cells(0).Value = "QSO"
            .Rows(1).Cells(0).Value = "DXCC"
            .Rows(2).Cells(0).Value = "WAZ"
            .Rows(3).Cells(0).Value = "WAS"
            .Rows(4).Cells(0).Value = "WAC"
            .Rows(5).Cells(0).Value = "CQDXFIELD"
            .ClearSelection()
        End With

        With DataGridView2
            .RowCount = 6
            For x = 0 To 5
                .Rows(x).Height = 15
            Next
            .Height = 97
            .Width = 500
            .Rows(0).Cells(0).Value = "QSO"
            .Rows(1).Cells(0).Value = "DXCC"
            .Rows(2).Cells(0).Value = "WAZ"
            .Rows(3).Cells(0).Value = "WAS"
            .Rows(4).Cells(0).Value = "WAC"
            .Rows(5).Cells(0).Value = "CQDXFIELD"
            .ClearSelection()

        End With

        GrayBackcolorToolStripMenuItem.Checked = My.Settings.GrayBackcolor
        GrayBackcolor()

        ShowDataLabelToolStripMenuItem.Checked = My.Settings.ShowDatalabelQSO
        ShowDataLabelToolStripMenuItem2.Checked = My.Settings.ShowDatalabelMonth
        ShowDataLabelToolStripMenuItem1.Checked = My.Settings.ShowDatalabelDXCC_Main
        ShowDataLabelToolStripMenuItem3.Checked = My.Settings.ShowDatalabelCont
        ShowTooltipForNotStackedChartToolStripMenuItem.Checked = My.Settings.ShowToolTip

        If ShowTooltipForNotStackedChartToolStripMenuItem.Checked = True Then
            showToolTip = True
        Else
            showToolTip = False
        End If

        ShowDataLabellToolStripMenuItem5.Checked = My.Settings.ShowDatalabelQSObyMode

        SElectFileToolStripMenuItem.ToolTipText = "Select logbook adif file"
        MoreChartToolStripMenuItem.ToolTipText = "Show all time charts"
        ToolStripMenuItem7.ToolTipText = "It takes a few seconds. Watch progress bar"
        MenuStrip1.ShowItemToolTips = True

        ' OpenADIF saves the chosen title to My.Settings before the next line reads it back, so
        ' FileTitle matches a file picked just now as well as a restored one.
        FileName = My.Settings.FileName
        If FileName = "" Then
            OpenADIF()
        End If
        FileTitle = My.Settings.FileTitle

        Timer1.Enabled = True

        utcNow = Date.UtcNow
        ' The year, month and day are formatted one by one, so every culture gives the same
        ' yyyy, MM and dd text as the log's dates.
        strThisYear = utcNow.ToString("yyyy")
        strThisMonth = utcNow.ToString("MM")
        strThisDay = utcNow.ToString("dd")

        ' Trim drops the leading space that Str puts before a non-negative number, so the year
        ' compares with the years in DT.
        strLastYear = Trim(Str(Val(strThisYear) - 1))

    End Sub

    ''' <summary>
    ''' The dialog's result is not checked, so FileName takes whatever the dialog holds after it
    ''' closes; readADIF returns at once when that is empty.
    ''' </summary>
    Private Sub OpenADIF()
        OpenFileDialog1.ShowDialog()
        FileName = OpenFileDialog1.FileName
        FileTitle = Path.GetFileName(FileName)
        My.Settings.FileName = FileName
        My.Settings.FileTitle = FileTitle
    End Sub

    ''' <summary>
    ''' Appends to DT and the combo boxes and adds to the numInformationalEntry, numUnknownDXCC and
    ''' numDXCCdeletedField counters without clearing any of them first. It also uses file number 1
    ''' for the whole loop and closes it only after the last line.
    ''' </summary>
    Private Sub readADIF()
        If FileName = "" Then
            Exit Sub
        End If
        Try
            FileOpen(1, FileName, OpenMode.Input)
        Catch ex As Exception
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            Exit Sub
        End Try
        ' A record may span several lines. Every line without <EOR> is appended to tempLine with
        ' nothing between, and the line holding <EOR> completes the record. For example,
        ' "<CALL:4>K1AB" followed by "<MODE:2>CW <EOR>" becomes one string.
        Do Until EOF(1)
            strLine = LineInput(1)              'Read one line
            If strLine = "" Then
                Continue Do
            End If
            ' Only a line that is exactly "<EOH>" ends the header, and clearing tempLine there
            ' drops the header text gathered until then.
            If strLine = "<EOH>" Then
                tempLine = ""
                Continue Do
            End If
            If InStr(strLine, "<EOR>") = 0 Then   'Two Lines log
                tempLine = tempLine + strLine  'make one line
                Continue Do
            Else
                strLine = tempLine + strLine
            End If
            ' These fields are reset for each record; qslS, lotwS and eqslS are not reset here but
            ' get Y or N further down for every record.
            strDXCC = ""
            strMode = ""
            strBand = ""
            strSubMode = ""
            strWAZ = ""
            strWAS = ""
            strWAC = ""
            qslR = ""
            lotwR = ""
            eqslR = ""
            strCNTY = ""
            strGrid = ""
            strWPX = ""
            strCall = ""
            'A lot of logbook data can be missing
            'ADIF 2.1
            posYear = InStr(strLine, "<QSO_DATE:8")  'YYYYMMDD
            If Mid(strLine, posYear + 13, 1) = ">" Then 'one digit
                strYear = Mid(strLine, posYear + 14, 4)
                strDate = Mid(strLine, posYear + 18, 4)
                strMonth = Mid(strLine, posYear + 18, 2)    'month
                strDay = Mid(strLine, posYear + 20, 2)      'day
            Else
                strYear = Mid(strLine, posYear + 12, 4)     '4 digits
                strDate = Mid(strLine, posYear + 16, 4)
                strMonth = Mid(strLine, posYear + 16, 2)
                strDay = Mid(strLine, posYear + 18, 2)
            End If

            ' tempYear keeps each year seen followed by CRLF, so the substring test cannot match
            ' across two years. ComboBox1 lists years in the order they first appear in the file.
            If InStr(tempYear, strYear) = 0 Then
                tempYear = tempYear + strYear + vbCrLf
                ComboBox1.Items.Add(strYear)
            End If

            ' A one-digit length puts '>' at +7 and the value at +8; a two-digit length moves the
            ' value to +9. "<CALL:6>JA1ABC" gives lenCall 6 and "JA1ABC".
            posCall = InStr(strLine, "<CALL:")
            If Mid(strLine, posCall + 7, 1) = ">" Then    '1 digit
                lenCall = Val(Mid(strLine, posCall + 6, 1))
                strCall = Mid(strLine, posCall + 8, lenCall)
            Else                                            '2 digit
                lenCall = Val(Mid(strLine, posCall + 6, 2))
                strCall = Mid(strLine, posCall + 9, lenCall)
            End If

            ' InStr returns a position, and any nonzero position counts as True, so every call
            ' containing "=" is counted.
            If InStr(strCall, "=") Then
                numInformationalEntry = numInformationalEntry + 1
            End If

            ' The length is read as one digit, and the value is zero-padded to three characters.
            ' "<DXCC:1>0" is counted as unknown and stored as "000", while a record without a DXCC
            ' tag also becomes "000" but is not counted.
            posDXCC = InStr(strLine, "<DXCC:")
            If posDXCC Then
                lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
                strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)
                If strDXCC = "0" Then
                    numUnknownDXCC = numUnknownDXCC + 1
                End If
                If lenDXCC = 1 Then strDXCC = "00" + strDXCC
                If lenDXCC = 2 Then strDXCC = "0" + strDXCC

            Else
                strDXCC = "000"
            End If

            ' Band and mode lengths are read as one digit; "<BAND:3>20m" gives "20m".
            posBand = InStr(strLine, "<BAND:")
            If posBand Then
                lenBand = Val(Mid(strLine, posBand + 6, 1))
                strBand = Mid(strLine, posBand + 8, lenBand)
            Else
                strBand = ""
            End If

            posMode = InStr(strLine, "<MODE:")
            If posMode Then
                lenMode = Val(Mid(strLine, posMode + 6, 1))
                strMode = Mid(strLine, posMode + 8, lenMode)
                ' SUBMODE is looked at only when MODE exists, and only MFSK with submode FT4 is
                ' renamed. Every other submode leaves strMode as it is.
                posSubMode = InStr(strLine, "<SUBMODE:")
                If posSubMode Then
                    lenSubMode = Val(Mid(strLine, posSubMode + 9, 1))
                    strSubMode = Mid(strLine, posSubMode + 11, lenSubMode)
                End If
                If strMode = "MFSK" And strSubMode = "FT4" Then strMode = "FT4"
            Else
                strMode = ""
            End If

            ' A one-digit zone is padded to two characters, "<CQZ:1>5" giving "05". Any other
            ' length reads two characters, so "<CQZ:2>14" gives "14".
            posWAZ = InStr(strLine, "<CQZ:")
            If posWAZ Then
                lenWAZ = Val(Mid(strLine, posWAZ + 5, 1))
                If lenWAZ = 1 Then
                    strWAZ = "0" + Mid(strLine, posWAZ + 7, 1)
                Else
                    strWAZ = Mid(strLine, posWAZ + 7, 2)
                End If
            Else
                strWAZ = ""
            End If

            posWPX = InStr(strLine, "<PFX:")
            If posWPX Then
                lenWPX = Val(Mid(strLine, posWPX + 5, 1))
                strWPX = Mid(strLine, posWPX + 7, lenWPX)
                strWPX = UCase(strWPX)
            Else
                strWPX = ""
            End If

            ' STATE and CNTY are read only for these three DXCC codes and are blank for every
            ' other entity. STATE is matched only in the exact "<STATE:2>" form, and DC is counted
            ' as MD.
            If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then  'Alaska, Hawaii, USA
                posWAS = InStr(strLine, "<STATE:2>")
                posCNTY = InStr(strLine, "<CNTY:")
                If posWAS Then
                    strWAS = Mid(strLine, posWAS + 9, 2)
                    strWAS = strWAS.ToUpper
                    If strWAS = "DC" Then strWAS = "MD"
                End If
                If posCNTY Then
                    If Mid(strLine, posCNTY + 7, 1) = ">" Then      '1 digit
                        lenCNTY = Val(Mid(strLine, posCNTY + 6, 1))
                        strCNTY = Mid(strLine, posCNTY + 8, lenCNTY)
                    Else                                        '2 digit
                        lenCNTY = Val(Mid(strLine, posCNTY + 6, 2))
                        strCNTY = Mid(strLine, posCNTY + 9, lenCNTY)
                    End If
                End If
            Else
                strWAS = ""
                strCNTY = ""
            End If

            ' Only the exact "<CONT:2>" form is recognized; any other form leaves strWAC blank.
            posWAC = InStr(strLine, "<CONT:2>")
            If posWAC Then
                strWAC = Mid(strLine, posWAC + 8, 2)
                ' Any continent code other than these six is blanked, matching the six columns of
                ' ContinentsByYearTable.
                If strWAC <> "AF" And strWAC <> "AS" And strWAC <> "EU" And
                    strWAC <> "NA" And strWAC <> "OC" And strWAC <> "SA" Then
                    strWAC = ""
                End If
            Else
                strWAC = ""
            End If

            ' "<GRIDSQUARE:" is 12 characters, so +14 assumes a one-digit length and keeps the
            ' first two characters only: "<GRIDSQUARE:4>FN31" gives "FN".
            posGrid = InStr(strLine, "<GRIDSQUARE:")
            If posGrid Then
                strGrid = Mid(strLine, posGrid + 14, 2)
            Else
                strGrid = ""
            End If

            ' The tag is 29 characters long, so +29 is the Y or N value right after it. Records
            ' without the tag default to "N" and are not counted.
            posDXCCdeleted = InStr(strLine, "<APP_LOGGER32_DXCC_DELETED:1>")
            If posDXCCdeleted Then
                strDXCCdeleted = Mid(strLine, posDXCCdeleted + 29, 1)
                numDXCCdeletedField = numDXCCdeletedField + 1
            Else
                strDXCCdeleted = "N"
            End If

            ' A flag is "Y" only when the tag has length 1 and value "Y". Any other length or
            ' value gives "N".
            If InStr(strLine, "<QSL_RCVD:1>Y") Then
                qslR = "Y"
            Else
                qslR = "N"
            End If
            If InStr(strLine, "<LOTW_QSL_RCVD:1>Y") Then
                lotwR = "Y"
            Else
                lotwR = "N"
            End If
            If InStr(strLine, "<EQSL_QSL_RCVD:1>Y") Then
                eqslR = "Y"
            Else
                eqslR = "N"
            End If
            If InStr(strLine, "<QSL_SENT:1>Y") Then
                qslS = "Y"
            Else
                qslS = "N"
            End If
            If InStr(strLine, "<LOTW_QSL_SENT:1>Y") Then
                lotwS = "Y"
            Else
                lotwS = "N"
            End If
            If InStr(strLine, "<EQSL_QSL_SENT:1>Y") Then
                eqslS = "Y"
            Else
                eqslS = "N"
            End If

            ' Modes are wrapped in semicolons like the bands below, so a mode inside a listed one,
            ' such as "PSK" inside "QPSK", is still added.
            If InStr(tempMode, ";" + strMode + ";") = 0 Then
                tempMode = tempMode + ";" + strMode + ";"
                ComboBox2.Items.Add(strMode)
            End If

            ' A record without a band adds ";;" and puts an empty entry in ComboBox3. A record
            ' without a mode does the same in ComboBox2.
            If InStr(tempBand, ";" + strBand + ";") = 0 Then
                tempBand = tempBand + ";" + strBand + ";"
                ComboBox3.Items.Add(strBand)
            End If

            ' The value starts 11 characters after the tag's start, and only its first two digits,
            ' the hour, are kept: "<TIME_ON:6>143000" gives "14".
            posOT = InStr(strLine, "<TIME_ON:6>")
            strOT = Mid(strLine, posOT + 11, 2)
            DT.Rows.Add(strYear, strMonth, strCall, strDXCC, strMode, strBand,
                        strWAZ, strWAS, strWAC, strGrid, qslR, lotwR, eqslR, qslS,
                        lotwS, eqslS, strCNTY, strDXCCdeleted, strWPX, strDay, strOT) 'make one record

            ' Both are cleared so text from this record never leaks into the next one.
            strLine = ""
            tempLine = ""
        Loop
        FileClose(1)
        ' The last year added is the newest one only when the file is in date order. With no
        ' records the index becomes -1 and nothing is selected.
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        selectYear = ComboBox1.SelectedItem
        ' Sorting is turned off before the insert so "Mix Mode" stays at index 0 ahead of the
        ' modes from the file.
        ComboBox2.Sorted = False
        ComboBox2.Items.Insert(0, "Mix Mode")
        ' The saved index is applied to the list as rebuilt from this file, so it selects whatever
        ' mode now sits at that position.
        If My.Settings.ModeIndex >= 0 Then
            ComboBox2.SelectedIndex = My.Settings.ModeIndex
        Else
            ComboBox2.SelectedIndex = 0
        End If
        selectMode = ComboBox2.SelectedItem
        ComboBox3.Sorted = False
        ComboBox3.Items.Insert(0, "All Band")
        ComboBox3.SelectedIndex = 0
        ' These are the years of the first and last records in file order, not the smallest and
        ' largest years. A log with no complete record has neither.
        fromYear = If(DT.Rows.Count > 0, DT.Rows(0)(0), "")
        toYear = If(DT.Rows.Count > 0, DT.Rows(DT.Rows.Count - 1)(0), "")
        ' numAll is the index of the last row, one less than the number of records.
        numAll = DT.Rows.Count - 1
        ' The summaries and charts run only after DT is complete and the year, mode and band
        ' selections have been set.
        FillBandSummary()
        FillModeSummary()
        DrawMainCharts()
        Me.Text = "Total " + Str(DT.Rows.Count) + " QSOs found in " + FileTitle + " from " + fromYear + " to " + toYear + "  (including " + Str(numInformationalEntry) + " informational entries)"
        ' The whole title is replaced only when no record read had the deleted flag.
        If numDXCCdeletedField = 0 Then
            Me.Text = "<APP_LOGGER32_DXCC_DELETED:1>Y/N field not found"
        End If
        ' Menus that show informational entries or unknown-DXCC QSOs are disabled when this read
        ' found none.
        If numInformationalEntry = 0 Then
            ShowInformationalEntriesToolStripMenuItem.Enabled = False
        End If
        If numUnknownDXCC = 0 Then
            ShowQSOsWithUnknownDXCCToolStripMenuItem.Enabled = False
        End If
    End Sub

End Class
