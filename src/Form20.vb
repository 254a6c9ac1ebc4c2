''' <summary>
''' Chart window for one year's QSOs per two-hour UTC slot, by band and by continent.
''' </summary>
Public Class Form20

    ''' <summary>
    ''' A new year picked here is counted and drawn again.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Form1.CheckQSObyOperatingTime()
    End Sub

End Class
