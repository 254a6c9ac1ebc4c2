''' <summary>
''' Window of the per-band points grid that Form1.FillAwardSummary fills.
''' </summary>
Public Class Form16

End Class
