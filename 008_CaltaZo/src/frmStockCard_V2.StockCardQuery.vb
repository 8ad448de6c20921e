' Builds and runs the stock card query that getSearchForTran binds to grdTran, then walks the
' returned rows in their sort order to fill in each row's opening and closing balance for
' quantity, weight, volume and value. The screen filters are gathered once into one fragment,
' which both the main query and the per-key opening balance queries reuse. The date period is kept
' apart so that it limits only the main query. A keyed DataTable carries each tag's, order item's
' or SKU's running balance from row to row, and its sums fill the total boxes. QuoteText doubles
' the quotes in values placed into SQL and filter text.
Imports GarteMex
Imports BELLENEX_Formula.Report
Imports BELLENEX_Formula
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the stock card query for the mode in cbShowMode: 0 lists movements, 1 groups by order
    ''' item, 2 shows movements, 3 groups by SKU. It loads the rows and fills each row's opening and
    ''' closing balance for quantity, weight, volume and value. It also sets column visibility and
    ''' the total boxes.
    ''' </summary>
    Private Function Set_strSQL() As DataTable
        ' Any failure while building the query, loading rows or computing balances is thrown back
        ' to the caller, so the grid and total boxes may be left part-way updated.
        Try
            '------------------------------------------------------------
            'Selete Command
            '------------------------------------------------------------
            Dim strSQL As String = ""
            ' strOpt holds only the screen filters, so the opening balance queries for modes 1 and
            ' 3 can reuse it. strDate stays separate so the period never limits the opening
            ' balance.
            Dim strOpt As String = ""
            Dim strDate As String = ""
            ' Each mode sets its own sort order, and it is appended after the mode's query text.
            ' The balance loop depends on this order being by date within each key.
            Dim strOrderby As String = ""
            ' Starts with 1=1 so that strOpt, which always begins with AND or is empty, can follow
            ' directly. The reference filter is added after it.
            Dim strWhere As String
            '-----------------------
            'Filter
            '-----------------------
            If ChkAllCus.Checked = False Then strOpt &= "  AND (Customer_Index ='" & QuoteText(txtCustomerID.Tag) & "') "
            ' A ticked SKU box requires an exact Sku_Id match. The text has its quotes doubled and
            ' is then trimmed, so surrounding spaces typed in the box are ignored.
            If chkSKU.Checked Then
                strOpt &= " AND (Sku_Id = '" & txtSKUID.Text.Replace("'", "''").Trim & "') "
            End If
            ' A selected value of "-11" adds no product type filter.
            If chkProductType.Checked Then If cbProductType.SelectedValue <> "-11" Then strOpt &= " AND (ProductType_Index ='" & QuoteText(cbProductType.SelectedValue) & "') "

            ' The wildcard is only in front, so the lot matches by its ending. Example: "123"
            ' matches "A0123".
            If chkLot.Checked Then strOpt &= " AND (PLot like '%" & txtLot.Text.Replace("'", "''") & "') "
            ' Status is matched by the combo's SelectedValue, the index, and not by the
            ' description shown in the list.
            If chkStatus.Checked Then strOpt &= " AND (ItemStatus_Index ='" & QuoteText(cboItemStatus.SelectedValue) & "') "
            ' The window is half-open: from midnight of the from-day up to, but not including,
            ' midnight after the to-day. Picking the same day for both gives a one-day window. It
            ' is kept out of strOpt so that the opening balance queries look at all history.
            If chkDate.Checked Then strDate = " And  Transation_Date >= '" & dtpFromDate_M.Value.ToString("yyyy/MM/dd") & "' AND Transation_Date < '" & dtpToDate_M.Value.AddDays(1).ToString("yyyy/MM/dd") & "'"

            ' Keeps only rows flagged for pick or pack rework. The flag also limits the opening
            ' balance queries of modes 1 and 3, because it is part of strOpt.
            If chkRequire_Rework.Checked Then
                strOpt += "  and  IsPick_PackRework = 1"
            End If
            ' Pallet and tag numbers must match exactly. Unlike the SKU filter, their text is not
            ' trimmed.
            If chkpallte_No.Checked Then strOpt &= " AND (Pallet_No ='" & txtpallteNo.Text.Replace("'", "''") & "') "
            If chkTag_no.Checked Then strOpt &= " AND (Tag_No ='" & txtTag_No.Text.Replace("'", "''") & "') "
            ' On this tab, location is matched against To_Location, the destination of each
            ' movement. The balance tab matches Location_Alias instead.
            If chkLocation.Checked Then strOpt &= "  and  To_Location = '" & txtLocation.Text.Replace("'", "''") & "'"

            '-----------------------
            'SQL Command
            '-----------------------
            strWhere = " WHERE 1=1 " & strOpt

            ' "-11" adds nothing, so every Process_ID passes. The other choices limit rows to
            ' Process_ID 1, 2 or both.
            Select Case cboReference.SelectedValue
                Case "-11"
                Case "PROCESS_IN_OUT"
                    ' Process_ID 1 and 2 are kept together. Any SelectedValue other than these
                    ' four cases also adds nothing, because the Select has no Case Else.
                    strWhere &= " AND Process_ID in(1,2) "
                Case "PROCESS_IN"
                    strWhere &= " AND Process_ID in(1) "
                Case "PROCESS_OUT"
                    strWhere &= " AND Process_ID in(2) "
            End Select

            ' The mode index picks both the query shape here and, further down, the balance key
            ' and the visible columns. The two branches must stay in step for each index.
            If cbShowMode.SelectedIndex = 0 Then
                '======================================================
                'Show Mode By List ของ SKU ใน  Transection
                '====================================================== 
                strSQL = "  SELECT  *"
                ' List mode returns the view's rows unchanged, one per movement, so the balance
                ' loop keys them by Tag_No.
                strSQL &= "  FROM VIEW_Tran_Card_StockCard  " & strWhere & strDate
                ' Within one date, rows sort by tag and then by process. The running balance for
                ' each tag follows this order.
                strOrderby = " ORDER BY Transation_Date,TAG_NO,Process_Id"

            ElseIf cbShowMode.SelectedIndex = 1 Then
                '======================================================
                'Show Mode By Group ของ SKU ใน  Transection
                '====================================================== 
                strSQL = "  SELECT  Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                ' The selected columns repeat the GROUP BY list exactly. A column added to one
                ' list must be added to the other, or SQL Server rejects the query.
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                ' OrderItem_Index is part of the grouping, so each order item within a transaction
                ' becomes one row. Its quantities, weights, volumes and values are summed across
                ' the movements behind it.
                strSQL &= "         ,Remark,Process_Id,OrderItem_Index"
                strSQL &= "         ,SUM(Qty_Bal_Begin) as Qty_Bal_Begin,SUM(Qty_In) as Qty_In,SUM(Qty_Out) as Qty_Out,SUM(Qty_Sku_Bal) as Qty_Sku_Bal"
                strSQL &= "         ,SUM(Weight_Bal_Begin) as Weight_Bal_Begin,SUM(Weight_In) as Weight_In,SUM(Weight_Out) as Weight_Out,SUM(Weight_Sku_Bal) as Weight_Sku_Bal"
                strSQL &= "         ,SUM(Volume_Bal_Begin) as Volume_Bal_Begin,SUM(Volume_In) as Volume_In,SUM(Volume_Out) as Volume_Out,SUM(Volume_Sku_Bal) as Volume_Sku_Bal"
                strSQL &= "         ,SUM(OrderItem_Price_Bal_Begin) as OrderItem_Price_Bal_Begin,SUM(OrderItem_Price_In) as OrderItem_Price_In,SUM(OrderItem_Price_Out) as OrderItem_Price_Out,SUM(OrderItem_Price_Bal) as OrderItem_Price_Bal"
                ' The view is filtered inside the derived table TR first, so the sums cover only
                ' rows that pass the screen, reference and date filters.
                strSQL &= "  FROM(  "
                strSQL &= "         SELECT * "
                strSQL &= "         FROM VIEW_Tran_Card_StockCard  " & strWhere & strDate
                strSQL &= "     ) as TR "
                strSQL &= "  GROUP BY   Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                strSQL &= "         ,Remark,Process_Id,OrderItem_Index"
                ' Rows sort by date and then by process only. The loop reads each order item's
                ' rows in this order to carry its balance.
                strOrderby = " ORDER BY   Transation_Date,Process_Id"
            ElseIf cbShowMode.SelectedIndex = 2 Then
                '======================================================
                'Show Mode By Movement
                '====================================================== 
                strSQL &= " SELECT *"
                ' The outer SELECT wraps a UNION of two grouped halves, one for receipts and one
                ' for issues, so that they can be sorted together.
                strSQL &= " FROM("

                strSQL &= " SELECT  Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "          ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "          ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "          ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index"
                strSQL &= "          ,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                ' The receipt half blanks the issue-side reference columns with '' so that both
                ' halves have the same column list, which UNION needs.
                strSQL &= "          ,'' as Ref_No2_Out,'' as Ref_No4_Out,'' as Ref_No3_Out,'' as Company_name_out"
                strSQL &= "          ,Remark,Process_Id"
                strSQL &= "          ,SUM(Qty_Bal_Begin) as Qty_Bal_Begin,SUM(Qty_In) as Qty_In,SUM(Qty_Out) as Qty_Out,SUM(Qty_Sku_Bal) as Qty_Sku_Bal"
                strSQL &= "          ,SUM(Weight_Bal_Begin) as Weight_Bal_Begin,SUM(Weight_In) as Weight_In,SUM(Weight_Out) as Weight_Out,SUM(Weight_Sku_Bal) as Weight_Sku_Bal"
                strSQL &= "          ,SUM(Volume_Bal_Begin) as Volume_Bal_Begin,SUM(Volume_In) as Volume_In,SUM(Volume_Out) as Volume_Out,SUM(Volume_Sku_Bal) as Volume_Sku_Bal"
                strSQL &= "          ,SUM(OrderItem_Price_Bal_Begin) as OrderItem_Price_Bal_Begin,SUM(OrderItem_Price_In) as OrderItem_Price_In,SUM(OrderItem_Price_Out) as OrderItem_Price_Out,SUM(OrderItem_Price_Bal) as OrderItem_Price_Bal"
                strSQL &= "  FROM(  "
                strSQL &= "         SELECT * "
                ' This half takes only rows with a receipt quantity.
                strSQL &= "         FROM VIEW_Tran_Card_StockCard  " & strWhere & strDate & " AND Qty_In <> 0 "
                strSQL &= "     ) as TR "
                strSQL &= " GROUP BY Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "          ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "          ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "          ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index"
                strSQL &= "          ,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                strSQL &= "          ,Remark,Process_Id"
                ' UNION, not UNION ALL, so a row that appears identically in both halves is kept
                ' once. A transaction with both in and out quantities appears once in each half,
                ' with different blanked columns.
                strSQL &= " UNION"

                strSQL &= " SELECT  Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index"
                ' The issue half blanks the receipt-side reference and supplier columns, mirroring
                ' the receipt half, so that the column positions line up.
                strSQL &= "         ,'' as Ref_No1,'' as Ref_No3,'' as Ref_No4,'' as Invoice_In,'' as Supplier_Index,'' as Receive_Location_Name,'' as Company_name,'' as Consignee_Index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                strSQL &= "         ,Remark,Process_Id"
                strSQL &= "         ,SUM(Qty_Bal_Begin) as Qty_Bal_Begin,SUM(Qty_In) as Qty_In,SUM(Qty_Out) as Qty_Out,SUM(Qty_Sku_Bal) as Qty_Sku_Bal"
                strSQL &= "         ,SUM(Weight_Bal_Begin) as Weight_Bal_Begin,SUM(Weight_In) as Weight_In,SUM(Weight_Out) as Weight_Out,SUM(Weight_Sku_Bal) as Weight_Sku_Bal"
                strSQL &= "         ,SUM(Volume_Bal_Begin) as Volume_Bal_Begin,SUM(Volume_In) as Volume_In,SUM(Volume_Out) as Volume_Out,SUM(Volume_Sku_Bal) as Volume_Sku_Bal"
                strSQL &= "         ,SUM(OrderItem_Price_Bal_Begin) as OrderItem_Price_Bal_Begin,SUM(OrderItem_Price_In) as OrderItem_Price_In,SUM(OrderItem_Price_Out) as OrderItem_Price_Out,SUM(OrderItem_Price_Bal) as OrderItem_Price_Bal"
                strSQL &= "  FROM(  "
                strSQL &= "         SELECT * "
                ' This half takes only rows with an issue quantity.
                strSQL &= "         FROM VIEW_Tran_Card_StockCard  " & strWhere & strDate & " AND Qty_Out <> 0 "
                strSQL &= "     ) as TR "
                strSQL &= " GROUP BY Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                strSQL &= "         ,Remark,Process_Id"
                ' SQL Server requires an alias on a derived table, hence MOVE.
                strSQL &= ") MOVE"
                strOrderby = " WHERE (SUM(Qty_In) <> 0 AND SUM(Qty_Out) <> 0) "
                ' The merged movements are ordered by date, process and then transaction. This
                ' mode computes no running balance, so the order only affects display.
                strOrderby = " ORDER BY Transation_Date,Process_Id,Transaction_Id"

            ElseIf cbShowMode.SelectedIndex = 3 Then
                '======================================================
                'Show Mode By SKU
                '====================================================== 
                strSQL = "  SELECT  Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                ' Grouping includes Transaction_Id and date as well as the SKU, so a SKU still
                ' yields one row per transaction. Sku_Index is the key the balance loop tracks.
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                strSQL &= "         ,Remark,Process_Id,Sku_Index"
                strSQL &= "         ,SUM(Qty_Bal_Begin) as Qty_Bal_Begin,SUM(Qty_In) as Qty_In,SUM(Qty_Out) as Qty_Out,SUM(Qty_Sku_Bal) as Qty_Sku_Bal"
                strSQL &= "         ,SUM(Weight_Bal_Begin) as Weight_Bal_Begin,SUM(Weight_In) as Weight_In,SUM(Weight_Out) as Weight_Out,SUM(Weight_Sku_Bal) as Weight_Sku_Bal"
                strSQL &= "         ,SUM(Volume_Bal_Begin) as Volume_Bal_Begin,SUM(Volume_In) as Volume_In,SUM(Volume_Out) as Volume_Out,SUM(Volume_Sku_Bal) as Volume_Sku_Bal"
                strSQL &= "         ,SUM(OrderItem_Price_Bal_Begin) as OrderItem_Price_Bal_Begin,SUM(OrderItem_Price_In) as OrderItem_Price_In,SUM(OrderItem_Price_Out) as OrderItem_Price_Out,SUM(OrderItem_Price_Bal) as OrderItem_Price_Bal"
                strSQL &= "  FROM(  "
                strSQL &= "         SELECT * "
                strSQL &= "         FROM VIEW_Tran_Card_StockCard  " & strWhere & strDate
                strSQL &= "     ) as TR "
                strSQL &= "  GROUP BY   Transation_Date,Transaction_Id,Sku_Id,Sku_name_th,Sku_name_en,StatusName,Package_Name"
                strSQL &= "         ,Sku_Index,ItemStatus_Index,Package_Index,Plot,UnitWeight_Index,Unit_Volume"
                strSQL &= "         ,ProductSubClass_ID,ProductClass_ID,ProductType_ID"
                strSQL &= "         ,ProductType_Index,ProductClass_Index,ProductSubClass_Index,DocuDes,DocumentType_index,Ref_No1,Ref_No3,Ref_No4,Invoice_In,Supplier_Index,Receive_Location_Name,Company_name,Consignee_Index"
                strSQL &= "         ,Ref_No2_Out,Ref_No4_Out,Ref_No3_Out,Company_name_out"
                ' Sku_Index ends the GROUP BY list as well as the select list, keeping the two
                ' lists identical.
                strSQL &= "         ,Remark,Process_Id,Sku_Index"
                ' Sorting by Sku_Id first keeps each SKU's rows together and in date order for the
                ' balance carried from row to row.
                strOrderby = " ORDER BY   Sku_Id,Transation_Date,Process_Id"
            End If

            ' Row order drives the running balance below. Each key's rows are read in this order,
            ' and every row opens at the previous row's closing balance.
            strSQL &= strOrderby

            '-------------------------------------------------
            'เปิดเส้นทางไปเก็บของ Table ทุก Row จากคำสั่ง SQL
            '-------------------------------------------------
            Dim dtrMaster As DataTable
            ' config_Report runs the text through getTableFromReader and returns the rows as a new
            ' DataTable, which replaces the empty one created just before.
            Dim objConn As New config_Report
            dtrMaster = New DataTable
            dtrMaster = objConn.getTableFromReader(strSQL)
            ' dtrBF receives the single-row opening balance result for each new key.
            Dim dtrBF As New DataTable

            '---Table  สำหรับ find และ Compute-----------
            Dim dt As DataTable
            ' dt holds one row per key: a tag, order item or SKU. In and out are accumulated, and
            ' the latest opening and closing balances are kept. Its columns are typed Double so
            ' that Compute can sum them.
            dt = New DataTable
            Dim drr As DataRow
            dt.Columns.Add("Qty_Bal_Begin", GetType(Double))
            dt.Columns.Add("Qty_In", GetType(Double))
            dt.Columns.Add("Qty_Out", GetType(Double))
            dt.Columns.Add("Qty_Bal", GetType(Double))

            dt.Columns.Add("Weight_Bal_Begin", GetType(Double))
            dt.Columns.Add("Weight_In", GetType(Double))
            dt.Columns.Add("Weight_Out", GetType(Double))
            dt.Columns.Add("Weight_Bal", GetType(Double))

            dt.Columns.Add("Volume_Bal_Begin", GetType(Double))
            dt.Columns.Add("Volume_In", GetType(Double))
            dt.Columns.Add("Volume_Out", GetType(Double))
            dt.Columns.Add("Volume_Bal", GetType(Double))

            dt.Columns.Add("OrderItem_Price_Bal_Begin", GetType(Double))
            dt.Columns.Add("OrderItem_Price_In", GetType(Double))
            dt.Columns.Add("OrderItem_Price_Out", GetType(Double))
            dt.Columns.Add("OrderItem_Price_Bal", GetType(Double))

            '--ยอดคงเหลือยกมา
            Dim Qty_Bal_Before As Double = 0
            Dim Weight_Bal_Before As Double = 0
            Dim Volume_Bal_Before As Double = 0
            Dim OrderItem_Price_Bal_Before As Double = 0
            ' With no rows, all totals are set to 0.0000 and column visibility stays as the
            ' previous run left it.
            If dtrMaster.Rows.Count > 0 Then

                ' These columns are shown again because movement mode hides them, and the grid
                ' keeps that setting between runs.
                col_Qty_Bal_Begin.Visible = True
                ' The value and balance columns are switched back on for every mode that has rows.
                ' Movement mode then switches them off again further down.
                OrderItem_Price_BF.Visible = True
                Weight_BF.Visible = True
                Volume_BF.Visible = True

                total_Qtv.Visible = True
                OrderItem_Price_Bal.Visible = True
                Weight_Balance.Visible = True
                Volume_Balance.Visible = True
                ' List mode shows the per-movement detail columns and the balance total boxes,
                ' which the grouped modes do not need.
                If cbShowMode.SelectedIndex = 0 Then
                    '======================================================
                    'Show Mode By List ของ SKU ใน  Transection
                    '====================================================== 
                    Des_From.Visible = True
                    Des_To.Visible = True

                    TagNo.Visible = True
                    Col_pallteNo.Visible = True

                    Coldate.Visible = True
                    Mfg_Date.Visible = True
                    Exp_Date.Visible = True
                    Col_Barcode.Visible = True
                    Col_Customer.Visible = True
                    Col_CustomerName.Visible = True

                    ' The labels and balance boxes for weight, volume and the quantity total are
                    ' made visible here, in list mode.
                    Label4.Visible = True
                    txtGW_Bal.Visible = True
                    Label5.Visible = True
                    txtM3_Bal.Visible = True
                    lblSum_Bal.Visible = True
                    txtSum_Bal.Visible = True

                    ' The key column is added only after the mode is known, so dt's layout differs
                    ' by mode. Select and Find below use the matching column.
                    dt.Columns.Add("Tag_No", GetType(String))
                    ' The primary key lets Rows.Find fetch the key's row and rejects a second row
                    ' with the same key.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("Tag_No")}

                ElseIf cbShowMode.SelectedIndex = 1 Then
                    '======================================================
                    'Show Mode By Group ของ SKU ใน  Transection
                    '====================================================== 
                    Des_From.Visible = False
                    Des_To.Visible = False
                    TagNo.Visible = False
                    Col_pallteNo.Visible = False

                    Coldate.Visible = False
                    Mfg_Date.Visible = False
                    Exp_Date.Visible = False
                    Col_Barcode.Visible = False
                    Col_Customer.Visible = False
                    Col_CustomerName.Visible = False

                    ' Each order item keeps its own running balance, keyed by OrderItem_Index.
                    dt.Columns.Add("OrderItem_Index", GetType(String))
                    dt.PrimaryKey = New DataColumn() {dt.Columns("OrderItem_Index")}

                ElseIf cbShowMode.SelectedIndex = 2 Then
                    '======================================================
                    'Show Mode By Movement
                    '====================================================== 
                    Des_From.Visible = False
                    Des_To.Visible = False
                    TagNo.Visible = False
                    Col_pallteNo.Visible = False

                    Coldate.Visible = False
                    Mfg_Date.Visible = False
                    Exp_Date.Visible = False
                    Col_Barcode.Visible = False
                    Col_Customer.Visible = False
                    Col_CustomerName.Visible = False

                    col_Qty_Bal_Begin.Visible = False
                    OrderItem_Price_BF.Visible = False
                    Weight_BF.Visible = False
                    Volume_BF.Visible = False

                    total_Qtv.Visible = False
                    OrderItem_Price_Bal.Visible = False
                    Weight_Balance.Visible = False
                    Volume_Balance.Visible = False

                    Label4.Visible = False
                    txtGW_Bal.Visible = False
                    Label5.Visible = False
                    txtM3_Bal.Visible = False
                    lblSum_Bal.Visible = False
                    txtSum_Bal.Visible = False

                    ' Movement mode returns early with no opening balance or running balance.
                    ' Balance totals are shown as 0.
                    txtSum_In.Text = dtrMaster.Compute("sum(Qty_In)", "")
                    txtSum_Out.Text = dtrMaster.Compute("sum(Qty_Out)", "")
                    txtSum_Bal.Text = FormatNumber(0, 4)

                    txtGW_In.Text = FormatNumber(dtrMaster.Compute("sum(Weight_In)", ""), 4)
                    txtGW_Out.Text = FormatNumber(dtrMaster.Compute("sum(Weight_Out)", ""), 4)
                    txtGW_Bal.Text = FormatNumber(0, 4)

                    txtM3_In.Text = FormatNumber(dtrMaster.Compute("sum(Volume_In)", ""), 4)
                    txtM3_Out.Text = FormatNumber(dtrMaster.Compute("sum(Volume_Out)", ""), 4)
                    txtM3_Bal.Text = FormatNumber(0, 4)

                    ' The rows go back exactly as the query returned them. Their balance columns
                    ' keep the view's summed values.
                    Return dtrMaster
                ElseIf cbShowMode.SelectedIndex = 3 Then
                    '======================================================
                    'Show Mode By SKU
                    '====================================================== 
                    Des_From.Visible = False
                    Des_To.Visible = False
                    TagNo.Visible = False
                    Col_pallteNo.Visible = False

                    Coldate.Visible = False
                    Mfg_Date.Visible = False
                    Exp_Date.Visible = False
                    Col_Barcode.Visible = False
                    Col_Customer.Visible = False
                    Col_CustomerName.Visible = False

                    ' The running balance is tracked for each SKU, keyed by SKU_Index.
                    dt.Columns.Add("SKU_Index", GetType(String))
                    dt.PrimaryKey = New DataColumn() {dt.Columns("SKU_Index")}
                End If

                ' strCondition is a DataTable filter expression, not SQL. QuoteText still doubles
                ' quotes, which is how both syntaxes escape a quote.
                Dim strCondition As String
                ' The first row of each key fetches its opening balance from the database. Later
                ' rows of that key open at the balance dt carried forward.
                For Each DrMaster As DataRow In dtrMaster.Rows

                    strCondition = ""
                    ' Movement mode returned earlier, so only modes 0, 1 and 3 reach this loop.
                    ' Each uses its own key column in the condition.
                    If cbShowMode.SelectedIndex = 0 Then
                        ' strCondition is used twice: to look up the key in dt and to filter the
                        ' Compute calls at the end of the loop.
                        strCondition = "Tag_No='" & QuoteText(DrMaster("Tag_No")) & "'"

                    ElseIf cbShowMode.SelectedIndex = 1 Then
                        strCondition = "OrderItem_Index='" & QuoteText(DrMaster("OrderItem_Index")) & "'"
                    ElseIf cbShowMode.SelectedIndex = 3 Then
                        strCondition = "SKU_Index='" & QuoteText(DrMaster("SKU_Index")) & "'"

                    End If
                    ' Returns no rows or one row, because the key is dt's primary key.
                    Dim dr() As DataRow = dt.Select(strCondition)


                    ' No row in dt yet means this is the first master row seen for the key, so its
                    ' opening balance must come from history.
                    If dr.Length = 0 Then
                        '--ยอดคงเหลือยกมา
                        drr = dt.NewRow
                        ' A new dt row is started for the key and filled below. It is added to dt
                        ' only after its balances are set.
                        If cbShowMode.SelectedIndex = 0 Then
                            drr("Tag_No") = DrMaster("Tag_No").ToString
                            ' Opening balance for a tag, read from tb_Transaction and not from the
                            ' view. It counts movements on or before this row's date with a lower
                            ' Transaction_Index, excluding this Transaction_Id. It skips SKUs and
                            ' orders whose status is -1. The screen filters in strOpt are not
                            ' applied here.
                            strSQL = "   SELECT     isnull(sum(isnull(TR.Qty_In,0))-Sum(isnull(TR.Qty_Out,0)),0) as Qty_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(TR.Weight_In,0))-Sum(isnull(TR.Weight_Out,0)),0) as Weight_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(TR.Volume_In,0))-Sum(isnull(TR.Volume_Out,0)),0) as Volume_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(TR.OrderItem_Price_In,0))-Sum(isnull(TR.OrderItem_Price_Out,0)),0) as OrderItem_Price_Bal_Begin"
                            strSQL &= "   FROM      dbo.tb_Transaction AS TR  INNER Join "
                            strSQL &= "             dbo.ms_SKU ON dbo.ms_SKU.Sku_Index = TR.Sku_Index INNER JOIN"
                            strSQL &= "             dbo.tb_Order ON dbo.tb_Order.Order_Index = TR.Order_Index"
                            ' The date is sent as a yyyy/MM/dd string with no time, which SQL
                            ' Server reads as a datetime for the comparison.
                            strSQL &= "   WHERE     (TR.Transation_Date <= '" & CDate(DrMaster("Transation_Date")).ToString("yyyy/MM/dd") & "')"
                            strSQL &= "             AND (dbo.ms_SKU.status_id <> - 1) "
                            strSQL &= "             AND (dbo.tb_Order.Status <> - 1) "
                            strSQL &= "             AND (TR.Tag_No = '" & DrMaster("Tag_No").ToString.Replace("'", "''") & "') "
                            ' Transaction_Index is compared as a quoted value. Together with the
                            ' date test, this picks the tag's movements before the current one.
                            strSQL &= "             AND (TR.Transaction_Index < '" & DrMaster("Transaction_Index").ToString.Replace("'", "''") & "')"
                            strSQL &= "             AND (TR.Transaction_Id <> '" & DrMaster("Transaction_Id").ToString.Replace("'", "''") & "') "


                        ElseIf cbShowMode.SelectedIndex = 1 Then
                            ' The order item's opening balance is read from the same view as the
                            ' main query, so filtered-out rows are treated the same way.
                            drr("OrderItem_Index") = DrMaster("OrderItem_Index").ToString
                            strSQL = "   SELECT     isnull(sum(isnull(Qty_In,0))-Sum(isnull(Qty_Out,0)),0) as Qty_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(Weight_In,0))-Sum(isnull(Weight_Out,0)),0) as Weight_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(Volume_In,0))-Sum(isnull(Volume_Out,0)),0) as Volume_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(OrderItem_Price_In,0))-Sum(isnull(OrderItem_Price_Out,0)),0) as OrderItem_Price_Bal_Begin"
                            strSQL &= "   FROM     VIEW_Tran_Card_StockCard"
                            ' A strict < on the date leaves out movements earlier on the same day.
                            ' Those rows come through the main result and are carried forward from
                            ' row to row instead.
                            strSQL &= "   WHERE     (Transation_Date < '" & CDate(DrMaster("Transation_Date")).ToString("yyyy/MM/dd") & "')"
                            strSQL &= "             AND (OrderItem_Index = '" & DrMaster("OrderItem_Index").ToString.Replace("'", "''") & "') "
                            strSQL &= "             AND (Transaction_Id <> '" & DrMaster("Transaction_Id").ToString.Replace("'", "''") & "') "
                            ' strOpt starts with AND, or is empty, so it can be appended straight
                            ' after the WHERE. Only the screen filters apply; the period in
                            ' strDate and the reference filter do not.
                            strSQL &= strOpt

                        ElseIf cbShowMode.SelectedIndex = 3 Then
                            ' Same calculation as order-item mode, but keyed on Sku_Index, so all
                            ' of a SKU's earlier movements that pass strOpt count toward its
                            ' opening balance.
                            drr("SKU_Index") = DrMaster("SKU_Index").ToString
                            strSQL = "   SELECT     isnull(sum(isnull(Qty_In,0))-Sum(isnull(Qty_Out,0)),0) as Qty_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(Weight_In,0))-Sum(isnull(Weight_Out,0)),0) as Weight_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(Volume_In,0))-Sum(isnull(Volume_Out,0)),0) as Volume_Bal_Begin"
                            strSQL &= "             ,isnull(sum(isnull(OrderItem_Price_In,0))-Sum(isnull(OrderItem_Price_Out,0)),0) as OrderItem_Price_Bal_Begin"
                            strSQL &= "   FROM     VIEW_Tran_Card_StockCard"
                            ' As in order-item mode, a strict < on the date keeps same-day
                            ' movements out of the opening balance. Those rows come through the
                            ' main result instead.
                            strSQL &= "   WHERE     (Transation_Date < '" & CDate(DrMaster("Transation_Date")).ToString("yyyy/MM/dd") & "')"
                            strSQL &= "             AND (Sku_Index = '" & DrMaster("Sku_Index").ToString.Replace("'", "''") & "') "
                            strSQL &= "             AND (Transaction_Id <> '" & DrMaster("Transaction_Id").ToString.Replace("'", "''") & "') "
                            strSQL &= strOpt

                        End If
                        ' An aggregate with no GROUP BY always returns exactly one row. Each
                        ' isnull turns missing history into 0, so Rows(0) exists and holds
                        ' numbers.
                        dtrBF = objConn.getTableFromReader(strSQL)
                        ' The query's columns come back as database numbers and are converted to
                        ' Double when assigned.
                        Qty_Bal_Before = dtrBF.Rows(0)("Qty_Bal_Begin")
                        Weight_Bal_Before = dtrBF.Rows(0)("Weight_Bal_Begin")
                        Volume_Bal_Before = dtrBF.Rows(0)("Volume_Bal_Begin")
                        OrderItem_Price_Bal_Before = dtrBF.Rows(0)("OrderItem_Price_Bal_Begin")


                        ' Read-only is cleared so the balance columns can be overwritten in place
                        ' on rows returned by the loader.
                        dtrMaster.Columns("Qty_Bal_Begin").ReadOnly = False
                        dtrMaster.Columns("Weight_Bal_Begin").ReadOnly = False
                        dtrMaster.Columns("Volume_Bal_Begin").ReadOnly = False
                        dtrMaster.Columns("OrderItem_Price_Bal_Begin").ReadOnly = False
                        ' The master row shows the opening balance just fetched. It is then raised
                        ' to 0 if it is negative.
                        DrMaster("Qty_Bal_Begin") = Qty_Bal_Before
                        DrMaster("Weight_Bal_Begin") = Weight_Bal_Before
                        DrMaster("Volume_Bal_Begin") = Volume_Bal_Before
                        DrMaster("OrderItem_Price_Bal_Begin") = OrderItem_Price_Bal_Before
                        ' Clamp the master row's opening balance to 0 before it feeds the closing
                        ' balance. Example: history in 5 out 8 gives -3, shown and used as 0; then
                        ' this row in 10 out 2 closes at 8.
                        If DrMaster("Qty_Bal_Begin") <= 0 Then DrMaster("Qty_Bal_Begin") = 0
                        If DrMaster("Weight_Bal_Begin") <= 0 Then DrMaster("Weight_Bal_Begin") = 0
                        If DrMaster("Volume_Bal_Begin") <= 0 Then DrMaster("Volume_Bal_Begin") = 0
                        If DrMaster("OrderItem_Price_Bal_Begin") <= 0 Then DrMaster("OrderItem_Price_Bal_Begin") = 0


                        ' dt first receives the unclamped opening balance. The checks further down
                        ' raise it to 0 before the row is added.
                        drr("Qty_Bal_Begin") = Qty_Bal_Before
                        drr("Weight_Bal_Begin") = Weight_Bal_Before
                        drr("Volume_Bal_Begin") = Volume_Bal_Before
                        drr("OrderItem_Price_Bal_Begin") = OrderItem_Price_Bal_Before


                        ' On a key's first row, dt's in and out simply copy this row's values.
                        ' Later rows add to them.
                        drr("Qty_In") = DrMaster("Qty_In")
                        drr("Qty_Out") = DrMaster("Qty_Out")
                        ' Closing is opening plus in minus out. Example: 100 + 20 - 30 = 90.
                        drr("Qty_Bal") = DrMaster("Qty_Bal_Begin") + DrMaster("Qty_In") - DrMaster("Qty_Out")

                        ' Weight follows the same rule as quantity: the clamped opening balance
                        ' plus in minus out.
                        drr("Weight_In") = DrMaster("Weight_In")
                        drr("Weight_Out") = DrMaster("Weight_Out")
                        drr("Weight_Bal") = DrMaster("Weight_Bal_Begin") + DrMaster("Weight_In") - DrMaster("Weight_Out")

                        ' Volume uses the same opening plus in minus out rule.
                        drr("Volume_In") = DrMaster("Volume_In")
                        drr("Volume_Out") = DrMaster("Volume_Out")
                        drr("Volume_Bal") = DrMaster("Volume_Bal_Begin") + DrMaster("Volume_In") - DrMaster("Volume_Out")

                        ' Value uses the OrderItem_Price columns with the same rule.
                        drr("OrderItem_Price_In") = DrMaster("OrderItem_Price_In")
                        drr("OrderItem_Price_Out") = DrMaster("OrderItem_Price_Out")
                        drr("OrderItem_Price_Bal") = DrMaster("OrderItem_Price_Bal_Begin") + DrMaster("OrderItem_Price_In") - DrMaster("OrderItem_Price_Out")

                        ' No balance kept in dt goes below 0, so the next row of the same key
                        ' never opens negative.
                        If drr("Qty_Bal_Begin") <= 0 Then drr("Qty_Bal_Begin") = 0
                        ' A closing balance is floored at 0 as well as the opening balance.
                        ' Example: opening 5, in 0, out 8 gives -3, stored as 0.
                        If drr("Qty_Bal") <= 0 Then drr("Qty_Bal") = 0

                        If drr("Weight_Bal_Begin") <= 0 Then drr("Weight_Bal_Begin") = 0
                        If drr("Weight_Bal") <= 0 Then drr("Weight_Bal") = 0

                        If drr("Volume_Bal_Begin") <= 0 Then drr("Volume_Bal_Begin") = 0
                        If drr("Volume_Bal") <= 0 Then drr("Volume_Bal") = 0

                        If drr("OrderItem_Price_Bal_Begin") <= 0 Then drr("OrderItem_Price_Bal_Begin") = 0
                        If drr("OrderItem_Price_Bal") <= 0 Then drr("OrderItem_Price_Bal") = 0

                        If drr("OrderItem_Price_Bal_Begin") <= 0 Then drr("OrderItem_Price_Bal_Begin") = 0
                        If drr("OrderItem_Price_Bal") <= 0 Then drr("OrderItem_Price_Bal") = 0
                        ' The key's row joins dt, so later master rows with the same key take the
                        ' other branch.
                        dt.Rows.Add(drr)
                    Else
                        ' For a key already in dt, its row is fetched by primary key with Find.
                        ' Select above found a match, so Find returns a row.
                        drr = dt.NewRow
                        drr("Qty_Bal_Begin") = 0
                        ' Find uses the key's plain ToString while Select used the quoted
                        ' condition. Both reach the same row because the key is dt's primary key.
                        If cbShowMode.SelectedIndex = 0 Then
                            drr = dt.Rows.Find(DrMaster("Tag_No").ToString)
                            ' BeginEdit holds the changes until EndEdit, so the row is changed in
                            ' one step.
                            drr.BeginEdit()
                        ElseIf cbShowMode.SelectedIndex = 1 Then
                            drr = dt.Rows.Find(DrMaster("OrderItem_Index").ToString)
                            drr.BeginEdit()
                        ElseIf cbShowMode.SelectedIndex = 3 Then
                            drr = dt.Rows.Find(DrMaster("Sku_Index").ToString)
                            drr.BeginEdit()
                        End If
                        '--ยอดคงเหลือยกมา
                        Qty_Bal_Before = drr("Qty_Bal")
                        Weight_Bal_Before = drr("Weight_Bal")
                        Volume_Bal_Before = drr("Volume_Bal")
                        OrderItem_Price_Bal_Before = drr("OrderItem_Price_Bal")


                        ' No clamp is needed on the master row here, because dt's stored closing
                        ' balances are never below 0.
                        DrMaster("Qty_Bal_Begin") = Qty_Bal_Before
                        DrMaster("Weight_Bal_Begin") = Weight_Bal_Before
                        DrMaster("Volume_Bal_Begin") = Volume_Bal_Before

                        DrMaster("OrderItem_Price_Bal_Begin") = OrderItem_Price_Bal_Before


                        ' dt's opening balance is replaced by this row's opening balance, so it
                        ' always reflects the latest row of the key.
                        drr("Qty_Bal_Begin") = Qty_Bal_Before
                        drr("Weight_Bal_Begin") = Weight_Bal_Before
                        drr("Volume_Bal_Begin") = Volume_Bal_Before

                        drr("OrderItem_Price_Bal_Begin") = OrderItem_Price_Bal_Before


                        ' In and Out add up over all rows of the key, so dt ends with per-key
                        ' totals. Bal is replaced each time, so it holds only the latest row's
                        ' closing balance.
                        drr("Qty_In") += DrMaster("Qty_In")
                        ' Issues accumulate the same way as receipts. Example: a tag that received
                        ' 10 and then issued 4 has In 10 and Out 4 in dt.
                        drr("Qty_Out") += DrMaster("Qty_Out")
                        ' The closing balance uses only this row's opening balance and movements,
                        ' not dt's accumulated totals. Example: opening 10, in 0, out 4 closes at
                        ' 6.
                        drr("Qty_Bal") = DrMaster("Qty_Bal_Begin") + DrMaster("Qty_In") - DrMaster("Qty_Out")

                        drr("Weight_In") += DrMaster("Weight_In")
                        drr("Weight_Out") += DrMaster("Weight_Out")
                        ' Weight is carried from row to row in the same way.
                        drr("Weight_Bal") = DrMaster("Weight_Bal_Begin") + DrMaster("Weight_In") - DrMaster("Weight_Out")

                        drr("Volume_In") += DrMaster("Volume_In")
                        drr("Volume_Out") += DrMaster("Volume_Out")
                        ' Volume is carried from row to row in the same way.
                        drr("Volume_Bal") = DrMaster("Volume_Bal_Begin") + DrMaster("Volume_In") - DrMaster("Volume_Out")

                        drr("OrderItem_Price_In") += DrMaster("OrderItem_Price_In")
                        drr("OrderItem_Price_Out") += DrMaster("OrderItem_Price_Out")
                        ' Value is carried from row to row in the same way.
                        drr("OrderItem_Price_Bal") = DrMaster("OrderItem_Price_Bal_Begin") + DrMaster("OrderItem_Price_In") - DrMaster("OrderItem_Price_Out")

                        ' As on a key's first row, dt's balances are floored at 0, so the next row
                        ' of the key never opens negative.
                        If drr("Qty_Bal_Begin") <= 0 Then drr("Qty_Bal_Begin") = 0
                        If drr("Qty_Bal") <= 0 Then drr("Qty_Bal") = 0

                        If drr("Weight_Bal_Begin") <= 0 Then drr("Weight_Bal_Begin") = 0
                        If drr("Weight_Bal") <= 0 Then drr("Weight_Bal") = 0

                        If drr("Volume_Bal_Begin") <= 0 Then drr("Volume_Bal_Begin") = 0
                        If drr("Volume_Bal") <= 0 Then drr("Volume_Bal") = 0

                        If drr("OrderItem_Price_Bal_Begin") <= 0 Then drr("OrderItem_Price_Bal_Begin") = 0
                        If drr("OrderItem_Price_Bal") <= 0 Then drr("OrderItem_Price_Bal") = 0
                        ' EndEdit commits the changes to the key's row in dt.
                        drr.EndEdit()
                    End If

                    ' Read-only is cleared on the running balance columns so that the loader's
                    ' rows can take dt's closing balance.
                    dtrMaster.Columns("Qty_Sku_Bal").ReadOnly = False
                    dtrMaster.Columns("Weight_Sku_Bal").ReadOnly = False
                    dtrMaster.Columns("Volume_Sku_Bal").ReadOnly = False
                    ' For value, the master column written is OrderItem_Price_Bal, while the other
                    ' three use the _Sku_Bal names.
                    dtrMaster.Columns("OrderItem_Price_Bal").ReadOnly = False
                    ' dt has one row per key, so each sum is just that key's current closing
                    ' balance, written back onto the master row. The >= 0 test holds because
                    ' negative balances were already clamped to 0.
                    DrMaster("Qty_Sku_Bal") = dt.Compute("sum(Qty_Bal)", "isnull(Qty_Bal,0) >= 0 and " & strCondition)
                    DrMaster("Weight_Sku_Bal") = dt.Compute("sum(Weight_Bal)", "isnull(Weight_Bal,0) >= 0 and " & strCondition)
                    DrMaster("Volume_Sku_Bal") = dt.Compute("sum(Volume_Bal)", "isnull(Volume_Bal,0) >= 0 and " & strCondition)
                    DrMaster("OrderItem_Price_Bal") = dt.Compute("sum(OrderItem_Price_Bal)", "isnull(OrderItem_Price_Bal,0) >= 0 and " & strCondition)
                Next
                '---------------------------------------------

                Dim inSum As Double = 0
                ' These totals cover quantity, weight and volume. No total is shown here for
                ' value.
                Dim OutSum As Double = 0
                Dim CoverSum As Double = 0

                Dim inSumWeight As Double = 0
                Dim OutSumWeight As Double = 0
                Dim CoverSumWeight As Double = 0

                Dim inSumVolume As Double = 0
                Dim OutSumVolume As Double = 0
                Dim CoverSumVolume As Double = 0

                ' In and Out totals add up every key's totals. The balance total adds each key's
                ' last closing balance. Example: two tags closing at 50 and 30 show 80.
                inSum = dt.Compute("sum(Qty_In)", "")
                ' Each Compute returns an Object, which is converted to Double on assignment.
                OutSum = dt.Compute("sum(Qty_Out)", "")
                CoverSum = dt.Compute("sum(Qty_Bal)", "")

                inSumWeight = dt.Compute("sum(Weight_In)", "")
                OutSumWeight = dt.Compute("sum(Weight_Out)", "")
                CoverSumWeight = dt.Compute("sum(Weight_Bal)", "")

                inSumVolume = dt.Compute("sum(Volume_In)", "")
                OutSumVolume = dt.Compute("sum(Volume_Out)", "")
                CoverSumVolume = dt.Compute("sum(Volume_Bal)", "")

                ' Quantity totals are shown unformatted, while weight and volume use 4 decimals.
                txtSum_In.Text = inSum
                txtSum_Out.Text = OutSum
                txtSum_Bal.Text = CoverSum

                ' Weight and volume are shown with 4 decimals and thousands separators, for
                ' example 1234.5 becomes 1,234.5000.
                txtGW_In.Text = FormatNumber(inSumWeight, 4)
                txtGW_Out.Text = FormatNumber(OutSumWeight, 4)
                txtGW_Bal.Text = FormatNumber(CoverSumWeight, 4)

                txtM3_In.Text = FormatNumber(inSumVolume, 4)
                txtM3_Out.Text = FormatNumber(OutSumVolume, 4)
                txtM3_Bal.Text = FormatNumber(CoverSumVolume, 4)
            Else
                ' When there are no rows, every box, including the quantity boxes, shows zero with
                ' 4 decimals.
                txtSum_In.Text = FormatNumber(0, 4)
                txtSum_Out.Text = FormatNumber(0, 4)
                txtSum_Bal.Text = FormatNumber(0, 4)

                txtGW_In.Text = FormatNumber(0, 4)
                txtGW_Out.Text = FormatNumber(0, 4)
                txtGW_Bal.Text = FormatNumber(0, 4)

                txtM3_In.Text = FormatNumber(0, 4)
                txtM3_Out.Text = FormatNumber(0, 4)
                txtM3_Bal.Text = FormatNumber(0, 4)
            End If

            ' The master rows are returned with their balances filled in for modes 0, 1 and 3. The
            ' caller uses them as the grid's DataSource.
            Return dtrMaster

        Catch ex As Exception
            ' The exception goes back to the caller. Set_strSQL shows no message box itself.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string. Doubling single quotes keeps
    ''' the value inside a quoted literal in both SQL text and DataTable filter expressions.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

End Class
