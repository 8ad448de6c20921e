Imports System.Data.SqlClient

''' <summary>Master data: the sub-routes of a transport route (table ms_SubRoute).</summary>
Public Class ms_SubRoute
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        GetList = 100
        Read = 101
        UseForWCF = 102
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable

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

    ''' <summary>The sub-routes of a route (all of them for an empty route).</summary>
    Public Sub GetAllAsDataTable(ByVal Route_Index As String)
        _dataTable = FillTable(" SELECT * FROM ms_SubRoute WHERE status_id <> -1 AND (@p0 = '' OR Route_Index = @p0) ORDER BY Description ", If(Route_Index, ""))
    End Sub

    ''' <summary>Sub-routes under the caller's conditions (starting with AND).</summary>
    Public Sub GetSubRoute_BystrAnd(ByVal strAnd As String)
        _dataTable = FillTable(" SELECT * FROM ms_SubRoute WHERE 1 = 1 " & strAnd & " ORDER BY Description ")
    End Sub

End Class
