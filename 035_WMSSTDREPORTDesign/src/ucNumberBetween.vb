''' <summary>
''' Holds no members or handlers of its own in this part of ucNumberBetween.
''' </summary>
Public Class ucNumberBetween

End Class
