' Holds the column values of one handling-charge record in private fields, with no database access
' of its own. The DataTable and ScalarOutput properties are read-only, and a few key fields have
' read/write properties. The other fields, such as rate, audit and status values, have no
' properties here, so only code inside the class can read or set them.
Imports System
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class svar_HandlingCharge
#Region " Table.svar_HandlingCharge Column Properties "

    ''' <summary>
    ''' Created empty with each instance and never reassigned in this class, so the DataTable
    ''' property always returns this same empty table.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    Private _Handling_Index As String
    Private _StorageFee_Index As String
    ''' <summary>
    ''' Starts as an empty string, while the other string fields start as Nothing; a caller reading
    ''' ServiceCharge_Index before setting it gets "" rather than Nothing.
    ''' </summary>
    Private _ServiceCharge_Index As String = ""
    Private _Customer_Index As String
    Private _DocumentType_Index As String
    ''' <summary>
    ''' Integer fields such as this one, _Process_id and _status_id default to 0 when never set.
    ''' </summary>
    Private _ServiceFee_Unit_Index As Integer
    Private _Process_id As Integer
    Private _Rate As Double
    Private _Minimumrate As Double
    Private _Description As String
    Private _Container_Index As String
    Private _VehicleType_Index As String
    Private _DocumentRef As String
    Private _Currency_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _ProductType_Index As String
    Private _HandlingType_Index As String
    Private _ServiceGroup_Id As Integer
    ''' <summary>
    ''' The add_ and update_ audit fields have no properties in this class.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer

#End Region

#Region " Table.svar_HandlingCharge Object Properties "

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

    Public Property Handling_Index() As String
        Get
            Return _Handling_Index
        End Get
        Set(ByVal Value As String)
            _Handling_Index = Value
        End Set
    End Property

    Public Property StorageFee_Index() As String
        Get
            Return _StorageFee_Index
        End Get
        Set(ByVal Value As String)
            _StorageFee_Index = Value
        End Set
    End Property

    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property

    Public Property ServiceFee_Unit_Index() As Integer
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal Value As Integer)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property

#End Region

End Class
