''' <summary>
''' Holds adjustment header values only. No query in this class fills DataTable or ScalarOutput,
''' because both fields are private and assigned only by Dispose and Clear.
''' </summary>
Public Class tb_Adjust
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Constructor"
    ''' <summary>
    ''' Starts as an empty table with no columns, so the DataTable property returns a real object
    ''' rather than Nothing from construction until Dispose runs. Clear depends on this instance
    ''' existing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' This has no initializer, so ScalarOutput returns Nothing until Clear sets it to "". The line
    ''' class starts this field at "" instead.
    ''' </summary>
    Private _scalarOutput As String
#End Region

#Region " Member Variables Property"
    ''' <summary>
    ''' Text fields start at "" so a fresh header's getters return empty strings rather than
    ''' Nothing. The setters store whatever is passed, including Nothing, without checks.
    ''' </summary>
    Private _adjust_Index As String = ""
    ''' <summary>
    ''' Adjust_No is held apart from Adjust_Index, and nothing in this class links, compares or
    ''' checks the two values.
    ''' </summary>
    Private _adjust_No As String = ""
    ''' <summary>
    ''' The Date fields have no initializer, so until set they hold Date.MinValue, which is
    ''' 0001-01-01 00:00.
    ''' </summary>
    Private _adjust_Date As Date
    ''' <summary>
    ''' The five reference numbers are independent free-text slots, with no ordering, uniqueness or
    ''' required-value rule enforced here.
    ''' </summary>
    Private _ref_No1 As String = ""
    Private _ref_No2 As String = ""
    Private _ref_No3 As String = ""
    Private _ref_No4 As String = ""
    Private _ref_No5 As String = ""
    Private _customer_Index As String = ""
    Private _comment As String = ""
    ''' <summary>
    ''' The Str and Flo slots hold generic extra values. Str1 to Str5 start at "", and Flo1 to Flo5
    ''' start at 0.0 by the Double default.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _flo1 As Double
    Private _flo2 As Double
    Private _flo3 As Double
    Private _flo4 As Double
    Private _flo5 As Double
    Private _add_by As String = ""
    Private _add_date As Date
    ''' <summary>
    ''' Add_branch and Update_branch start at 0 by the Integer default, so a value of 0 cannot be
    ''' told apart from a branch that was never set.
    ''' </summary>
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' The time of the adjustment is kept as a separate string, apart from Adjust_Date.
    ''' </summary>
    Private _adjust_Time As String = ""
    ''' <summary>
    ''' The explicit 0 matches the Integer default. Count_Amount is stored exactly as given with no
    ''' range check, so a negative count passes straight through.
    ''' </summary>
    Private _Count_Amount As Integer = 0
    ''' <summary>
    ''' A new header starts with Status 1 and Count_Amount 0.
    ''' </summary>
    Private _Status As Integer = 1
    ''' <summary>
    ''' Starts at "" like the other index fields, so an unset document type reads as an empty
    ''' string.
    ''' </summary>
    Private _DocumentType_Index As String = ""
#End Region


#Region " Public Property"
    ''' <summary>
    ''' Each call returns the same instance, so rows one caller adds or removes are seen by every
    ''' other holder. Clear also empties it for all of them.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Read-only from outside; only Clear and Dispose change what this returns.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Like every property below, this is a plain pass-through: the getter returns the field and
    ''' the setter overwrites it with no validation, trimming or change tracking.
    ''' </summary>
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property

    Public Property Adjust_Index() As String
        Get
            Return _adjust_Index
        End Get
        Set(ByVal Value As String)
            _adjust_Index = Value
        End Set
    End Property

    Public Property Adjust_No() As String
        Get
            Return _adjust_No
        End Get
        Set(ByVal Value As String)
            _adjust_No = Value
        End Set
    End Property


    ''' <summary>
    ''' Stores the full Date value, time part included, and nothing here keeps it in step with
    ''' Adjust_Time.
    ''' </summary>
    Public Property Adjust_Date() As Date
        Get
            Return _adjust_Date
        End Get
        Set(ByVal Value As Date)
            _adjust_Date = Value
        End Set
    End Property


    Public Property Ref_No1() As String
        Get
            Return _ref_No1
        End Get
        Set(ByVal Value As String)
            _ref_No1 = Value
        End Set
    End Property

    Public Property Ref_No2() As String
        Get
            Return _ref_No2
        End Get
        Set(ByVal Value As String)
            _ref_No2 = Value
        End Set
    End Property

    Public Property Ref_No3() As String
        Get
            Return _ref_No3
        End Get
        Set(ByVal Value As String)
            _ref_No3 = Value
        End Set
    End Property

    Public Property Ref_No4() As String
        Get
            Return _ref_No4
        End Get
        Set(ByVal Value As String)
            _ref_No4 = Value
        End Set
    End Property

    Public Property Ref_No5() As String
        Get
            Return _ref_No5
        End Get
        Set(ByVal Value As String)
            _ref_No5 = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _customer_Index
        End Get
        Set(ByVal Value As String)
            _customer_Index = Value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Add_date and Update_date are never stamped automatically. They keep their default until a
    ''' caller assigns them.
    ''' </summary>
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted. The class gives no meaning or allowed range beyond the starting
    ''' value of 1.
    ''' </summary>
    Public Property Status() As Integer
        Get
            Return _Status
        End Get

        Set(ByVal Value As Integer)
            _Status = Value
        End Set

    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting Update_date does not touch Update_by or Update_branch, so a caller must set all
    ''' three to keep them consistent.
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as free text, so its format is whatever the caller writes. No parsing or checking
    ''' against Adjust_Date happens here.
    ''' </summary>
    Public Property Adjust_Time() As String
        Get
            Return _adjust_Time
        End Get
        Set(ByVal Value As String)
            _adjust_Time = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the fields above, the explicit 0 initializer makes the starting value visible in the
    ''' declaration rather than relying on the default.
    ''' </summary>
    Public Property Count_Amount() As Integer
        Get
            Return _Count_Amount
        End Get
        Set(ByVal value As Integer)
            _Count_Amount = value
        End Set
    End Property

#End Region

#Region " Method show data to datagrid"
    ''' <summary>
    ''' This releases the table reference and leaves ScalarOutput returning Nothing. After this call
    ''' both Clear and DataTable.Clear throw NullReferenceException, because the table is gone.
    ''' </summary>
    Public Sub Dispose()
        ' Only drops this object's reference. The table itself is not disposed, so any caller
        ' still holding it from the DataTable property can keep using it.
        _dataTable = Nothing
        ' Returns ScalarOutput to Nothing, the same state it had before any call to Clear.
        _scalarOutput = Nothing
    End Sub


    ''' <summary>
    ''' Removes the rows but keeps the same DataTable object and its columns. Callers holding a
    ''' reference from the DataTable property see it emptied. This throws if Dispose ran earlier.
    ''' </summary>
    Public Sub Clear()
        ' Removes every row, and on an already empty table nothing changes. The columns and schema
        ' stay, so the table can be refilled with the same shape.
        _dataTable.Clear()
        ' Sets "" rather than Nothing, so after Clear a caller reading ScalarOutput gets an empty
        ' string it can use directly.
        _scalarOutput = ""
    End Sub
#End Region

End Class
