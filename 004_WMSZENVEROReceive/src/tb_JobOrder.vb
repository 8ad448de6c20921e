' Holds one job order record in memory: its index, number and date, five free string fields, and
' who added, updated and cancelled it, each with a date and branch, plus a linked order index.
' Every value goes in and out through a plain property with no checks, and the class inherits from
' WMS_SM_Formula.DBType_SQLServer. It also exposes a DataTable and a scalar result string
' read-only. Nothing in this class fills or resets them, and it declares no Clear or Dispose of
' its own.
Imports System.Data.SqlClient
Namespace Global.WMS_STD_INB_Receive_Datalayer

''' <summary>
''' The enclosing namespace starts with Global, so it is rooted at the top level rather than nested
''' under the project's root namespace; callers must use that full name or import it.
''' </summary>
Public Class tb_JobOrder
    Inherits WMS_SM_Formula.DBType_SQLServer

#Region " DECLARE VARIABLES "
    'SQL Server Variables
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Stays Nothing, since no member of this class assigns it; ScalarOutput therefore returns
    ''' Nothing unless inherited code sets it.
    ''' </summary>
    Private _scalarOutput As String

    Private _jobOrder_Index As String = ""
    Private _jobOrder_No As String = ""
    ''' <summary>
    ''' JobOrder_Date, Add_date and Update_date have no initializer, so until set they hold the
    ''' default Date value, DateTime.MinValue.
    ''' </summary>
    Private _jobOrder_Date As Date
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _add_by As String = ""
    Private _add_date As Date
    ''' <summary>
    ''' The three branch fields are Integers with no initializer, so they read as 0 until set.
    ''' </summary>
    Private _add_branch As Integer
    ''' <summary>
    ''' Unlike the add-by field, _update_by, _cancel_by and _cancel_date have no initializer and
    ''' start as Nothing, so readers of Update_by, Cancel_by and Cancel_date must allow for Nothing
    ''' until these are set.
    ''' </summary>
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _cancel_by As String
    ''' <summary>
    ''' Held as a String, not a Date, so any text is accepted and nothing here parses or checks it
    ''' as a date.
    ''' </summary>
    Private _cancel_date As String
    Private _cancel_branch As Integer
    Private _order_Index As String = ""

#End Region

#Region " PUBLIC PROPERTIES "
    ''' <summary>
    ''' Returns the one table created with the instance, not a copy, so rows added by any holder are
    ''' seen by every other.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' This setter and those below store the value as given, with no trimming, empty-string or null
    ''' check.
    ''' </summary>
    Public Property JobOrder_Index() As String
        Get
            Return _jobOrder_Index
        End Get
        Set(ByVal Value As String)
            _jobOrder_Index = Value
        End Set
    End Property
    Public Property JobOrder_No() As String
        Get
            Return _jobOrder_No
        End Get
        Set(ByVal Value As String)
            _jobOrder_No = Value
        End Set
    End Property
    Public Property JobOrder_Date() As Date
        Get
            Return _jobOrder_Date
        End Get
        Set(ByVal Value As Date)
            _jobOrder_Date = Value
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
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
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
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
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
    Public Property Cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property
    Public Property Cancel_date() As String
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As String)
            _cancel_date = Value
        End Set
    End Property
    Public Property Cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return _order_Index
        End Get
        Set(ByVal Value As String)
            _order_Index = Value
        End Set
    End Property
#End Region

End Class
End Namespace
