''' <summary>
''' Chart window for the different DXCC worked up to each year in the phone modes.
''' </summary>
Public Class Form11c

End Class
