''' <summary>
''' Chart window for the different CQDXFIELD grid fields worked up to each year.
''' </summary>
Public Class Form12

End Class
