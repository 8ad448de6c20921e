''' <summary>
''' Status of a return document (tb_BorrowReturn.Status): Save when its lines are written, Confirm
''' once the return is booked back into stock (the data layer sets 2); -1 is a cancelled document.
''' </summary>
Public Enum enuBorrowReturn_Status
    Save = 1
    Confirm = 2
End Enum
