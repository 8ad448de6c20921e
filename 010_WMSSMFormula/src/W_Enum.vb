''' <summary>
''' Names five operation kinds, numbered zero to four: add, update, delete, search and none.
''' </summary>
Public Class W_ENUM
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

End Class
