''' <summary>
''' Header of a borrow-return document (tb_BorrowReturn), as BorrowReturnTransaction saves it.
''' </summary>
Public Class tb_BorrowReturn
    Inherits tb_BorrowHeader

#Region "Property Variables"
    ''' <summary>
    ''' Each string field starts as "", so a header that is never filled in reads back an empty
    ''' number, name and index rather than Nothing.
    ''' </summary>
    Private _BorrowReturn_No As String = ""
    ''' <summary>
    ''' BorrowReturn_Date defaults to Now, taken when the object is built. A header whose date is
    ''' never set therefore carries its creation time.
    ''' </summary>
    Private _BorrowReturn_Date As Date = Now
    Private _BorrowReturn_Name As String = ""
    Private _BorrowReturn_Index As String = ""
#End Region

#Region "PropertySet"
    ''' <summary>
    ''' Each property here stores and returns its field unchanged, without validation, so an empty
    ''' or duplicate BorrowReturn_No is accepted.
    ''' </summary>
    Public Property BorrowReturn_No() As String
        Get
            Return _BorrowReturn_No
        End Get
        Set(ByVal value As String)
            _BorrowReturn_No = value
        End Set
    End Property

    Public Property BorrowReturn_Date() As Date
        Get
            Return _BorrowReturn_Date
        End Get
        Set(ByVal value As Date)
            _BorrowReturn_Date = value
        End Set
    End Property

    Public Property BorrowReturn_Name() As String
        Get
            Return _BorrowReturn_Name
        End Get
        Set(ByVal value As String)
            _BorrowReturn_Name = value
        End Set
    End Property

    Public Property BorrowReturn_Index() As String
        Get
            Return _BorrowReturn_Index
        End Get
        Set(ByVal value As String)
            _BorrowReturn_Index = value
        End Set
    End Property

#End Region
End Class
