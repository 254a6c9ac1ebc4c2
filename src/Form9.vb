''' <summary>
''' Chart window for QSL, LoTW and eQSL received and sent, all time.
''' </summary>
Public Class Form9

End Class
