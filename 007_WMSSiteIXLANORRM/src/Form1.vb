''' <summary>
''' An empty form class that defines no fields, event handlers or methods.
''' </summary>
Public Class Form1

End Class
