''' <summary>
''' Chart window for the QSOs per band this year and the year before.
''' </summary>
Public Class Form22

End Class
