''' <summary>
''' Chart window for the number of different US states worked in each year.
''' </summary>
Public Class Form8

End Class
