''' <summary>
''' Chart window for the QSOs per US state, all time.
''' </summary>
Public Class Form21

End Class
