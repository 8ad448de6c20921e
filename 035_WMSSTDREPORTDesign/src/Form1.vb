''' <summary>
''' Declares the Form1 class with an empty body: no fields, properties or methods.
''' </summary>
Public Class Form1

End Class
