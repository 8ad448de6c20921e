''' <summary>
''' The report queries of frmReportViewerMain and frmChartReport. The report forms hand over the
''' whole SELECT of a report (or, for the group-by-SKU reports, an AND filter); each method runs it
''' and returns its rows in a DataSet, as the table the viewer checks for rows.
''' </summary>
Public Class Report_Basic_Data
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Rows of the statement pstrSQL as table pstrTableName of a DataSet named pstrDataSetName.
    ''' </summary>
    Public Function Report_Master(ByVal pstrSQL As String, ByVal pstrDataSetName As String, ByVal pstrTableName As String) As DataSet
        ' The DataSet and table names are the ones the calling report binds to, so methods that
        ' pass the same pair return data of the same shape.
        Dim ds As New DataSet(pstrDataSetName)
        Try
            ' SQLServerCommand is shared by the methods of this class. Clearing it stops
            ' parameters left over from an earlier call being sent with this text statement.
            SQLServerCommand.Parameters.Clear()
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.Text
            ' The connection is opened before the adapter runs. The Finally block closes it again.
            connectDB()
            EXEC_DataAdapter()
            ' GetDataTable returns whatever the adapter filled. It is renamed below, so the table
            ' the report looks up exists whatever the query is called.
            Dim dt As DataTable = GetDataTable
            dt.TableName = pstrTableName
            ds.Tables.Add(dt)
            ' An exception from the query is not caught here: it reaches the caller after the
            ' connection is closed, and ds is dropped.
            Return ds
        Finally
            ' This runs on success and on failure, so each call leaves the connection closed.
            disconnectDB()
        End Try
    End Function

    Public Function Report_StockPriceSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsStockPriceSummary", "StockPriceSummary")
    End Function

    Public Function Report_OrderSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsOrderSummary", "VIEW_OrderSummary")
    End Function

    Public Function Report_WithDrawSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsWithDrawSummary", "VIEW_WithDrawSummary")
    End Function

    ''' <summary>
    ''' Report_Transation and Report_StockCard use the same dsTranCard / View_Tran_Card names. They
    ''' differ only in the statement the caller passes.
    ''' </summary>
    Public Function Report_Transation(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsTranCard", "View_Tran_Card")
    End Function

    Public Function Report_StockCard(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsTranCard", "View_Tran_Card")
    End Function

    Public Function Report_NoTransation(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsNoTransation", "VIEW_NoTransation")
    End Function

    Public Function Report_TransferSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsTranferSummary", "VIEW_TranferSummary")
    End Function

    Public Function Report_AdjustSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsAdjustSummary", "VIEW_RPT_AdjustSummary")
    End Function

    ''' <summary>
    ''' Shares the table name VIEW_RPT_AdjustSummary with Report_AdjustSummary but uses a DataSet
    ''' name of its own.
    ''' </summary>
    Public Function Report_AdjustConfirmSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsAdjustConfirmSummary", "VIEW_RPT_AdjustSummary")
    End Function

    Public Function Report_TransferCodeSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsTransferCodeSummary", "VIEW_RPT_TransferCodeSummary")
    End Function

    Public Function Report_MounthSku(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMounth_Sku", "VIEW_mounth_Report")
    End Function

    ''' <summary>
    ''' Uses the same DataSet and table names as Report_MounthSku.
    ''' </summary>
    Public Function Report_MountCus(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMounth_Sku", "VIEW_mounth_Report")
    End Function

    Public Function Report_Analysis(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsAnalysis", "dtAnalysis")
    End Function

    Public Function Report_YearlyInOut(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsYearlyInOut", "VIEW_YearlyInOut")
    End Function

    Public Function Report_MonthlyInOut(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMonthlyInOut", "VIEW_MonthlyInOut")
    End Function

    Public Function Report_PoPendingReceive(ByVal pstrSQL As String) As DataSet
        ' The DataSet name has no "ds" prefix, unlike most methods here. Callers that look it up
        ' by name must use PoPendingReceive.
        Return Report_Master(pstrSQL, "PoPendingReceive", "VIEW_PoPendingReceive")
    End Function

    Public Function Report_PurchaseOrderSummay(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsPurchaseOrderSummay", "VIEW_PurchaseOrderSummay")
    End Function

    Public Function Report_SaleOrderSummay(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsSaleOrderSummay", "VIEW_RPT_SaleOrderSummay")
    End Function

    Public Function Report_SOpendingWithdraw(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsSOpendingWithdraw", "VIEW_RPT_SOpendingWithdraw")
    End Function

    Public Function ReportInventory_Report(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsReportInventory", "VIEW_WELROTRA_Inventory_Report")
    End Function

    Public Function Report_RecGroupByProduct(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsRecGroupByProduct", "VIEW_RPT_RecGroupByProduct")
    End Function

    Public Function Report_WithdrawGroupByProduct(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsWithdrawGroupByProduct", "VIEW_RPT_WithdrawGroupByProduct")
    End Function

    Public Function Report_OrderWithPo(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "ds_OrderWithPo", "VIEW_OrderWithPO")
    End Function

    Public Function Report_WithdrawWithInvoice(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "ds_WithdrawWithInvoice", "VIEW_WithdrawWithInvoice")
    End Function

    Public Function Report_MinOrder(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMinOrder", "VIEW_RPT_ProductSafetyStock")
    End Function

    Public Function Report_MaxOrder(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMaxOrder", "VIEW_RPT_ProductOverStock")
    End Function

    Public Function Report_Movement(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsMovement", "V_RPT_Movement_Detail")
    End Function

    Public Function Report_tranfer(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "ds_tranfer", "VIEW_tranfer_Detail")
    End Function

    Public Function Report_ExpiredProductSummary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsExpiredPriceSummary", "VIEW_StockAgeSummary_ByTag")
    End Function

    Public Function Report_StockAge(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsStockAge", "View_CheckStock_Age")
    End Function

    ''' <summary>
    ''' Report_StockAge, Report_CheckStock and Report_rptCheckStock all name their table
    ''' View_CheckStock_Age. The last two also share dsCheckStock.
    ''' </summary>
    Public Function Report_CheckStock(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsCheckStock", "View_CheckStock_Age")
    End Function

    Public Function Report_rptCheckStock(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsCheckStock", "View_CheckStock_Age")
    End Function

    Public Function Report_BorrowOverDue(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsBorrowOverDue", "VIEW_Borrow_Detail")
    End Function

    Public Function Report_BOM_Summary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsBOM_Summary", "VIEW_RPT_BOM_Summary")
    End Function

    Public Function Report_Packing_Summary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsPacking_Summary", "VIEW_RPT_Packing_Summary")
    End Function

    Public Function Report_Invoice_Summary(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsInvoiceSummary", "VIEW_RPT_InvoiceSummary")
    End Function

    Public Function Report_Payment(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsPayment", "VIEW_RPT_Payment")
    End Function

    Public Function Report_Pending_Payment(ByVal pstrSQL As String) As DataSet
        ' Shares dsPayment with Report_Payment but names its table VIEW_RPT_Pending_Payment.
        Return Report_Master(pstrSQL, "dsPayment", "VIEW_RPT_Pending_Payment")
    End Function

    Public Function Report_Audit_Log(ByVal pstrSQL As String) As DataSet
        ' frmReportAudit_Log passes its clause (" and ...") over the view.
        If Not pstrSQL.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then pstrSQL = "SELECT * FROM VIEW_Audit_Log WHERE 1=1 " & pstrSQL
        Return Report_Master(pstrSQL, "dsAudit_Log", "VIEW_Audit_Log")
    End Function

    Public Function ReportWELROTRA_Monthly(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsWELROTRA_Monthly_Report", "VIEW_Audit_Log")
    End Function

    Public Function ReportProductDeliveryReport(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsProductDeliveryReport", "VIEW_Audit_Log")
    End Function

    ''' <summary>
    ''' The ABC value report: the rows sp_Gen_ABC_ValueReport left in temp_ABC_Value_Report, read by
    ''' pstrSQL. pstrBDate is what the procedure returned for the run.
    ''' </summary>
    Public Function Report_ABCAnalysis(ByVal pstrSQL As String, ByVal pstrBDate As String) As DataSet
        ' The rows come from temp_ABC_Value_Report, so EXEC_sp_Gen_ABC_ValueReport has to run
        ' first for the same range.
        Return Report_Master(pstrSQL, "dsABCReport", "VIEW_RPT_ABC_Value")
    End Function

    ''' <summary>
    ''' Runs sp_Gen_ABC_ValueReport for the date range (dd/MM/yyyy text) and customer, which fills
    ''' temp_ABC_Value_Report; returns the procedure's first value.
    ''' </summary>
    Public Function EXEC_sp_Gen_ABC_ValueReport(ByVal pstrBDate As String, ByVal pstrEDate As String, ByVal pstrCustomer_Index As String) As String
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .AddWithValue("@BDate", pstrBDate)
                .AddWithValue("@EDate", pstrEDate)
                ' A customer index of Nothing is sent as "", so the parameter always carries a
                ' value.
                .AddWithValue("@Customer_Index", If(pstrCustomer_Index, ""))
            End With
            SetSQLString = "sp_Gen_ABC_ValueReport"
            SetCommandType = enuCommandType.StoredProcedure
            ' The procedure is run for a single value. GetScalarOutput then holds the first column
            ' of the first row it returns.
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            Return GetScalarOutput
        Finally
            ' Clearing the parameters in Finally keeps @BDate, @EDate and @Customer_Index off the
            ' shared command, even when the procedure fails.
            SQLServerCommand.Parameters.Clear()
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Receipts per SKU (table dtOrder) for the AND filter pstrWhere (aliases O, OI, SKU, Cus),
    ''' sorted by pstrOrderBy, with each total divided by the pintDateDiff days of the range.
    ''' </summary>
    Public Function Report_getOrderBySku(ByVal pstrWhere As String, ByVal pintDateDiff As Integer, ByVal pstrOrderBy As String) As DataSet
        Dim strSQL As String
        strSQL = " SELECT Cus.Customer_Index, Cus.Customer_Name, SKU.SKU_Id, SKU.SKU_Index"
        strSQL &= " ,SKU.Str1 AS SKU_Thai, SKU.Str2 AS SKU_Eng"
        strSQL &= " ,SUM(OI.Qty) AS Qty, SUM(OI.Total_Qty) AS Total_Qty, SUM(OI.Weight) AS Weight, SUM(OI.Volume) AS Volume"
        strSQL &= " ,Package.Description AS Package"
        ' The INNER JOIN keeps only orders that have items. Items whose SKU, package or customer
        ' has no match are still counted, with null text columns.
        strSQL &= " FROM tb_Order O INNER JOIN tb_OrderItem OI ON O.Order_Index = OI.Order_Index"
        strSQL &= " LEFT JOIN ms_SKU SKU ON OI.Sku_Index = SKU.Sku_Index"
        strSQL &= " LEFT JOIN ms_Package Package ON SKU.Package_Index = Package.Package_Index"
        strSQL &= " LEFT JOIN ms_Customer Cus ON O.Customer_Index = Cus.Customer_Index"
        ' Orders with Status -1 are left out. pstrWhere is appended after this condition, so it
        ' must be empty or begin with AND and use the aliases O, OI, SKU, Cus.
        strSQL &= " WHERE O.Status <> -1 " & pstrWhere
        ' Every non-aggregated column is grouped, giving one row per customer, SKU and package
        ' description, with the four quantities summed.
        strSQL &= " GROUP BY Cus.Customer_Index, Cus.Customer_Name, SKU.SKU_Id, SKU.SKU_Index, SKU.Str1, SKU.Str2, Package.Description "
        ' Appended after GROUP BY, so pstrOrderBy must be empty or a complete " ORDER BY ..."
        ' clause.
        strSQL &= pstrOrderBy
        ' The averages are added in memory after the query, not in SQL.
        Return AverageByDay(Report_Master(strSQL, "dsOrder", "dtOrder"), pintDateDiff)
    End Function

    ''' <summary>
    ''' Withdrawals per SKU (table dtWithdraw) for the AND filter pstrWhere (aliases W, WI, SKU, Cus),
    ''' as Report_getOrderBySku.
    ''' </summary>
    Public Function Report_getWithdrawBySku(ByVal pstrWhere As String, ByVal pintDateDiff As Integer, ByVal pstrOrderBy As String) As DataSet
        Dim strSQL As String
        strSQL = " SELECT Cus.Customer_Index, Cus.Customer_Name, SKU.SKU_Id, SKU.SKU_Index"
        strSQL &= " ,SKU.Str1 AS SKU_Thai, SKU.Str2 AS SKU_Eng"
        strSQL &= " ,SUM(WI.Qty) AS Qty, SUM(WI.Total_Qty) AS Total_Qty, SUM(WI.Weight) AS Weight, SUM(WI.Volume) AS Volume"
        strSQL &= " ,Package.Description AS Package"
        strSQL &= " FROM tb_Withdraw W INNER JOIN tb_WithdrawItem WI ON W.Withdraw_Index = WI.Withdraw_Index"
        strSQL &= " LEFT JOIN ms_SKU SKU ON WI.Sku_Index = SKU.Sku_Index"
        strSQL &= " LEFT JOIN ms_Package Package ON SKU.Package_Index = Package.Package_Index"
        strSQL &= " LEFT JOIN ms_Customer Cus ON W.Customer_Index = Cus.Customer_Index"
        ' Same rules as in Report_getOrderBySku: Status -1 withdrawals are left out, and pstrWhere
        ' must be empty or begin with AND, here over the aliases W, WI, SKU, Cus.
        strSQL &= " WHERE W.Status <> -1 " & pstrWhere
        strSQL &= " GROUP BY Cus.Customer_Index, Cus.Customer_Name, SKU.SKU_Id, SKU.SKU_Index, SKU.Str1, SKU.Str2, Package.Description "
        strSQL &= pstrOrderBy
        ' The per-day averages are added after Report_Master returns.
        Return AverageByDay(Report_Master(strSQL, "dsWithdraw", "dtWithdraw"), pintDateDiff)
    End Function

    ''' <summary>Adds Average_Qty, Average_Weight and Average_Volume: each total over pintDays days.</summary>
    Private Function AverageByDay(ByVal pDS As DataSet, ByVal pintDays As Integer) As DataSet
        ' This is the only table, the one Report_Master added.
        Dim dt As DataTable = pDS.Tables(0)
        For Each strName As String In New String() {"Qty", "Weight", "Volume"}
            ' The DataSet is built fresh on each call, so these columns are added once and never
            ' collide with ones the query returned.
            dt.Columns.Add("Average_" & strName, GetType(Double))
        Next
        ' Zero or negative day counts are treated as 1, so the averages equal the totals instead
        ' of becoming Infinity or NaN. For example, a weight of 45.5 with 0 days gives 45.5.
        If pintDays <= 0 Then pintDays = 1
        For Each dr As DataRow In dt.Rows
            ' Average_Qty divides Total_Qty, not Qty. A null total becomes "" and Val gives 0. For
            ' example, a Total_Qty of 300 over 30 days gives 10.
            dr("Average_Qty") = Val(dr("Total_Qty").ToString) / pintDays
            dr("Average_Weight") = Val(dr("Weight").ToString) / pintDays
            dr("Average_Volume") = Val(dr("Volume").ToString) / pintDays
        Next
        Return pDS
    End Function

    ''' <summary>Space used per warehouse (the bar chart): the rows of pstrSQL.</summary>
    Public Function Report_Location(ByVal pstrSQL As String) As DataSet
        Return Report_Master(pstrSQL, "dsLocation", "VIEW_RPT_SpaceUtilize_GroupByWH")
    End Function

    ''' <summary>Space used per product type (the pie chart), with a Percent_Graph column for the caller to fill.</summary>
    Public Function reportSpaceUsedByProductType() As DataSet
        Dim ds As DataSet = Report_Master("SELECT * FROM VIEW_RPT_SpaceUsedByProductType", "dsSpaceUsedByProductType", "VIEW_RPT_SpaceUsedByProductType")
        ' The column is added only when the view lacks it. It is typed Double and holds nulls
        ' until the caller computes each row's share.
        If Not ds.Tables(0).Columns.Contains("Percent_Graph") Then ds.Tables(0).Columns.Add("Percent_Graph", GetType(Double))
        Return ds
    End Function

    ''' <summary>Space used per customer (the pie chart), with a Percent_Graph column for the caller to fill.</summary>
    Public Function ReportSpaceUsedByCustomer() As DataSet
        Dim ds As DataSet = Report_Master("SELECT * FROM VIEW_RPT_SpaceUsedByCustomer", "dsSpaceUsedByCustomer", "VIEW_RPT_SpaceUsedByCustomer")
        ' Same rule as in reportSpaceUsedByProductType: Percent_Graph is added only if missing and
        ' is left empty for the caller to fill.
        If Not ds.Tables(0).Columns.Contains("Percent_Graph") Then ds.Tables(0).Columns.Add("Percent_Graph", GetType(Double))
        Return ds
    End Function
End Class
