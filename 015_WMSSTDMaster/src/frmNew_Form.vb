''' <summary>
''' Declares a class that defines no fields, methods or behaviour.
''' </summary>
Public Class frmNew_Form


End Class
