' Builds SQL Server report queries over receive, withdraw, inventory, movement and transaction
' views and returns DataSets, DataTables or comma-joined strings. Each public method opens the
' connection with the inherited connectDB, then either sets text on the shared SQLServerCommand
' and fills the inherited DataAdapter, or sets SetSQLString and calls EXEC_DataAdapter or
' EXEC_Command, and closes with disconnectDB in Finally. Most report queries union three sources:
' a main view grouped and limited to group_no '1', a Dummy view and a Group view, with the
' caller's filter applied to each. The stock card method post-processes its filled rows. For each
' new declaration and SKU pair it calls the Sum...Invoice helpers for opening balances from
' tb_Transaction or svar_DailyBalance, then carries running balances down the rows.
' Caller-supplied WHERE fragments and IN lists go into the SQL as given, while values used by the
' helpers pass through SqlText.
Imports WMS_SM_Formula

''' <summary>
''' Every data member the methods touch that is not declared here (SQLServerCommand, Connection,
''' DataAdapter, DS, SetSQLString, SetCommandType, SetEXEC_TYPE, EXEC_Command, EXEC_DataAdapter,
''' GetDataTable, GetScalarOutput) comes from DBType_SQLServer. Each method therefore depends on the
''' state those members hold when it runs.
''' </summary>
Public Class Loading_Report_Bond
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Result slot for the methods that go through EXEC_DataAdapter. Each such call replaces it
    ''' with GetDataTable, so after the next call the field no longer points at a table returned
    ''' earlier.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _dataRow As DataRow
    ''' <summary>
    ''' Text form of the last scalar read by a Sum...Invoice helper. Every helper call overwrites
    ''' it, so it only ever holds the most recent result.
    ''' </summary>
    Dim _scalarOutput As String

    ''' <summary>
    ''' Returns every column of VIEW_RPT_Recive_Bond filtered by Where. Where is appended after
    ''' "WHERE 1=1", so it must be empty or start with AND. For example, " AND Order_No = 'X'"
    ''' yields "... WHERE 1=1  AND Order_No = 'X'". The DataSet and table names are fixed strings
    ''' that any consumer reading the result by name depends on.
    ''' </summary>
    Public Function Report_Receive_Bond(ByVal Where As String, ByVal DocumentType_Index As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand += " SELECT *  "
            strCommand += "  FROM VIEW_RPT_Recive_Bond "
            ' The 1=1 term lets the caller's fragment always begin with AND, without this method
            ' checking whether the fragment is empty.
            strCommand += "  WHERE 1=1 " & Where
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' A new DataSet is created on each call and stored in the inherited DS field. A later
            ' call replaces DS but not the reference already returned to a caller.
            DS = New DataSet("dsBonded_Receive")
            DataAdapter.Fill(DS, "VIEW_RPT_Recive_Bond")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Reads VIEW_DeliveryNote rows for one withdrawal through a command parameter, so the value
    ''' needs no quoting. A Nothing argument is sent as an empty string and matches only rows whose
    ''' withdraw_index is empty.
    ''' </summary>
    Public Function Report_DeliveryNote(ByVal withdraw_index As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand = "SELECT *"
            strCommand &= " FROM    VIEW_DeliveryNote "
            strCommand &= " WHERE     withdraw_index = @withdraw_index "
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
                ' SQLServerCommand is reused by the methods of this class, so parameters left from
                ' a previous call are cleared before this one is added.
                .Parameters.Clear()
                .Parameters.AddWithValue("@withdraw_index", If(withdraw_index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("rptDelivery_Note")
            DataAdapter.Fill(DS, "VIEW_DeliveryNote")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function
    ''' <summary>
    ''' Builds a three-level query. The inner union combines grouped group_no '1' rows from
    ''' VIEW_RPT_WithDraw_Bond with rows from its Dummy and Group views. That union is filtered to
    ''' withdrawals whose tb_WithDraw status is 2 and whose document type matches. An outer GROUP BY
    ''' then omits WithDraw_Index, so lines from different withdrawals with equal descriptive
    ''' columns are summed into one row, ordered by WithDraw_Date.
    ''' </summary>
    Public Function Report_WithDraw_Bond(ByVal Where As String, ByVal DocumentType_Index As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            ' Every non-aggregated column in this outer select list appears in the outer GROUP BY,
            ' and No_of_Pkg, Price and Tax1 to Tax5 are summed a second time across withdrawals.
            ' For example, two withdrawals of the same SKU, declaration and date with No_of_Pkg 4
            ' and 6 come out as one row with 10.
            strCommand = " select WithDraw_Date,Product_Name_Th,sku_Id,"
            strCommand &= " SUM(No_of_Pkg) as No_of_Pkg, sum(Price) as Price,Declaration_No,Declaration_No_IN   "
            strCommand &= " ,order_Date,Pkg_Unit,sum(Tax1)as Tax1 ,sum(Tax2)as Tax2,sum(Tax3)as Tax3,sum(Tax4)as Tax4,sum(Tax5)as Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province,Note,Serial_No ,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6"
            strCommand &= "  from ("
            strCommand &= " select * from "
            ' The inner grouping keeps WithDraw_Index so the status and document-type filter below
            ' can still be applied per withdrawal.
            strCommand &= "  (select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, SUM(No_of_Pkg) as No_of_Pkg, sum(Price) as Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date ,Departure_Date,Invoice_No,Invoice_In,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6 "
            strCommand &= "   ,order_Date,Pkg_Unit,sum(Tax1)as Tax1 ,sum(Tax2)as Tax2,sum(Tax3)as Tax3,sum(Tax4)as Tax4,sum(Tax5)as Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "      from VIEW_RPT_WithDraw_Bond "
            ' Where is appended to each of the three sources. It must therefore start with AND and
            ' name only columns that exist in all three views.
            strCommand &= "  where group_no = '1' " & Where
            strCommand &= "  GROUP BY WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date"
            strCommand &= " ,order_Date,Pkg_Unit,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province, Invoice_No, Invoice_In ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6"
            ' UNION rather than UNION ALL drops rows that are identical in every selected column,
            ' within one source as well as across sources, before the outer sums are taken.
            strCommand &= "  union "
            ' The Dummy and Group sources are taken row by row without grouping. UNION matches
            ' columns by position, so their column order must line up with the first select.
            strCommand &= "  select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, No_of_Pkg,Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date ,Departure_Date,Invoice_No,Invoice_In   ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6 "
            strCommand &= " ,order_Date,Pkg_Unit,Tax1,Tax2,Tax3,Tax4,Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "  from VIEW_RPT_WithDraw_Bond_Dummy"
            strCommand &= "   where 1=1  " & Where
            strCommand &= "  union"
            strCommand &= "   select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, No_of_Pkg,Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6"
            strCommand &= "   ,order_Date,Pkg_Unit,Tax1,Tax2,Tax3,Tax4,Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "   from VIEW_RPT_WithDraw_Bond_Group "
            strCommand &= "   where 1=1   " & Where
            strCommand &= "   ) as TA"
            ' Only withdrawals with status 2 and the requested document type remain.
            ' DocumentType_Index is sent as a parameter, and Nothing becomes an empty string.
            strCommand &= " where WithDraw_Index in (select WithDraw_Index from tb_WithDraw where status = 2  and documentType_Index = @DocumentType_Index)"
            strCommand &= "  ) as ww "
            strCommand &= "  GROUP BY WithDraw_Date,Product_Name_Th,sku_Id,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In   ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6  "
            strCommand &= "  ,order_Date,Pkg_Unit,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province   "
            strCommand &= "  order by WithDraw_Date asc"
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
                .Parameters.Clear()
                .Parameters.AddWithValue("@DocumentType_Index", If(DocumentType_Index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' The DataSet and table names are the same as in Report_WithDrawVat_Bond, although
            ' this result has no Grs_weight or Consignee column.
            DS = New DataSet("dsWithDrawVat_Bond")
            DataAdapter.Fill(DS, "VIEW_RPT_WithDrawVat_Bond")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function
    ''' <summary>
    ''' Runs the same three-source, two-level query as Report_WithDraw_Bond, with Grs_weight added
    ''' to the sums and Consignee added to every select list and GROUP BY. Keeping the two reports
    ''' in step means editing both command strings.
    ''' </summary>
    Public Function Report_WithDrawVat_Bond(ByVal Where As String, ByVal DocumentType_Index As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand = " select WithDraw_Date,Product_Name_Th,sku_Id,"
            ' Grs_weight is summed in the inner grouped source and again in the outer grouping.
            ' Its final value is therefore the weight total over all matching withdrawals that
            ' share the outer keys.
            strCommand &= " SUM(No_of_Pkg) as No_of_Pkg,SUM(Grs_weight) as Grs_weight, sum(Price) as Price,Declaration_No,Declaration_No_IN   "
            strCommand &= " ,order_Date,Pkg_Unit,sum(Tax1)as Tax1 ,sum(Tax2)as Tax2,sum(Tax3)as Tax3,sum(Tax4)as Tax4,sum(Tax5)as Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province,Note,Serial_No ,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6,Consignee"
            strCommand &= "  from ("
            strCommand &= " select * from "
            strCommand &= "  (select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, SUM(No_of_Pkg) as No_of_Pkg,SUM(Grs_weight) as Grs_weight, sum(Price) as Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date ,Departure_Date,Invoice_No,Invoice_In,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6,Consignee "
            strCommand &= "   ,order_Date,Pkg_Unit,sum(Tax1)as Tax1 ,sum(Tax2)as Tax2,sum(Tax3)as Tax3,sum(Tax4)as Tax4,sum(Tax5)as Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "      from VIEW_RPT_WithDraw_Bond "
            strCommand &= "  where group_no = '1' " & Where
            strCommand &= "  GROUP BY WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date"
            ' Consignee is a grouping key at both levels, so the same item sent to two consignees
            ' stays on two rows.
            strCommand &= " ,order_Date,Pkg_Unit,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province, Invoice_No, Invoice_In ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6,Consignee"
            strCommand &= "  union "
            strCommand &= "  select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, No_of_Pkg,Grs_weight,Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date ,Departure_Date,Invoice_No,Invoice_In   ,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6,Consignee "
            strCommand &= " ,order_Date,Pkg_Unit,Tax1,Tax2,Tax3,Tax4,Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "  from VIEW_RPT_WithDraw_Bond_Dummy"
            strCommand &= "   where 1=1  " & Where
            strCommand &= "  union"
            strCommand &= "   select WithDraw_Index,WithDraw_Date,Product_Name_Th,sku_Id, No_of_Pkg,Grs_weight,Price,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In,HS_Code, ItemDescription,Product_Name_Eng,WithdrawItem6,Consignee "
            strCommand &= "   ,order_Date,Pkg_Unit,Tax1,Tax2,Tax3,Tax4,Tax5,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province"
            strCommand &= "   from VIEW_RPT_WithDraw_Bond_Group "
            strCommand &= "   where 1=1   " & Where
            strCommand &= "   ) as TA"
            strCommand &= " where WithDraw_Index in (select WithDraw_Index from tb_WithDraw where status = 2  and documentType_Index = @DocumentType_Index)"
            strCommand &= "  ) as ww "
            strCommand &= "  GROUP BY WithDraw_Date,Product_Name_Th,sku_Id,Declaration_No,Declaration_No_IN,Note,Serial_No,Arrival_Date,Departure_Date ,Invoice_No,Invoice_In   ,HS_Code, ItemDescription,Product_Name_Eng ,WithdrawItem6 ,Consignee"
            strCommand &= "  ,order_Date,Pkg_Unit,Vassel_Name,Title,Company_Name,Address,Postcode,District,Province   "
            strCommand &= "  order by WithDraw_Date asc"
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
                .Parameters.Clear()
                .Parameters.AddWithValue("@DocumentType_Index", If(DocumentType_Index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsWithDrawVat_Bond")
            DataAdapter.Fill(DS, "VIEW_RPT_WithDrawVat_Bond")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function
    ''' <summary>
    ''' Returns balance rows from three inventory views, keeping only rows whose Sum_QtyBal is above
    ''' zero, sorted by Sku_Id. The main view is grouped for group_no '1' with its balance columns
    ''' summed. The Dummy and Group views are passed through as they are.
    ''' </summary>
    Public Function Report_Inventory_Bond(ByVal Where As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand = " select * from ("
            strCommand &= " select Date_to_WH,Sku_Index,Sku_Id,Sku_Name,Company_Branch, Company_Owner,Customer,Tax_No,Pkg_Unit,Customer_Index,Group_No,Qty_Unit,Group_ID,Declaration_No,Invoice_In,HS_Code, ItemDescription"
            strCommand &= " ,sum(Tax1_Bal)as Tax1_Bal,sum(Tax2_Bal)as Tax2_Bal,sum(Tax3_Bal)as Tax3_Bal,sum(Tax4_Bal)as Tax4_Bal,sum(Tax5_Bal)as Tax5_Bal"
            strCommand &= " ,sum(Sum_ItemQtyBal)as Sum_ItemQtyBal ,  sum(Sum_VolumeBal) as Sum_VolumeBal ,sum(Sum_QtyBal) as  Sum_QtyBal, sum(Sum_WeightBal) as Sum_WeightBal, sum(Sum_PriceBal) as Sum_PriceBal "
            ' A constant empty OrderItemSku_index keeps the column count equal across the union.
            ' The Dummy branch supplies its real OrderItemSku_index, and the Group branch also
            ' uses an empty value.
            strCommand &= " ,'' as OrderItemSku_index "
            strCommand &= " FROM VIEW_RPT_Inventory_Bond  "
            ' Where is appended to all three sources after a condition, so it must be empty or
            ' start with AND and use columns present in every inventory view.
            strCommand &= " where group_no = '1' " & Where
            strCommand &= " GROUP BY Date_to_WH,Sku_Index,Sku_Id,Sku_Name,Company_Branch, Company_Owner,Pkg_Unit,Customer_Index,Group_No,Qty_Unit,Group_ID,Customer,Tax_No,Declaration_No,Invoice_In,HS_Code, ItemDescription"
            strCommand &= " union"
            strCommand &= " select Date_to_WH,Sku_Index,Sku_Id,Sku_Name,Company_Branch, Company_Owner,Customer,Tax_No,Pkg_Unit,Customer_Index,Group_No,Qty_Unit,Group_ID, Declaration_No,Invoice_In,HS_Code, ItemDescription"
            strCommand &= ",Tax1_Bal,Tax2_Bal,Tax3_Bal,Tax4_Bal,Tax5_Bal "
            strCommand &= " ,Sum_ItemQtyBal,Sum_VolumeBal,Sum_QtyBal,Sum_WeightBal,Sum_PriceBal, OrderItemSku_index"
            strCommand &= " from VIEW_RPT_Inventory_Bond_Dummy"
            strCommand &= " where 1=1 " & Where
            strCommand &= " union"
            strCommand &= " select Date_to_WH,Sku_Index,Sku_Id,Sku_Name,Company_Branch, Company_Owner,Customer,Tax_No,Pkg_Unit,Customer_Index,Group_No,Qty_Unit,Group_ID, Declaration_No,Invoice_In,HS_Code, ItemDescription"
            strCommand &= " ,Tax1_Bal,Tax2_Bal,Tax3_Bal,Tax4_Bal,Tax5_Bal "
            strCommand &= " ,Sum_ItemQtyBal,Sum_VolumeBal,Sum_QtyBal,Sum_WeightBal,Sum_PriceBal,'' as OrderItemSku_index"
            strCommand &= " from VIEW_RPT_Inventory_Bond_Group"
            strCommand &= " where 1=1 " & Where
            strCommand &= "  ) as TA"
            ' This filter runs after the union, so a row from any source with Sum_QtyBal of 0 or
            ' less is dropped. For example, a grouped row whose quantities sum 5 and -5
            ' disappears.
            strCommand &= " Where Sum_QtyBal > 0 "
            strCommand &= " ORDER BY Sku_Id asc"

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsInventory_Bond")
            DataAdapter.Fill(DS, "VIEW_RPT_Inventory_Bond")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Sends one batch that creates a temporary table, fills it, reads it joined to order-item
    ''' details and drops it. Because #sp_Movement is a session temporary table, all four statements
    ''' must run together in this single command on one connection.
    ''' </summary>
    Public Function Report_ProductMovementPioneer() As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand = " CREATE TABLE #sp_Movement "
            strCommand &= " ( Num INT NULL, "
            strCommand &= " OrderItem_Index VARCHAR(100) NULL, "
            strCommand &= " Sku_Name VARCHAR(200) NULL, "
            strCommand &= " In_Qty Float NULL, "
            strCommand &= " Out_Qty Float NULL, "
            strCommand &= " Qty_Unit VARCHAR(100) NULL, "
            strCommand &= " In_No_of_Pkg Float NULL, "
            strCommand &= " Out_No_of_Pkg Float NULL, "
            strCommand &= " Pkg_Unit VARCHAR(100) NULL, "
            strCommand &= " Order_Date DateTime NULL ,"
            strCommand &= " Withdraw_Date DateTime NULL) "

            ' Each view's rows are tagged with a Num of 1, 2 or 3, so rows from different views
            ' stay distinct under UNION. SELECT * from each view must yield exactly the ten
            ' columns that follow Num, in this order.
            strCommand &= " INSERT into #sp_Movement(Num,OrderItem_Index,Sku_Name,In_Qty,Out_Qty,Qty_Unit,In_No_of_Pkg,Out_No_of_Pkg,Pkg_Unit,Order_Date,Withdraw_Date)"
            strCommand &= " (select 1 NUM,* from VIEW_rptMovement_Pioneer_Normal"
            strCommand &= " union"
            strCommand &= " select  2 NUM,* from VIEW_rptMovement_Pioneer_Dummy"
            strCommand &= " union"
            strCommand &= " select  3 NUM,* from VIEW_rptMovement_Pioneer_Group)"

            ' The inner join keeps only movement rows with a matching OrderItem_Index in
            ' VIEW_OrderItem_ForMovement_Pioneer. SELECT * returns both tables' columns, so
            ' OrderItem_Index appears twice, and Fill names the second copy OrderItem_Index1.
            strCommand &= " select * "
            strCommand &= " from #sp_Movement sM INNER JOIN"
            strCommand &= " VIEW_OrderItem_ForMovement_Pioneer OI ON OI.OrderItem_Index = sM.OrderItem_Index"
            ' The DROP follows the SELECT in the same batch. The adapter fills the table from the
            ' result set that the SELECT produces.
            strCommand &= " DROP TABLE #sp_Movement "

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsWithdraw_Pioneer")
            DataAdapter.Fill(DS, "VIEW_rptWithdraw_Pioneer")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Runs the caller's complete SQL and then computes running balances in the filled
    ''' View_3PL_TranCard table. The query must return the columns read below, and rows must be
    ''' ordered so each Declaration_No and Sku_Index pair is contiguous and in date order. This
    ''' ordering matters because a continuing row takes its balance from the row directly above it.
    ''' </summary>
    Public Function Report_StockCard_Bond(ByVal StrCommand As String) As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = StrCommand

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTranCard")
            DataAdapter.Fill(DS, "View_3PL_TranCard")

            ' _Invoice_No holds the current group's Sku_Index, _Declaration_No holds the group's
            ' start time as text, SUM_Volume_Bal_old holds the opening weight and Sku_Index_old
            ' holds the opening volume. Old_Invoice_No is reassigned from Declaration_Out on each
            ' row.
            Dim Old_Invoice_No, Old_Declaration_No As String
            Dim _Invoice_No, _Declaration_No As String
            Dim Qty_Bal_Old_old, SUM_Volume_Bal_old As Double
            Dim Sku_Index_old, Qty_item_bal_old As Double
            Dim Datas As DateTime
            Old_Invoice_No = "ABC"
            ' Old_Declaration_No is seeded with a placeholder, so in normal data the first row
            ' compares unequal and opens a group.
            Old_Declaration_No = "ABC"
            Qty_Bal_Old_old = 0
            _Declaration_No = ""

            Qty_item_bal_old = 0
            SUM_Volume_Bal_old = 0
            Sku_Index_old = 0
            _Invoice_No = ""


            Dim DTable As DataTable
            DTable = DS.Tables("View_3PL_TranCard")
            If DTable.Rows.Count <> 0 Then

                For i As Integer = 0 To DS.Tables("View_3PL_TranCard").Rows.Count - 1
                    ' Every row's four opening-balance columns are zeroed first. Only rows that
                    ' start a new declaration and SKU group get them filled below.
                    DTable.Rows(i)("Qty_Bal_Old") = 0
                    DTable.Rows(i)("weight_Bal_old") = 0
                    DTable.Rows(i)("Volume_Bal_old") = 0
                    DTable.Rows(i)("Qty_Item_Bal_Old") = 0

                    Old_Invoice_No = DTable.Rows(i)("Declaration_Out").ToString()
                    ' A group starts when the trimmed Declaration_No or Sku_Index differs from the
                    ' last group's pair. Only the immediately preceding pair is remembered, so a
                    ' pair that reappears after another pair starts a new group again.
                    If DTable.Rows(i)("Declaration_No").ToString().Trim() <> Old_Declaration_No.Trim() Or DTable.Rows(i)("Sku_Index").ToString().Trim() <> _Invoice_No.Trim() Then
                        Old_Declaration_No = DTable.Rows(i)("Declaration_No").ToString()
                        _Invoice_No = DTable.Rows(i)("Sku_Index").ToString()

                        ' The transaction date is converted through its string form with CType,
                        ' which parses using the current culture. It is then reformatted as
                        ' yyyy/MM/dd HH:mm:ss text for the helper queries' date comparisons.
                        Datas = CType(DTable.Rows(i)("Transation_Date").ToString(), Date)
                        _Declaration_No = Datas.ToString("yyyy/MM/dd HH:mm:ss")
                        ' Opening balances come from tb_Transaction as In minus Out for this
                        ' declaration and SKU, counting only transactions strictly before the
                        ' row's timestamp, so the row itself is excluded. For example, earlier
                        ' Qty_In totalling 100 and Qty_Out totalling 30 give an opening of 70.
                        Qty_Bal_Old_old = SumQtyBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        SUM_Volume_Bal_old = SumWeightBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Sku_Index_old = SumVolumeBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Qty_item_bal_old = SumQtyItemBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        ' For a BALANCE row, all four openings are replaced by the
                        ' svar_DailyBalance snapshot for the exact date text, discarding the
                        ' tb_Transaction sums just fetched.
                        If DTable.Rows(i)("Flag").ToString() = "BALANCE" Then
                            Qty_Bal_Old_old = SumQtyDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                            SUM_Volume_Bal_old = SumWeightDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Sku_Index_old = SumVolumeDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Qty_item_bal_old = SumQtyItemDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        End If

                        DTable.Rows(i)("Qty_Bal_Old") = Qty_Bal_Old_old
                        DTable.Rows(i)("weight_Bal_old") = SUM_Volume_Bal_old
                        DTable.Rows(i)("Volume_Bal_old") = Sku_Index_old
                        DTable.Rows(i)("Qty_Item_Bal_Old") = Qty_item_bal_old

                        ' Val on a Double converts it to text and parses it back. A zero quantity
                        ' opening, which includes the case of no earlier transactions, makes a
                        ' MOVEMENT row's balances equal its In amounts, leaving out its Out
                        ' columns. Rows not flagged MOVEMENT keep whatever balance values the
                        ' query supplied.
                        If Val(Qty_Bal_Old_old) = 0 Then
                            If DTable.Rows(i)("Flag").ToString() = "MOVEMENT" Then
                                DTable.Rows(i)("Qty_Bal") = DTable.Rows(i)("Qty_In")
                                DTable.Rows(i)("Qty_Item_Bal") = DTable.Rows(i)("Qty_Item_In")
                                DTable.Rows(i)("weight_Bal") = DTable.Rows(i)("weight_In")
                                DTable.Rows(i)("Volume_Bal") = DTable.Rows(i)("Volume_In")
                            End If
                        Else
                            If DTable.Rows(i)("Flag").ToString() = "MOVEMENT" Then
                                ' With a non-zero opening, each balance is the opening plus In
                                ' minus Out. For example, an opening Qty of 70 with Qty_In 20 and
                                ' Qty_Out 5 gives Qty_Bal 85. Weight uses SUM_Volume_Bal_old and
                                ' volume uses Sku_Index_old, as loaded above.
                                DTable.Rows(i)("Qty_Item_Bal") = Qty_item_bal_old + (DTable.Rows(i)("Qty_Item_In") - DTable.Rows(i)("Qty_Item_Out"))
                                DTable.Rows(i)("Qty_Bal") = Qty_Bal_Old_old + (DTable.Rows(i)("Qty_In") - DTable.Rows(i)("Qty_Out"))
                                DTable.Rows(i)("weight_Bal") = SUM_Volume_Bal_old + (DTable.Rows(i)("Weight_In") - DTable.Rows(i)("Weight_Out"))
                                DTable.Rows(i)("Volume_Bal") = Sku_Index_old + (DTable.Rows(i)("Volume_In") - DTable.Rows(i)("Volume_Out"))
                            End If
                        End If
                    Else

                        ' A row continuing its group adds its own In minus Out to the balance in
                        ' the row directly above. For example, a previous Qty_Bal of 85 with
                        ' Qty_Out 30 gives 55. If the row above is not a MOVEMENT row, its balance
                        ' is whatever the query returned. The sums run on late-bound Object values
                        ' from the rows.
                        If DTable.Rows(i)("Flag").ToString() = "MOVEMENT" Then
                            DTable.Rows(i)("Qty_Item_Bal") = DTable.Rows(i - 1)("Qty_Item_Bal") + (DTable.Rows(i)("Qty_Item_In") - DTable.Rows(i)("Qty_Item_Out"))
                            DTable.Rows(i)("Qty_Bal") = DTable.Rows(i - 1)("Qty_Bal") + (DTable.Rows(i)("Qty_In") - DTable.Rows(i)("Qty_Out"))
                            DTable.Rows(i)("weight_Bal") = DTable.Rows(i - 1)("weight_Bal") + (DTable.Rows(i)("Weight_In") - DTable.Rows(i)("Weight_Out"))
                            DTable.Rows(i)("Volume_Bal") = DTable.Rows(i - 1)("Volume_Bal") + (DTable.Rows(i)("Volume_In") - DTable.Rows(i)("Volume_Out"))
                        End If
                    End If
                Next
            End If

            ' The Return sits inside the Try, so disconnectDB in Finally still runs after the
            ' DataSet is handed back.
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Fills View_3PL_TranCard from the caller's SQL and walks the rows with the same group-start
    ''' test as Report_StockCard_Bond. At each group start it issues the tb_Transaction lookups, and
    ''' the svar_DailyBalance lookups for BALANCE rows. The looked-up values stay in local variables
    ''' and no row is modified, so the returned DataSet holds the rows as the adapter filled them.
    ''' </summary>
    Public Function Report_StockCard_Bond_Norlavel(ByVal StrCommand As String) As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = StrCommand

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTranCard")
            DataAdapter.Fill(DS, "View_3PL_TranCard")

            Dim Old_Invoice_No, Old_Declaration_No As String
            Dim _Invoice_No, _Declaration_No As String
            Dim Qty_Bal_Old_old, SUM_Volume_Bal_old As Double
            Dim Sku_Index_old, Qty_item_bal_old As Double
            Dim Datas As DateTime
            Old_Invoice_No = "ABC"
            Old_Declaration_No = "ABC"
            Qty_Bal_Old_old = 0
            _Declaration_No = ""

            Qty_item_bal_old = 0
            SUM_Volume_Bal_old = 0
            Sku_Index_old = 0
            _Invoice_No = ""


            Dim DTable As DataTable
            DTable = DS.Tables("View_3PL_TranCard")
            If DTable.Rows.Count <> 0 Then

                For i As Integer = 0 To DS.Tables("View_3PL_TranCard").Rows.Count - 1

                    Old_Invoice_No = DTable.Rows(i)("Declaration_Out").ToString()
                    ' Group boundaries are changes in Declaration_No or Sku_Index. Continuing rows
                    ' fall into the empty Else branch.
                    If DTable.Rows(i)("Declaration_No").ToString().Trim() <> Old_Declaration_No.Trim() Or DTable.Rows(i)("Sku_Index").ToString().Trim() <> _Invoice_No.Trim() Then
                        Old_Declaration_No = DTable.Rows(i)("Declaration_No").ToString()
                        _Invoice_No = DTable.Rows(i)("Sku_Index").ToString()

                        ' Each group start costs four database round trips, and four more on
                        ' BALANCE rows, so the run time grows with the number of groups in the
                        ' result.
                        Datas = CType(DTable.Rows(i)("Transation_Date").ToString(), Date)
                        _Declaration_No = Datas.ToString("yyyy/MM/dd HH:mm:ss")
                        Qty_Bal_Old_old = SumQtyBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        SUM_Volume_Bal_old = SumWeightBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Sku_Index_old = SumVolumeBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Qty_item_bal_old = SumQtyItemBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        If DTable.Rows(i)("Flag").ToString() = "BALANCE" Then
                            Qty_Bal_Old_old = SumQtyDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                            SUM_Volume_Bal_old = SumWeightDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Sku_Index_old = SumVolumeDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Qty_item_bal_old = SumQtyItemDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        End If

                    Else


                    End If
                Next
            End If

            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Runs the stored procedure sp_RPT_Bonded_Movement_Bal with the two dates through the base
    ''' class's EXEC_Command in non-query mode. No data comes back, and the String result is
    ''' StarDate converted to text using the current culture.
    ''' </summary>
    Public Function sp_RPT_Bonded_Movement_Bal(ByVal StarDate As Date, ByVal EndDate As Date) As String
        Dim strReturn As String = ""
        Try
            SetSQLString = "sp_RPT_Bonded_Movement_Bal"

            With SQLServerCommand.Parameters
                ' The shared command's parameters are cleared first. SmallDateTime holds dates
                ' from 1900 through 2079 at minute precision, so dates outside that range fail
                ' when the command runs, and seconds are rounded.
                .Clear()
                .Add("@StartDate", SqlDbType.SmallDateTime, 4).Value = StarDate
                .Add("@EndDate", SqlDbType.SmallDateTime, 13).Value = EndDate


            End With

            ' The command type and execution mode are set before EXEC_Command, which reads them
            ' from the base class.
            SetCommandType = enuCommandType.AddCommandType_StoredProcedure
            SetEXEC_TYPE = EXEC.EXEC_NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try

        Return StarDate

    End Function
    ''' <summary>
    ''' Runs caller-supplied SQL text and returns the rows in DataSet dsMovement_Bal under table
    ''' VIEW_RPT_Bonded_Movement_Bal_Output, without post-processing.
    ''' </summary>
    Public Function Report_Movement_Bal_Report(ByVal StrCommand As String) As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = StrCommand
            With SQLServerCommand
                ' The command object is shared across this class's methods, so its type is set
                ' explicitly to Text before the caller's SQL is run.
                .CommandType = CommandType.Text
                .Connection = Connection
                .CommandText = strSQL
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsMovement_Bal")
            DataAdapter.Fill(DS, "VIEW_RPT_Bonded_Movement_Bal_Output")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Behaves like Report_StockCard_Bond_Norlavel. It uses the same DataSet and table names, makes
    ''' the same group-start lookups and leaves the filled rows unchanged.
    ''' </summary>
    Public Function Report_Movement_Bal_Norlavel(ByVal StrCommand As String) As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = StrCommand

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsTranCard")
            DataAdapter.Fill(DS, "View_3PL_TranCard")

            Dim Old_Invoice_No, Old_Declaration_No As String
            Dim _Invoice_No, _Declaration_No As String
            Dim Qty_Bal_Old_old, SUM_Volume_Bal_old As Double
            Dim Sku_Index_old, Qty_item_bal_old As Double
            Dim Datas As DateTime
            Old_Invoice_No = "ABC"
            Old_Declaration_No = "ABC"
            Qty_Bal_Old_old = 0
            _Declaration_No = ""

            Qty_item_bal_old = 0
            SUM_Volume_Bal_old = 0
            Sku_Index_old = 0
            _Invoice_No = ""


            Dim DTable As DataTable
            DTable = DS.Tables("View_3PL_TranCard")
            If DTable.Rows.Count <> 0 Then

                For i As Integer = 0 To DS.Tables("View_3PL_TranCard").Rows.Count - 1

                    Old_Invoice_No = DTable.Rows(i)("Declaration_Out").ToString()
                    If DTable.Rows(i)("Declaration_No").ToString().Trim() <> Old_Declaration_No.Trim() Or DTable.Rows(i)("Sku_Index").ToString().Trim() <> _Invoice_No.Trim() Then
                        Old_Declaration_No = DTable.Rows(i)("Declaration_No").ToString()
                        _Invoice_No = DTable.Rows(i)("Sku_Index").ToString()

                        Datas = CType(DTable.Rows(i)("Transation_Date").ToString(), Date)
                        _Declaration_No = Datas.ToString("yyyy/MM/dd HH:mm:ss")
                        Qty_Bal_Old_old = SumQtyBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        SUM_Volume_Bal_old = SumWeightBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Sku_Index_old = SumVolumeBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        Qty_item_bal_old = SumQtyItemBalInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                        If DTable.Rows(i)("Flag").ToString() = "BALANCE" Then
                            Qty_Bal_Old_old = SumQtyDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)

                            SUM_Volume_Bal_old = SumWeightDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Sku_Index_old = SumVolumeDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                            Qty_item_bal_old = SumQtyItemDailyInvoice("Declaration_No", Old_Declaration_No, _Invoice_No, _Declaration_No)
                        End If

                    Else


                    End If
                Next
            End If

            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sums Sum_ItemQtyBal from svar_DailyBalance rows for one SKU on the exact add_Date text,
    ''' where the order-item column named by Sum_ColumnName equals Invoice_In. Sum_ColumnName is
    ''' inserted as an identifier without escaping, and every call in this class passes
    ''' Declaration_No. The values go through SqlText.
    ''' </summary>
    Public Function SumQtyItemDailyInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = " SELECT Sum(Sum_ItemQtyBal)"
            strCommand &= " FROM svar_DailyBalance"
            ' The join to ms_SKU only filters out balance rows without a matching SKU and adds no
            ' summed column. The join to tb_OrderItem must match on SKU, order and order item
            ' together.
            strCommand &= " INNER JOIN ms_SKU S ON svar_DailyBalance.SKU_Index = S.SKU_Index "
            strCommand &= " INNER JOIN tb_OrderItem OI ON svar_DailyBalance.SKU_Index = OI.SKU_Index and svar_DailyBalance.Order_Index = OI.Order_Index AND svar_DailyBalance.OrderItem_Index = OI.OrderItem_Index "
            ' add_Date is compared with '=' against the formatted timestamp. Only rows stored at
            ' exactly that time match; otherwise the sum is over no rows.
            strCommand &= " WHERE svar_DailyBalance.add_Date =  '" & SqlText(strDate) & "'"
            strCommand &= " and OI." & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and svar_DailyBalance.Sku_Index='" & SqlText(Sku_Index) & "'  "

            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            ' connectDB is called here even when the caller has already opened the connection.
            ' This method has no Finally, so closing is left to the caller.
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If GetScalarOutput renders a NULL sum as empty, the method returns 0. Otherwise Val
            ' reads the leading number using '.' as the decimal point regardless of culture, so
            ' "12.5" gives 12.5 and "1,200" gives 1.
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Runs the same daily-balance lookup as SumQtyItemDailyInvoice but sums Sum_VolumeBal.
    ''' Report_StockCard_Bond stores the result as the opening Volume_Bal_old on BALANCE rows.
    ''' </summary>
    Public Function SumVolumeDailyInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = " SELECT Sum(Sum_VolumeBal) "
            strCommand &= " FROM svar_DailyBalance"
            strCommand &= " INNER JOIN ms_SKU S ON svar_DailyBalance.SKU_Index = S.SKU_Index "
            strCommand &= " INNER JOIN tb_OrderItem OI ON svar_DailyBalance.SKU_Index = OI.SKU_Index and svar_DailyBalance.Order_Index = OI.Order_Index AND svar_DailyBalance.OrderItem_Index = OI.OrderItem_Index "
            ' Unlike the other daily lookups, the literal here has no extra spaces before the
            ' quote, which makes no difference to the comparison.
            strCommand &= " WHERE svar_DailyBalance.add_Date ='" & SqlText(strDate) & "'"
            strCommand &= " and OI." & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and svar_DailyBalance.Sku_Index='" & SqlText(Sku_Index) & "'  "

            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Runs the same daily-balance lookup but sums Sum_WeightBal. Report_StockCard_Bond stores the
    ''' result as weight_Bal_old.
    ''' </summary>
    Public Function SumWeightDailyInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = " SELECT Sum(Sum_WeightBal)"
            strCommand &= " FROM svar_DailyBalance"
            strCommand &= " INNER JOIN ms_SKU S ON svar_DailyBalance.SKU_Index = S.SKU_Index "
            strCommand &= " INNER JOIN tb_OrderItem OI ON svar_DailyBalance.SKU_Index = OI.SKU_Index and svar_DailyBalance.Order_Index = OI.Order_Index AND svar_DailyBalance.OrderItem_Index = OI.OrderItem_Index "
            strCommand &= " WHERE svar_DailyBalance.add_Date =  '" & SqlText(strDate) & "'"
            strCommand &= " and OI." & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and svar_DailyBalance.Sku_Index='" & SqlText(Sku_Index) & "'  "

            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Runs the same daily-balance lookup but sums Sum_QtyBal. In Report_StockCard_Bond a zero
    ''' result sends a MOVEMENT row to the branch that takes Qty_In as its balance.
    ''' </summary>
    Public Function SumQtyDailyInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = " SELECT sum(Sum_QtyBal)  "
            strCommand &= " FROM svar_DailyBalance"
            strCommand &= " INNER JOIN ms_SKU S ON svar_DailyBalance.SKU_Index = S.SKU_Index "
            strCommand &= " INNER JOIN tb_OrderItem OI ON svar_DailyBalance.SKU_Index = OI.SKU_Index and svar_DailyBalance.Order_Index = OI.Order_Index AND svar_DailyBalance.OrderItem_Index = OI.OrderItem_Index "
            strCommand &= " WHERE svar_DailyBalance.add_Date =  '" & SqlText(strDate) & "'"
            strCommand &= " and OI." & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and svar_DailyBalance.Sku_Index='" & SqlText(Sku_Index) & "'  "

            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the Volume_In total minus the Volume_Out total from tb_Transaction for one SKU and
    ''' one value of the named column. Only transactions strictly before strDate are counted.
    ''' </summary>
    Public Function SumVolumeBalInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            ' If no transactions match, both sums are NULL, so the difference is NULL and reaches
            ' the empty-result check. With Volume_In totalling 40 and Volume_Out totalling 15, the
            ' result is 25.
            strCommand = "SELECT Sum(Volume_In) - Sum(Volume_Out) as Volume_Bal FROM tb_Transaction WHERE " & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and Sku_Index='" & SqlText(Sku_Index) & "' and Transation_Date <  '" & SqlText(strDate) & "'"

            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the Qty_In total minus the Qty_Out total before strDate. In Report_StockCard_Bond
    ''' this result decides whether a MOVEMENT row starts from Qty_In alone or adds to the opening.
    ''' </summary>
    Public Function SumQtyBalInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            ' Transation_Date is compared with a strict '<', so a transaction at exactly the
            ' group's start time is left out of the opening.
            strCommand = "SELECT Sum(Qty_In) - Sum(Qty_Out) as Qty_Bal FROM tb_Transaction WHERE " & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and Sku_Index='" & SqlText(Sku_Index) & "' and Transation_Date <  '" & SqlText(strDate) & "'"
            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the Weight_In total minus the Weight_Out total before strDate, stored by
    ''' Report_StockCard_Bond as the opening weight_Bal_old.
    ''' </summary>
    Public Function SumWeightBalInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = "SELECT Sum(Weight_In) - Sum(Weight_Out) as Weight_Bal FROM tb_Transaction WHERE " & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and Sku_Index='" & SqlText(Sku_Index) & "' and Transation_Date <  '" & SqlText(strDate) & "'"
            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Qty_Item_In total minus the Qty_Item_Out total before strDate, stored by
    ''' Report_StockCard_Bond as Qty_Item_Bal_Old.
    ''' </summary>
    Public Function SumQtyItemBalInvoice(ByVal Sum_ColumnName As String, ByVal Invoice_In As String, ByVal Sku_Index As String, ByVal strDate As String) As Double
        Dim strCommand As String
        Try
            strCommand = "SELECT Sum(Qty_Item_In) - Sum(Qty_Item_Out) as Qty_Item_Bal FROM tb_Transaction WHERE " & Sum_ColumnName & " = '" & SqlText(Invoice_In) & "' and Sku_Index='" & SqlText(Sku_Index) & "' and Transation_Date <  '" & SqlText(strDate) & "'"
            SetSQLString = strCommand
            SetCommandType = enuCommandType.AddCommandType_SQLString
            SetEXEC_TYPE = EXEC.EXEC_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return 0
            Else
                Return Val(_scalarOutput)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal. Nothing becomes empty and each
    ''' single quote is doubled, so A'B becomes A''B. It is applied to values only, never to the
    ''' column name in Sum_ColumnName.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns VIEW_3PL_Price rows. Where is appended directly after the view name with no WHERE
    ''' keyword, so the caller must include that keyword itself, or pass an empty string to get
    ''' every row.
    ''' </summary>
    Public Function Report_Price(ByVal Where As String) As DataTable
        Try
            Dim strCommand As String
            strCommand = " select * from VIEW_3PL_Price "
            strCommand &= Where
            SetSQLString = strCommand
            connectDB()
            ' EXEC_DataAdapter runs the text set through SetSQLString, and GetDataTable then hands
            ' back the filled table, which is kept in _dataTable.
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return _dataTable
    End Function

    ''' <summary>
    ''' Builds withdrawal lines for export from the grouped group_no '1' rows of
    ''' VIEW_rptWithdraw_Pioneer and the ungrouped rows of its Dummy and Group views. It keeps only
    ''' withdrawals with status 2 and sorts by consignee, date, withdrawal and SKU.
    ''' </summary>
    Public Function ReportWithDraw_Exel(ByVal WithDraw_Index As String) As DataTable
        Try
            Dim strCommand As String

            strCommand = " select * from ("
            strCommand &= "  SELECT     Withdraw_No, Withdraw_Date, Request_No, Declaration_No, Tax_No, Company_Branch, Company_Name, "
            strCommand &= "             Sku_Des, SUM(No_of_Pkg) AS No_of_Pkg, Pkg_Unit, SUM(Net_Weight) AS Net_Weight, SUM(Grs_weight) AS Grs_weight"
            strCommand &= "             , SUM(Qty) AS Qty, Qty_Unit, [To], WithDraw, Group_No, Group_ID,Customer_Shipping_Index, Consignee, "
            strCommand &= "             sum(Price) as Price, Invoice_No, Sku_Id, Tax_No_Consignee, CusEng,DocumentType,Sum(Volume) as Volume,Invoice_In"
            strCommand &= " from  VIEW_rptWithdraw_Pioneer"
            ' WithDraw_Index is placed inside IN (...) in all three branches, so it must be a
            ' ready list such as 'W1','W2' with quotes already applied. An empty value produces IN
            ' (), and the query fails.
            strCommand &= " where group_No = '1' AND WithDraw In (" & WithDraw_Index & ")"
            strCommand &= " GROUP BY Withdraw_No, Withdraw_Date, Request_No, Declaration_No, Tax_No, Company_Branch, Company_Name, "
            strCommand &= "          Sku_Des, Pkg_Unit, Qty_Unit, [To], WithDraw, Group_No, Group_ID, Consignee,Customer_Shipping_Index, "
            strCommand &= "         Invoice_No, Sku_Id, Tax_No_Consignee, CusEng,DocumentType,Invoice_In"

            strCommand &= " union"
            strCommand &= "  SELECT     Withdraw_No, Withdraw_Date, Request_No, Declaration_No,Tax_No, Company_Branch, Company_Name, Sku_Des, "
            strCommand &= "             No_of_Pkg, Pkg_Unit, Net_Weight, Grs_weight, Qty, Qty_Unit, [To], WithDraw, Group_No, Group_ID, "
            strCommand &= "             Customer_Shipping_Index,Consignee, Price, Invoice_No, Sku_Id, Tax_No_Consignee, CusEng,DocumentType,Volume,Invoice_In"
            strCommand &= " from VIEW_rptWithdraw_Pioneer_Dummy"
            strCommand &= " where WithDraw In (" & WithDraw_Index & ")"
            strCommand &= " union"
            strCommand &= "  SELECT     Withdraw_No, Withdraw_Date, Request_No, Declaration_No,Tax_No, Company_Branch, Company_Name, Sku_Des, "
            strCommand &= "             No_of_Pkg, Pkg_Unit, Net_Weight, Grs_weight, Qty, Qty_Unit, [To], WithDraw, Group_No, Group_ID, "
            strCommand &= "            Customer_Shipping_Index, Consignee, Price, Invoice_No, Sku_Id, Tax_No_Consignee, CusEng,DocumentType,Volume,Invoice_In"
            strCommand &= " from VIEW_rptWithdraw_Pioneer_group"
            strCommand &= " where WithDraw In (" & WithDraw_Index & ")"
            strCommand &= "  ) as TA"
            ' Unlike Report_WithDraw_Bond, this status filter applies no document-type condition.
            strCommand &= " where WithDraw  in (select WithDraw_index from tb_WithDraw where status = 2)"
            strCommand &= " ORDER BY Consignee,Withdraw_Date,Withdraw,SKU_Id asc"
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return _dataTable
    End Function

    Public Function ReportOrder_Exel(ByVal Order_Index As String) As DataTable
        Try
            Dim strCommand As String

            strCommand = " select * from ("
            ' '0001' marks rows from the grouped main view. The Dummy view supplies its own
            ' rowindex, and the Group branch uses '0003'.
            strCommand &= " SELECT     '0001' AS rowindex, Order_No, Order_Date, Request_No, Declaration_No, Tax_No, Company_Branch, "
            strCommand &= "  company_Owner, Sku_Name, SUM(No_of_Pkg) AS No_of_Pkg, Pkg_Unit, SUM(Grs_weight) AS Grs_weight,SUM(Net_Weight) AS Net_Weight, SUM(Qty) AS Qty, Qty_Unit, [From], Order_Index, Group_No, Group_ID,Sku_Id, SUM(OrderItem_Price) as OrderItem_Price, Invoice_No, Consigne, Customer_Shipping_Index, CusNameEng, Tax_No_Consignee,DocumentType,sum(Volume) as Volume"
            strCommand &= "  from  VIEW_rptRecive_Pioneer"
            strCommand &= " where group_no = '1' AND Order_Index In (" & Order_Index & ")"
            ' Recive_Date is a grouping key but is not selected. Rows that differ only in
            ' Recive_Date are therefore summed separately, and UNION then merges any results that
            ' are identical in every selected column.
            strCommand &= "  GROUP BY Order_No, Order_Date, Request_No, Declaration_No, Tax_No, Company_Branch, Company_Owner,Sku_Name, Pkg_Unit, Qty_Unit, [From], Order_Index, Recive_Date, Group_No, Group_ID,  "
            strCommand &= " Sku_Id, Invoice_No, Consigne, Customer_Shipping_Index, CusNameEng, Tax_No_Consignee,DocumentType"

            strCommand &= " union"
            strCommand &= " SELECT rowindex, Order_No, Order_Date, Request_No, Declaration_No, Tax_No, Company_Branch, Company_Owner, Sku_Name, No_of_Pkg, Pkg_Unit, Grs_weight, Net_Weight, Qty, Qty_Unit, [From],"
            strCommand &= "  Order_Index, Group_No, Group_ID, Sku_Id, OrderItem_Price, Invoice_No, Consigne, Customer_Shipping_Index, CusNameEng, Tax_No_Consignee,DocumentType,Volume"
            strCommand &= " from VIEW_rptRecive_Pioneer_Dummy"
            strCommand &= " where Order_Index In (" & Order_Index & ")"
            strCommand &= "  union"

            ' In a UNION the output column names come from the first select, so this branch's
            ' rrowindex value lands in the rowindex column.
            strCommand &= " SELECT '0003' as rrowindex, Order_No, Order_Date, Request_No, Declaration_No, Tax_No, Company_Branch, Company_Owner, Sku_Name, No_of_Pkg, Pkg_Unit, Grs_weight, Net_Weight, Qty, Qty_Unit, [From],"
            strCommand &= "  Order_Index, Group_No, Group_ID, Sku_Id, OrderItem_Price, Invoice_No, Consigne, Customer_Shipping_Index, CusNameEng, Tax_No_Consignee,DocumentType,Volume"
            strCommand &= " from VIEW_rptRecive_Pioneer_Group"
            strCommand &= " where Order_Index In (" & Order_Index & ")"

            strCommand &= "  ) as TA"
            ' Only orders with status 2 in tb_Order are kept. Order_Index must be a ready IN list,
            ' as for the withdrawal export.
            strCommand &= " where order_Index in (select Order_Index from tb_Order where status = 2)"
            strCommand &= " order by Consigne,Order_Date,Order_Index,Sku_Id asc"

            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return _dataTable
    End Function

    ''' <summary>
    ''' Returns VIEW_ReceiptNote rows for the orders in Order_Index. The value is inserted into IN
    ''' (...) as given, so it must already be a quoted, comma-separated list.
    ''' </summary>
    Public Function Report_ReceiptNote(ByVal Order_Index As String) As DataSet
        Dim strCommand As String = ""
        connectDB()

        Try
            strCommand = "SELECT *"
            strCommand &= " FROM    VIEW_ReceiptNote "
            strCommand &= " WHERE     Order_Index in (" & Order_Index & ") "
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strCommand
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsReceiptNote")
            DataAdapter.Fill(DS, "VIEW_ReceiptNote")

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Returns the distinct invoice numbers for the given orders, joined by commas without spaces.
    ''' For example, grouped rows INV1 and INV2 give "INV1,INV2", and no rows give an empty string.
    ''' </summary>
    Public Function Report_ReceiptNote_GetInvoice(ByVal Order_Index As String) As String
        Dim strCommand As String = ""
        Dim _InvoiceNo As String = ""
        connectDB()

        Try
            strCommand = " SELECT     Invoice_No "
            strCommand &= " FROM VIEW_ReceiptNote "
            strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            strCommand &= " Group by  Invoice_No"

            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _InvoiceNo &= _dataTable.Rows(i)("Invoice_No").ToString()
                ' A comma is appended after every row except the last, so a row with an empty
                ' Invoice_No still occupies a slot, as in "INV1,,INV3".
                If i <> _dataTable.Rows.Count - 1 Then
                    _InvoiceNo &= ","

                End If
            Next
            Return _InvoiceNo
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns the distinct Transport_From values for an order or withdrawal list, joined by
    ''' commas.
    ''' </summary>
    Public Function GetTransport_From_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Transport_From As String = ""
        connectDB()


        Try
            ' Type 0 reads the inbound view keyed by Order_Index. Every other value reads the
            ' outbound view and treats the same argument as a WithDraw_Index list.
            If Type = 0 Then
                strCommand = " SELECT       Transport_From "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
                ' GROUP BY makes each Transport_From appear once, in the order SQL Server returns
                ' the groups.
                strCommand &= " Group by Transport_From"

            Else
                strCommand = " SELECT       Transport_From "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
                strCommand &= " Group by Transport_From"

            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Transport_From &= _dataTable.Rows(i)("Transport_From").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Transport_From &= ","

                End If
            Next
            Return _Transport_From
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function


    ''' <summary>
    ''' Works like GetTransport_From_Report but for Transport_To: Type 0 reads the inbound view by
    ''' order, and any other Type reads the outbound view by withdrawal.
    ''' </summary>
    Public Function GetTransport_To_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Transport_To As String = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Transport_To "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
                strCommand &= " Group by Transport_To"
            Else
                strCommand = " SELECT       Transport_To "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
                strCommand &= " Group by Transport_To"
            End If

            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Transport_To &= _dataTable.Rows(i)("Transport_To").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Transport_To &= ","

                End If
            Next
            Return _Transport_To
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Builds one entry per distinct vehicle and truck-size pair, as "vehicle/size", or just the
    ''' one that is present, with entries separated by " , ". For example, rows (V1, 10W), (empty,
    ''' 6W) and (V2, NULL text) give "V1/10W , 6W , V2".
    ''' </summary>
    Public Function GetVehicle_No_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Truck_Size As String
        Dim _Vehicle_No_Report As String = ""
        Dim _Vehicle_No As String = ""
        _Truck_Size = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Vehicle_No,Truck_Size "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
                strCommand &= " Group by   Vehicle_No,Truck_Size "
            Else
                strCommand = " SELECT       Vehicle_No,Truck_Size "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
                strCommand &= " Group by   Vehicle_No,Truck_Size "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Vehicle_No = ""
                _Truck_Size = ""
                ' Values are skipped when empty, which includes database NULLs read through
                ' ToString, and also when they hold the literal text NULL.
                If _dataTable.Rows(i)("Vehicle_No").ToString() <> "NULL" And _dataTable.Rows(i)("Vehicle_No").ToString() <> "" Then
                    _Vehicle_No = _dataTable.Rows(i)("Vehicle_No").ToString()
                End If
                If _dataTable.Rows(i)("Truck_Size").ToString() <> "NULL" And _dataTable.Rows(i)("Truck_Size").ToString() <> "" Then
                    _Truck_Size = _dataTable.Rows(i)("Truck_Size").ToString()
                End If

                ' The slash is added only when both parts are present, so a row with a single part
                ' shows it alone.
                If _Vehicle_No <> "" And _Truck_Size <> "" Then
                    _Vehicle_No &= "/"
                End If

                _Vehicle_No_Report &= _Vehicle_No & _Truck_Size
                If i <> _dataTable.Rows.Count - 1 Then
                    ' The separator test looks at the accumulated text, not the current row. Only
                    ' empty entries before the first non-empty one are dropped, and an empty entry
                    ' later in the list leaves two separators next to each other.
                    If _Vehicle_No_Report <> "" Then
                        _Vehicle_No_Report &= " , "
                    End If
                End If
            Next
            Return _Vehicle_No_Report
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns Driver_Name from every matching row, joined by commas. There is no GROUP BY, so a
    ''' driver on two rows appears twice, as in "D1,D1".
    ''' </summary>
    Public Function GetDriver_Name_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim _Driver_Name_Report As String
        Dim strCommand As String = ""
        _Driver_Name_Report = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Driver_Name "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            Else
                strCommand = " SELECT       Driver_Name "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Driver_Name_Report &= _dataTable.Rows(i)("Driver_Name").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Driver_Name_Report &= ","

                End If
            Next
            Return _Driver_Name_Report
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns Time_InGate from every matching row without grouping, joined by commas. If the
    ''' column is a date/time type, ToString formats it using the current culture.
    ''' </summary>
    Public Function GetTime_InGate_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Time_InGate As String = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Time_InGate "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            Else
                strCommand = " SELECT       Time_InGate "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Time_InGate &= _dataTable.Rows(i)("Time_InGate").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Time_InGate &= ","

                End If
            Next
            Return _Time_InGate
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns Time_OutGate from every matching row, joined by commas, with the same Type switch
    ''' between the inbound and outbound views.
    ''' </summary>
    Public Function GetTime_OutGate_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Time_OutGate As String = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Time_OutGate "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            Else
                strCommand = " SELECT       Time_OutGate "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Time_OutGate &= _dataTable.Rows(i)("Time_OutGate").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Time_OutGate &= ","

                End If
            Next
            Return _Time_OutGate
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns Time_StartLoad from every matching row, joined by commas. Repeated values are kept.
    ''' </summary>
    Public Function GetTime_StartLoad_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Time_StartLoad As String = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Time_StartLoad "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            Else
                strCommand = " SELECT       Time_StartLoad "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Time_StartLoad &= _dataTable.Rows(i)("Time_StartLoad").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Time_StartLoad &= ","

                End If
            Next
            Return _Time_StartLoad
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns Time_FinistLoad from every matching row, joined by commas, from the inbound view for
    ''' Type 0 and the outbound view otherwise.
    ''' </summary>
    Public Function GetTime_FinistLoad_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim strCommand As String = ""
        Dim _Time_FinistLoad As String = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Time_FinistLoad "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
            Else
                strCommand = " SELECT       Time_FinistLoad "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Time_FinistLoad &= _dataTable.Rows(i)("Time_FinistLoad").ToString()
                If i <> _dataTable.Rows.Count - 1 Then
                    _Time_FinistLoad &= ","

                End If
            Next
            Return _Time_FinistLoad
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Builds the container list the same way GetVehicle_No_Report builds the vehicle list. Each
    ''' distinct number and size pair becomes "number/size", or whichever part is present, with
    ''' entries separated by " , ".
    ''' </summary>
    Public Function GetContainer_No_Report(ByVal Order_Index As String, ByVal Type As Integer) As String
        Dim _Container, _Container_No, _Container_Size As String
        Dim strCommand As String = ""
        _Container = ""
        _Container_No = ""
        _Container_Size = ""
        connectDB()

        Try
            If Type = 0 Then
                strCommand = " SELECT       Container_No,Container_Size "
                strCommand &= " FROM        VIEW_3PL_TructIn_Report "
                strCommand &= " WHERE    Order_Index in (" & Order_Index & ") "
                strCommand &= " Group by Container_No,Container_Size"
            Else
                strCommand = " SELECT       Container_No,Container_Size "
                strCommand &= " FROM        VIEW_3PL_TructOut_Report "
                strCommand &= " WHERE    WithDraw_Index in (" & Order_Index & ") "
                strCommand &= " Group by  Container_No,Container_Size"
            End If
            SetSQLString = strCommand
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            For i As Integer = 0 To _dataTable.Rows.Count - 1
                _Container_No = ""
                _Container_Size = ""
                ' An empty value or the literal text NULL counts as missing, so a row with neither
                ' part adds nothing but may still be followed by a separator.
                If _dataTable.Rows(i)("Container_No").ToString() <> "NULL" And _dataTable.Rows(i)("Container_No").ToString() <> "" Then
                    _Container_No = _dataTable.Rows(i)("Container_No").ToString()
                End If
                If _dataTable.Rows(i)("Container_Size").ToString() <> "NULL" And _dataTable.Rows(i)("Container_Size").ToString() <> "" Then
                    _Container_Size = _dataTable.Rows(i)("Container_Size").ToString()
                End If

                If _Container_No <> "" And _Container_Size <> "" Then
                    _Container_No &= "/"
                End If

                _Container &= _Container_No & _Container_Size
                If i <> _dataTable.Rows.Count - 1 Then
                    If _Container <> "" Then
                        _Container &= " , "
                    End If
                End If
            Next
            Return _Container
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
End Class
