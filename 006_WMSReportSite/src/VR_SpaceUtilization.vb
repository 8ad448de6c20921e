' The space-utilisation query of the dashboard (041) and of the report form frmSpaceUtilization: it stands in this part,
' which both reach (041 references 006).
Imports WMS_STD_Formula.DBType_SQLServer
Public Class VR_SpaceUtilization
    Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Class Variables"
    ''' <summary>
    ''' Starts as an empty table, so DataTable returns an empty table with no columns until
    ''' GetSpaceUtiliztion succeeds, and each successful call replaces it.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property
#End Region

    ''' <summary>
    ''' pstrTypeOfFocus is spliced into the column names, so a value X sums Max_X and Current_X; it
    ''' must match an existing column pair or the query fails.
    ''' </summary>
    Public Sub GetSpaceUtiliztion(ByVal pstrTypeOfFocus As String)
        Dim strSqlCode As String
        Try
            strSqlCode = " SELECT  "
            strSqlCode &= "         Sum(Max_" & pstrTypeOfFocus & ") AS Max_Qty"
            strSqlCode &= " 	, Use_Qty = CASE "
            strSqlCode &= " 			WHEN Sum(dbo.ms_Location.Current_" & pstrTypeOfFocus & ") IS NULL THEN 0"
            strSqlCode &= " 		        ELSE Sum(dbo.ms_Location.Current_" & pstrTypeOfFocus & ") "
            strSqlCode &= " 		    END"
            ' SUM skips NULLs, so it is NULL only when every Current value in the group is NULL,
            ' and then Free_Qty is the full capacity. For example, Max 500 with Current 320 gives
            ' 180, while all-NULL Current gives 500.
            strSqlCode &= " 	, Free_Qty = CASE "
            strSqlCode &= " 			WHEN SUM(dbo.ms_Location.Current_" & pstrTypeOfFocus & ") IS NULL THEN ISNULL(Sum(Max_" & pstrTypeOfFocus & "), 0)  "
            strSqlCode &= " 			ELSE ISNULL((Sum(Max_" & pstrTypeOfFocus & ") - SUM(dbo.ms_Location.Current_" & pstrTypeOfFocus & ")), 0) "
            strSqlCode &= " 		     END"
            strSqlCode &= " 	,dbo.ms_Location.Warehouse_Index "
            strSqlCode &= " 	,dbo.ms_Warehouse.Description AS Warehouse_Name"
            ' The left join keeps locations whose warehouse has no ms_Warehouse row, and they
            ' group under a NULL Warehouse_Name.
            strSqlCode &= " FROM dbo.ms_Location LEFT OUTER JOIN  dbo.ms_Warehouse ON "
            strSqlCode &= " 	dbo.ms_Location.Warehouse_Index = dbo.ms_Warehouse.Warehouse_Index"
            strSqlCode &= " WHERE dbo.ms_Location.Warehouse_Index !='-1' "
            strSqlCode &= " GROUP BY dbo.ms_Location.Warehouse_Index ,dbo.ms_Warehouse.Description"
            strSqlCode &= " ORDER BY dbo.ms_Location.Warehouse_Index"

            SetSQLString = strSqlCode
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
