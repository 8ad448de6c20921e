''' <summary>
''' Declares a public class with no members, fields, or behavior defined here.
''' </summary>
Public Class frmTOGroupItem

End Class
