''' <summary>
''' Chart window for one year's QSOs per band and month.
''' </summary>
Public Class Form19

    ''' <summary>
    ''' A new year picked here is counted and drawn again.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Form1.ShowBandsByMonth()
    End Sub

End Class
