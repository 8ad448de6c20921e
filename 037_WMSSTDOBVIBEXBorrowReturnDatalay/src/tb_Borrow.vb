''' <summary>
''' The columns a borrow header (tb_Borrow) and a borrow-return header (tb_BorrowReturn) share.
''' </summary>
Public MustInherit Class tb_BorrowHeader
#Region "Property Variables"
    ''' <summary>
    ''' Every string field starts as an empty string, so a new header never returns Nothing from
    ''' these properties. The setters below store whatever they are given, so assigning Nothing does
    ''' replace that default.
    ''' </summary>
    Private _DocumentType_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Times As String = ""
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    Private _Comment As String = ""
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    ''' <summary>
    ''' The five Flo fields have no initializer, so they start at 0, the Double default, until a
    ''' caller sets them.
    ''' </summary>
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    ''' <summary>
    ''' Email and Tel are free text. Nothing here checks their format or length.
    ''' </summary>
    Private _Email As String = ""
    Private _Tel As String = ""
    ''' <summary>
    ''' Department_Index and Department_name are separate fields. Setting one never updates the
    ''' other, and nothing in this class keeps the two consistent.
    ''' </summary>
    Private _Department_Index As String = ""
    Private _Department_name As String = ""
#End Region

#Region "PropertySet"
    ''' <summary>
    ''' Each property in this region is a plain pass-through. Get returns the field, and Set stores
    ''' the value unchanged, with no trimming, validation or change notification.
    ''' </summary>
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal value As String)
            _DocumentType_Index = value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Times is held as text rather than as a number or time value. Any numeric meaning depends on
    ''' the code that fills it.
    ''' </summary>
    Public Property Times() As String
        Get
            Return _Times
        End Get
        Set(ByVal value As String)
            _Times = value
        End Set
    End Property

    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal value As String)
            _Ref_No1 = value
        End Set
    End Property

    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal value As String)
            _Ref_No2 = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    Public Property Tel() As String
        Get
            Return _Tel
        End Get
        Set(ByVal value As String)
            _Tel = value
        End Set
    End Property

    Public Property Department_Index() As String
        Get
            Return _Department_Index
        End Get
        Set(ByVal value As String)
            _Department_Index = value
        End Set
    End Property

    Public Property Department_name() As String
        Get
            Return _Department_name
        End Get
        Set(ByVal value As String)
            _Department_name = value
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Header of a borrow document (tb_Borrow), as BorrowTransaction saves it.
''' </summary>
Public Class tb_Borrow
    Inherits tb_BorrowHeader

#Region "Property Variables"
    ''' <summary>
    ''' Borrow_Date and ExpectedReturn_Date default to Now when the object is constructed, so they
    ''' carry the time of day as well as the date.
    ''' </summary>
    Private _Borrow_Date As Date = Now
    Private _Borrow_No As String = ""
    Private _Borrow_Name As String = ""
    ''' <summary>
    ''' Field initializers run in declaration order, so by default ExpectedReturn_Date equals
    ''' Borrow_Date or is a few ticks later. Once either is set, nothing here requires it to be on
    ''' or after Borrow_Date.
    ''' </summary>
    Private _ExpectedReturn_Date As Date = Now
    ''' <summary>
    ''' Borrow_Index starts empty, and this class never assigns it a value of its own. It stays
    ''' empty until a caller sets it.
    ''' </summary>
    Private _Borrow_Index As String = ""
#End Region

#Region "PropertySet"
    Public Property Borrow_Date() As Date
        Get
            Return _Borrow_Date
        End Get
        Set(ByVal value As Date)
            _Borrow_Date = value
        End Set
    End Property

    ''' <summary>
    ''' Borrow_No and Borrow_Name are stored exactly as given. Nothing here ties the number to
    ''' Borrow_Index or checks that it is unique.
    ''' </summary>
    Public Property Borrow_No() As String
        Get
            Return _Borrow_No
        End Get
        Set(ByVal value As String)
            _Borrow_No = value
        End Set
    End Property

    Public Property Borrow_Name() As String
        Get
            Return _Borrow_Name
        End Get
        Set(ByVal value As String)
            _Borrow_Name = value
        End Set
    End Property

    Public Property ExpectedReturn_Date() As Date
        Get
            Return _ExpectedReturn_Date
        End Get
        Set(ByVal value As Date)
            _ExpectedReturn_Date = value
        End Set
    End Property

    Public Property Borrow_Index() As String
        Get
            Return _Borrow_Index
        End Get
        Set(ByVal value As String)
            _Borrow_Index = value
        End Set
    End Property

#End Region
End Class
