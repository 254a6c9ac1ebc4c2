''' <summary>
''' Window of the per-band points grid that Form1.Check_14 fills.
''' </summary>
Public Class Form16

End Class
