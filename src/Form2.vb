''' <summary>
''' A plain window: Form1 only recolours it and closes it on exit.
''' </summary>
Public Class Form2

End Class
