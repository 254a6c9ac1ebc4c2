''' <summary>
''' Chart window for the different DXCC worked up to each year in the digital modes.
''' </summary>
Public Class Form11b

End Class
