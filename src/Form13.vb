''' <summary>
''' Window of the all time award summary grids that Form1.FillAwardSummary fills.
''' </summary>
Public Class Form13

End Class
