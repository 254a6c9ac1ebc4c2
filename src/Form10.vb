''' <summary>
''' Chart window for the QSOs made up to each year.
''' </summary>
Public Class Form10

End Class
