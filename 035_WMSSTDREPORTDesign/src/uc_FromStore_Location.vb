''' <summary>
''' Declares this class with an empty body, so it adds no fields, methods or event handlers of its
''' own.
''' </summary>
Public Class uc_FromStore_Location

End Class
