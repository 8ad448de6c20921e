' Runs SQL Server queries for production-order and transport screens through the DBType_SQLServer
' base class. Each method builds a SQL string, passes it to SetSQLString, then calls connectDB and
' EXEC_DataAdapter, and reads the rows from GetDataTable. The rows go into _dataTable, which
' callers read through DataTable after the call. disconnectDB runs in every Finally block, even
' when a method returns from inside its Try. Each call replaces the table left by the one before,
' so a caller must read DataTable before making the next call.
Imports System.io
Imports System.Data.SqlClient
Imports WMS_STD_FORMULA
Public Class bl_Process_Order
    Inherits DBType_SQLServer
#Region "Class Member declarations"
    ''' <summary>
    ''' Shared by every query method. It holds only the result of the most recent call.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""
#End Region

#Region "Public Properties"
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
#End Region

    Public Sub GetViewTag_LORDATIX()
        Dim strSQL As String = ""
        Try
            ' MAX on an empty tb_tag still returns one row, with a NULL TAG_NO.
            strSQL = " select max(TAG_NO)as TAG_NO from tb_tag "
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


    Public Sub getWithdraw_Transport(WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT *  FROM VIEW_LORDATIX_Withdraw_TransportPlaning_new"
            strSQL &= " WHERE  1=1 "
            ' WhereString goes in after "WHERE 1=1" as it is. It must be empty or start with AND,
            ' and it must come before the ORDER BY.
            strSQL &= WhereString
            strSQL &= " ORDER BY Sku_Index_Plan,Lot_Plan ASC "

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
    Public Sub getPlanTranspor(WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT *  FROM VIEW_LORDATIX_PlanTransportShow"
            strSQL &= " WHERE  1=1 "
            ' Same contract as getWithdraw_Transport: WhereString must be empty or start with AND.
            strSQL &= WhereString
            strSQL &= " ORDER BY Sku_Index_Plan,Lot_Plan ASC "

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

    Public Sub getTransport_Search_SO(WhereString As String)
        Dim strSQL As String = ""
        Try
            ' The constant chkSelect and the blank Status_Export columns are added to every row as
            ' extra output columns.
            strSQL = "  select 0 as chkSelect,VIEW_LORDATIX_Transport_Search_SO.*  "
            strSQL &= " ,isnull(Export_DO,0) Export_DO,isnull(Export_DG,0) Export_DG,isnull(CountWithdraw,0) CountWithdraw,'' as Status_Export "
            strSQL &= "  from VIEW_LORDATIX_Transport_Search_SO left outer join  "
            ' Groups withdraw documents by sales order. Each withdraw is tied to the
            ' DocumentPlan_Index of its first withdraw item, then flo1 and flo2 are summed and the
            ' withdraws are counted. The left join keeps orders that have no withdraw, and isnull
            ' turns their totals into 0.
            strSQL &= "    (select sum(Export_DO) Export_DO ,sum(Export_DG) Export_DG ,count(SalesOrder_Index) CountWithdraw,SalesOrder_Index    "
            strSQL &= "    from (select w.flo1 Export_DO,w.flo2 Export_DG    "
            strSQL &= "    ,(select top 1 DocumentPlan_Index  from tb_withdrawitem where withdraw_index= w.withdraw_index ) DocumentPlan_Index,so.*    "
            strSQL &= "    from tb_withdraw w inner join tb_salesorder SO on SO.salesorder_index=(select top 1 DocumentPlan_Index  from tb_withdrawitem where withdraw_index= w.withdraw_index ) ) TempSO    "
            strSQL &= "    group by SalesOrder_Index )	TEMPPP    "
            strSQL &= "    on VIEW_LORDATIX_Transport_Search_SO.SalesOrder_Index=TEMPPP.SalesOrder_Index    "
            strSQL &= "    WHERE  1=1  "
            strSQL = strSQL
            ' WhereString is placed between the fixed WHERE and the ORDER BY, so it must start
            ' with AND.
            SetSQLString = strSQL & WhereString & " ORDER BY SalesOrder_No ASC"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalance(psrtSku_Index As String, pstrTransportManifest_Index As String)
        Dim strSQL As String = ""
        Try
            ' chkSelect starts at 1 for rows that already carry a plan reservation. Qty_Bal is
            ' copied into Qty_Bal_ReserveQty_Temp before it is reduced.
            strSQL = "SELECT case Plan_Reserveqty when 0 then 0 else 1 end as chkSelect,Qty_Bal_ReserveQty_Temp = Qty_Bal "
            strSQL &= "  ,Qty_Bal - Plan_Reserveqty As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty   "
            strSQL &= "  ,0.0 as QtyScrap"
            strSQL &= "	 , TotalQty=Plan_Reserveqty/QTY_per_pallet "
            strSQL &= "  ,SumTotal_Qty=Plan_Reserveqty "
            strSQL &= "	 ,* "
            strSQL &= " from TEST vb "

            strSQL &= " WHERE  1=1 and Sku_Index ='" & Replace(psrtSku_Index, "'", "''") & "' "
            ' Keeps balance rows that are either unreserved (empty document index) or reserved by
            ' this manifest.
            strSQL &= "	AND Document_index_Plan_Reserve in ('','" & Replace(pstrTransportManifest_Index, "'", "''") & "') "
            ' Adds back this manifest's own process-23 reservations, so rows it already holds stay
            ' visible. Example: an unreserved row with Qty_Bal 50 and Plan_Reserveqty 20 gets 0
            ' from the subquery, and 30 > 0 keeps it. A row with Qty_Bal 100 and 100 reserved by
            ' this manifest gives 0 + 100 and is kept.
            strSQL &= "  AND Qty_Bal - Plan_Reserveqty +  isnull((select sum(Plan_Reserveqty)"
            strSQL &= "		                                                    from tb_locationbalance BL "
            strSQL &= "		                                                    where Document_index_Plan_Reserve='" & Replace(pstrTransportManifest_Index, "'", "''") & "' AND Process_Id=23 "
            strSQL &= "			                                                        AND VB.sku_index=BL.sku_index "
            strSQL &= "			                                                        AND VB.Plot=BL.Plot "
            strSQL &= "			                                                         AND VB.Document_index_Plan_Reserve=BL.Document_index_Plan_Reserve "
            strSQL &= "		                                                    group by sku_index,plot,Document_index_Plan_Reserve),0) >0 "
            strSQL = strSQL
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For Each r As DataRow In _dataTable.Rows
                ' Turns the available quantity into pallets, rounded to two decimals. 250 / 100
                ' gives "2.50", and 50 / 100 gives ".50" because # drops the leading zero. The
                ' query must return Qty_Per_Pallet for this to work.
                r("Qty_Recieve_Package_ReserveQty") = (CDbl(r("Qty_Bal_ReserveQty") / r("Qty_Per_Pallet"))).ToString("###.00")
            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalanceBYWH1(psrtSku_Index As String)
        Dim strSQL As String = ""
        Try
            ' Available quantity here is Qty_Bal minus Qty_Plan. The other output columns start at
            ' zero for the screen to fill in.
            strSQL = "SELECT 0 as chkSelect,0.0 as TotalQty,0.0 as QtyScrap,Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty "
            strSQL &= "  , Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty_Temp,0.0 SumTotal_Qty ,*"
            strSQL &= " FROM VIEW_BalanceBYWH1"

            strSQL &= " WHERE  1=1 and Sku_Index ='" & Replace(psrtSku_Index, "'", "''") & "'"

            strSQL = strSQL
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            ' Same per-pallet conversion as getBalance.
            For Each r As DataRow In _dataTable.Rows
                r("Qty_Recieve_Package_ReserveQty") = (CDbl(r("Qty_Bal_ReserveQty") / r("Qty_Per_Pallet"))).ToString("###.00")
            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalanceBYWH2(psrtSku_Index As String)
        Dim strSQL As String = ""
        Try
            ' Same columns as getBalanceBYWH1, read from VIEW_BalanceBYWH2.
            strSQL = "SELECT 0 as chkSelect,0.0 as TotalQty,0.0 as QtyScrap,Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty "
            strSQL &= "  , Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty_Temp,0.0 SumTotal_Qty ,*"
            strSQL &= " FROM VIEW_BalanceBYWH2"

            strSQL &= " WHERE  1=1 and Sku_Index ='" & Replace(psrtSku_Index, "'", "''") & "'"

            strSQL = strSQL
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            ' Same per-pallet conversion as getBalance.
            For Each r As DataRow In _dataTable.Rows
                r("Qty_Recieve_Package_ReserveQty") = (CDbl(r("Qty_Bal_ReserveQty") / r("Qty_Per_Pallet"))).ToString("###.00")
            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalanceLot(WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT 0 as chkSelect,0.0 as TotalQty,0.0 as QtyScrap,Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty"
            strSQL &= "  , Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty_Temp,0.0 SumTotal_Qty ,*"
            strSQL &= " FROM VIEW_LORDATIX_Balance"

            strSQL &= " WHERE  1=1 "

            ' WhereString must be empty or start with AND.
            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            ' Same per-pallet conversion as getBalance.
            For Each r As DataRow In _dataTable.Rows
                r("Qty_Recieve_Package_ReserveQty") = (CDbl(r("Qty_Bal_ReserveQty") / r("Qty_Per_Pallet"))).ToString("###.00")
            Next
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalanceLotBYWH1(WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT 0 as chkSelect,0.0 as TotalQty,0.0 as QtyScrap,Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty "
            strSQL &= "  , Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty_Temp,0.0 SumTotal_Qty ,*"
            strSQL &= " FROM VIEW_BalanceBYWH1"

            strSQL &= " WHERE  1=1 "

            strSQL = strSQL
            ' Unlike getBalanceLot, this method has no per-pallet loop, so
            ' Qty_Recieve_Package_ReserveQty stays 0.0.
            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getBalanceLotBYWH2(WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT 0 as chkSelect,0.0 as TotalQty,0.0 as QtyScrap,Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty ,0.0 As Qty_Recieve_Package_ReserveQty"
            strSQL &= "  , Qty_Bal - Qty_Plan As Qty_Bal_ReserveQty_Temp,0.0 SumTotal_Qty ,*"
            strSQL &= " FROM VIEW_BalanceBYWH2"

            strSQL &= " WHERE  1=1 "

            strSQL = strSQL
            ' Also leaves Qty_Recieve_Package_ReserveQty at 0.0, since it has no per-pallet loop.
            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    Public Function GetLastPalletNo(pstrProductionLine_Index As String) As String
        Dim strSQL As String = ""
        Try
            strSQL = " select * from ms_ProductionLine "
            strSQL &= " where ProductionLine_Index = '" & Replace(pstrProductionLine_Index, "'", "''") & "'"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count > 0 Then
                ' A missing line, a blank Pallet_No or "9999" all restart numbering at "0001". Any
                ' other stored value is returned as it is.
                If _dataTable.Rows(0)("Pallet_No").ToString = "9999" Or _dataTable.Rows(0)("Pallet_No").ToString.Trim = "" Then
                    Return "0001"
                End If
                Return _dataTable.Rows(0)("Pallet_No")
            Else
                Return "0001"
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Sub UpdatePallet_No(pstrProductionLine_Index As String, pstrLastPallet_No As String)
        Try
            Dim strSet As String
            strSet = "UPDATE ms_ProductionLine SET "
            strSet &= " Pallet_No = '" & pstrLastPallet_No & "'"
            strSet &= " where ProductionLine_Index = '" & pstrProductionLine_Index & "'"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Function GetGroupSKU_SOItem(pstrWhere As String) As DataTable
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT SKU_Index From tb_SalesOrderItem"
            ' pstrWhere sits between "WHERE 1=1" and GROUP BY, so it must be empty or start with
            ' AND. The GROUP BY returns each SKU_Index once.
            strSQL &= " WHERE  1=1 " & pstrWhere
            strSQL &= " GROUP BY SKU_Index "
            strSQL = strSQL
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        ' The table is also left in _dataTable, so the DataTable property shows the same rows.
        Return _dataTable
    End Function

    Public Function GetERPLocation_ItemStatus(strDocumentType_Index As String) As DataTable
        Dim strSQL As String = ""
        Try
            ' ISNULL gives blank text or 0 in place of NULL, so callers can read each field
            ' without checking for DBNull. An unknown document type returns an empty table.
            strSQL = "  select   ISNUll(ERP_Location,'') as ERP_Location  "
            strSQL &= "         ,ISNUll(ItemStatus_Index,'') as ItemStatus_Index  "
            strSQL &= "         ,ISNUll(Ref_DocumentType_Index,'') as Ref_DocumentType_Index  "
            strSQL &= "         ,ISNUll(ShowTeamShift,0) as ShowTeamShift  "
            strSQL &= "         ,ISNUll(UsePrdLine,0) as UsePrdLine  "
            strSQL &= " from ms_DocumentType"
            strSQL &= " where Process_Id = 1 "
            strSQL &= " And DocumentType_Index = '" & Replace(strDocumentType_Index, "'", "''") & "' "
            strSQL = strSQL
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Function GetReaSon(strWhere As String) As DataTable
        Dim strSQL As String = ""
        Try
            strSQL = "  select * "
            strSQL &= " from ms_Reason"
            ' Reasons with Status_Id -1 are always left out. strWhere is appended after that
            ' filter and must start with AND.
            strSQL &= " where Status_Id <> -1  " & strWhere
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function


End Class
