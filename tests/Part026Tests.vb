''' <summary>Part 026 (outbound reports): the reservation printout the reserve screens load by its name.</summary>
<Collection("Database")>
Public Class Part026Tests

    ''' <summary>
    ''' "P" plus 12 hex digits of a new GUID, so each test's customers, reservations and orders are
    ''' its own.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "P" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows; all the test data is written through it.
    ''' </summary>
    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>The rows the report was given (the report stand-in keeps them).</summary>
    Private Shared Function ReportRows(rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataTable
        ' Reaches the non-public Data property by reflection; if the property is missing, the call
        ' fails with a NullReferenceException.
        Return CType(rpt.GetType().GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataTable)
    End Function

    <Fact>
    Public Sub ReservePrintout_IsListedForTheReserveScreens_AndLoadsTheChosenReservation()
        Dim list As New WMS_STD_Master.config_Report
        ' Loads the report names configured for the reservation view screen into list.DataTable.
        list.GetListReportName(W_Module.enmScreen_Name.Reserve_View)
        Assert.Contains("RESERVE_PRINTOUT", list.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Report_Name").ToString))

        Dim customer = NewIndex()
        Dim chosen = NewIndex()
        ' The customer name holds the unique key, so the name read back proves the join reached
        ' this customer.
        Execute("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & customer & "', 'C1', N'Reserver " & customer & "')")
        Execute("INSERT INTO tb_Reserve (Reserve_Index, Reserve_No, Reserve_Date, Customer_Index, Status) VALUES ('" & chosen & "', 'RS" & chosen & "', '2024-03-05', '" & customer & "', 1)")
        ' A second reservation of the same customer and date, which the filter must leave out.
        Execute("INSERT INTO tb_Reserve (Reserve_Index, Reserve_No, Reserve_Date, Customer_Index, Status) VALUES ('" & NewIndex() & "', 'RS2', '2024-03-05', '" & customer & "', 1)")

        ' The condition is SQL appended after the view's filter, hence the leading And.
        Dim loader As New WMS_STD_OUTB_Report.Loading_Report("RESERVE_PRINTOUT", "And Reserve_Index ='" & chosen & "'")
        Dim rows = ReportRows(loader.LoadReport())
        ' One row from VIEW_RPT_ReserveHeader, with the customer name joined in.
        Assert.Equal("VIEW_RPT_ReserveHeader", rows.TableName)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("Reserver " & customer, rows.Rows(0)("Customer_Name").ToString)
    End Sub

    <Fact>
    Public Sub SalesOrderPrintout_IsListedForTheSalesOrderList_AndLoadsTheChosenOrdersLines()
        Dim list As New WMS_STD_Master.config_Report
        ' Here the screen is given as the number 10 rather than as an enum member.
        list.GetListReportName(10)
        Assert.Contains("SO_PRINTOUT", list.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Report_Name").ToString))

        Dim customer = NewIndex()
        Dim chosen = NewIndex()
        Dim other = NewIndex()
        Execute("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & customer & "', 'C1', N'Buyer " & customer & "')")
        ' The SKU reuses the customer key as its index, so the order lines below, which use that
        ' key as Sku_Index, find it.
        Execute("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1) VALUES ('" & customer & "', 'S" & customer & "', N'Soap')")
        Execute("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Status) VALUES ('" & chosen & "', 'SO" & chosen & "', '2024-03-05', '" & customer & "', 1)")
        Execute("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Status) VALUES ('" & other & "', 'SO2', '2024-03-05', '" & customer & "', 1)")
        Dim addLine = Sub(order As String, seq As Integer, qty As Double) Execute("INSERT INTO tb_SalesOrderItem (SalesOrderItem_Index, SalesOrder_Index, Item_Seq, Sku_Index, Qty, Total_Qty) VALUES ('" &
                                                                               NewIndex() & "', '" & order & "', " & seq & ", '" & customer & "', " & qty & ", " & qty & ")")
        ' The chosen order gets lines of 4 and 6; the other order's 9 must not appear.
        addLine(chosen, 1, 4) : addLine(chosen, 2, 6) : addLine(other, 1, 9)

        ' As frmSoView_Update's Print loads the chosen order.
        Dim rows = ReportRows(New WMS_STD_OUTB_Report.Loading_Report("SO_PRINTOUT", "And SalesOrder_Index ='" & chosen & "'").LoadReport())
        ' Rows are sorted by Item_Seq before comparing, since the test does not rely on the order
        ' the report holds them in.
        Assert.Equal(New Double() {4, 6}, rows.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("Item_Seq"))).Select(Function(r) CDbl(r("Qty"))).ToArray)
        Assert.Equal("SO" & chosen, rows.Rows(0)("SalesOrder_No").ToString)
        Assert.Equal("S" & customer, rows.Rows(0)("Sku_Id").ToString)
    End Sub

End Class
