''' <summary>
''' Chart window for the different DXCC worked up to each year, all modes.
''' </summary>
Public Class Form11

End Class
