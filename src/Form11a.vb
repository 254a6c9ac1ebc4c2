''' <summary>
''' Chart window for the different DXCC worked up to each year in CW.
''' </summary>
Public Class Form11a

End Class
