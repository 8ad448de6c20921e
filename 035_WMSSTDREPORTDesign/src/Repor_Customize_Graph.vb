' Builds DataSets for inventory, space-utilization, putaway and picking reports by running SQL
' Server queries through members inherited from the base database class. Each report method opens
' the connection, sets SetSQLString, runs EXEC_DataAdapter or EXEC_Command, reads GetDataTable or
' GetScalarOutput, renames the table and adds it to a fresh DS, then disconnects in a Finally
' block. The aging reports fill a seven-row table by calling GetQtyBal_ByAging once per age
' bucket. The average-aging report fills Mean, Median and Mode for each product type through three
' helper queries. Caller condition strings are pasted into the SQL text, so each must fit where it
' lands, usually by starting with AND. The helpers share _dataTable and _scalarOutput, and each
' call overwrites them.
Imports System.Data.SqlClient 'ให้มองหา class sql เช่น pippool 
Imports WMS_STD_Formula.WMS_Formula 'Class ต่างๆของ WMS
Imports WMS_STD_Master.MST_Driver
Imports WMS_STD_Master.MST_Forklift
Imports WMS_STD_Master.MST_Shipvia

''' <summary>
''' Does all database work through the inherited members connectDB, disconnectDB, SetSQLString,
''' EXEC_DataAdapter, EXEC_Command, GetDataTable, GetScalarOutput and DS. Its own fields only keep
''' the results of the last helper query.
''' </summary>
Public Class Repor_Customize_Graph

    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Result table of the most recent GetMean_, GetMedian_ or GetMode_ByProductType query. Each of
    ''' those calls replaces it, so it reflects only the last call.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _dataRow As DataRow
    ''' <summary>
    ''' Raw text of the last scalar read by GetQtyBal_ByAging, before conversion to Double. After an
    ''' aging report it holds the value of the last bucket queried, the over-18-month one.
    ''' </summary>
    Dim _scalarOutput As String

    ''' <summary>
    ''' Lets a caller see the unconverted value of the last GetQtyBal_ByAging call, including a
    ''' Nothing or empty value that the method turned into 0.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Returns dsInventory_Aging with one seven-row table, one row per age bucket. Each row holds a
    ''' label and the summed Qty_Bal of balances whose order age falls in that bucket. StrCommand
    ''' goes to GetQtyBal_ByAging as an extra WHERE fragment, so it must be empty or begin with AND.
    ''' booLanguage True gives Thai labels and False gives English ones.
    ''' </summary>
    Public Function Report_Inventory_Aging(ByVal StrCommand As String, ByVal booLanguage As Boolean) As DataSet
        Dim SQL As String = ""
        ' The connection opened here is closed in the outer Finally. It is released even when a
        ' bucket query throws and the inner Catch rethrows.
        connectDB()
        Try
            Dim odtReport As New DataTable("odtInventory_Aging")
            Try

                Dim COL_Aging_SKU As New DataColumn("Aging_SKU", Type.GetType("System.String"))
                odtReport.Columns.Add(COL_Aging_SKU)

                Dim COL_QTY As New DataColumn("Qty", Type.GetType("System.Double"))
                odtReport.Columns.Add(COL_QTY)

                ' Inclusive upper bound of the loop. 0 To 6 runs seven passes, one for each Case
                ' below.
                Dim lgtCount As Integer = 6
                Dim StrDateRange As String = ""

                For i As Integer = 0 To lgtCount

                    ' Each case adds a row before writing Rows(i), so the row index always equals
                    ' the loop index. Reordering the cases or dropping an Add would write into the
                    ' wrong row or fail on a missing row.
                    Select Case i

                        Case 0 'Less than 1 Month
                            odtReport.Rows.Add()
                            ' Age is the number of days since Order_Date divided by 30 as a float,
                            ' so a month counts as 30 days. For example, 29 days gives 0.97 and
                            ' lands in this bucket.
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) < 1"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " < 1 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " < 1 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 1 '1-3
                            odtReport.Rows.Add()
                            ' The bounds are >= 1 and <= 3, so exactly 30 days (1.0) and exactly
                            ' 90 days (3.0) both count here. 45 days gives 1.5 and also lands
                            ' here.
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >= 1 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 3 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 1 - 3 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 1 - 3 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 2 '3-6
                            odtReport.Rows.Add()
                            ' The lower bound is strict (> 3), so 90 days stays in the previous
                            ' bucket and 91 days (3.03) starts this one. 180 days (6.0) is the
                            ' last day counted here.
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 3 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 6"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 3 - 6 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 3 - 6  Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)

                        Case 3 '6-9
                            odtReport.Rows.Add()
                            ' The remaining buckets follow the same pattern: a strict lower bound
                            ' and an inclusive upper bound. The buckets therefore neither overlap
                            ' nor leave a gap.
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 6 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 9"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = "6 - 9 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = "6 - 9 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 4
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 9 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 12"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 9 - 12 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = "9 - 12 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 5
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 12 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 18 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 12 - 18 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = "12 - 18  Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 6
                            odtReport.Rows.Add()
                            ' Open-ended top bucket: anything above 18.0, that is more than 540
                            ' days, counts here with no upper limit.
                            StrDateRange = "  AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >18 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " > 18 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " > 18 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)


                    End Select

                Next





                ' A new DataSet replaces DS on every call. The table keeps the name
                ' odtInventory_Aging.
                DS = New DataSet("dsInventory_Aging")
                DS.Tables.Add(odtReport)

            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()


        End Try

        Return DS
    End Function


    ''' <summary>
    ''' Builds the same seven-bucket aging table as Report_Inventory_Aging, but always with Thai
    ''' labels and no caller filter. Each bucket total covers every balance that matches only that
    ''' bucket's date range.
    ''' </summary>
    Public Function Report_Inventory_StockOnHand_Aging() As DataSet
        Dim SQL As String = ""
        Dim StrBinCmdWhere As String = ""
        Dim StrCommand As String = ""
        connectDB()
        Try
            Dim odtReport As New DataTable("odtInventory_Aging")
            Try

                Dim COL_Aging_SKU As New DataColumn("Aging_SKU", Type.GetType("System.String"))
                odtReport.Columns.Add(COL_Aging_SKU)

                Dim COL_QTY As New DataColumn("Qty", Type.GetType("System.Double"))
                odtReport.Columns.Add(COL_QTY)

                Dim lgtCount As Integer = 6
                Dim StrDateRange As String = ""

                ' Looping and row indexing work as in Report_Inventory_Aging: each pass adds one
                ' row and then writes Rows(i).
                For i As Integer = 0 To lgtCount

                    Select Case i

                        Case 0 'Less than 1 Month
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) < 1"
                            odtReport.Rows(i)("Aging_SKU") = " < 1 เดือน"
                            ' The locally built StrCommand is the condition argument, so the
                            ' bucket sum is narrowed only by StrDateRange.
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)

                        Case 1 '1-3
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >= 1 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 3 "
                            odtReport.Rows(i)("Aging_SKU") = " 1 - 3 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 2 '3-6
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 3 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 6"
                            odtReport.Rows(i)("Aging_SKU") = " 3 - 6 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)

                        Case 3 '6-9
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 6 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 9"
                            odtReport.Rows(i)("Aging_SKU") = " 6 - 9 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 4
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 9 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 12"
                            odtReport.Rows(i)("Aging_SKU") = " 9 - 12 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 5
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 12 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 18 "
                            odtReport.Rows(i)("Aging_SKU") = " 12 - 18 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                        Case 6
                            odtReport.Rows.Add()
                            StrDateRange = "  AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >18 "
                            odtReport.Rows(i)("Aging_SKU") = " > 18 เดือน"
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand)
                    End Select

                Next

                DS = New DataSet("dsInventory_Aging")
                DS.Tables.Add(odtReport)
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()


        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Filtered overload: strCodtionQuery goes to the three-argument GetQtyBal_ByAging, which
    ''' appends it after the date range, so it must be empty or begin with AND. booLanguage chooses
    ''' Thai or English labels.
    ''' </summary>
    Public Function Report_Inventory_StockOnHand_Aging(ByVal strCodtionQuery As String, ByVal booLanguage As Boolean) As DataSet
        Dim SQL As String = ""
        Dim StrBinCmdWhere As String = ""
        Dim StrCommand As String = ""
        connectDB()
        Try
            Dim odtReport As New DataTable("odtInventory_Aging")
            Try

                Dim COL_Aging_SKU As New DataColumn("Aging_SKU", Type.GetType("System.String"))
                odtReport.Columns.Add(COL_Aging_SKU)

                Dim COL_QTY As New DataColumn("Qty", Type.GetType("System.Double"))
                odtReport.Columns.Add(COL_QTY)

                Dim lgtCount As Integer = 6
                Dim StrDateRange As String = ""

                For i As Integer = 0 To lgtCount

                    Select Case i

                        Case 0 'Less than 1 Month
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) < 1"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " < 1 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " < 1 Month"
                            End If

                            ' The local StrCommand fills the middle condition slot, and the
                            ' caller's filter goes in the third argument.
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)

                        Case 1 '1-3
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >= 1 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 3 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 1 - 3 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 1 - 3 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)
                        Case 2 '3-6
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 3 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 6"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 3 - 6 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 3 - 6 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)

                        Case 3 '6-9
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 6 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 9"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 6 - 9 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 6 - 9 Month"
                            End If
                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)

                        Case 4
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 9 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 12"
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 9 - 12 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = "  9 - 12 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)
                        Case 5
                            odtReport.Rows.Add()
                            StrDateRange = " AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) > 12 AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) <= 18 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " 12 - 18 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " 12 - 18 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)
                        Case 6
                            odtReport.Rows.Add()
                            StrDateRange = "  AND (CAST(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) AS float) / 30) >18 "
                            If booLanguage = True Then
                                odtReport.Rows(i)("Aging_SKU") = " > 18 เดือน"
                            Else
                                odtReport.Rows(i)("Aging_SKU") = " > 18 Month"
                            End If

                            odtReport.Rows(i)("Qty") = GetQtyBal_ByAging(StrDateRange, StrCommand, strCodtionQuery)
                    End Select

                Next

                DS = New DataSet("dsInventory_Aging")
                DS.Tables.Add(odtReport)
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()


        End Try

        Return DS
    End Function
    ''' <summary>
    ''' Returns every row of VIEW_RPT_SHARP_InventoryByGrade ordered by ItemStatus, with no filter
    ''' applied.
    ''' </summary>
    Public Function Report_InventoryByGrade(ByVal StrCommand As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")
                SQL = " SELECT * "
                SQL &= " FROM VIEW_RPT_SHARP_InventoryByGrade "
                ' WHERE 1=1 is a neutral condition, and nothing else follows it before ORDER BY.
                SQL &= " WHERE 1=1 Order By ItemStatus"

                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                ' The table is renamed after the view. The two-argument overload uses the same
                ' name, so both results expose the table under one name.
                odtReport.TableName = "VIEW_RPT_SHARP_InventoryByGrade"


                DS.Tables.Add(odtReport)

            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()


        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Computes the by-grade figures directly instead of reading the view. For each item status it
    ''' totals Qty_Bal and Volume_Bal of location balances, with the caller's filter applied.
    ''' </summary>
    Public Function Report_InventoryByGrade(ByVal StrCommand As String, ByVal strConditionString As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")

                SQL = " SELECT     ms_ItemStatus.ItemStatus_Index, ms_ItemStatus.Description AS ItemStatus, SUM(tb_LocationBalance.Qty_Bal) AS Qty_bal, SUM(tb_LocationBalance.Volume_Bal) AS Volume "
                ' The nested join attaches the product type to each SKU through its product.
                ' tb_Order and ms_Customer are left-joined, so balances without an order still
                ' count, and the filter can still refer to those tables.
                SQL &= " FROM         ms_ProductType INNER JOIN ms_Product ON ms_ProductType.ProductType_Index = ms_Product.ProductType_Index INNER JOIN "
                SQL &= " tb_LocationBalance INNER JOIN ms_SKU ON tb_LocationBalance.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
                SQL &= "  ms_ItemStatus ON tb_LocationBalance.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index ON  ms_Product.Product_Index = ms_SKU.Product_Index LEFT OUTER JOIN "
                SQL &= " tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index LEFT OUTER JOIN ms_Customer ON tb_Order.Customer_Index = ms_Customer.Customer_Index "

                ' WHERE is added only for a non-empty condition, which must begin with AND. With
                ' no condition the query has no WHERE clause at all.
                If Not String.IsNullOrEmpty(strConditionString) Then
                    SQL &= " WHERE 1=1 " & strConditionString
                End If

                ' HAVING drops item statuses whose total balance is zero or negative, so only
                ' statuses that hold stock appear.
                SQL &= " GROUP BY ms_ItemStatus.ItemStatus_Index, ms_ItemStatus.Description HAVING (SUM(tb_LocationBalance.Qty_Bal) > 0) "

                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                odtReport.TableName = "VIEW_RPT_SHARP_InventoryByGrade"
                DS.Tables.Add(odtReport)
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Returns every row of VIEW_RPT_SHARP_InventoryByProductGroup ordered by ProductType, with no
    ''' filter. The table name matches the one the two-argument overload uses.
    ''' </summary>
    Public Function Report_InventoryByProductGroup(ByVal StrCommand As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")

                SQL = " SELECT * "
                SQL &= " FROM VIEW_RPT_SHARP_InventoryByProductGroup "
                SQL &= " WHERE 1=1 Order By ProductType"

                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                odtReport.TableName = "VIEW_RPT_SHARP_InventoryByProductGroup"


                DS.Tables.Add(odtReport)

            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Totals Qty_Bal and Volume_Bal per product type and keeps only types whose total is above
    ''' zero. An AND-prefixed condition is added only when it is non-empty.
    ''' </summary>
    Public Function Report_InventoryByProductGroup(ByVal StrCommand As String, ByVal strConditionString As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")

                SQL = " SELECT     ms_ProductType.Description AS ProductType, SUM(tb_LocationBalance.Qty_Bal) AS Qty_bal, SUM(tb_LocationBalance.Volume_Bal) AS Volume, "
                SQL &= "  ms_ProductType.ProductType_Index "
                ' The right outer joins keep every balance joined to its item status, even when it
                ' has no order or customer. Product, SKU and product type are left-joined as one
                ' unit, so a balance whose SKU lacks a product or product type falls into a group
                ' with a null ProductType.
                SQL &= " FROM ms_Customer RIGHT OUTER JOIN "
                SQL &= "  tb_Order ON ms_Customer.Customer_Index = tb_Order.Customer_Index RIGHT OUTER JOIN "
                SQL &= "  ms_ItemStatus INNER JOIN "
                SQL &= "  tb_LocationBalance ON ms_ItemStatus.ItemStatus_Index = tb_LocationBalance.ItemStatus_Index ON "
                SQL &= "  tb_Order.Order_Index = tb_LocationBalance.Order_Index LEFT OUTER JOIN "
                SQL &= "  ms_Product INNER JOIN "
                SQL &= "  ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index INNER JOIN "
                SQL &= " ms_ProductType ON ms_ProductType.ProductType_Index = ms_Product.ProductType_Index ON tb_LocationBalance.Sku_Index = ms_SKU.Sku_Index "

                If Not String.IsNullOrEmpty(strConditionString) Then
                    SQL &= " WHERE 1=1 " & strConditionString
                End If
                SQL &= " GROUP BY ms_ProductType.Description, ms_ProductType.ProductType_Index "
                SQL &= " HAVING      (SUM(tb_LocationBalance.Qty_Bal) > 0)"

                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                odtReport.TableName = "VIEW_RPT_SHARP_InventoryByProductGroup"


                DS.Tables.Add(odtReport)
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Reads VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade, keeping only rows that have
    ''' grade-1 locations or other locations above zero.
    ''' </summary>
    Public Function Report_SpaceUtilizationbyProductGroupAndGrade(ByVal StrCommand As String, ByVal strConditionString As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")

                SQL = " SELECT * "
                SQL &= " FROM VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade "
                ' The OR test is wrapped in parentheses, so an appended AND condition applies to
                ' both branches. strConditionString is always appended, so it must be empty or
                ' begin with AND.
                SQL &= " WHERE ((Location_Grade1 > 0) OR (Location_Other > 0)) " & strConditionString
                SQL &= " Order By ProductType "


                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                odtReport.TableName = "VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade"


                DS.Tables.Add(odtReport)
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Counts, for each item status, the distinct locations that hold a positive balance.
    ''' </summary>
    Public Function Report_SpaceUtilizationbyItemStatus(ByVal StrCommand As String, ByVal strConditionString As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Dim odtItem As New DataTable
            Dim odtReport As New DataTable
            Try
                DS = New DataSet("dsInventoryByProductGroupAndGrade")

                SQL = " SELECT ms_ItemStatus.Description as ItemStatus ,ISNULL(COUNT(Distinct tb_LocationBalance.Location_index),0) as CountLocation"
                ' The left join keeps balances without an item status, and they group under a null
                ' ItemStatus. The inner joins to order, SKU and product drop balances missing any
                ' of these, and they let the condition refer to those tables.
                SQL &= " FROM tb_LocationBalance LEFT JOIN ms_ItemStatus On "
                SQL &= " ms_ItemStatus.itemstatus_index = tb_LocationBalance.itemstatus_index INNER JOIN tb_Order ON "
                SQL &= "  tb_LocationBalance.Order_index =tb_Order.Order_index INNER JOIN ms_SKU ON  "
                SQL &= "  tb_LocationBalance.SKU_index =ms_SKU.SKU_index INNER JOIN ms_Product ON  "
                SQL &= "  ms_SKU.Product_index =ms_Product.Product_index  "
                SQL &= " Where tb_LocationBalance.Qty_Bal >0 " & strConditionString
                ' Grouping by both description and index keeps two statuses that share a
                ' description as separate rows.
                SQL &= " GROUP BY ms_ItemStatus.Description,ms_ItemStatus.ItemStatus_index"
                SQL &= " ORDER BY ms_ItemStatus.Description"

                SetSQLString = SQL
                EXEC_DataAdapter()
                odtReport = GetDataTable
                odtReport.TableName = "odtpaceUtilizationbyItemStatus"
                DS.Tables.Add(odtReport)


            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Returns the total Qty_Bal of balances that match the joined conditions, or 0 when the scalar
    ''' comes back as Nothing or empty. Each aging report calls it once per age bucket. The second
    ''' argument is placed before the first in the WHERE clause.
    ''' </summary>
    Public Function GetQtyBal_ByAging(ByVal psrtAndDateRange As String, ByVal psrtAndCondition As String) As Double

        Try


            Dim SQL As String = ""
            connectDB()

            SQL &= " SELECT       SUM(dbo.tb_LocationBalance.Qty_Bal) as Qty_bal                     "
            ' Customer, order and SKU are inner-joined, so only balances whose order has a
            ' customer and whose SKU exists are summed. Item status, product and product type are
            ' left-joined, so a caller fragment can refer to them without losing rows.
            SQL &= " FROM         dbo.ms_Customer INNER JOIN"
            SQL &= "                     dbo.tb_LocationBalance INNER JOIN"
            SQL &= "                     dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index INNER JOIN"
            SQL &= "                     dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index ON "
            SQL &= "                     dbo.ms_Customer.Customer_Index = dbo.tb_Order.Customer_Index LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_ItemStatus ON dbo.tb_LocationBalance.ItemStatus_Index = dbo.ms_ItemStatus.ItemStatus_Index LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_Product LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index ON "
            SQL &= "                     dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index"

            ' Both fragments are appended raw after WHERE 1 = 1, so each must be empty or begin
            ' with AND. The date-range strings built by the aging reports already begin with AND.
            SQL &= " WHERE   1 = 1 " & psrtAndCondition & psrtAndDateRange

            SetSQLString = SQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text Or DBType_SQLServer.enuCommandType.SP
            ' The query runs in scalar mode, and its single value is then read through
            ' GetScalarOutput.
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Scalar
            connectDB()

            EXEC_Command()

            _scalarOutput = GetScalarOutput

            ' Nothing and an empty string both become 0. Any other text goes through CDbl, which
            ' throws on non-numeric text, and the Catch rethrows that error.
            Select Case _scalarOutput
                Case Nothing
                    Return 0


                Case ""
                    Return 0
                Case Else
                    Return CDbl(_scalarOutput)
            End Select

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Computes the same sum as the two-argument overload, with strConditon appended after the date
    ''' range. The filtered Report_Inventory_StockOnHand_Aging calls this version.
    ''' </summary>
    Public Function GetQtyBal_ByAging(ByVal psrtAndDateRange As String, ByVal psrtAndCondition As String, ByVal strConditon As String) As Double

        Try


            Dim SQL As String = ""
            connectDB()

            SQL &= " SELECT       SUM(dbo.tb_LocationBalance.Qty_Bal) as Qty_bal                     "
            SQL &= " FROM         dbo.ms_Customer INNER JOIN"
            SQL &= "                     dbo.tb_LocationBalance INNER JOIN"
            SQL &= "                     dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index INNER JOIN"
            SQL &= "                     dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index ON "
            SQL &= "                     dbo.ms_Customer.Customer_Index = dbo.tb_Order.Customer_Index LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_ItemStatus ON dbo.tb_LocationBalance.ItemStatus_Index = dbo.ms_ItemStatus.ItemStatus_Index LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_Product LEFT OUTER JOIN"
            SQL &= "                     dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index ON "
            SQL &= "                     dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index"

            ' Fragments are joined in this order: caller condition, then date range, then
            ' strConditon. All three must be empty or start with AND.
            SQL &= " WHERE   1 = 1 " & psrtAndCondition & psrtAndDateRange & strConditon

            SetSQLString = SQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text Or DBType_SQLServer.enuCommandType.SP
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Scalar
            connectDB()

            EXEC_Command()

            _scalarOutput = GetScalarOutput

            Select Case _scalarOutput
                Case Nothing
                    Return 0


                Case ""
                    Return 0
                Case Else
                    Return CDbl(_scalarOutput)
            End Select

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Builds one row for each product type whose Status_id is not -1, narrowed by
    ''' pstrProductTypeAnd. It then fills that row's Mean, Median and Mode of order age in days
    ''' through the three helpers, each narrowed by StrAND.
    ''' </summary>
    Public Function Report_AverageAgingReportbyProductGroup(ByVal pstrProductTypeAnd As String, ByVal StrAND As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try
            Try
                DS = New DataSet("dsAverageAgingbyProductGroup")
                Dim odtReport As New DataTable
                ' The literal 0.0 columns give the returned table Mean, Median and Mode columns
                ' for the loop to overwrite.
                SQL = " SELECT  ms_ProductType.Description  as Product_Type ,Mean= 0.0,Median  = 0.0,Mode =0.0"
                SQL &= " FROM ms_ProductType "
                SQL &= " WHERE Status_id <> -1 " & pstrProductTypeAnd

                ' ORDER BY is added after pstrProductTypeAnd, so that fragment must begin with AND
                ' and must not carry its own ORDER BY.
                SetSQLString = SQL & " Order By ms_ProductType.Description "
                EXEC_DataAdapter()
                odtReport = GetDataTable
                If odtReport.Rows.Count > 0 Then
                    ' Each row costs up to four queries: one for the mean, two for the median and
                    ' one for the mode. All are keyed by the product type description, so two
                    ' types that share a description get the same figures.
                    For item As Integer = 0 To odtReport.Rows.Count - 1
                        odtReport.Rows(item)("Mean") = GetMean_ByProductType(CStr(odtReport.Rows(item)("Product_Type")), StrAND)
                        odtReport.Rows(item)("Median") = GetMedian_ByProductType(CStr(odtReport.Rows(item)("Product_Type")), StrAND)
                        odtReport.Rows(item)("Mode") = GetMode_ByProductType(CStr(odtReport.Rows(item)("Product_Type")), StrAND)
                    Next
                End If
                odtReport.TableName = "VIEW_RPT_SHARP_AverageAgingbyProductGroup"
                DS.Tables.Add(odtReport)

            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()


        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Lists putaways whose suggested location differs from the actual one. They are counted per
    ''' user, actual location and suggested location, and each count is also shown as a percentage
    ''' of all compare records.
    ''' </summary>
    Public Function Report_rptComparePutAway(ByVal StrCommand As String, ByVal strCodition As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            DS = New DataSet("dsComparePutAway")
            Dim odtReport As New DataTable
            ' Qty_Persent uses integer arithmetic because both counts are integers. For example, 3
            ' mismatches out of 40 total gives 300 / 40 = 7, not 7.5.
            SQL = " SELECT  Qty_SugguestLocation_Alias, Total_Location, add_by, Qty_SugguestLocation_Alias * 100 / Total_Location AS Qty_Persent "
            SQL &= " FROM    ( SELECT     COUNT(OILC.SugguestLocation_Alias) AS Qty_SugguestLocation_Alias "
            ' Total_Location counts every row of tb_OrderItemPutawayCompare, not only mismatches
            ' or rows passing strCodition. The percentages are therefore shares of the whole
            ' table.
            SQL &= " , OILC.ActualLocation_Alias, OILC.add_by, OILC.SugguestLocation_Alias ,(SELECT     COUNT(OILCI.SugguestLocation_Alias) FROM dbo.tb_OrderItemPutawayCompare OILCI) AS Total_Location "
            SQL &= " FROM dbo.tb_OrderItemPutawayCompare  OILC inner join tb_OrderItemLocation OIL on OILC.OrderItemLocation_Index = OIL.OrderItemLocation_Index inner join tb_Order O on O.Order_Index = OIL.Order_Index "


            SQL &= " WHERE      (OILC.SugguestLocation_Alias <> OILC.ActualLocation_Alias) "
            ' strCodition lands between the mismatch test and GROUP BY. It must be empty or begin
            ' with AND, and it may use the aliases OILC, OIL and O.
            SQL &= strCodition

            SQL &= " GROUP BY OILC.add_by, OILC.ActualLocation_Alias, OILC.SugguestLocation_Alias) AA "

            SetSQLString = SQL
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "VIEW_SHARP_ComparePutaway"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Runs StrCommand as the complete SQL text and returns its result as table
    ''' VIEW_SHARP_PickingPerformance. The caller supplies the whole query.
    ''' </summary>
    Public Function Report_rptPickingPerformance(ByVal StrCommand As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            DS = New DataSet("dsPickingPerformance")
            Dim odtReport As New DataTable
            SQL = StrCommand
            SetSQLString = SQL
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "VIEW_SHARP_PickingPerformance"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function
    ''' <summary>
    ''' Selects from VIEW_SHARP_ACTION_For_ADJUST with StrCommand appended directly. StrCommand must
    ''' therefore supply any WHERE or ORDER BY clause itself, including the WHERE keyword.
    ''' </summary>
    Public Function Report_rptCheckStock(ByVal StrCommand As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            DS = New DataSet("dsCheckStock")
            Dim odtReport As New DataTable
            SQL = "    select * from VIEW_SHARP_ACTION_For_ADJUST "

            SetSQLString = SQL & StrCommand
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "VIEW_SHARP_ACTION_For_ADJUST"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function
    ''' <summary>
    ''' For each Lock and room, counts tagged balance rows and compares them with the Lock's total
    ''' Max_Pallet capacity across active rooms. FreeBin is that capacity minus the tag count.
    ''' </summary>
    Public Function Report_SpaceUtilization_By_LocationRack2(ByVal StrCommand As String, ByVal strCodition As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            Dim odtReport As New DataTable
            DS = New DataSet("dsSpaceUtilization_By_LocationRack2")
            ' The right join keeps locations with no balance, and COUNT(Tag_No) ignores their
            ' nulls, so an empty location adds 0. Rooms with status_id -1 are excluded. For
            ' example, Max_Pallet 20 with 5 tags gives FreeBin 15. strCodition fills {0} inside
            ' HAVING, so it must begin with AND and refer only to grouped columns or aggregates.
            SQL = String.Format(" select   count(tlb.Tag_No) as [Count_tag]   ,(select SUM(isnull(Max_Pallet,0)) from ms_Location msl where msl.Lock = ml.Lock and msl.Room not in (select Room_Id from ms_Room where status_id = -1)  ) as [Max_Pallet]   ,(select SUM(isnull(Max_Pallet,0)) from ms_Location msl where msl.Lock = ml.Lock and msl.Room not in (select Room_Id from ms_Room where status_id = -1)) - (count(tlb.Tag_No)) as [FreeBin]    ,ml.Lock    from tb_LocationBalance tlb    RIGHT Outer join ms_Location ml on tlb.Location_Index = ml.Location_Index  group by ml.Lock,ml.room  having sum(isnull(tlb.Qty_Bal,0)) >=0  and ml.Room not in (select Room_Id from ms_Room where status_id = -1)  {0}   order by ml.Lock asc", strCodition)


            SetSQLString = SQL
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "dtSpaceUtilization_By_Location"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function
    ''' <summary>
    ''' For each Lock, Total_Bin counts location-balance rows with action_id 1, and Used_Bin counts
    ''' those that are also marked Space_Used 1. Free_Bin is the difference between them.
    ''' </summary>
    Public Function Report_SpaceUtilization_By_LocationRack(ByVal StrCommand As String, ByVal strCodition As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            Dim odtReport As New DataTable
            DS = New DataSet("dsSpaceUtilization_By_LocationRack")
            ' ISNULL covers Locks that are absent from T2. Total_Bin 12 with no used rows gives
            ' Used_Bin 0 and Free_Bin 12; with 9 used rows, Free_Bin is 3.
            SQL = " SELECT TOP 100 PERCENT T1.* , ISNULL(T2.Used_Bin, 0) AS Used_Bin , T1.Total_Bin - ISNULL(T2.Used_Bin, 0) AS Free_Bin "
            SQL &= " FROM ( SELECT Lock, COUNT(ms_location.Location_Index) AS Total_Bin  "
            ' T1 inner-joins balances, so a location is counted once per balance row, and
            ' locations without any balance are left out of Total_Bin.
            SQL &= " FROM ms_location  inner join tb_locationbalance on ms_location.Location_index = tb_locationbalance.location_index "
            SQL &= " WHERE action_id = 1 " & strCodition
            SQL &= " GROUP BY Lock) T1 LEFT OUTER JOIN "
            SQL &= " (SELECT Lock, COUNT(ms_location.Location_Index) AS Used_Bin "
            SQL &= " FROM ms_location   Left outer join tb_locationbalance on "
            SQL &= " ms_location.Location_index = tb_locationbalance.location_index "
            ' strCodition is appended to both subqueries, so it must begin with AND and use only
            ' columns that are valid in both.
            SQL &= " WHERE action_id = 1 AND Space_Used = 1 " & strCodition
            SQL &= " GROUP BY Lock) T2 ON T1.Lock = T2.Lock ORDER BY T1.Lock "

            SetSQLString = SQL
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "VIEW_SpaceUtilization_By_LocationRack"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function

    ''' <summary>
    ''' Runs StrCommand as the complete SQL text and returns the result as table
    ''' VIEW_NoReceivingItemSummary.
    ''' </summary>
    Public Function Report_NoReceivingItemSummary(ByVal StrCommand As String) As DataSet
        Dim SQL As String = ""
        connectDB()
        Try

            Dim odtReport As New DataTable
            DS = New DataSet("dsNoReceivingItemSummary")

            SetSQLString = StrCommand
            EXEC_DataAdapter()
            odtReport = GetDataTable
            odtReport.TableName = "VIEW_NoReceivingItemSummary"
            DS.Tables.Add(odtReport)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return DS
    End Function


    ''' <summary>
    ''' Mean order age in days for balances of the given product type with positive quantity. It
    ''' divides the total age by the row count in integer arithmetic, so ages 10, 20 and 25 give 55
    ''' / 3 = 18. Returns 0 when the type has no matching balance.
    ''' </summary>
    Public Function GetMean_ByProductType(ByVal psrtProduct_Type As String, ByVal psrtAND As String) As Double

        Try
            ' Get AverageAging

            Dim SQL As String = ""
            connectDB()

            SQL &= " SELECT  sum(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) ) / Count(dbo.ms_ProductType.Description) AS AverageAging"
            SQL &= " FROM         dbo.tb_LocationBalance INNER JOIN"
            SQL &= "                      dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
            SQL &= "                      dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index INNER JOIN"
            SQL &= "                      dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index INNER JOIN"
            SQL &= "                      dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index"
            ' The description is quoted with each apostrophe doubled, so a name containing ' stays
            ' inside the literal. psrtAND follows it and must be empty or begin with AND.
            SQL &= " WHERE     (dbo.tb_LocationBalance.Qty_Bal > 0)  AND dbo.ms_ProductType.Description = '" & psrtProduct_Type.Replace("'", "''") & "' " & psrtAND
            SQL &= " GROUP BY dbo.ms_ProductType.Description"

            SetSQLString = SQL
            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

            ' Grouping on a single description yields at most one row, so Rows(0) is the only
            ' candidate.
            If _dataTable.Rows.Count > 0 Then

                If Not _dataTable.Rows(0)("AverageAging").ToString = "" Then

                    Return CDbl(_dataTable.Rows(0)("AverageAging"))

                End If

            Else
                Return 0
            End If



        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Median order age in days. The first query finds the middle position, the second lists the
    ''' ages in ascending order, and the value at that position is returned. Returns 0 when no
    ''' balance matches.
    ''' </summary>
    Public Function GetMedian_ByProductType(ByVal psrtProduct_Type As String, ByVal psrtAND As String) As Double
        Dim intMODE As Integer
        Dim SQL As String
        Try
            SQL = ""
            connectDB()
            intMODE = 0
            ' The position is (count + 1) / 2 in integer arithmetic. 5 rows give 3, the middle
            ' value; 4 rows give 2, the lower of the two middle values.
            SQL = "  SELECT MODE = (Count(dbo.ms_ProductType.Description) +1 ) /2"
            SQL &= " FROM         dbo.tb_LocationBalance INNER JOIN"
            SQL &= "                      dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
            SQL &= "                      dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index INNER JOIN"
            SQL &= "                      dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index INNER JOIN"
            SQL &= "                      dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index"
            SQL &= " WHERE     (dbo.tb_LocationBalance.Qty_Bal > 0)  AND dbo.ms_ProductType.Description = '" & psrtProduct_Type.Replace("'", "''") & "' " & psrtAND
            SQL &= " GROUP BY dbo.ms_ProductType.Description"

            SetSQLString = SQL
            connectDB()

            EXEC_DataAdapter()
            _dataTable = GetDataTable
            ' No row means no matching balance, so intMODE stays 0 and the method returns 0
            ' without running the second query.
            If _dataTable.Rows.Count > 0 Then
                intMODE = CInt(_dataTable.Rows(0)("MODE"))

            End If

            If intMODE > 0 Then
                ' This query must keep the same joins and filter as the count above, or the
                ' position could point past the last row.
                SQL = "  SELECT DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) as MedianAging "
                SQL &= " FROM         dbo.tb_LocationBalance INNER JOIN"
                SQL &= "                      dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
                SQL &= "                      dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index INNER JOIN"
                SQL &= "                      dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index INNER JOIN"
                SQL &= "                      dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index"
                SQL &= " WHERE     (dbo.tb_LocationBalance.Qty_Bal > 0)  AND dbo.ms_ProductType.Description = '" & psrtProduct_Type.Replace("'", "''") & "' " & psrtAND
                SQL &= " ORDER BY DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) "

                SetSQLString = SQL
                connectDB()

                EXEC_DataAdapter()
                _dataTable = GetDataTable
                ' When Data
                If _dataTable.Rows.Count > 0 Then
                    ' Rows is zero-based, hence intMODE - 1: position 3 reads Rows(2).
                    Return CDbl(_dataTable.Rows(intMODE - 1)("MedianAging"))


                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Mode of order age in days. It groups matching balances by age, orders the groups by how
    ''' often each age occurs, and returns the most frequent age, or 0 when nothing matches.
    ''' </summary>
    Public Function GetMode_ByProductType(ByVal psrtProduct_Type As String, ByVal psrtAND As String) As Double
        Try
            ' Get AverageAging
            ' นับ จำนวน Record 
            Dim SQL As String = ""
            connectDB()

            SQL = " SELECT DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) as DateDiff_Order_Date ," _
                & "count(DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE())) AS countMode_AverageAgi "

            SQL &= " FROM         dbo.tb_LocationBalance INNER JOIN"
            SQL &= "                      dbo.ms_SKU ON dbo.tb_LocationBalance.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
            SQL &= "                      dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index INNER JOIN"
            SQL &= "                      dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index INNER JOIN"
            SQL &= "                      dbo.tb_Order ON dbo.tb_Order.Order_Index = dbo.tb_LocationBalance.Order_Index"
            SQL &= " WHERE     (dbo.tb_LocationBalance.Qty_Bal > 0)  AND dbo.ms_ProductType.Description = '" & psrtProduct_Type.Replace("'", "''") & "' " & psrtAND
            SQL &= " GROUP BY DATEDIFF(d, dbo.tb_Order.Order_Date, GETDATE()) "
            ' When several ages share the top count, the query does not fix which comes first, so
            ' any one of them may be returned.
            SQL &= " ORDER BY countMode_AverageAgi DESC "

            SetSQLString = SQL
            connectDB()

            EXEC_DataAdapter()
            _dataTable = GetDataTable

            ' When Data
            If _dataTable.Rows.Count > 0 Then
                Return CDbl(_dataTable.Rows(0)("DateDiff_Order_Date"))
            Else
                Return 0

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
