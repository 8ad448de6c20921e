Imports System.Data.SqlClient

''' <summary>Master data: table ms_Customer_Shipping_Location.</summary>
Public Class ms_Customer_Shipping_Location
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Transaction = 100
        Read = 101
        Add_by_Click = ADDNEW
        Show_Form = 102
        Initial = 103
        Popup = 104
        Select_Record = 105
        DropDownList = 106
        Edit = UPDATE
        getAllData_In_Popup = 107
        UseForWCF = 108
        SearchForExist = 109
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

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

End Class
