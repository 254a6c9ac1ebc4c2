''' <summary>
''' Chart window for one month's QSOs per day, band, mode and continent.
''' </summary>
Public Class Form17

    ''' <summary>
    ''' A new year or month picked here is counted and drawn again.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        Form1.ShowMonthActivity()
    End Sub

End Class
