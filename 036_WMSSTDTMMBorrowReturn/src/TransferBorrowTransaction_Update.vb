''' <summary>Borrow transfer helpers that the program's SO interface imports (Imports WMS_STD_TMM_BorrowReturn.TransferBorrowTransaction_Update); it calls none of its members.</summary>
Public Class TransferBorrowTransaction_Update
End Class
