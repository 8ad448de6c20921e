''' <summary>
''' Serial numbers shipped out (frmSerachSN): one row per serial number with its withdrawal,
''' sales order, customer, SKU and delivery trip, from VIEW_SearchSN.
''' </summary>
Public Class Search_SN
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' pstrWhere is a list of " AND (...)" conditions built by the caller.
    ''' </summary>
    Public Sub getSNItem(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT * FROM VIEW_SearchSN WHERE 1=1 " & pstrWhere
            strSQL &= " ORDER BY Serial_No "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
