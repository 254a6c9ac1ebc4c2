''' <summary>
''' Window of the all time award summary grids that Form1.Check_14 fills.
''' </summary>
Public Class Form13

End Class
