' Holds one ms_Shipper record in properties and reads shipper rows into the DataTable property.
' Both read methods set the SQL text, call connectDB, fill _dataTable through EXEC_DataAdapter and
' GetDataTable, and call disconnectDB in a Finally block, so the disconnect runs even when the
' query throws. Both reads exclude rows whose status_id is -1, the same test ms_Route applies to
' rows its Delete has marked. Reads fill only the DataTable; they do not copy any values into the
' properties.
Imports System.Data
Imports System.Data.SqlClient

Imports WMS_STD_Formula
Public Class ms_Shipper
    Inherits DBType_SQLServer

#Region " Enumulator Data Type for style "

    ''' <summary>
    ''' Operation kinds with the default values 0 to 4; unlike the ms_Route enum, it has no members
    ''' above NULL.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

#End Region


    ''' <summary>
    ''' Starts as an empty table and is replaced by each read method.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Has no initializer, so ScalarOutput returns Nothing until a value is stored.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' String fields have no initializer and start as Nothing, unlike ms_Route, whose fields start
    ''' as empty strings; numeric fields start at 0.
    ''' </summary>
    Private _Shipping_Index As String
    Private _Shipping_Id As String
    Private _Title As String
    Private _Shipping_Name As String
    Private _Billing_Location As String
    Private _Shipping_Type_Id As String
    Private _Address As String
    ''' <summary>
    ''' _District_Index and _Province_Index are stored as strings but exposed through Integer
    ''' properties, so every get and set goes through VB's implicit conversion.
    ''' </summary>
    Private _District_Index As String
    Private _Province_Index As String
    Private _Postcode As String
    Private _Tel As String
    Private _Fax As String
    Private _Mobile As String
    Private _Email As String
    Private _Contact_Person As String
    Private _Contact_Person2 As String
    Private _Contact_Person3 As String
    Private _Barcode As String
    Private _Credit_Term As Integer
    Private _Vat_Inc As Integer
    Private _Billing_Date As Integer
    Private _Remark As String
    Private _Price1 As Double
    Private _Price_Unit1 As String
    Private _Status As Integer
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    Private _Str9 As String
    Private _Str10 As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _Billing_Type_Index As String
    Private _status_id As Integer
    ''' <summary>
    ''' Has no initializer, so it starts as ADDNEW, the enum member with value 0.
    ''' </summary>
    Private objStatus As enuOperation_Type


    ''' <summary>
    ''' Rows from the last SelectShiper or SearchData_Click call; the table is empty before any
    ''' read.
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

    Public Property Shipping_Index() As String
        Get
            Return _Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Shipping_Index = Value
        End Set
    End Property

    Public Property Shipping_Id() As String
        Get
            Return _Shipping_Id
        End Get
        Set(ByVal Value As String)
            _Shipping_Id = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal Value As String)
            _Title = Value
        End Set
    End Property

    Public Property Shipping_Name() As String
        Get
            Return _Shipping_Name
        End Get
        Set(ByVal Value As String)
            _Shipping_Name = Value
        End Set
    End Property

    Public Property Billing_Location() As String
        Get
            Return _Billing_Location
        End Get
        Set(ByVal Value As String)
            _Billing_Location = Value
        End Set
    End Property

    Public Property Shipping_Type_Id() As String
        Get
            Return _Shipping_Type_Id
        End Get
        Set(ByVal Value As String)
            _Shipping_Type_Id = Value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal Value As String)
            _Address = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the stored string to Integer: a Nothing string gives 0 and a non-numeric
    ''' string throws InvalidCastException. The setter stores the number's text, so 12 is kept as
    ''' "12".
    ''' </summary>
    Public Property District_Index() As Integer
        Get
            Return _District_Index
        End Get
        Set(ByVal Value As Integer)
            _District_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same string-to-Integer conversion as District_Index, backed by _Province_Index.
    ''' </summary>
    Public Property Province_Index() As Integer
        Get
            Return _Province_Index
        End Get
        Set(ByVal Value As Integer)
            _Province_Index = Value
        End Set
    End Property

    Public Property Postcode() As String
        Get
            Return _Postcode
        End Get
        Set(ByVal Value As String)
            _Postcode = Value
        End Set
    End Property

    Public Property Tel() As String
        Get
            Return _Tel
        End Get
        Set(ByVal Value As String)
            _Tel = Value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal Value As String)
            _Fax = Value
        End Set
    End Property

    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal Value As String)
            _Mobile = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal Value As String)
            _Email = Value
        End Set
    End Property

    Public Property Contact_Person() As String
        Get
            Return _Contact_Person
        End Get
        Set(ByVal Value As String)
            _Contact_Person = Value
        End Set
    End Property

    Public Property Contact_Person2() As String
        Get
            Return _Contact_Person2
        End Get
        Set(ByVal Value As String)
            _Contact_Person2 = Value
        End Set
    End Property

    Public Property Contact_Person3() As String
        Get
            Return _Contact_Person3
        End Get
        Set(ByVal Value As String)
            _Contact_Person3 = Value
        End Set
    End Property

    Public Property Barcode() As String
        Get
            Return _Barcode
        End Get
        Set(ByVal Value As String)
            _Barcode = Value
        End Set
    End Property

    Public Property Credit_Term() As Integer
        Get
            Return _Credit_Term
        End Get
        Set(ByVal Value As Integer)
            _Credit_Term = Value
        End Set
    End Property

    Public Property Vat_Inc() As Integer
        Get
            Return _Vat_Inc
        End Get
        Set(ByVal Value As Integer)
            _Vat_Inc = Value
        End Set
    End Property

    Public Property Billing_Date() As Integer
        Get
            Return _Billing_Date
        End Get
        Set(ByVal Value As Integer)
            _Billing_Date = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Public Property Price1() As Double
        Get
            Return _Price1
        End Get
        Set(ByVal Value As Double)
            _Price1 = Value
        End Set
    End Property

    Public Property Price_Unit1() As String
        Get
            Return _Price_Unit1
        End Get
        Set(ByVal Value As String)
            _Price_Unit1 = Value
        End Set
    End Property

    ''' <summary>
    ''' A field separate from status_id; the read filters test the status_id column, not this one.
    ''' </summary>
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property


    Public Property Billing_Type_Index() As String
        Get
            Return _Billing_Type_Index
        End Get
        Set(ByVal Value As String)
            _Billing_Type_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' The read methods exclude rows whose status_id column holds -1.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns only the Shipper_Index and Shipper_Name columns for the rows whose status_id is not
    ''' -1. Because the table holds just those two columns, code that reads any other column from
    ''' DataTable after this call will not find it.
    ''' </summary>
    Public Sub SelectShiper(ByVal Shiper As String)
        Dim Sql As String = ""

        Dim strSearch As String = ""
        Try
            Sql = " SELECT    Shipper_Index,Shipper_Name  " & _
                  "  FROM       ms_Shipper "

            ' SQL Server accepts != as the same test as <>.
            strSearch = " where status_id != -1"

            Me.SetSQLString = Sql & strSearch
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' When ColumnName is empty, loads every column of all rows whose status_id is not -1 into
    ''' _dataTable. These are the same rows SelectShiper returns, but with all of their columns.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim Sql As String = ""
        Dim Sqlwhere As String = ""
        Try

            If ColumnName = "" Then
                Sql = " SELECT  * FROM      ms_Shipper  " & _
                    "" & _
                  " where status_id != -1"

                Sqlwhere = ""


            Else

            End If


            ' Sqlwhere is appended after the status test; in the empty ColumnName case it is set
            ' to empty, so the text sent is the base query alone.
            Me.SetSQLString = Sql & Sqlwhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally

            ' Runs after both success and failure; a caught exception is rethrown before this step
            ' and reaches the caller once the disconnect is done.
            Me.disconnectDB()
        End Try
    End Sub

End Class
