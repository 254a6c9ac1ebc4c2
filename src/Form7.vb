''' <summary>
''' Chart window for the number of different CQ zones worked in each year.
''' </summary>
Public Class Form7

End Class
