Imports System.Data.SqlClient

''' <summary>Master data: table ms_Customer_Shipping.</summary>
Public Class ms_Customer_Shipping
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Transaction = 100
        ReadMaster = 101
        Popup = 102
        First_Init = 103
        opr_Select = 104
        Data_Display = 105
        SelectDataForEdit = 199
        DropDownList = 106
        UseForWCF = 107
        Shipping_Customer = 108
        Insert_CustomerShipping_Map_CusRefId = ADDNEW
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
