' Exercises the report loader and the billing helpers of Loading_Report_Customize against the
' shared database. Adjust documents are saved through the adjust data layer, while invoices and
' their lines are inserted with raw SQL. Results are read either from the tables the helpers
' return or from the rows a loaded report object holds, reached by reflection in ReportRows. Every
' key comes from NewIndex, so each test filters down to its own rows.
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_RENLARIA_Report

''' <summary>
''' Part 025: the module report loader (a report by config_Report name, from the rows its view keeps for a
''' condition, or from data the caller holds) and the billing printout helpers of Loading_Report_Customize.
''' </summary>
<Collection("Database")>
Public Class Part025Tests

    ''' <summary>
    ''' "R" plus 12 hex digits of a new GUID: a key no other test or run is likely to use.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "R" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>The rows the stand-in report was given (the viewer shows them).</summary>
    Private Shared Function ReportRows(rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataTable
        ' Reads the non-public instance property Data of the report's runtime type; if that type
        ' has no such property, GetProperty gives Nothing and the call fails with a
        ' NullReferenceException.
        Return CType(rpt.GetType().GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataTable)
    End Function

    Private Shared Function SaveCount(tag As String) As String
        ' One adjust line: balance 5 and first count 8, so the adjust quantity is 8 - 5 = 3, the
        ' value the printout test reads back.
        Dim header As New tb_Adjust With {.Adjust_Index = NewIndex(), .Adjust_Date = New Date(2024, 6, 3), .Customer_Index = "0010000000001"}
        Dim lines As New List(Of tb_AdjustItemLocation) From {New tb_AdjustItemLocation With {.Adjust_Index = header.Adjust_Index, .Tag_No = tag, .Qty_Bal = 5, .Qty_1st_Count = 8, .Adjust_Qty = 3}}
        ' The caller takes what SaveData returns as the saved document's Adjust_Index and filters
        ' the report by it.
        Return New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.ADD_ADJUST, header, lines).SaveData()
    End Function

    <Fact>
    Public Sub LoadReport_AdjustPrintout_HoldsTheLinesOfTheChosenDocumentOnly()
        Dim chosen = SaveCount("TAG-A")
        ' A second document that must not appear in the chosen document's printout.
        SaveCount("TAG-B")

        ' The condition is appended as SQL text after the view's own filter, hence the leading
        ' And.
        Dim rows = ReportRows(New Loading_Report("ADJ_PRINTOUT", "And Adjust_Index ='" & chosen & "'").LoadReport())

        ' The rows come from VIEW_Summary_Adjust, one per line of the chosen document: here TAG-A
        ' with 3.
        Assert.Equal("VIEW_Summary_Adjust", rows.TableName)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("TAG-A", rows.Rows(0)("Tag_No").ToString)
        Assert.Equal(3.0, CDbl(rows.Rows(0)("Adjust_Qty")))
    End Sub

    <Fact>
    Public Sub LoadReport_ByDataSet_ShowsTheCallersData()
        ' Adds the config row only when no row of that name exists, so reruns against the same
        ' database don't duplicate it.
        Execute("INSERT INTO config_Report (Report_Name, DataSet_Name, DataTable_Name, View_Name, Report_Path) SELECT 'STORAGECHARGE_OTHER', 'dsOther', 'Other', 'Other', 'rptOther.rpt' " &
                "WHERE NOT EXISTS (SELECT 1 FROM config_Report WHERE Report_Name = 'STORAGECHARGE_OTHER')")
        Dim ds As New DataSet
        Dim table = ds.Tables.Add("Other")
        table.Columns.Add("Amount", GetType(Double))
        table.Rows.Add(12.5)

        ' The name is given in a different letter case than the config row, and the test expects
        ' it to be found all the same; the caller's DataSet is set before LoadReport.
        Dim loader As New Loading_Report("StorageCharge_Other", "") With {.DS = ds}
        Dim rows = ReportRows(loader.LoadReport())

        ' Same instance: the report gets the caller's table itself, the one named like the
        ' config's DataTable_Name.
        Assert.Same(table, rows)
    End Sub

    <Fact>
    Public Sub Report_SubOtherCharge_ListsTheBookingsOfTheGroup_ElseTheInvoiceRemarkAlone()
        Dim invoice = NewIndex()
        Execute("INSERT INTO tb_Invoice (Invoice_Index, Remark) VALUES ('" & invoice & "', N'note')")
        ' Group G1 has booking BK1 and container CN1 in Str3 and Str5; group G2 has neither.
        Execute("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, ServiceChargeGroup_Index, Str3, Str5, Str6) VALUES ('" & NewIndex() & "', '" & invoice & "', 'G1', 'BK1', 'CN1', '')")
        Execute("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, ServiceChargeGroup_Index, Str3, Str5, Str6) VALUES ('" & NewIndex() & "', '" & invoice & "', 'G2', '', '', '')")
        Dim report As New Loading_Report_Customize

        ' The filter is SQL appended to the query and uses the INVI alias for the invoice item
        ' table.
        Dim sub1 = report.Report_SubOtherCharge(invoice, " AND INVI.ServiceChargeGroup_Index = 'G1'").Tables(0)
        Assert.Equal(1, sub1.Rows.Count)
        Assert.Equal("BK1|CN1|True", sub1.Rows(0)("Booking_No").ToString & "|" & sub1.Rows(0)("Container_No").ToString & "|" & CBool(sub1.Rows(0)("isSubReport")).ToString)

        ' With no booking data in G2 the result is still one row, carrying the invoice remark and
        ' isSubReport False.
        Dim sub2 = report.Report_SubOtherCharge(invoice, " AND INVI.ServiceChargeGroup_Index = 'G2'").Tables(0)
        Assert.Equal(1, sub2.Rows.Count)
        Assert.Equal("note||False", sub2.Rows(0)("Remark").ToString & "|" & sub2.Rows(0)("Booking_No").ToString & "|" & CBool(sub2.Rows(0)("isSubReport")).ToString)
    End Sub

    <Fact>
    Public Sub UPDATE_INVOICEITEM_CHARGESTATUS_MarksTheLinesAndChargesOfThatGroupOnly()
        Dim invoice = NewIndex()
        ' Two groups of the same invoice, plus an other-charge in G1, all starting at status 0.
        Execute("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, ServiceChargeGroup_Index, Status) VALUES ('" & NewIndex() & "', '" & invoice & "', 'G1', 0)")
        Execute("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, ServiceChargeGroup_Index, Status) VALUES ('" & NewIndex() & "', '" & invoice & "', 'G2', 0)")
        Execute("INSERT INTO tb_InvoiceOtherCharge (InvoiceOtherCharge_Index, Invoice_Index, ServiceChargeGroup_Index, Status) VALUES ('" & NewIndex() & "', '" & invoice & "', 'G1', 0)")

        Call New Loading_Report_Customize().UPDATE_INVOICEITEM_CHARGESTATUS(invoice, "G1", 2)

        ' Only G1's item and its other charge move to 2; G2 must stay at 0.
        Assert.Equal("2", Scalar("SELECT Status FROM tb_InvoiceItem WHERE Invoice_Index = '" & invoice & "' AND ServiceChargeGroup_Index = 'G1'"))
        Assert.Equal("0", Scalar("SELECT Status FROM tb_InvoiceItem WHERE Invoice_Index = '" & invoice & "' AND ServiceChargeGroup_Index = 'G2'"))
        Assert.Equal("2", Scalar("SELECT Status FROM tb_InvoiceOtherCharge WHERE Invoice_Index = '" & invoice & "'"))
    End Sub

    ''' <summary>An invoice whose one charge group holds two flat charges of rate 0 on two days (100 and 50); gives its index.</summary>
    Friend Shared Function InvoiceWithTwoFlatCharges() As String
        Dim invoice = NewIndex()
        Dim group = NewIndex()
        Execute("INSERT INTO tb_Invoice (Invoice_Index, Invoice_No, Discount_Amt, Deposit_Amt, Flo5) VALUES ('" & invoice & "', '" & invoice & "', 0, 0, 0)")
        ' The group's item amount of 150 equals the sum of the two other charges, 100 + 50.
        Execute("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, ServiceChargeGroup_Index, UnitPrice, Flo5, Amount) VALUES ('" & NewIndex() & "', '" & invoice & "', '" & group & "', 0, 2, 150)")
        ' Both charges have unit price 0 and minimum charge 0, so only their stored Amounts can
        ' make up the total.
        Execute("INSERT INTO tb_InvoiceOtherCharge (InvoiceOtherCharge_Index, Invoice_Index, ServiceChargeGroup_Index, Transaction_Date, UnitPrice, MinimumCharge, Charge_Value, Amount) VALUES " &
                "('" & NewIndex() & "', '" & invoice & "', '" & group & "', '2024-06-03', 0, 0, 1, 100), ('" & NewIndex() & "', '" & invoice & "', '" & group & "', '2024-06-04', 0, 0, 1, 50)")
        Return invoice
    End Function

    <Fact>
    Public Sub DraftDebitNote_AddsTheFlatAmountOfEveryZeroRateCharge()
        ' The index goes in already quoted as a SQL literal; the expected amount is 150, the two
        ' flat charges 100 + 50.
        Dim rows = New Loading_Report_Customize().getReport_DraftDebitNote("'" & InvoiceWithTwoFlatCharges() & "'").Tables(0)
        Assert.Equal(150.0, CDbl(rows.Rows(0)("Amount")))
    End Sub

End Class
