' Supplies the form's light and gray color theme and per-band working state. Five groups of twelve
' string fields are kept per band, plus Other and All, and clearAll resets every one of them to an
' empty string. DatagridColor first paints every cell of two grids in the current theme colors,
' then paints green the cells in rows 1 to 4 that reach a fixed target. GrayBackcolor applies the
' same theme choice to the form, its combo boxes and Form2, and closing the form stores the theme
' flag and the ComboBox2 selection in My.Settings.
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Twelve DXCC strings, one per band from 160 to 6 plus Other and All; clearAll sets each of
    ''' them to an empty string.
    ''' </summary>
    Private tempDXCC160 As String,
            tempDXCC80 As String,
            tempDXCC40 As String,
            tempDXCC30 As String,
            tempDXCC20 As String,
            tempDXCC17 As String,
            tempDXCC15 As String,
            tempDXCC12 As String,
            tempDXCC10 As String,
            tempDXCC6 As String,
            tempDXCCOther As String,
            tempDXCCAll As String


    ''' <summary>
    ''' WAZ strings laid out per band exactly like the DXCC group, and reset together with it by
    ''' clearAll.
    ''' </summary>
    Private tempWAZ160 As String,
            tempWAZ80 As String,
            tempWAZ40 As String,
            tempWAZ30 As String,
            tempWAZ20 As String,
            tempWAZ17 As String,
            tempWAZ15 As String,
            tempWAZ12 As String,
            tempWAZ10 As String,
            tempWAZ6 As String,
            tempWAZOther As String,
            tempWAZAll As String

    ''' <summary>
    ''' WAS strings with the same twelve-way band layout, also emptied by clearAll.
    ''' </summary>
    Private tempWAS160 As String,
            tempWAS80 As String,
            tempWAS40 As String,
            tempWAS30 As String,
            tempWAS20 As String,
            tempWAS17 As String,
            tempWAS15 As String,
            tempWAS12 As String,
            tempWAS10 As String,
            tempWAS6 As String,
            tempWASOther As String,
            tempWASAll As String

    ''' <summary>
    ''' WAC strings with the same band layout, also emptied by clearAll.
    ''' </summary>
    Private tempWAC160 As String,
            tempWAC80 As String,
            tempWAC40 As String,
            tempWAC30 As String,
            tempWAC20 As String,
            tempWAC17 As String,
            tempWAC15 As String,
            tempWAC12 As String,
            tempWAC10 As String,
            tempWAC6 As String,
            tempWACOther As String,
            tempWACAll As String


    ''' <summary>
    ''' Grid strings with the same band layout, the last of the five groups that clearAll empties.
    ''' </summary>
    Private tempGrid160 As String,
            tempGrid80 As String,
            tempGrid40 As String,
            tempGrid30 As String,
            tempGrid20 As String,
            tempGrid17 As String,
            tempGrid15 As String,
            tempGrid12 As String,
            tempGrid10 As String,
            tempGrid6 As String,
            tempGridOther As String,
            tempGridAll As String

    ''' <summary>
    ''' Works in two passes: it first paints every cell in the theme colors, then overrides rows 1
    ''' to 4 with green on white where a target is met. The first pass has to run first, because the
    ''' second pass only recolors cells that meet a target or fall back to the theme, and it never
    ''' visits column 0 or rows 0 and 5.
    ''' </summary>
    Private Sub DatagridColor()
        Dim x As Integer
        Dim y As Integer

        ' Indexes are fixed, so DataGridView3 needs at least 6 rows and 13 columns, or
        ' Rows(y).Cells(x) throws.
        For x = 0 To 12
            For y = 0 To 5
                With Me.DataGridView3
                    ' Checked means gray mode: white text on DimGray. Otherwise the cells get
                    ' black text on white.
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(y).Cells(x).Style.ForeColor = Color.White
                        .Rows(y).Cells(x).Style.BackColor = Color.DimGray
                    Else
                        .Rows(y).Cells(x).Style.ForeColor = Color.Black
                        .Rows(y).Cells(x).Style.BackColor = Color.White
                    End If
                End With
            Next
        Next

        ' DataGridView2 is smaller and needs at least 5 rows and 9 columns for these fixed
        ' indexes.
        For x = 0 To 8
            For y = 0 To 4
                With Me.DataGridView2
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(y).Cells(x).Style.ForeColor = Color.White
                        .Rows(y).Cells(x).Style.BackColor = Color.DimGray
                    Else
                        .Rows(y).Cells(x).Style.ForeColor = Color.Black
                        .Rows(y).Cells(x).Style.BackColor = Color.White
                    End If
                End With
            Next
        Next

        ' Column 0 is skipped, so only columns 1 to 12 are tested against the targets.
        With Me.DataGridView3
            For r = 1 To 12
                ' Row 1 uses a lower bound, so any value of 100 or more turns green. For example,
                ' 99 keeps the theme colors and 100 or 150 turns green.
                If .Rows(1).Cells(r).Value >= 100 Then
                    .Rows(1).Cells(r).Style.BackColor = Color.Green
                    .Rows(1).Cells(r).Style.ForeColor = Color.White
                Else
                    ' A cell below its target is painted in the theme colors again. This means a
                    ' cell that was green on an earlier call loses its green once its value drops.
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(1).Cells(r).Style.ForeColor = Color.White
                        .Rows(1).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(1).Cells(r).Style.ForeColor = Color.Black
                        .Rows(1).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                ' Rows 2 to 4 test for exact equality with 40, 50 and 6. A row 2 cell holding 39
                ' or 41 keeps the theme colors, and only exactly 40 turns green.
                If .Rows(2).Cells(r).Value = 40 Then
                    .Rows(2).Cells(r).Style.BackColor = Color.Green
                    .Rows(2).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(2).Cells(r).Style.ForeColor = Color.White
                        .Rows(2).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(2).Cells(r).Style.ForeColor = Color.Black
                        .Rows(2).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                If .Rows(3).Cells(r).Value = 50 Then
                    .Rows(3).Cells(r).Style.BackColor = Color.Green
                    .Rows(3).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(3).Cells(r).Style.ForeColor = Color.White
                        .Rows(3).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(3).Cells(r).Style.ForeColor = Color.Black
                        .Rows(3).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                If .Rows(4).Cells(r).Value = 6 Then
                    .Rows(4).Cells(r).Style.BackColor = Color.Green
                    .Rows(4).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(4).Cells(r).Style.ForeColor = Color.White
                        .Rows(4).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(4).Cells(r).Style.ForeColor = Color.Black
                        .Rows(4).Cells(r).Style.BackColor = Color.White
                    End If
                End If
            Next
        End With

        ' Applies the same row targets to DataGridView2, but over its columns 1 to 8.
        With Me.DataGridView2
            For r = 1 To 8
                If .Rows(1).Cells(r).Value >= 100 Then
                    .Rows(1).Cells(r).Style.BackColor = Color.Green
                    .Rows(1).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(1).Cells(r).Style.ForeColor = Color.White
                        .Rows(1).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(1).Cells(r).Style.ForeColor = Color.Black
                        .Rows(1).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                If .Rows(2).Cells(r).Value = 40 Then
                    .Rows(2).Cells(r).Style.BackColor = Color.Green
                    .Rows(2).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(2).Cells(r).Style.ForeColor = Color.White
                        .Rows(2).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(2).Cells(r).Style.ForeColor = Color.Black
                        .Rows(2).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                If .Rows(3).Cells(r).Value = 50 Then
                    .Rows(3).Cells(r).Style.BackColor = Color.Green
                    .Rows(3).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(3).Cells(r).Style.ForeColor = Color.White
                        .Rows(3).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(3).Cells(r).Style.ForeColor = Color.Black
                        .Rows(3).Cells(r).Style.BackColor = Color.White
                    End If
                End If
                If .Rows(4).Cells(r).Value = 6 Then
                    .Rows(4).Cells(r).Style.BackColor = Color.Green
                    .Rows(4).Cells(r).Style.ForeColor = Color.White
                Else
                    If GrayBackcolorToolStripMenuItem.Checked = True Then
                        .Rows(4).Cells(r).Style.ForeColor = Color.White
                        .Rows(4).Cells(r).Style.BackColor = Color.DimGray
                    Else
                        .Rows(4).Cells(r).Style.ForeColor = Color.Black
                        .Rows(4).Cells(r).Style.BackColor = Color.White
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Empties all sixty per-band strings in the five groups, twelve per group. Fields it misses
    ''' would keep values from an earlier run.
    ''' </summary>
    Private Sub clearAll()
        tempDXCC160 = ""
        tempDXCC80 = ""
        tempDXCC40 = ""
        tempDXCC30 = ""
        tempDXCC20 = ""
        tempDXCC17 = ""
        tempDXCC15 = ""
        tempDXCC12 = ""
        tempDXCC10 = ""
        tempDXCC6 = ""
        tempDXCCOther = ""
        tempDXCCAll = ""
        tempWAZ160 = ""
        tempWAZ80 = ""
        tempWAZ40 = ""
        tempWAZ30 = ""
        tempWAZ20 = ""
        tempWAZ17 = ""
        tempWAZ15 = ""
        tempWAZ12 = ""
        tempWAZ10 = ""
        tempWAZ6 = ""
        tempWAZOther = ""
        tempWAZAll = ""
        tempWAS160 = ""
        tempWAS80 = ""
        tempWAS40 = ""
        tempWAS30 = ""
        tempWAS20 = ""
        tempWAS17 = ""
        tempWAS15 = ""
        tempWAS12 = ""
        tempWAS10 = ""
        tempWAS6 = ""
        tempWASOther = ""
        tempWASAll = ""
        tempWAC160 = ""
        tempWAC80 = ""
        tempWAC40 = ""
        tempWAC30 = ""
        tempWAC20 = ""
        tempWAC17 = ""
        tempWAC15 = ""
        tempWAC12 = ""
        tempWAC10 = ""
        tempWAC6 = ""
        tempWACOther = ""
        tempWACAll = ""
        tempGrid160 = ""
        tempGrid80 = ""
        tempGrid40 = ""
        tempGrid30 = ""
        tempGrid20 = ""
        tempGrid17 = ""
        tempGrid15 = ""
        tempGrid12 = ""
        tempGrid10 = ""
        tempGrid6 = ""
        tempGridOther = ""
        tempGridAll = ""
    End Sub

    ''' <summary>
    ''' The handler is empty, so resizing the form changes nothing here.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Runs after the form has closed and copies the gray-mode check state and the ComboBox2 index
    ''' into My.Settings. Any code that reads these settings sees the state as it was when the form
    ''' closed.
    ''' </summary>
    Private Sub Form1_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        My.Settings.GrayBackcolor = GrayBackcolorToolStripMenuItem.Checked
        My.Settings.ModeIndex = ComboBox2.SelectedIndex
    End Sub

    ''' <summary>
    ''' Closes this form first, which raises Closed and stores the settings, and then closes the
    ''' default Form2 instance.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        Form2.Close()
    End Sub

    ''' <summary>
    ''' Applies the theme outside the grids and leaves grid cells to DatagridColor, so a theme
    ''' change needs both methods to recolor the whole window.
    ''' </summary>
    Private Sub GrayBackcolor()
        If GrayBackcolorToolStripMenuItem.Checked = True Then
            ' Gray mode gives the form a DimGray background and each combo box white text on
            ' DimGray.
            Me.BackColor = Color.DimGray
            ComboBox1.BackColor = Color.DimGray
            ComboBox1.ForeColor = Color.White
            ComboBox2.BackColor = Color.DimGray
            ComboBox2.ForeColor = Color.White
            ComboBox3.BackColor = Color.DimGray
            ComboBox3.ForeColor = Color.White
            ' Only Form2's background follows the theme, and its controls are not recolored here.
            Form2.BackColor = Color.DimGray
        Else
            ' In light mode the form and Form2 get a white background, and the combo boxes get
            ' black text on white.
            Me.BackColor = Color.White
            ComboBox1.BackColor = Color.White
            ComboBox1.ForeColor = Color.Black
            ComboBox2.BackColor = Color.White
            ComboBox2.ForeColor = Color.Black
            ComboBox3.BackColor = Color.White
            ComboBox3.ForeColor = Color.Black
            Form2.BackColor = Color.White
        End If
        ' Called after both branches, so it runs on every theme change once the form and combo
        ' boxes have their colors.
        GrayBackcolor_Chart()
    End Sub

End Class
