''' <summary>
''' The tag edit of a counted line. frmAdjust_Show_Select keeps which way a selected line is to be
''' adjusted in _UpdateMode: one line (the count is below the book), many lines (above the book, or
''' a line without a tag), or refused (the pallet stands in more than one location).
''' </summary>
Public Class frmAdjust_Item_Edit_Tag

    Public Enum EditMode
        OneLine = 1
        ManyLine = 2
        Error_SelectCaseTransfer = -1
    End Enum

End Class
