''' <summary>
''' One line of a borrow-return document (tb_BorrowReturnLocation): the stock brought back to a location.
''' Same columns as a borrow line; BorrowLocation_Index names the borrow line it returns.
''' </summary>
Public Class tb_BorrowReturnLocation
    Inherits tb_BorrowLocation

    Private _BorrowReturnLocation_Index As String = ""

    Public Property BorrowReturnLocation_Index() As String
        Get
            Return _BorrowReturnLocation_Index
        End Get
        Set(ByVal value As String)
            _BorrowReturnLocation_Index = value
        End Set
    End Property

    Protected Overrides ReadOnly Property ConfigTable() As String
        Get
            Return "config_BorrowReturn"
        End Get
    End Property
End Class
