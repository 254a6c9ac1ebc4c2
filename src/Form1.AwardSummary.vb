' Counts distinct codes and references across every row of DT in a single pass and shows the
' totals in summary grids on Form13 and Form16. FillAwardSummary first lays out row labels and
' headers. It then loops over DT, building for each tally a vbCrLf-joined text list that serves as
' the set of codes already counted, plus a matching Integer count; ListBox1 and ListBox2 play the
' same role for column 18. After the loop the counts are copied into the grids, and
' AwardSummaryBackcolor runs last. Between calls nothing is kept except the ListBox contents,
' which are cleared on entry, and progressIndex, which advances once per row.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds every tally from scratch on each call, since all the lists and counts are locals.
    ''' Column 1 of each summary grid gets the worked figure and column 2 the confirmed one.
    ''' "Confirmed" means a "Y" in column 10 or 11 for the DXCC, mode and band tallies, in 10 or 12
    ''' for Tanuki and IOTA, and in any of 10, 11 or 12 for the column 18 tally. With no rows in DT
    ''' every count stays 0 and the grids show zeros.
    ''' </summary>
    Private Sub FillAwardSummary()
        'DXCC all time: Mix, CW, Digital, Phone (_All worked, _Current confirmed)
        Dim Count_D_Mix_A_All As Integer
        Dim Count_D_CW_A_All As Integer
        Dim Count_D_Digi_A_All As Integer
        Dim Count_D_Ph_A_All As Integer
        Dim Count_D_Mix_A_Current As Integer
        Dim Count_D_CW_A_Current As Integer
        Dim Count_D_Digi_A_Current As Integer
        Dim Count_D_Ph_A_Current As Integer
        Dim Award_D_Mix_A_All As String
        Dim Award_D_CW_A_All As String
        Dim Award_D_Digi_A_All As String
        Dim Award_D_Ph_A_All As String
        Dim Award_D_Mix_A_Current As String
        Dim Award_D_CW_A_Current As String
        Dim Award_D_Digi_A_Current As String
        Dim Award_D_Ph_A_Current As String
        'DXCC current: Mix, CW, Digital, Phone (_All worked, _Current confirmed)
        Dim Count_A_Mix_A_All As Integer
        Dim Count_A_CW_A_All As Integer
        Dim Count_A_Digi_A_All As Integer
        Dim Count_A_Ph_A_All As Integer
        Dim Count_A_Mix_A_Current As Integer
        Dim Count_A_CW_A_Current As Integer
        Dim Count_A_Digi_A_Current As Integer
        Dim Count_A_Ph_A_Current As Integer
        Dim Award_A_Mix_A_All As String
        Dim Award_A_CW_A_All As String
        Dim Award_A_Digi_A_All As String
        Dim Award_A_Ph_A_All As String
        Dim Award_A_Mix_A_Current As String
        Dim Award_A_CW_A_Current As String
        Dim Award_A_Digi_A_Current As String
        Dim Award_A_Ph_A_Current As String
        'Tanuki
        Dim CountTanuki_All As Integer
        Dim CountTanuki_Current As Integer
        Dim AwardTanuki_All As String
        Dim AwardTanuki_Current As String
        'IOTA
        Dim CountIOTA_All As Integer
        Dim CountIOTA_Current As Integer
        Dim AwardIOTA_All As String
        Dim AwardIOTA_Current As String
        'ListBox entries
        Dim CountAll As Integer
        Dim CountCurr As Integer
        'FT4, FT8, FT4_FT8, PSK, RTTY all time
        Dim CountFT4_D_All As Integer
        Dim CountFT4_D_Current As Integer
        Dim CountFT8_D_All As Integer
        Dim CountFT8_D_Current As Integer
        Dim CountMix_D_All As Integer
        Dim CountMix_D_Current As Integer
        Dim CountPSK_D_All As Integer
        Dim CountPSK_D_Current As Integer
        Dim CountRTTY_D_All As Integer
        Dim CountRTTY_D_Current As Integer
        Dim AwardFT4_D_All As String
        Dim AwardFT4_D_Current As String
        Dim AwardFT8_D_All As String
        Dim AwardFT8_D_Current As String
        Dim AwardMix_D_All As String
        Dim AwardMix_D_Current As String
        Dim AwardPSK_D_All As String
        Dim AwardPSK_D_Current As String
        Dim AwardRTTY_D_All As String
        Dim AwardRTTY_D_Current As String
        'FT4, FT8, FT4_FT8, PSK, RTTY current
        Dim CountFT4_A_All As Integer
        Dim CountFT4_A_Current As Integer
        Dim CountFT8_A_All As Integer
        Dim CountFT8_A_Current As Integer
        Dim CountMix_A_All As Integer
        Dim CountMix_A_Current As Integer
        Dim CountPSK_A_All As Integer
        Dim CountPSK_A_Current As Integer
        Dim CountRTTY_A_All As Integer
        Dim CountRTTY_A_Current As Integer
        Dim AwardFT4_A_All As String
        Dim AwardFT4_A_Current As String
        Dim AwardFT8_A_All As String
        Dim AwardFT8_A_Current As String
        Dim AwardMix_A_All As String
        Dim AwardMix_A_Current As String
        Dim AwardPSK_A_All As String
        Dim AwardPSK_A_Current As String
        Dim AwardRTTY_A_All As String
        Dim AwardRTTY_A_Current As String
        'DXCC by band
        Dim Count160m_D_CW_Digi_All As Integer
        Dim Count160m_D_CW_Digi_Current As Integer
        Dim CountCWBy160 As String
        Dim CountCWBy160_C As String
        Dim Count80m_D_CW_Digi_All As Integer
        Dim Count80m_D_CW_Digi_Current As Integer
        Dim CountCWBy80 As String
        Dim CountCWBy80_C As String
        Dim Count40m_D_CW_Digi_All As Integer
        Dim Count40m_D_CW_Digi_Current As Integer
        Dim CountCWBy40 As String
        Dim CountCWBy40_C As String
        Dim Count30m_D_Digi_All As Integer
        Dim Count30m_D_Digi_Current As Integer
        Dim CountDigiBy30 As String
        Dim CountDigiBy30_C As String
        Dim Count20m_D_Digi_All As Integer
        Dim Count20m_D_Digi_Current As Integer
        Dim CountDigiBy20 As String
        Dim CountDigiBy20_C As String
        Dim Count17m_D_Digi_All As Integer
        Dim Count17m_D_Digi_Current As Integer
        Dim CountDigiBy17 As String
        Dim CountDigiBy17_C As String
        Dim Count15m_D_Digi_All As Integer
        Dim Count15m_D_Digi_Current As Integer
        Dim CountDigiBy15 As String
        Dim CountDigiBy15_C As String
        Dim Count12m_D_Digi_All As Integer
        Dim Count12m_D_Digi_Current As Integer
        Dim CountDigiBy12 As String
        Dim CountDigiBy12_C As String
        Dim Count10m_D_Digi_All As Integer
        Dim Count10m_D_Digi_Current As Integer
        Dim CountDigiBy10 As String
        Dim CountDigiBy10_C As String
        Dim Count6m_D_Phone_All As Integer
        Dim Count6m_D_Phone_Current As Integer
        Dim CountPhoneBy6 As String
        Dim CountPhoneBy6_C As String

        ' Row labels and headers are set before the loop and values after it. The label order Mix,
        ' CW, Digital, Phone must match the row indexes written into columns 1 and 2 later.
        ' Clearing the selection and current cell stops the first cell from showing as
        ' highlighted.
        With Form13.DataGridView1
            .RowCount = 4
            For i = 0 To 3
                .Rows(i).Height = 17
            Next
            .Rows(0).Cells(0).Value = "DXCC_Mix"
            .Rows(1).Cells(0).Value = "DXCC_CW"
            .Rows(2).Cells(0).Value = "DXCC_Digital"
            .Rows(3).Cells(0).Value = "DXCC_Phone"
            .Columns(0).HeaderText = "DXCC all time"
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Same four-row layout as DataGridView1, filled later from the _A counts instead of the _D
        ' ones.
        With Form13.DataGridView4
            .RowCount = 4
            For i = 0 To 3
                .Rows(i).Height = 17
            Next
            .Rows(0).Cells(0).Value = "DXCC_Mix"
            .Rows(1).Cells(0).Value = "DXCC_CW"
            .Rows(2).Cells(0).Value = "DXCC_Digital"
            .Rows(3).Cells(0).Value = "DXCC_Phone"
            .Columns(0).HeaderText = "DXCC current"
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' The row order FT4, FT8, FT4 & FT8, PSK, RTTY must match the indexes used when the counts
        ' are written after the loop; DataGridView7 below repeats it for the _A counts.
        With Form13.DataGridView6
            .RowCount = 5
            For i = 0 To 4
                .Rows(i).Height = 17
            Next
            .Rows(0).Cells(0).Value = "FT4"
            .Rows(1).Cells(0).Value = "FT8"
            .Rows(2).Cells(0).Value = "FT4 & FT8"
            .Rows(3).Cells(0).Value = "PSK"
            .Rows(4).Cells(0).Value = "RTTY"
            .Columns(0).HeaderText = "DXCC all time"
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        With Form13.DataGridView7
            .RowCount = 5
            For i = 0 To 4
                .Rows(i).Height = 17
            Next
            .Rows(0).Cells(0).Value = "FT4"
            .Rows(1).Cells(0).Value = "FT8"
            .Rows(2).Cells(0).Value = "FT4 & FT8"
            .Rows(3).Cells(0).Value = "PSK"
            .Rows(4).Cells(0).Value = "RTTY"
            .Columns(0).HeaderText = "DXCC current"
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Single-row grids: DataGridView2 later gets the Tanuki counts, DataGridView3 the IOTA
        ' counts and DataGridView5 the ListBox tallies, each in columns 1 and 2.
        With Form13.DataGridView2
            .RowCount = 1
            .Rows(0).Height = 15

            .Rows(0).Cells(0).Value = "Mix"

        End With

        With Form13.DataGridView3
            .RowCount = 1
            .Rows(0).Height = 15

            .Rows(0).Cells(0).Value = "Mix"

        End With

        With Form13.DataGridView5
            .RowCount = 1
            .Rows(0).Height = 15

            .Rows(0).Cells(0).Value = "Mix"

        End With

        ' Gets the sum of the ten per-band counts after the loop.
        With Form13.DataGridView8
            .RowCount = 1
            .Rows(0).Height = 15

            .Rows(0).Cells(0).Value = "Total"
            .Columns(0).HeaderText = "DXCC challenge"
        End With

        ' Every list string starts empty, so the first InStr on it returns 0 and the first code
        ' appended begins the list cleanly; they are locals, so nothing from a previous call
        ' survives.
        Award_D_CW_A_All = ""
        Award_D_CW_A_Current = ""
        Award_D_Digi_A_All = ""
        Award_D_Digi_A_Current = ""
        Award_D_Ph_A_All = ""
        Award_D_Ph_A_Current = ""
        Award_D_Mix_A_All = ""
        Award_D_Mix_A_Current = ""
        Award_A_CW_A_All = ""
        Award_A_CW_A_Current = ""
        Award_A_Digi_A_All = ""
        Award_A_Digi_A_Current = ""
        Award_A_Ph_A_All = ""
        Award_A_Ph_A_Current = ""
        Award_A_Mix_A_All = ""
        Award_A_Mix_A_Current = ""
        AwardTanuki_All = ""
        AwardTanuki_Current = ""
        AwardIOTA_All = ""
        AwardIOTA_Current = ""

        AwardFT4_D_All = ""
        AwardFT4_D_Current = ""
        AwardFT8_D_All = ""
        AwardFT8_D_Current = ""
        AwardMix_D_All = ""
        AwardMix_D_Current = ""
        AwardPSK_D_All = ""
        AwardPSK_D_Current = ""
        AwardRTTY_D_All = ""
        AwardRTTY_D_Current = ""

        AwardFT4_A_All = ""
        AwardFT4_A_Current = ""
        AwardFT8_A_All = ""
        AwardFT8_A_Current = ""
        AwardMix_A_All = ""
        AwardMix_A_Current = ""
        AwardPSK_A_All = ""
        AwardPSK_A_Current = ""
        AwardRTTY_A_All = ""
        AwardRTTY_A_Current = ""

        CountCWBy160 = ""
        CountCWBy160_C = ""
        CountCWBy80 = ""
        CountCWBy80_C = ""
        CountCWBy40 = ""
        CountCWBy40_C = ""
        CountDigiBy30 = ""
        CountDigiBy30_C = ""
        CountDigiBy20 = ""
        CountDigiBy20_C = ""
        CountDigiBy17 = ""
        CountDigiBy17_C = ""
        CountDigiBy15 = ""
        CountDigiBy15_C = ""
        CountDigiBy12 = ""
        CountDigiBy12_C = ""
        CountDigiBy10 = ""
        CountDigiBy10_C = ""
        CountPhoneBy6 = ""
        CountPhoneBy6_C = ""

        ' Both ListBoxes act as the sets for the column 18 tally and end up holding its distinct
        ' values, so they must be emptied before the loop or entries from an earlier call would
        ' block new counts.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ' Rows are visited in table order, and that order matters: the mode tallies test column 17
        ' and confirmation only on the first row where a code enters a list, so a different row
        ' order in DT can change some counts.
        For t = 0 To DT.Rows.Count - 1

            ' Rows whose code is "000" skip every DXCC and mode tally here and the band tally
            ' below, but still take part in the Tanuki, IOTA and column 18 steps.
            If DT.Rows(t)(3) <> "000" Then
                ' InStr returning 0 means the code is not yet in the list. For rows with codes
                ' 291, 291 and 110, the list grows to "291", vbCrLf, "110", vbCrLf and the count
                ' ends at 2, because the second 291 is found.
                If InStr(Award_D_Mix_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for All
                    Award_D_Mix_A_All = Award_D_Mix_A_All + DT.Rows(t)(3) + vbCrLf
                    Count_D_Mix_A_All = Count_D_Mix_A_All + 1

                    ' The column 17 test sits inside the new-code branch, so it is made only on
                    ' the first row for each code. If code 291 first appears with column 17 "Y"
                    ' and later with "N", the later row finds 291 already listed and skips this
                    ' block, so 291 never reaches the _A list. Every _A worked tally in the mode
                    ' steps below is nested the same way.
                    If DT.Rows(t)(17) = "N" Then
                        If InStr(Award_A_Mix_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                            Award_A_Mix_A_All = Award_A_Mix_A_All + DT.Rows(t)(3) + vbCrLf
                            Count_A_Mix_A_All = Count_A_Mix_A_All + 1
                        End If
                    End If
                End If
                'ここまで
                If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                    ' Confirmation is tested apart from the worked step, so a code first logged
                    ' unconfirmed is still added here by any later row that has "Y" in column 10
                    ' or 11.
                    If InStr(Award_D_Mix_A_Current, DT.Rows(t)(3)) = 0 Then
                        Award_D_Mix_A_Current = Award_D_Mix_A_Current + DT.Rows(t)(3) + vbCrLf
                        Count_D_Mix_A_Current = Count_D_Mix_A_Current + 1

                        ' The same first-row rule applies: only the first confirmed row for a code
                        ' is tested.
                        If DT.Rows(t)(17) = "N" Then
                            If InStr(Award_A_Mix_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                Award_A_Mix_A_Current = Award_A_Mix_A_Current + DT.Rows(t)(3) + vbCrLf
                                Count_A_Mix_A_Current = Count_A_Mix_A_Current + 1
                            End If
                        End If
                    End If
                End If

                ' Modes not named in any Case below fall through the Select and are counted only
                ' in the Mix tallies above. Case matching is exact, so "PSK" does not take in a
                ' value such as "PSK31".
                Select Case DT.Rows(t)(4)
                    Case "CW"
                        ' CW rows feed only the CW tallies, and their worked and confirmed steps
                        ' follow the same first-row nesting as the Mix ones.
                        If InStr(Award_D_CW_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge CW
                            Award_D_CW_A_All = Award_D_CW_A_All + DT.Rows(t)(3) + vbCrLf
                            Count_D_CW_A_All = Count_D_CW_A_All + 1

                            If DT.Rows(t)(17) = "N" Then
                                If InStr(Award_A_CW_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                    Award_A_CW_A_All = Award_A_CW_A_All + DT.Rows(t)(3) + vbCrLf
                                    Count_A_CW_A_All = Count_A_CW_A_All + 1
                                End If
                            End If

                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(Award_D_CW_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge CW
                                Award_D_CW_A_Current = Award_D_CW_A_Current + DT.Rows(t)(3) + vbCrLf
                                Count_D_CW_A_Current = Count_D_CW_A_Current + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(Award_A_CW_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        Award_A_CW_A_Current = Award_A_CW_A_Current + DT.Rows(t)(3) + vbCrLf
                                        Count_A_CW_A_Current = Count_A_CW_A_Current + 1
                                    End If
                                End If
                            End If
                        End If
                    ' All seven modes count toward the Digital row, but only FT4, FT8, PSK and
                    ' RTTY have rows of their own in DataGridView6 and DataGridView7. JT9, JT65
                    ' and T10 rows add to the Digital totals alone.
                    Case "FT4", "FT8", "PSK", "RTTY", "JT9", "JT65", "T10"
                        If InStr(Award_D_Digi_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge FT4,FT8,PSK,RTTY,JT9,JT65
                            Award_D_Digi_A_All = Award_D_Digi_A_All + DT.Rows(t)(3) + vbCrLf
                            Count_D_Digi_A_All = Count_D_Digi_A_All + 1
                            If DT.Rows(t)(17) = "N" Then
                                If InStr(Award_A_Digi_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                    Award_A_Digi_A_All = Award_A_Digi_A_All + DT.Rows(t)(3) + vbCrLf
                                    Count_A_Digi_A_All = Count_A_Digi_A_All + 1
                                End If
                            End If
                        End If

                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(Award_D_Digi_A_Current, DT.Rows(t)(3)) = 0 Then
                                Award_D_Digi_A_Current = Award_D_Digi_A_Current + DT.Rows(t)(3) + vbCrLf
                                Count_D_Digi_A_Current = Count_D_Digi_A_Current + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(Award_A_Digi_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        Award_A_Digi_A_Current = Award_A_Digi_A_Current + DT.Rows(t)(3) + vbCrLf
                                        Count_A_Digi_A_Current = Count_A_Digi_A_Current + 1
                                    End If
                                End If
                            End If
                        End If
                        ' The FT4 lists are separate from the Digital lists, so a code already
                        ' counted for Digital through a PSK row is still new here on its first FT4
                        ' row. The first-row rule applies within these lists as well.
                        If DT.Rows(t)(4) = "FT4" Then                       'DXCC Challenge FT4
                            If InStr(AwardFT4_D_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for All
                                AwardFT4_D_All = AwardFT4_D_All + DT.Rows(t)(3) + vbCrLf
                                CountFT4_D_All = CountFT4_D_All + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(AwardFT4_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        AwardFT4_A_All = AwardFT4_A_All + DT.Rows(t)(3) + vbCrLf
                                        CountFT4_A_All = CountFT4_A_All + 1
                                    End If
                                End If
                            End If
                            If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                                If InStr(AwardFT4_D_Current, DT.Rows(t)(3)) = 0 Then
                                    AwardFT4_D_Current = AwardFT4_D_Current + DT.Rows(t)(3) + vbCrLf
                                    CountFT4_D_Current = CountFT4_D_Current + 1
                                    If DT.Rows(t)(17) = "N" Then
                                        If InStr(AwardFT4_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                            AwardFT4_A_Current = AwardFT4_A_Current + DT.Rows(t)(3) + vbCrLf
                                            CountFT4_A_Current = CountFT4_A_Current + 1
                                        End If
                                    End If
                                End If
                            End If

                        End If
                        If DT.Rows(t)(4) = "FT8" Then                        'DXCC Challenge for FT8
                            If InStr(AwardFT8_D_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for All
                                AwardFT8_D_All = AwardFT8_D_All + DT.Rows(t)(3) + vbCrLf
                                CountFT8_D_All = CountFT8_D_All + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(AwardFT8_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        AwardFT8_A_All = AwardFT8_A_All + DT.Rows(t)(3) + vbCrLf
                                        CountFT8_A_All = CountFT8_A_All + 1
                                    End If
                                End If
                            End If
                            If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                                If InStr(AwardFT8_D_Current, DT.Rows(t)(3)) = 0 Then
                                    AwardFT8_D_Current = AwardFT8_D_Current + DT.Rows(t)(3) + vbCrLf
                                    CountFT8_D_Current = CountFT8_D_Current + 1
                                    If DT.Rows(t)(17) = "N" Then
                                        If InStr(AwardFT8_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                            AwardFT8_A_Current = AwardFT8_A_Current + DT.Rows(t)(3) + vbCrLf
                                            CountFT8_A_Current = CountFT8_A_Current + 1
                                        End If
                                    End If
                                End If
                            End If

                        End If
                        ' Union of FT4 and FT8 rows. If code 291 is logged first on FT4 and then
                        ' on FT8, the FT4 and FT8 counts each become 1, and this count also stays
                        ' at 1 because the FT8 row finds 291 already listed.
                        If DT.Rows(t)(4) = "FT4" Or DT.Rows(t)(4) = "FT8" Then
                            If InStr(AwardMix_D_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Both FT4 & FT8
                                AwardMix_D_All = AwardMix_D_All + DT.Rows(t)(3) + vbCrLf
                                CountMix_D_All = CountMix_D_All + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(AwardMix_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        AwardMix_A_All = AwardMix_A_All + DT.Rows(t)(3) + vbCrLf
                                        CountMix_A_All = CountMix_A_All + 1
                                    End If
                                End If
                            End If
                            If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                                If InStr(AwardMix_D_Current, DT.Rows(t)(3)) = 0 Then
                                    AwardMix_D_Current = AwardMix_D_Current + DT.Rows(t)(3) + vbCrLf
                                    CountMix_D_Current = CountMix_D_Current + 1
                                    If DT.Rows(t)(17) = "N" Then
                                        If InStr(AwardMix_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                            AwardMix_A_Current = AwardMix_A_Current + DT.Rows(t)(3) + vbCrLf
                                            CountMix_A_Current = CountMix_A_Current + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' PSK and RTTY rows follow the same worked, column 17 and confirmed
                        ' pattern as FT4, each in its own lists.
                        If DT.Rows(t)(4) = "PSK" Then
                            If InStr(AwardPSK_D_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for PSK
                                AwardPSK_D_All = AwardPSK_D_All + DT.Rows(t)(3) + vbCrLf
                                CountPSK_D_All = CountPSK_D_All + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(AwardPSK_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        AwardPSK_A_All = AwardPSK_A_All + DT.Rows(t)(3) + vbCrLf
                                        CountPSK_A_All = CountPSK_A_All + 1
                                    End If
                                End If
                            End If
                            If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                                If InStr(AwardPSK_D_Current, DT.Rows(t)(3)) = 0 Then
                                    AwardPSK_D_Current = AwardPSK_D_Current + DT.Rows(t)(3) + vbCrLf
                                    CountPSK_D_Current = CountPSK_D_Current + 1
                                    If DT.Rows(t)(17) = "N" Then
                                        If InStr(AwardPSK_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                            AwardPSK_A_Current = AwardPSK_A_Current + DT.Rows(t)(3) + vbCrLf
                                            CountPSK_A_Current = CountPSK_A_Current + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        If DT.Rows(t)(4) = "RTTY" Then
                            If InStr(AwardRTTY_D_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for RTTY
                                AwardRTTY_D_All = AwardRTTY_D_All + DT.Rows(t)(3) + vbCrLf
                                CountRTTY_D_All = CountRTTY_D_All + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(AwardRTTY_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        AwardRTTY_A_All = AwardRTTY_A_All + DT.Rows(t)(3) + vbCrLf
                                        CountRTTY_A_All = CountRTTY_A_All + 1
                                    End If
                                End If
                            End If
                            If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                                If InStr(AwardRTTY_D_Current, DT.Rows(t)(3)) = 0 Then
                                    AwardRTTY_D_Current = AwardRTTY_D_Current + DT.Rows(t)(3) + vbCrLf
                                    CountRTTY_D_Current = CountRTTY_D_Current + 1
                                    If DT.Rows(t)(17) = "N" Then
                                        If InStr(AwardRTTY_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                            AwardRTTY_A_Current = AwardRTTY_A_Current + DT.Rows(t)(3) + vbCrLf
                                            CountRTTY_A_Current = CountRTTY_A_Current + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    ' AM, FM and SSB rows share one set of lists, so a code worked on SSB and
                    ' again on FM counts once.
                    Case "AM", "FM", "SSB"
                        'DXCC Challenge for Phone
                        If InStr(Award_D_Ph_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for All
                            Award_D_Ph_A_All = Award_D_Ph_A_All + DT.Rows(t)(3) + vbCrLf
                            Count_D_Ph_A_All = Count_D_Ph_A_All + 1
                            If DT.Rows(t)(17) = "N" Then
                                If InStr(Award_A_Ph_A_All, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                    Award_A_Ph_A_All = Award_A_Ph_A_All + DT.Rows(t)(3) + vbCrLf
                                    Count_A_Ph_A_All = Count_A_Ph_A_All + 1
                                End If
                            End If
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(Award_D_Ph_A_Current, DT.Rows(t)(3)) = 0 Then
                                Award_D_Ph_A_Current = Award_D_Ph_A_Current + DT.Rows(t)(3) + vbCrLf
                                Count_D_Ph_A_Current = Count_D_Ph_A_Current + 1
                                If DT.Rows(t)(17) = "N" Then
                                    If InStr(Award_A_Ph_A_Current, DT.Rows(t)(3)) = 0 Then     'DXCC Challenge for Current
                                        Award_A_Ph_A_Current = Award_A_Ph_A_Current + DT.Rows(t)(3) + vbCrLf
                                        Count_A_Ph_A_Current = Count_A_Ph_A_Current + 1
                                    End If
                                End If
                            End If
                        End If
                End Select
            End If
            'Award Tanuki now
            If DT.Rows(t)(16) <> "" Then
                ' The reference is taken with a vbCrLf terminator, leaving the row as it is.
                ' Searching with the terminator stops a reference from matching the start of a
                ' longer one, so "AB-1" is not found in a list holding "AB-12". The current list
                ' below uses the same terminated value.
                Dim refTanuki As String = DT.Rows(t)(16) + vbCrLf
                If InStr(AwardTanuki_All, refTanuki) = 0 Then
                    CountTanuki_All = CountTanuki_All + 1
                    AwardTanuki_All = AwardTanuki_All + refTanuki
                End If
                ' Confirmation here is column 10 or 12, not the 10 or 11 used by the DXCC tallies.
                ' The listed test comes first, so a reference already in the confirmed list is
                ' skipped without looking at the flags.
                If InStr(AwardTanuki_Current, refTanuki) = 0 Then
                    If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(12) = "Y" Then
                        CountTanuki_Current = CountTanuki_Current + 1
                        AwardTanuki_Current = AwardTanuki_Current + refTanuki
                    End If
                End If
            End If

            'Award IOTA Mix
            If DT.Rows(t)(9) <> "" Then
                ' Same as the Tanuki step: the search includes the terminator, so a reference is
                ' not matched against the start of a longer one.
                Dim refIOTA As String = DT.Rows(t)(9) + vbCrLf
                ' The worked IOTA count does not depend on columns 3 or 17, so rows with code
                ' "000" still add here.
                If InStr(AwardIOTA_All, refIOTA) = 0 Then
                    CountIOTA_All = CountIOTA_All + 1
                    AwardIOTA_All = AwardIOTA_All + refIOTA

                End If
                If InStr(AwardIOTA_Current, refIOTA) = 0 Then
                    ' Same flag pair as the Tanuki step: column 10 or 12.
                    If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(12) = "Y" Then
                        CountIOTA_Current = CountIOTA_Current + 1
                        AwardIOTA_Current = AwardIOTA_Current + refIOTA
                    End If
                End If
            End If

            ' The ListBox is the set for this tally. Items.Contains compares by Equals against the
            ' values already added, and the empty Then branch means a value already present is
            ' neither counted nor added again.
            If DT.Rows(t)(18) <> "" Then
                If ListBox1.Items.Contains(DT.Rows(t)(18)) Then
                Else
                    CountAll = CountAll + 1
                    ListBox1.Items.Add(DT.Rows(t)(18))
                End If

                ' A "Y" in any of columns 10, 11 or 12 counts as confirmed for this tally, a wider
                ' test than the other steps use.
                If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(12) = "Y" Or DT.Rows(t)(11) = "Y" Then
                    If ListBox2.Items.Contains(DT.Rows(t)(18)) Then
                    Else
                        CountCurr = CountCurr + 1
                        ListBox2.Items.Add(DT.Rows(t)(18))
                    End If
                End If
            End If

            ' Unlike the mode steps, column 17 is tested on every row before the band lists are
            ' searched, so no first-row rule applies. If code 291 is first logged with column 17
            ' "Y" and later with "N" on 20m, the later row still adds 291 to the 20m list.
            If DT.Rows(t)(3) <> "000" And DT.Rows(t)(17) = "N" Then
                'Award DXCC by band Band now
                Select Case DT.Rows(t)(5)
                    Case "160m"
                        ' Each band keeps its own list, so one code counts once per band it
                        ' appears on. It counts once more in that band's confirmed list if any row
                        ' for it there has "Y" in column 10 or 11.
                        If InStr(CountCWBy160, DT.Rows(t)(3)) = 0 Then
                            Count160m_D_CW_Digi_All = Count160m_D_CW_Digi_All + 1
                            CountCWBy160 = CountCWBy160 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountCWBy160_C, DT.Rows(t)(3)) = 0 Then
                                Count160m_D_CW_Digi_Current = Count160m_D_CW_Digi_Current + 1
                                CountCWBy160_C = CountCWBy160_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "80m"
                        If InStr(CountCWBy80, DT.Rows(t)(3)) = 0 Then
                            Count80m_D_CW_Digi_All = Count80m_D_CW_Digi_All + 1
                            CountCWBy80 = CountCWBy80 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountCWBy80_C, DT.Rows(t)(3)) = 0 Then
                                Count80m_D_CW_Digi_Current = Count80m_D_CW_Digi_Current + 1
                                CountCWBy80_C = CountCWBy80_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "40m"
                        If InStr(CountCWBy40, DT.Rows(t)(3)) = 0 Then
                            Count40m_D_CW_Digi_All = Count40m_D_CW_Digi_All + 1
                            CountCWBy40 = CountCWBy40 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountCWBy40_C, DT.Rows(t)(3)) = 0 Then
                                Count40m_D_CW_Digi_Current = Count40m_D_CW_Digi_Current + 1
                                CountCWBy40_C = CountCWBy40_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "30m"
                        If InStr(CountDigiBy30, DT.Rows(t)(3)) = 0 Then
                            Count30m_D_Digi_All = Count30m_D_Digi_All + 1
                            CountDigiBy30 = CountDigiBy30 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy30_C, DT.Rows(t)(3)) = 0 Then
                                Count30m_D_Digi_Current = Count30m_D_Digi_Current + 1
                                CountDigiBy30_C = CountDigiBy30_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "20m"
                        If InStr(CountDigiBy20, DT.Rows(t)(3)) = 0 Then
                            Count20m_D_Digi_All = Count20m_D_Digi_All + 1
                            CountDigiBy20 = CountDigiBy20 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy20_C, DT.Rows(t)(3)) = 0 Then
                                Count20m_D_Digi_Current = Count20m_D_Digi_Current + 1
                                CountDigiBy20_C = CountDigiBy20_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "17m"
                        If InStr(CountDigiBy17, DT.Rows(t)(3)) = 0 Then
                            Count17m_D_Digi_All = Count17m_D_Digi_All + 1
                            CountDigiBy17 = CountDigiBy17 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy17_C, DT.Rows(t)(3)) = 0 Then
                                Count17m_D_Digi_Current = Count17m_D_Digi_Current + 1
                                CountDigiBy17_C = CountDigiBy17_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "15m"
                        If InStr(CountDigiBy15, DT.Rows(t)(3)) = 0 Then
                            Count15m_D_Digi_All = Count15m_D_Digi_All + 1
                            CountDigiBy15 = CountDigiBy15 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy15_C, DT.Rows(t)(3)) = 0 Then
                                Count15m_D_Digi_Current = Count15m_D_Digi_Current + 1
                                CountDigiBy15_C = CountDigiBy15_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "12m"
                        If InStr(CountDigiBy12, DT.Rows(t)(3)) = 0 Then
                            Count12m_D_Digi_All = Count12m_D_Digi_All + 1
                            CountDigiBy12 = CountDigiBy12 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy12_C, DT.Rows(t)(3)) = 0 Then
                                Count12m_D_Digi_Current = Count12m_D_Digi_Current + 1
                                CountDigiBy12_C = CountDigiBy12_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "10m"
                        If InStr(CountDigiBy10, DT.Rows(t)(3)) = 0 Then
                            Count10m_D_Digi_All = Count10m_D_Digi_All + 1
                            CountDigiBy10 = CountDigiBy10 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountDigiBy10_C, DT.Rows(t)(3)) = 0 Then
                                Count10m_D_Digi_Current = Count10m_D_Digi_Current + 1
                                CountDigiBy10_C = CountDigiBy10_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                    Case "6m"
                        If InStr(CountPhoneBy6, DT.Rows(t)(3)) = 0 Then
                            Count6m_D_Phone_All = Count6m_D_Phone_All + 1
                            CountPhoneBy6 = CountPhoneBy6 + DT.Rows(t)(3) + vbCrLf
                        End If
                        If DT.Rows(t)(10) = "Y" Or DT.Rows(t)(11) = "Y" Then
                            If InStr(CountPhoneBy6_C, DT.Rows(t)(3)) = 0 Then
                                Count6m_D_Phone_Current = Count6m_D_Phone_Current + 1
                                CountPhoneBy6_C = CountPhoneBy6_C + DT.Rows(t)(3) + vbCrLf
                            End If
                        End If
                End Select
            End If
            ' progressIndex is not reset here, so the caller must set it and ProgressBar1.Maximum to
            ' fit the row count; setting Value above Maximum throws ArgumentOutOfRangeException.
            progressIndex = progressIndex + 1
            ProgressBar1.Value = progressIndex
        Next

        Dim TotalCountCurr As Integer
        Dim TotalCountAll As Integer
        ' Sum of the ten band counts. With code 291 worked on 20m and 40m and code 110 on 20m, the
        ' 20m count is 2, the 40m count 1, and TotalCountAll 3.
        TotalCountAll = Count160m_D_CW_Digi_All + Count80m_D_CW_Digi_All + Count40m_D_CW_Digi_All + Count30m_D_Digi_All + Count20m_D_Digi_All + Count17m_D_Digi_All + Count15m_D_Digi_All + Count12m_D_Digi_All + Count10m_D_Digi_All + Count6m_D_Phone_All
        TotalCountCurr = Count160m_D_CW_Digi_Current + Count80m_D_CW_Digi_Current + Count40m_D_CW_Digi_Current + Count30m_D_Digi_Current + Count20m_D_Digi_Current + Count17m_D_Digi_Current + Count15m_D_Digi_Current + Count12m_D_Digi_Current + Count10m_D_Digi_Current + Count6m_D_Phone_Current

        ' Column 1 gets the worked counts and column 2 the confirmed counts, in the row order
        ' labelled before the loop; the grid needs at least three columns for these writes.
        With Form13.DataGridView1
            .Rows(0).Cells(1).Value = Count_D_Mix_A_All
            .Rows(1).Cells(1).Value = Count_D_CW_A_All
            .Rows(2).Cells(1).Value = Count_D_Digi_A_All
            .Rows(3).Cells(1).Value = Count_D_Ph_A_All
            .Rows(0).Cells(2).Value = Count_D_Mix_A_Current
            .Rows(1).Cells(2).Value = Count_D_CW_A_Current
            .Rows(2).Cells(2).Value = Count_D_Digi_A_Current
            .Rows(3).Cells(2).Value = Count_D_Ph_A_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Same layout, filled from the _A tallies, which are limited to column 17 "N".
        With Form13.DataGridView4
            .Rows(0).Cells(1).Value = Count_A_Mix_A_All
            .Rows(1).Cells(1).Value = Count_A_CW_A_All
            .Rows(2).Cells(1).Value = Count_A_Digi_A_All
            .Rows(3).Cells(1).Value = Count_A_Ph_A_All
            .Rows(0).Cells(2).Value = Count_A_Mix_A_Current
            .Rows(1).Cells(2).Value = Count_A_CW_A_Current
            .Rows(2).Cells(2).Value = Count_A_Digi_A_Current
            .Rows(3).Cells(2).Value = Count_A_Ph_A_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Row 2 holds the FT4 and FT8 union, not a count over all modes.
        With Form13.DataGridView6
            .Rows(0).Cells(1).Value = CountFT4_D_All
            .Rows(1).Cells(1).Value = CountFT8_D_All
            .Rows(2).Cells(1).Value = CountMix_D_All
            .Rows(3).Cells(1).Value = CountPSK_D_All
            .Rows(4).Cells(1).Value = CountRTTY_D_All
            .Rows(0).Cells(2).Value = CountFT4_D_Current
            .Rows(1).Cells(2).Value = CountFT8_D_Current
            .Rows(2).Cells(2).Value = CountMix_D_Current
            .Rows(3).Cells(2).Value = CountPSK_D_Current
            .Rows(4).Cells(2).Value = CountRTTY_D_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' _A counterparts of DataGridView6, in the same row order.
        With Form13.DataGridView7
            .Rows(0).Cells(1).Value = CountFT4_A_All
            .Rows(1).Cells(1).Value = CountFT8_A_All
            .Rows(2).Cells(1).Value = CountMix_A_All
            .Rows(3).Cells(1).Value = CountPSK_A_All
            .Rows(4).Cells(1).Value = CountRTTY_A_All
            .Rows(0).Cells(2).Value = CountFT4_A_Current
            .Rows(1).Cells(2).Value = CountFT8_A_Current
            .Rows(2).Cells(2).Value = CountMix_A_Current
            .Rows(3).Cells(2).Value = CountPSK_A_Current
            .Rows(4).Cells(2).Value = CountRTTY_A_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Tanuki counts from column 16.
        With Form13.DataGridView2
            .Rows(0).Cells(1).Value = CountTanuki_All
            .Rows(0).Cells(2).Value = CountTanuki_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' IOTA counts from column 9.
        With Form13.DataGridView3
            .Rows(0).Cells(1).Value = CountIOTA_All
            .Rows(0).Cells(2).Value = CountIOTA_Current
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' These equal the number of items added to ListBox1 and ListBox2 during this call, since
        ' both counters rise only when an item is added.
        With Form13.DataGridView5
            .Rows(0).Cells(1).Value = CountAll
            .Rows(0).Cells(2).Value = CountCurr
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Band totals, so one code counted on several bands adds once per band.
        With Form13.DataGridView8
            .Rows(0).Cells(1).Value = TotalCountAll
            .Rows(0).Cells(2).Value = TotalCountCurr
            .ClearSelection()
            .CurrentCell = Nothing
        End With

        ' Columns 1 to 10 hold the bands from 160m down to 6m, in the order of the band Select
        ' above. Only RowCount is set here, so the grid must already have at least eleven columns
        ' for the writes to Cells(10).
        With Form16.DataGridView1 'Challenge 4BAC Award
            .RowCount = 2
            For i = 0 To 1
                .Rows(i).Height = 15
            Next
            .Rows(0).Cells(0).Value = "Worked"
            .Rows(1).Cells(0).Value = "Confirmed"
            .Columns(0).HeaderText = "Point"
            .ClearSelection()
            .CurrentCell = Nothing

            ' Row 0 takes the worked band counts.
            .Rows(0).Cells(1).Value = Count160m_D_CW_Digi_All
            .Rows(0).Cells(2).Value = Count80m_D_CW_Digi_All
            .Rows(0).Cells(3).Value = Count40m_D_CW_Digi_All
            .Rows(0).Cells(4).Value = Count30m_D_Digi_All
            .Rows(0).Cells(5).Value = Count20m_D_Digi_All
            .Rows(0).Cells(6).Value = Count17m_D_Digi_All
            .Rows(0).Cells(7).Value = Count15m_D_Digi_All
            .Rows(0).Cells(8).Value = Count12m_D_Digi_All
            .Rows(0).Cells(9).Value = Count10m_D_Digi_All
            .Rows(0).Cells(10).Value = Count6m_D_Phone_All

            ' Row 1 takes the confirmed band counts. Each one is at most the worked count for the
            ' same band, because every row reaching a confirmed list has already passed through
            ' that band's worked list.
            .Rows(1).Cells(1).Value = Count160m_D_CW_Digi_Current
            .Rows(1).Cells(2).Value = Count80m_D_CW_Digi_Current
            .Rows(1).Cells(3).Value = Count40m_D_CW_Digi_Current
            .Rows(1).Cells(4).Value = Count30m_D_Digi_Current
            .Rows(1).Cells(5).Value = Count20m_D_Digi_Current
            .Rows(1).Cells(6).Value = Count17m_D_Digi_Current
            .Rows(1).Cells(7).Value = Count15m_D_Digi_Current
            .Rows(1).Cells(8).Value = Count12m_D_Digi_Current
            .Rows(1).Cells(9).Value = Count10m_D_Digi_Current
            .Rows(1).Cells(10).Value = Count6m_D_Phone_Current

        End With

        ' Runs only after every grid cell above has been written, so it sees the final counts.
        AwardSummaryBackcolor()
    End Sub

End Class
