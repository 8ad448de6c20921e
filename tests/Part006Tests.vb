' Seeds SQL Server through DBType_SQLServer with rows keyed T006 or a fresh T6 key, then checks
' the rows that report screens, report data methods and the report viewer produce from them. A
' typical test sets a screen's pickers, boxes and combos by control name through Find and asks the
' screen's Set_strSQL for its query or clause. That text then goes to a Report_Basic_Data or
' RPT_In_Out method, straight to DBType_SQLServer, or into frmReportViewerMain's Document_Index
' before Show. Most viewers and OK presses run under a WinForms timer that closes each modal form
' it finds and records its title or shown rows, so a modal message does not block the test. The
' three classes share the Database collection, which xUnit does not run in parallel, and two tests
' switch the thread culture to en-GB and restore it in Finally.
Imports WMS_Report_Site
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>Part 006: the report screens, their report queries and the report viewer.</summary>
<Collection("Database")>
Public Class Part006Tests

    ''' <summary>
    ''' Runs one statement as a non-query on a new DBType_SQLServer, setting the SQL and the
    ''' execution type before EXEC_Command as every call here does; nothing is returned, so what was
    ''' seeded is only checked through the reports read back later.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Searches the form's whole control tree (True takes in nested panels and group boxes) and
    ''' returns the first control of that name cast to T; a name with no match throws
    ''' IndexOutOfRangeException at the (0) index, and a control of another type throws
    ''' InvalidCastException, so a renamed designer control fails the test at this call.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Opens the viewer (its Load builds the report); a message it shows instead is closed and fails the test.</summary>
    Private Shared Sub ShowWithoutMessages(ByVal viewer As Form)
        ' Titles of the modal forms the timer closes, checked for emptiness once Show has
        ' returned.
        Dim messages As New List(Of String)
        ' A WinForms Timer ticks through the UI thread's message loop, so it can only fire while
        ' something inside Show is pumping messages, such as a modal loop started from the
        ' viewer's Load; End Using disposes it so no tick reaches a later test.
        Using closer As New Timer With {.Interval = 2000}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a copy first because Close removes the form
                                        ' from Application.OpenForms during the loop; the viewer
                                        ' itself and any non-modal form are left open.
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot viewer AndAlso f.Modal).ToList
                                            messages.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' Show raises Load before it returns, so a modal form opened while the report is built
            ' is found and closed by the timer within this call.
            viewer.Show()
        End Using
        ' Any recorded title means Load showed a modal form besides or instead of the report, and
        ' Assert.Empty then lists those titles in its failure.
        Assert.Empty(messages)
    End Sub

    ''' <summary>
    ''' Reads one named column from the first DataGridView held inside CrystalReportViewer1, in grid
    ''' row order; First throws when there is no grid, a Nothing cell throws on ToString, and a
    ''' DBNull cell yields an empty string.
    ''' </summary>
    Private Shared Function Shown(ByVal viewer As Form, ByVal column As String) As String()
        Dim grid = Find(Of CrystalReportViewer)(viewer, "CrystalReportViewer1").Controls.OfType(Of DataGridView).First
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(column).Value.ToString).ToArray
    End Function

    ''' <summary>Presses the screen's OK; each modal form it opens is closed and noted: a viewer by the SKUs (or the
    ''' column named) it shows, a message by its title.</summary>
    Private Shared Function PressOK(ByVal screen As Form, Optional ByVal column As String = "Sku_Id") As String()
        ' One entry per modal form closed, in the order the ticks find them, so each OK press that
        ' opens one viewer adds exactly one entry.
        Dim seen As New List(Of String)
        ' The tick fires inside the modal loop that btnOK's handler starts, and closing the form
        ' ends that loop so PerformClick can return; 1000 ms is the wait between ticks.
        Using closer As New Timer With {.Interval = 1000}
            AddHandler closer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                                            ' A viewer is recorded as the chosen column of its
                                            ' rows joined with commas, so two SKUs become
                                            ' "T006-U1,T006-U2"; any other modal form is recorded
                                            ' as "message: " plus its title, which makes an error
                                            ' box fail the comparison as well.
                                            seen.Add(If(TypeOf f Is frmReportViewerMain, String.Join(",", Shown(f, column)), "message: " & f.Text))
                                            f.Close()
                                        Next
                                    End Sub
            closer.Start()
            Find(Of Button)(screen, "btnOK").PerformClick()
        End Using
        ' An empty array means the click opened no modal form at all.
        Return seen.ToArray
    End Function

    <Fact>
    Public Sub OrderSummary_TheScreensQuery_ViewerShowsTheLiveReceiptsOfTheRange()
        ' Four receipts around a range running from the 10th to the 15th: one at 09:00 on the
        ' first day, one at 23:00 on the last day, one at midnight of the next day, and one inside
        ' the range with status -1. Only the first two are expected, so the range must cover the
        ' whole last day, stop before the next midnight and leave out the status -1 order.
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('T006O1', 'T006-1', '2031-03-10 09:00:00', 1)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index) VALUES ('T006I1', 'T006O1')")
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('T006O2', 'T006-2', '2031-03-15 23:00:00', 1)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index) VALUES ('T006I2', 'T006O2')")
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('T006O3', 'T006-3', '2031-03-16 00:00:00', 1)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index) VALUES ('T006I3', 'T006O3')")
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Status) VALUES ('T006O4', 'T006-4', '2031-03-12 00:00:00', -1)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index) VALUES ('T006I4', 'T006O4')")
        ' The screen is never shown here; Set_strSQL only reads the date pickers as set below.
        Using screen As New frmOrderSummary
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 3, 10)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 3, 15)
            Using viewer As New frmReportViewerMain
                viewer.Report_Name = "rptOrderSummary"
                ' The parameters are day-first text, and BDate is expected to hold the first one
                ' unchanged.
                viewer.ParameterRPT_1 = "10/03/2031"
                viewer.ParameterRPT_2 = "15/03/2031"
                ' Document_Index carries the screen's clause into the viewer and is set before
                ' Show, because Load builds the report from it.
                viewer.Document_Index = screen.Set_strSQL()
                ShowWithoutMessages(viewer)
                ' ReportSource is cast to ReportDocument to reach the parameter fields the viewer
                ' filled in.
                Dim rpt = DirectCast(Find(Of CrystalReportViewer)(viewer, "CrystalReportViewer1").ReportSource, ReportDocument)
                Assert.Equal("10/03/2031", rpt.DataDefinition.ParameterFields("BDate").CurrentValue)
                ' Sorted first because only the set of order numbers is checked, not the grid's
                ' row order.
                Assert.Equal({"T006-1", "T006-2"}, Shown(viewer, "Order_No").OrderBy(Function(s) s).ToArray)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ABCAnalysis_RanksTheCustomersSkusByWithdrawnQuantity()
        ' Three SKUs of one customer, withdrawn 10, 85 and 5 in the September range, 100 in all;
        ' the October line of 500 for A3 lies outside the range and must not count, or A3 would
        ' head the ranking.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index) VALUES ('T006A1', 'T006-A1', 'ก', 'A1', 'T006CA')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index) VALUES ('T006A2', 'T006-A2', 'ข', 'A2', 'T006CA')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index) VALUES ('T006A3', 'T006-A3', 'ค', 'A3', 'T006CA')")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T006AW1', '2031-09-05 10:00:00', 'T006CA', 2)")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T006AW2', '2031-10-05 10:00:00', 'T006CA', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006AI1', 'T006AW1', 'T006A1', 10)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006AI2', 'T006AW1', 'T006A2', 85)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006AI3', 'T006AW1', 'T006A3', 5)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006AI4', 'T006AW2', 'T006A3', 500)")
        ' As the viewer's rptABCAnalysis case: the procedure first, then the screen's query.
        Dim query As New Report_Basic_Data
        ' The procedure fills temp_ABC_Value_Report for this range and customer, and must run
        ' before the SELECT below, which only reads that table.
        query.EXEC_sp_Gen_ABC_ValueReport("01/09/2031", "30/09/2031", "T006CA")
        ' The dataset table is read by the name VIEW_RPT_ABC_Value, and the query orders the rows
        ' by Seq.
        Dim rows = query.Report_ABCAnalysis("  SELECT *  FROM temp_ABC_Value_Report   Order By Seq", "").Tables("VIEW_RPT_ABC_Value").Rows.Cast(Of DataRow)
        ' Ranked by withdrawn quantity: A2 with 85 first, then A1 with 10, then A3 with 5, coded
        ' A, B and C in that order.
        Assert.Equal({"T006-A2 A", "T006-A1 B", "T006-A3 C"}, rows.Select(Function(r) r("Sku_Id").ToString & " " & r("Code").ToString).ToArray)
        ' The running share ends at 100 on the last row, since 85 + 10 + 5 = 100 of a total of
        ' 100.
        Assert.Equal(100.0, CDbl(rows.Last()("Aggr_Value_Percent")))
    End Sub

    ''' <summary>Two customers' ABC runs from the screen, one after the other: each viewer shows the SKUs of its own run
    ''' (the viewer makes the report before its ABC case runs the procedure that fills the table the report reads).</summary>
    <Fact>
    Public Sub ABCAnalysis_TwoCustomersRunsOneAfterTheOther_EachViewerShowsItsOwnSkus()
        ' Each customer withdraws only its own SKU in February, 10 for the first and 6 for the
        ' second, so the two runs have results that do not overlap.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T006R1', 'T006R1', 'T006 first', 0), ('T006R2', 'T006R2', 'T006 second', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Customer_Index) VALUES ('T006RS1', 'T006-R1', 'T006R1'), ('T006RS2', 'T006-R2', 'T006R2')")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T006RW1', '2033-02-03', 'T006R1', 2), ('T006RW2', '2033-02-04', 'T006R2', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006RI1', 'T006RW1', 'T006RS1', 10), ('T006RI2', 'T006RW2', 'T006RS2', 6)")
        Using screen As New frmABCAnalysis
            ' Shown first so the screen's Load has run before its controls are set.
            ShowWithoutMessages(screen)
            Find(Of DateTimePicker)(screen, "cboStartDate").Value = New Date(2033, 2, 1)
            Find(Of DateTimePicker)(screen, "cboEndDate").Value = New Date(2033, 2, 28)
            Find(Of CheckBox)(screen, "chkCustomer").Checked = True
            Dim seen As New List(Of String)
            ' The same screen instance gets two OK presses, so the second run comes after the
            ' table has already been filled by the first.
            For Each customer In {"T006R1", "T006R2"}
                Find(Of ComboBox)(screen, "cboCustomer").SelectedValue = customer
                seen.AddRange(PressOK(screen))
            Next
            ' One entry per run, each naming only that run's SKU; a viewer that read the table
            ' before its own run would repeat the first customer's SKU.
            Assert.Equal({"T006-R1", "T006-R2"}, seen.ToArray)
        End Using
    End Sub

    ''' <summary>The customer box left unticked: the ranking covers every customer's SKUs, not the first listed customer's.</summary>
    <Fact>
    Public Sub ABCAnalysis_CustomerBoxUnticked_RanksTheSkusOfEveryCustomer()
        ' Two customers, each with one SKU withdrawn in May: 10 for U1 and 6 for U2.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T006U1', 'T006U1', 'T006 one', 0), ('T006U2', 'T006U2', 'T006 two', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Customer_Index) VALUES ('T006US1', 'T006-U1', 'T006U1'), ('T006US2', 'T006-U2', 'T006U2')")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Customer_Index, Status) VALUES ('T006UW1', '2034-05-03', 'T006U1', 2), ('T006UW2', '2034-05-04', 'T006U2', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Total_Qty) VALUES ('T006UI1', 'T006UW1', 'T006US1', 10), ('T006UI2', 'T006UW2', 'T006US2', 6)")
        Using screen As New frmABCAnalysis
            ShowWithoutMessages(screen)
            Find(Of DateTimePicker)(screen, "cboStartDate").Value = New Date(2034, 5, 1)
            Find(Of DateTimePicker)(screen, "cboEndDate").Value = New Date(2034, 5, 31)
            ' With the box never ticked, one viewer is expected listing both SKUs, U1 with 10
            ' ahead of U2 with 6, instead of one customer's SKU alone.
            Assert.Equal({"T006-U1,T006-U2"}, PressOK(screen))
        End Using
    End Sub

    <Fact>
    Public Sub ReportQuery_NamesTheTableTheViewerChecks()
        ' One withdrawal with one line, both with status 1, read back through the view by its
        ' number.
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Status) VALUES ('T006W1', 'T006W1', 1)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Status) VALUES ('T006WI1', 'T006W1', 1)")
        Dim ds = New Report_Basic_Data().Report_WithDrawSummary("SELECT * FROM VIEW_WithdrawSummary WHERE Withdraw_No = 'T006W1'")
        ' DataSet.Tables returns Nothing for a table name it does not hold, so a dataset with a
        ' different table name fails here with a NullReferenceException.
        Assert.Equal(1, ds.Tables("VIEW_WithDrawSummary").Rows.Count)
    End Sub

    <Fact>
    Public Sub RecGroupBySku_SumsTheLiveReceiptsPerSku_AndAveragesOverTheDays()
        ' A customer, and a package whose description the report's Package column should carry
        ' through the SKU.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Name) VALUES ('T006C1', 'Customer 006')")
        Exec("INSERT INTO ms_Package (Package_Index, Description) VALUES ('T006P1', 'Box')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Package_Index, Customer_Index) VALUES ('T006S1', 'T006-SKU1', 'หนึ่ง', 'One', 'T006P1', 'T006C1')")
        ' The status 1 receipt counts; the status -1 receipt with its line of 90 must be left out
        ' of every total.
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('T006R1', '2031-05-02', 'T006C1', 1)")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('T006R2', '2031-05-03', 'T006C1', -1)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty, Weight, Volume) VALUES ('T006RI1', 'T006R1', 'T006S1', 2, 20, 10, 4)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty, Weight, Volume) VALUES ('T006RI2', 'T006R1', 'T006S1', 1, 10, 5, 2)")
        Exec("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty, Weight, Volume) VALUES ('T006RI3', 'T006R2', 'T006S1', 9, 90, 90, 90)")
        ' The clause narrows the report to the customer, 10 is the number of days to average over,
        ' and the ORDER BY text is passed as is.
        Dim ds = New Report_Basic_Data().Report_getOrderBySku(" AND (Cus.Customer_Index  ='T006C1') ", 10, " ORDER BY SKU.SKU_ID  ASC ")
        Dim row = ds.Tables("dtOrder").Rows.Cast(Of DataRow).Single
        ' 20 + 10 = 30 from the two lines of the live receipt.
        Assert.Equal(30.0, CDbl(row("Total_Qty")))
        ' 30 / 10 days = 3, and the weights 10 + 5 = 15 give 15 / 10 = 1.5.
        Assert.Equal(3.0, CDbl(row("Average_Qty")))
        Assert.Equal(1.5, CDbl(row("Average_Weight")))
        Assert.Equal("Box", row("Package").ToString)
    End Sub

    <Fact>
    Public Sub SummaryInOut_DailyTotals_FromTheDailyBalance()
        ' Two balance rows on the first day and one on the second; the first day's rows must be
        ' summed into one line, with in 5 + 4 = 9 and out 2 + 1 = 3.
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2031-07-01', 'T006D1', 1, 5, 2, 3)")
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2031-07-01', 'T006D1', 1, 4, 1, 3)")
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2031-07-02', 'T006D1', 1, 1, 0, 4)")
        Dim inOut As New RPT_In_Out
        ' The empty argument and "QTY" choose the quantity figures; the result is left in
        ' inOut.DataTable instead of being returned.
        inOut.GetQtyIN_OUT(" AND Customer_Index = 'T006D1'", "", "QTY")
        ' One row per day with data, not one per balance row.
        Assert.Equal(2, inOut.DataTable.Rows.Count)
        ' SelectDay holds the day of the month, so 1 picks the first day's line.
        Dim first = inOut.DataTable.Select("SelectDay = 1")(0)
        Assert.Equal(9.0, CDbl(first("Sum_Qty_In")))
        Assert.Equal(3.0, CDbl(first("Sum_Qty_Out")))
    End Sub

    ''' <summary>The year view of the month-year balance (management report): each month's in and out summed over its
    ''' days, its balance the last day's.</summary>
    <Fact>
    Public Sub SummaryInOut_YearView_SumsEachMonthsDays_AndEndsOnItsLastBalance()
        ' March has two days, with in 5 + 2 = 7 and out 0 + 3 = 3, ending on a balance of 4; April
        ' has one day, ending on 3.
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2032-03-01', 'T006Y1', 1, 5, 0, 5)")
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2032-03-02', 'T006Y1', 1, 2, 3, 4)")
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2032-04-01', 'T006Y1', 1, 0, 1, 3)")
        Dim inOut As New RPT_In_Out
        ' In YEAR mode, months are laid out as columns Col_1 to Col_12, and the rows read below
        ' are in, out and balance in that order.
        inOut.GetQtyIN_IN_OUT_CrossTab(New Date(2032, 1, 1), "1", " AND Customer_Index = 'T006Y1'", "", "QTY", 1, 1, "YEAR")
        Dim grid = inOut.DataTable
        ' Column 3 is March: in 7, out 3, and the last day's balance of 4, not the sum 5 + 4 = 9
        ' of its daily balances.
        Assert.Equal({7.0, 3.0, 4.0}, {CDbl(grid.Rows(0)("Col_3")), CDbl(grid.Rows(1)("Col_3")), CDbl(grid.Rows(2)("Col_3"))})
        ' Column 4 is April, whose only day ends on 3.
        Assert.Equal(3.0, CDbl(grid.Rows(2)("Col_4")))
    End Sub

    ''' <summary>The yearly in/out of a year after the first: each month's balance also counts every month of the years before.</summary>
    <Fact>
    Public Sub YearlyInOut_EachMonthsBalance_CountsAllOfTheYearsBefore()
        ' A receipt of 10 in the November before the year reported, then 5 in during February and
        ' 2 out in March of that year.
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Customer_Index, Transation_Date, Qty_In, Qty_Out) VALUES ('T006YT1', 'T006YC', '2020-11-10', 10, 0), ('T006YT2', 'T006YC', '2021-02-05', 5, 0), ('T006YT3', 'T006YC', '2021-03-08', 0, 2)")
        Dim inOut As New RPT_In_Out
        ' The year is passed both as text and as a number.
        inOut.GetYearly_IN_OUT_CrossTab("2021", " AND Customer_Index = 'T006YC'", "", "QTY", 1, 2021)
        ' The third row of the cross-tab holds the balances.
        Dim balance = inOut.DataTable.Rows(2)
        ' January opens on the 10 carried from the year before, February adds 5 to reach 15, March
        ' takes away 2 to reach 13, and with no later moves December stays at 13.
        Assert.Equal({10.0, 15.0, 13.0, 13.0}, {CDbl(balance("Col_1")), CDbl(balance("Col_2")), CDbl(balance("Col_3")), CDbl(balance("Col_12"))})
    End Sub

    ''' <summary>A month's opening balance is the balance of the last day of the month before.</summary>
    <Fact>
    Public Sub SummaryInOut_LastBalance_IsTheDayBeforeTheFirstOfTheMonth()
        ' Balances of 7 on the last day of February and 9 on an earlier January day. For the first
        ' of March, the day before is the 28th, since that year is not a leap year, so 7 is
        ' expected even though the January row is larger and older.
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Sum_QtyBal) VALUES ('2033-02-28', 'T006LB', 7), ('2033-01-02', 'T006LB', 9)")
        Assert.Equal(7.0, New RPT_In_Out().GetLastBalance(New Date(2033, 3, 1), " AND Customer_Index = 'T006LB'", "QTY"))
    End Sub

    <Fact>
    Public Sub YearlyInOut_VolumeBalance_KeepsItsFraction()
        ' One volume movement, with 0.75 in and 0.25 out.
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Customer_Index, Transation_Date, Volume_In, Volume_Out) VALUES ('T006YV1', 'T006YV', '2021-02-05', 0.75, 0.25)")
        ' 0.75 - 0.25 = 0.5; a whole-number result would lose the half.
        Assert.Equal(0.5, CDbl(New RPT_In_Out().SumQtyBal("Vol", " AND Customer_Index = 'T006YV'")))
    End Sub

    ''' <summary>Stat In/Out of February 2024 with the year box left on June (today's month): the 29th has its column.</summary>
    <Fact>
    Public Sub SummaryInOut_LeapFebruary_ShowsItsTwentyNinthDay()
        ' One balance row on the leap day, so the month has data to show.
        Exec("INSERT INTO svar_DailyBalance (add_date, Customer_Index, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES ('2024-02-29', 'T006FB', 1, 3, 0, 3)")
        Using screen As New frmSummaryInOut
            ' The steps run inside the helper from Part015MasterDataTests, and the list of
            ' messages it returns is expected to be empty.
            Dim messages = Part015MasterDataTests.ClosingMessages(screen, Sub()
                screen.Show()
                Find(Of DateTimePicker)(screen, "DateMonth").Value = New Date(2024, 2, 1)
                ' The year box's month is left on June, not February: February 2024 has 29 days,
                ' whereas a day count taken from June would give 30 and a non-leap February would
                ' give 28.
                Find(Of DateTimePicker)(screen, "DateYear").Value = New Date(2024, 6, 1)
                Find(Of Button)(screen, "OK").PerformClick()
            End Sub)
            Assert.Empty(messages)
            ' One grid column per day of the chosen month.
            Assert.Equal(29, Find(Of DataGridView)(screen, "grdSummaryInOut").Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PackingReport_HoldsTheRowsOfThatPackingOnly()
        ' Two packings, so a query that ignored the index passed in would return both.
        Exec("INSERT INTO tb_Packing (Packing_Index, Packing_No) VALUES ('T006K1', 'PK1')")
        Exec("INSERT INTO tb_Packing (Packing_Index, Packing_No) VALUES ('T006K2', 'PK2')")
        ' Create_PackingDS builds its query from the packing index it is given.
        Dim ds = New Form_Report.Report_Packing().Create_PackingDS("T006K1")
        Assert.Equal(1, ds.Tables("VIEW_rptPacking").Rows.Count)
    End Sub

    <Fact>
    Public Sub PackingAndBomReports_ListTheComponentLinesOfTheJobAndOfTheKitsBom()
        ' A kit and a part of one customer; the BOM below says one kit takes 3 of the part.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index) VALUES ('T006BK', 'T006-KIT', 'Kit', 'T006BC'), ('T006BP', 'T006-PART', 'Part', 'T006BC')")
        Exec("INSERT INTO tb_PackingBom (PackingBom_Index, Sku_Index) VALUES ('T006B', 'T006BK')")
        Exec("INSERT INTO tb_PackingBomItem (PackingBomItem_Index, PackingBom_Index, Sku_Index, Qty) VALUES ('T006BI', 'T006B', 'T006BP', 3)")
        ' A packing job for 2 kits, whose component line holds 6 of the part, that is 2 × 3.
        Exec("INSERT INTO tb_Packing (Packing_Index, Packing_No, Packing_Date, Customer_Index, Sku_Index, Status, Qty_Product) VALUES ('T006BJ', 'T006-PK', '2024-04-02', 'T006BC', 'T006BK', 2, 2)")
        Exec("INSERT INTO tb_PackingItem (PackingItem_Index, Packing_Index, Sku_Index, Qty) VALUES ('T006BL', 'T006BJ', 'T006BP', 6)")
        Dim report As New Report_Basic_Data

        ' Both views are filtered to the test customer, so Rows(0) below is read as this test's
        ' BOM line and packing line.
        Dim bom = report.Report_BOM_Summary("SELECT * FROM VIEW_RPT_BOM_Summary WHERE Customer_Index = 'T006BC'").Tables("VIEW_RPT_BOM_Summary")
        Dim packing = report.Report_Packing_Summary("SELECT * FROM VIEW_RPT_Packing_Summary WHERE Customer_index = 'T006BC'").Tables("VIEW_RPT_Packing_Summary")

        ' The BOM line pairs the kit with its part and the per-kit quantity of 3.
        Assert.Equal("T006-KIT|T006-PART|3", String.Join("|", bom.Rows(0)("Sku_Id_Bom"), bom.Rows(0)("Sku_Id"), bom.Rows(0)("Qty")))
        ' The packing line carries the job number, the kit, the part and the job's 6.
        Assert.Equal("T006-PK|T006-KIT|T006-PART|6", String.Join("|", packing.Rows(0)("Packing_No"), packing.Rows(0)("Sku_Id"), packing.Rows(0)("SKU_IdItem"), packing.Rows(0)("QtyItem")))
    End Sub

    ''' <summary>The space-utilisation report (opened from the dashboard) charts each warehouse's used and free quantity.</summary>
    <Fact>
    Public Sub SpaceUtilization_ChartsEachWarehousesUsedAndFreeQuantity()
        ' One warehouse with two locations of 100 each, holding 40 and 100.
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T006W1', 0, 'T006 store', 'T006W1')")
        Exec("INSERT INTO ms_Location (Location_Index, Warehouse_Index, Max_Qty, Current_Qty, status_id) VALUES ('T006L1', 'T006W1', 100, 40, 0)")
        Exec("INSERT INTO ms_Location (Location_Index, Warehouse_Index, Max_Qty, Current_Qty, status_id) VALUES ('T006L2', 'T006W1', 100, 100, 0)")
        Using frm As New frmSpaceUtilization
            ' Showing the form runs its Load, after which the chart is expected to be bound to a
            ' DataSet.
            ShowWithoutMessages(frm)
            Dim chart = Find(Of C1.Win.C1Chart.C1Chart)(frm, "chartSpaceUtilization")
            ' Single fails if the warehouse name matches no row or more than one.
            Dim row = DirectCast(chart.DataSource, DataSet).Tables(0).Select("WareHouse_Name = 'T006 store'").Single
            ' Used is 40 + 100 = 140, and free is the capacity of 200 minus 140, which gives 60.
            Assert.Equal(140.0, CDbl(row("Use_Qty")))
            Assert.Equal(60.0, CDbl(row("Free_Qty")))
        End Using
    End Sub

    ''' <summary>A warehouse whose locations hold nothing yet (no current quantity) is charted all free.</summary>
    <Fact>
    Public Sub SpaceUtilization_AWarehouseWithNothingStoredIsAllFree()
        ' Locations of 100 and 50, with Current_Qty left out of the insert.
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T006W2', 0, 'T006 empty store', 'T006W2')")
        Exec("INSERT INTO ms_Location (Location_Index, Warehouse_Index, Max_Qty, status_id) VALUES ('T006L3', 'T006W2', 100, 0), ('T006L4', 'T006W2', 50, 0)")
        ' Called directly, without the form; "Qty" chooses the quantity figures and the result
        ' stays in DataTable.
        Dim space As New VR_SpaceUtilization
        space.GetSpaceUtiliztion("Qty")
        Dim row = space.DataTable.Select("Warehouse_Index = 'T006W2'").Single
        Assert.Equal(0.0, CDbl(row("Use_Qty")))
        ' Nothing is used, so free is the whole capacity: 100 + 50 = 150.
        Assert.Equal(150.0, CDbl(row("Free_Qty")))
    End Sub

    ''' <summary>The stock-age chart (opened from the inventory menu) puts a customer's SKU in the age bands of its receipts.</summary>
    <Fact>
    Public Sub StockAgeChart_PutsTheCustomersStockInTheAgeBandsOfItsReceipts()
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T006SC', 'T006SC', 'T006 aged', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Customer_Index) VALUES ('T006SK', 'T006-AGED', 'T006SC')")
        ' Receipts dated 10 and 45 days before the database's current time, so their ages stay the
        ' same whenever the test runs.
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('T006SO1', DATEADD(day, -10, GETDATE()), 'T006SC', 2), ('T006SO2', DATEADD(day, -45, GETDATE()), 'T006SC', 2)")
        ' 7 is held from the newer receipt and 3 from the older one.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Customer_Index, Qty_Bal) VALUES ('T006SB1', 'T006SK', 'T006SO1', 'T006SC', 7), ('T006SB2', 'T006SK', 'T006SO2', 'T006SC', 3)")
        Using frm As New frmStockAge_Analysis
            ' Shown first so Load runs before the customer box is ticked and set.
            ShowWithoutMessages(frm)
            Find(Of CheckBox)(frm, "chkCustomer").Checked = True
            Find(Of ComboBox)(frm, "cboCustomer").SelectedValue = "T006SC"
            Find(Of Button)(frm, "OK").PerformClick()
            Dim row = DirectCast(Find(Of C1.Win.C1Chart.C1Chart)(frm, "chartStockAge").DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow).Single
            ' The newer 7 falls in the first band and the older 3 in the second, leaving the last
            ' two bands empty; AgingAnalysis below reads band edges of 30, 60 and 90 days from the
            ' settings.
            Assert.Equal("T006-AGED|7|3|0|0", String.Join("|", row("SKU_ID"), row("QTY_Interval1"), row("QTY_Interval2"), row("QTY_Interval3"), row("QTY_Interval4")))
        End Using
    End Sub
    <Fact>
    Public Sub MasterReport_VehicleRegister_ShowsTheVehiclesWithTheirType()
        ' Two vehicles of one type; the status -1 vehicle must be left out of the register.
        Exec("INSERT INTO ms_VehicleType (VehicleType_Index, Description) VALUES ('T006VT', '6 wheels')")
        Exec("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, VehicleType_Index, status_id) VALUES ('T006V1', 'T006-V1', '70-1', 'T006VT', 0)")
        Exec("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, VehicleType_Index, status_id) VALUES ('T006V2', 'T006-V2', '70-2', 'T006VT', -1)")
        Using screen As New frmReportMaster
            Using viewer As New frmReportViewerMain
                viewer.Report_Name = "4"
                ' The screen's query for the vehicle view, narrowed by an extra condition to this
                ' test's vehicles.
                viewer.Document_Index = screen.Set_strSQL("VIEW_MS_Vehicle") & " AND Vehicle_Id LIKE 'T006%'"
                ShowWithoutMessages(viewer)
                ' Only the live vehicle is expected, shown with its type's description from
                ' ms_VehicleType.
                Assert.Equal({"T006-V1"}, Shown(viewer, "Vehicle_Id"))
                Assert.Equal({"6 wheels"}, Shown(viewer, "VehicleType"))
            End Using
        End Using
    End Sub

    ''' <summary>The supplier register offers no customer filter: a customer box left ticked from another report does
    ''' not narrow it.</summary>
    <Fact>
    Public Sub MasterReport_SupplierRegister_WithTheCustomerBoxLeftTicked_ListsTheSuppliers()
        ' A real customer for the box to be left ticked on, and a live supplier to look for.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T006MC', 'T006MC', 'T006 register', 0)")
        Exec("INSERT INTO ms_Supplier (Supplier_Index, Supplier_Id, Supplier_Name, status_id) VALUES ('T006MS', 'T006-MS', 'T006 supplier', 0)")
        Using screen As New frmReportMaster
            ' Shown so that Load runs before the check box and combos are set.
            screen.Show()
            Find(Of CheckBox)(screen, "chkCustomer").Checked = True
            Find(Of ComboBox)(screen, "cbCustomer").SelectedValue = "T006MC"
            ' The same index is set in the report combo and passed to CaseReports before the query
            ' is built.
            Find(Of ComboBox)(screen, "cbRptMaster").SelectedIndex = 2
            screen.CaseReports(2)
            ' The screen's supplier query is run directly through Report_Master with the supplier
            ' register's dataset and table names.
            Dim rows = New Report_Basic_Data().Report_Master(screen.Set_strSQL("ms_Supplier"), "dsSupplier", "ms_Supplier").Tables(0).Rows
            ' Contains rather than Equal, because other suppliers in the database may be listed as
            ' well.
            Assert.Contains("T006 supplier", rows.Cast(Of DataRow).Select(Function(r) r("Supplier_Name").ToString))
        End Using
    End Sub

    ''' <summary>The purchase-order receipt report shows the lines of the order the screen asks for.</summary>
    <Fact>
    Public Sub POReceipt_ViewerShowsTheLinesOfTheOrder()
        ' A SKU, and a status 2 purchase order with one line of 12 of it.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id) VALUES ('T006JS', 'T006-JS')")
        Exec("INSERT INTO tb_PurchaseOrder (PurchaseOrder_Index, PurchaseOrder_No, PurchaseOrder_Date, Status) VALUES ('T006JP', 'T006-JP', '2031-11-07', 2)")
        Exec("INSERT INTO tb_PurchaseOrderItem (PurchaseOrderItem_Index, PurchaseOrder_Index, Sku_Index, Qty) VALUES ('T006JI', 'T006JP', 'T006JS', 12)")
        Using screen As New frmReport_PO_Receipt
            ' Start and end dates on the order's own day, together with the typed order number,
            ' narrow the screen's clause to this order.
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 11, 7)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 11, 7)
            Find(Of TextBox)(screen, "txtPo_No").Text = "T006-JP"
            Using viewer As New frmReportViewerMain With {.Report_Name = "rptPO_Receipt_JALRINEX"}
                viewer.Document_Index = screen.Set_strSQL()
                ShowWithoutMessages(viewer)
                ' The order's single line, identified by its SKU.
                Assert.Equal({"T006-JS"}, Shown(viewer, "SKU_ID"))
            End Using
        End Using
    End Sub

    ''' <summary>The audit report of one day lists an entry written in that day's last minute.</summary>
    <Fact>
    Public Sub AuditReport_OfOneDay_ListsAnEntryOfItsLastMinute()
        ' The entry is written through the program's own log class, 30 seconds before the end of
        ' its day.
        Dim entry As New Sy_Audit_Log With {.Event_Date = New Date(2031, 2, 4, 23, 59, 30), .Description = "T006 last minute", .user_index = "0010000000001", .userName = "admin"}
        entry.Insert(Sy_Audit_Log.Log_Type.Closing_Data)
        ' Saved so that Finally can put back the thread's culture even when an assertion fails.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' The screen reads its day-first default dates in en-GB, as the main form sets it for the thread.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Using screen As New frmReportAudit_Log
                ' Shown before the pickers are set, so Load's default dates are replaced and do
                ' not overwrite the values set below.
                ShowWithoutMessages(screen)
                Find(Of DateTimePicker)(screen, "dtpStartDate").Value = New Date(2031, 2, 4)
                Find(Of DateTimePicker)(screen, "dtpEndDate").Value = New Date(2031, 2, 4)
                ' The viewer is read by its Description column; an entry at 23:59:30 comes after
                ' 23:59:00, so a range ending on the day's last whole minute would drop it.
                Assert.Equal({"T006 last minute"}, PressOK(screen, "Description"))
            End Using
        Finally
            ' Restores the culture for later tests that run on the same thread.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class

''' <summary>Part 006 report screens: the stock card and stock-age reports read the movements and balances
''' entered, the audit log takes its clause, and a report with no rows closes its viewer once Show has returned.</summary>
<Collection("Database")>
Public Class Part006ReportViewTests

    ''' <summary>
    ''' The same single-statement seeding as in the first class.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub StockCard_ListsTheCustomersMovements_WithTheProductsNames()
        ' A product with Thai and English names, and a SKU of that product.
        Exec("INSERT INTO ms_Product (Product_Index, Product_Name_th, Product_Name_en) VALUES ('T006P', 'น้ำ', 'Water')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Product_Index, Sku_Id) VALUES ('T006K', 'T006P', 'T006-SKU')")
        ' A receipt of 100 and, a day later, a withdrawal of 10, both for customer T006C.
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Customer_Index, Transation_Date, Qty_In) VALUES ('T006T1', 'T006K', 'T006C', '2031-04-02', 100)")
        Exec("INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Customer_Index, Transation_Date, Qty_Out) VALUES ('T006T2', 'T006K', 'T006C', '2031-04-03', 10)")
        ' Month-first literals covering April; the ORDER BY puts the receipt first.
        Dim ds = New Report_Basic_Data().Report_Transation("SELECT * FROM View_Tran_Card WHERE (Customer_Index = 'T006C') AND (Transation_date BETWEEN '04/01/2031' AND '04/30/2031') ORDER BY Transation_date")
        Dim rows = ds.Tables("View_Tran_Card").Rows
        ' Both movements are expected, with the SKU's id on the first and the product's English
        ' name, reached through Product_Index, on the second.
        Assert.Equal(2, rows.Count)
        Assert.Equal("T006-SKU", rows(0)("Sku_Id").ToString)
        Assert.Equal("Water", rows(1)("Sku_name_en").ToString)
    End Sub

    <Fact>
    Public Sub ExpiringStock_CountsTheTagsHeld_WithTheirDaysLeft()
        ' Two tags of 5 each, expiring 5 and 40 days from today; the dates are computed at run
        ' time so the test does not age.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Tag_No, Sku_Index, Customer_Index, Qty_Bal, Exp_Date) VALUES ('T006L1', 'T006-1', 'T006K', 'T006C', 5, '" & Date.Today.AddDays(5).ToString("yyyy-MM-dd") & "')")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Tag_No, Sku_Index, Customer_Index, Qty_Bal, Exp_Date) VALUES ('T006L2', 'T006-2', 'T006K', 'T006C', 5, '" & Date.Today.AddDays(40).ToString("yyyy-MM-dd") & "')")
        Dim db As New DBType_SQLServer
        ' AgeRemain <= 15 keeps only the tag with 5 days left, so the summed tag count is 1.
        db.SetSQLString = "SELECT SUM(Numcount) FROM VIEW_StockAgeSummary_ByTag WHERE Customer_Index = 'T006C' AND AgeRemain <= 15"
        ' Scalar mode leaves the single value in GetScalarOutput, which is compared as text.
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Assert.Equal("1", db.GetScalarOutput)
    End Sub

    ''' <summary>Two tags of one lot with different weights make one line of the lot's totals.</summary>
    <Fact>
    Public Sub ExpiredProductSummary_SumsTheTagsOfALot_InOneLine()
        ' The SKU for the lot; the insert below gives it two tags in lot L1, 5 each, weighing 2
        ' and 3.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id) VALUES ('T006EX', 'T006-EX')")
        ' Five days from today, formatted year first.
        Dim expiry = Date.Today.AddDays(5).ToString("yyyy-MM-dd")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Tag_No, Sku_Index, PLot, Qty_Bal, Weight_Bal, Exp_Date) VALUES ('T006EX1', 'T006-EX1', 'T006EX', 'L1', 5, 2, '" & expiry & "'), ('T006EX2', 'T006-EX2', 'T006EX', 'L1', 5, 3, '" & expiry & "')")
        Using screen As New frmExpiredProductSummary
            screen.Show()
            ' Set_strSQL is not public on this screen, so it is called through reflection with no
            ' arguments; GetMethod returns Nothing if the name or its access changes, and the call
            ' then throws.
            Dim db As New DBType_SQLServer With {.SetSQLString = CStr(GetType(frmExpiredProductSummary).GetMethod("Set_strSQL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, Nothing))}
            db.EXEC_DataAdapter()
            Dim rows = db.GetDataTable.Rows.Cast(Of DataRow).Where(Function(r) r("Sku_Id").ToString = "T006-EX")
            ' One line for the lot: quantity 5 + 5 = 10, weight 2 + 3 = 5, and the Tag_No column
            ' holding the count of tags, 2.
            Assert.Equal({"10 5 2"}, rows.Select(Function(r) CDbl(r("Qty_Bal")) & " " & CDbl(r("Weight_Bal")) & " " & CDbl(r("Tag_No"))).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub AuditLog_TakesTheScreensClause()
        ' A clause of the shape the screen builds, ending at 23:59:00 on the second day; this test
        ' writes no entries, so the query is expected to run and return zero rows in a table of
        ' that name.
        Dim ds = New Report_Basic_Data().Report_Audit_Log(" and (Log_Date between   '2031/01/01' and '2031/01/02 23:59:00')")
        Assert.Equal(0, ds.Tables("VIEW_Audit_Log").Rows.Count)
    End Sub

    <Fact>
    Public Sub ViewerClosedFromLoad_ClosesAfterShowReturns()
        ' A report name and a clause that can match nothing.
        Using viewer As New frmReportViewerMain
            Dim shown = False
            viewer.Report_Name = "none"
            viewer.Document_Index = " AND 1=0"
            ' The handler closes the viewer from within its own Load.
            AddHandler viewer.Load, Sub() viewer.Close()
            viewer.Show()
            ' Read immediately after Show: closing during Load must not have disposed the form
            ' before Show returned.
            shown = Not viewer.IsDisposed
            ' Processes the messages queued by Close, so the form is hidden by the time Visible is
            ' checked.
            Application.DoEvents()
            Assert.True(shown)
            Assert.False(viewer.Visible)
        End Using
    End Sub
    <Fact>
    Public Sub PendingReceiptReport_ListsTheConfirmedOrdersLinesNotYetReceived()
        ' A status 2 order with two lines: 20 ordered with 5 received, and 8 ordered with all 8
        ' received.
        Exec("INSERT INTO tb_PurchaseOrder (PurchaseOrder_Index, PurchaseOrder_No, PurchaseOrder_Date, Supplier_Index, Status) VALUES ('T006PO', 'T006-PO', '2031-05-02', 'T006SP', 2)")
        Exec("INSERT INTO tb_PurchaseOrderItem (PurchaseOrderItem_Index, PurchaseOrder_Index, Sku_Index, Qty, Received_Qty) VALUES ('T006PI1', 'T006PO', 'T006K', 20, 5)")
        Exec("INSERT INTO tb_PurchaseOrderItem (PurchaseOrderItem_Index, PurchaseOrder_Index, Sku_Index, Qty, Received_Qty) VALUES ('T006PI2', 'T006PO', 'T006K', 8, 8)")
        Using screen As New frmPoPendingReceive
            ' This class has no Find helper, so the pickers are looked up directly; First throws
            ' if no DateTimePicker has the name.
            screen.Controls.Find("cboStartDate", True).OfType(Of DateTimePicker).First.Value = New Date(2031, 5, 1)
            screen.Controls.Find("cboEndDate", True).OfType(Of DateTimePicker).First.Value = New Date(2031, 5, 31)
            Dim rows = New Report_Basic_Data().Report_PoPendingReceive(screen.Set_strSQL()).Tables("VIEW_PoPendingReceive").Rows
            ' Only the partly received line remains, with 20 - 5 = 15 left; the fully received
            ' line is dropped.
            Assert.Equal(1, rows.Count)
            Assert.Equal(15.0, CDbl(rows(0)("Qty_Remain")))
        End Using
    End Sub
End Class

''' <summary>Part 006 stock, audit and register reports: the rows each screen's query gives the viewer.</summary>
<Collection("Database")>
Public Class Part006StockReportTests

    ''' <summary>
    ''' Runs each statement in the order given, each on a new DBType_SQLServer, so a later insert
    ''' can refer to rows an earlier one created.
    ''' </summary>
    Private Shared Sub Exec(ByVal ParamArray statements As String())
        For Each statement In statements
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' A new key on every call: "T6" followed by the first 8 hex digits of a new GUID, 10
    ''' characters in all, so repeated runs insert fresh rows instead of reusing fixed keys.
    ''' </summary>
    Private Shared Function Key() As String
        Return "T6" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Today minus the given number of days, as yyyy-MM-dd text for SQL literals; for example,
    ''' Ago(10) is the date ten days back.
    ''' </summary>
    Private Shared Function Ago(ByVal days As Integer) As String
        Return Date.Today.AddDays(-days).ToString("yyyy-MM-dd")
    End Function

    <Fact>
    Public Sub DailyBalance_OpensWithTheDayBeforesBalance_AndAddsTheRangesMovements()
        Dim k = Key()
        ' One key k serves as the customer, brand, SKU and order line index, each in its own
        ' table. The balance rows are: day 1 in 100, ending on 100; day 2 out 30, ending on 70;
        ' day 3 in 5, ending on 75.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & k & "', '" & k & "', 'Alpha')",
             "INSERT INTO ms_brand (brand_Index, brand_Id, Description) VALUES ('" & k & "', 'B1', 'Acme')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index, Brand_Index) VALUES ('" & k & "', '" & k & "', 'Rice', '" & k & "', '" & k & "')",
             "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Plot, Exp_date, Status) VALUES ('" & k & "', '" & k & "', '" & k & "', 'L1', '2031-06-30', 2)",
             "INSERT INTO svar_DailyBalance (add_date, Customer_Index, Brand_Index, Sku_Index, Sku_ID, OrderItem_Index, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal) VALUES " &
             "('2031-05-01', '" & k & "', '" & k & "', '" & k & "', '" & k & "', '" & k & "', 100, 0, 100), ('2031-05-02', '" & k & "', '" & k & "', '" & k & "', '" & k & "', '" & k & "', 0, 30, 70), " &
             "('2031-05-03', '" & k & "', '" & k & "', '" & k & "', '" & k & "', '" & k & "', 5, 0, 75)")
        Using screen As New frmInOutDailyBalance
            ' The range starts on day 2, so day 1's closing balance should be the opening figure.
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 5, 2)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 5, 3)
            ' A SKU range from k to k limits the report to this test's rows.
            Find(Of CheckBox)(screen, "chkSKU").Checked = True
            Find(Of TextBox)(screen, "txtStartSKU").Text = k
            Find(Of TextBox)(screen, "txtEndSKU").Text = k
            ' The screen is never shown; Set_strSQL reads the controls as set above.
            Dim row = New Report_Basic_Data().ReportInventory_Report(screen.Set_strSQL()).Tables("VIEW_WELROTRA_Inventory_Report").Rows(0)
            ' Opening 100 from the day before, in 5, out 30, and closing 75 = 100 + 5 - 30, with
            ' the brand and customer names joined in.
            Assert.Equal("100|5|30|75|Acme|Alpha", String.Join("|", row("Qty_Bal_Begin"), row("Sum_QtyIn"), row("Sum_QtyOut"), row("Sum_QtyBal"), row("Brand_Des"), row("Customer_Name")))
        End Using
    End Sub

    <Fact>
    Public Sub AgingAnalysis_PutsTheStockInTheAgeBandsOfTheSettings()
        Dim k = Key()
        ' Receipts 10 and 45 days old, holding 7 and 3 of one SKU of customer k.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Customer_Index) VALUES ('" & k & "', '" & k & "', '" & k & "')",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('" & k & "1', '" & Ago(10) & "', '" & k & "', 2), ('" & k & "2', '" & Ago(45) & "', '" & k & "', 2)",
             "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Customer_Index, Qty_Bal) VALUES ('" & k & "1', '" & k & "', '" & k & "1', '" & k & "', 7), ('" & k & "2', '" & k & "', '" & k & "2', '" & k & "', 3)")
        Dim intervals As New GarteMex.CheckStock_By_Order
        ' Loads the age band settings into GetDataTable.
        intervals.getLocation_Interval()
        ' The first settings row gives band edges of 30, 60 and 90 days.
        Assert.Equal("30|60|90", String.Join("|", intervals.GetDataTable.Rows(0).ItemArray))
        ' The view is filtered to customer k and to stock still held.
        Dim row = New Report_Basic_Data().Report_Analysis("SELECT * FROM VIEW_StockAge_AnalysisByOrderDate WHERE SumQty_Bal > 0 AND (Customer_index = '" & k & "')").Tables("dtAnalysis").Rows(0)
        ' Total 7 + 3 = 10; the 10-day-old 7 sits in the first band, the 45-day-old 3 in the
        ' second, and the last two bands are empty.
        Assert.Equal("10|7|3|0|0", String.Join("|", row("SumQty_Bal"), row("Qty_Interval1"), row("Qty_Interval2"), row("Qty_Interval3"), row("Qty_Interval4")))
    End Sub

    <Fact>
    Public Sub NoTransaction_ListsStockNotWithdrawnInTheMonths_NotTheSkuWithdrawnLately()
        Dim k = Key()
        ' SKUs A and B are held from one receipt 200 days old, 5 and 8 of them; A also has a
        ' withdrawal line from 5 days ago, while B has none.
        Exec("INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & k & "', 'Box')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Package_Index) VALUES ('" & k & "A', '" & k & "A', '" & k & "'), ('" & k & "B', '" & k & "B', '" & k & "')",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('" & k & "', '" & Ago(200) & "', '" & k & "', 2)",
             "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Qty_Bal) VALUES ('" & k & "A', '" & k & "A', '" & k & "', 5), ('" & k & "B', '" & k & "B', '" & k & "', 8)",
             "INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_Date, Status) VALUES ('" & k & "', '" & Ago(5) & "', 2)",
             "INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Status) VALUES ('" & k & "', '" & k & "', '" & k & "A', 2)")
        Using screen As New frmDeadStockSummary
            ' The first choice of the no-movement month box.
            Find(Of ComboBox)(screen, "cboMonthNoMove").SelectedIndex = 0
            ' Rows belonging to other data are excluded by the key prefix.
            Dim rows = New Report_Basic_Data().Report_NoTransation(screen.Set_strSQL()).Tables("VIEW_NoTransation").Select("Sku_Index LIKE '" & k & "%'")
            ' Only B, with its 8: A was withdrawn recently, so it does not count as stock without
            ' movement.
            Assert.Equal(k & "B|8", rows.Single()("Sku_Index").ToString & "|" & rows.Single()("Qty_Bal").ToString)
        End Using
    End Sub

    <Fact>
    Public Sub NoTransaction_SortedByThaiName_ListsTheStockInNameOrder()
        Dim k = Key()
        ' The same two SKUs with no withdrawals, named Beta for A and Alpha for B in Str1.
        Exec("INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & k & "', 'Box')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index) VALUES ('" & k & "A', '" & k & "A', 'Beta', '" & k & "'), ('" & k & "B', '" & k & "B', 'Alpha', '" & k & "')",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('" & k & "', '" & Ago(200) & "', '" & k & "', 2)",
             "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Qty_Bal) VALUES ('" & k & "A', '" & k & "A', '" & k & "', 5), ('" & k & "B', '" & k & "B', '" & k & "', 8)")
        Using screen As New frmDeadStockSummary
            Find(Of ComboBox)(screen, "cboMonthNoMove").SelectedIndex = 0
            ' The second sort choice; the expected order below follows Str1.
            Find(Of ComboBox)(screen, "cbSortBy").SelectedIndex = 1
            Dim rows = New Report_Basic_Data().Report_NoTransation(screen.Set_strSQL()).Tables("VIEW_NoTransation").Rows.Cast(Of DataRow)
            ' Alpha comes before Beta, which puts B ahead of A; Where drops other data while
            ' keeping the rows' order.
            Assert.Equal({k & "B", k & "A"}, rows.Select(Function(r) r("Sku_Index").ToString).Where(Function(x) x.StartsWith(k)).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub AuditReport_ShowsAnEntryTheProgramWrote_WithItsKindAndUser()
        ' An entry written by the program's log class with a fixed user index and user name.
        Dim entry As New Sy_Audit_Log With {.Event_Date = New Date(2031, 2, 3, 10, 0, 0), .Description = "T006 closing", .user_index = "0010000000001", .userName = "admin"}
        entry.Insert(Sy_Audit_Log.Log_Type.Closing_Data)
        ' The clause names the entry's day and a log type id, and Rows(0) is read as this entry.
        Dim rows = New Report_Basic_Data().Report_Audit_Log(" and (Log_Date between   '2031/02/03' and '2031/02/03 23:59:00') and Log_Type_Id ='1006' ").Tables("VIEW_Audit_Log").Rows
        ' Besides the description, the row carries the log type's text, the user name and the
        ' user's group, all of which the view joins in.
        Assert.Equal("T006 closing|Closing Data|admin|Administrator", String.Join("|", rows(0)("Description"), rows(0)("Log_Type"), rows(0)("userName"), rows(0)("group_des")))
    End Sub

    <Fact>
    Public Sub RecGroupBySkuInEnglish_ShowsTheReceiptsPerSku()
        Dim k = Key()
        ' A SKU with one status 1 receipt line of 4.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id) VALUES ('" & k & "', '" & k & "')",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('" & k & "', '2032-01-05', 1)",
             "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Qty, Total_Qty) VALUES ('" & k & "', '" & k & "', '" & k & "', 4, 4)")
        ' All report inputs are set on the viewer itself: a one-day range, PDateDiff of 1, no
        ' extra ORDER BY, and "All " texts for the parameter fields.
        Using viewer As New frmReportViewerMain With {.Report_Name = "rptRecGroupBySKU_Eng", .PDateDiff = 1, .StrOrderBy = "",
                .ParameterRPT_1 = "05/01/2032", .ParameterRPT_2 = "05/01/2032", .ParameterRPT_3 = "All ", .ParameterRPT_4 = "", .ParameterCusName = "All "}
            ' Month-first literals, running from the receipt's day inclusive to the next day
            ' exclusive.
            viewer.Document_Index = " AND ((O.Order_Date >= '01/05/2032 00:00:00') AND (O.Order_Date < '01/06/2032  00:00:00'))"
            ' Shown without the message-closing timer, so this test relies on Load opening no
            ' modal form.
            viewer.Show()
            Dim grid = Find(Of Control)(viewer, "CrystalReportViewer1").Controls.OfType(Of DataGridView).First
            ' The first row is expected to be this SKU with a Total_Qty of 4.
            Assert.Equal(k & "|4", grid.Rows(0).Cells("Sku_Id").Value.ToString & "|" & grid.Rows(0).Cells("Total_Qty").Value.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub SkuRegister_ListsTheSkusWithTheirCustomerAndPackage()
        Dim k = Key()
        ' A customer Beta, a package Crate, and a live SKU that points at both.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Name) VALUES ('" & k & "', 'Beta')",
             "INSERT INTO ms_Package (Package_Index, Description) VALUES ('" & k & "', 'Crate')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Customer_Index, Package_Index, status_id) VALUES ('" & k & "', '" & k & "', '" & k & "', '" & k & "', 0)")
        Using screen As New frmReportMaster
            ' The screen's query for the SKU detail view runs through Report_Master and is then
            ' narrowed in memory to this SKU; Single fails on none or several.
            Dim row = New Report_Basic_Data().Report_Master(screen.Set_strSQL("VIEW_RPT_SKUDetail"), "dsMasterSku", "VIEW_RPT_SKUDetail").Tables(0).Select("Sku_Index = '" & k & "'").Single()
            Assert.Equal("Beta|Crate", row("Customer_Name").ToString & "|" & row("DescriptionPack").ToString)
        End Using
    End Sub
    <Fact>
    Public Sub DailyBalance_ReportsTheDayEndOfAReceiptAndAWithdrawalThroughTheirTag()
        Dim k = Key()
        ' A receipt of 100 on day 1 and a withdrawal of 30 on day 2 share tag k, and the location
        ' balance holds the 70 left; the withdrawal row names the order, while the receipt row
        ' leaves it NULL.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name) VALUES ('" & k & "', '" & k & "', 'Alpha')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index) VALUES ('" & k & "', '" & k & "', 'Rice', '" & k & "')",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, Status) VALUES ('" & k & "', '2031-05-01', '" & k & "', 2)",
             "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Plot, Exp_date) VALUES ('" & k & "', '" & k & "', '" & k & "', '', '2031-06-30')",
             "INSERT INTO tb_LocationBalance (LocationBalance_Index, Tag_No, Order_Index, OrderItem_Index, Sku_Index, Qty_Bal) VALUES ('" & k & "', '" & k & "', '" & k & "', '" & k & "', '" & k & "', 70)",
             "INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Tag_No, Order_Index, Customer_Index, Process_Id, Transation_Date, Qty_In, Qty_Out) VALUES " &
             "('" & k & "1', '" & k & "', '" & k & "', NULL, '" & k & "', 1, '2031-05-01 09:00', 100, NULL), ('" & k & "2', '" & k & "', '" & k & "', '" & k & "', '" & k & "', 2, '2031-05-02 10:00', NULL, 30)")
        ' Built with the save operation type so that sp_Billing_DayEnd can be called on it.
        Dim dayEnd As New BelvaLia_Datalayer.tb_Transaction(BelvaLia_Datalayer.tb_Transaction.enuOperation_Type.C_Operation_Save)
        ' Day-ends run in date order, day 1 then day 2, because the day 2 report opens on the
        ' balance built for day 1.
        dayEnd.sp_Billing_DayEnd("2031/05/01", k)
        dayEnd.sp_Billing_DayEnd("2031/05/02", k)
        Using screen As New frmInOutDailyBalance
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 5, 2)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 5, 2)
            Find(Of CheckBox)(screen, "chkSKU").Checked = True
            Find(Of TextBox)(screen, "txtStartSKU").Text = k
            Find(Of TextBox)(screen, "txtEndSKU").Text = k
            Dim row = New Report_Basic_Data().ReportInventory_Report(screen.Set_strSQL()).Tables("VIEW_WELROTRA_Inventory_Report").Rows(0)
            ' Opening 100 from day 1, nothing in, 30 out, and closing 70 = 100 - 30, which matches
            ' the location balance.
            Assert.Equal("100|0|30|70|Alpha", String.Join("|", row("Qty_Bal_Begin"), row("Sum_QtyIn"), row("Sum_QtyOut"), row("Sum_QtyBal"), row("Customer_Name")))
        End Using
    End Sub

    ''' <summary>Stat In/Out after the day-end: the item-status filter and, on the in graph, the document-type filter
    ''' keep the receipts whose line has that status or whose receipt has that type.</summary>
    <Fact>
    Public Sub SummaryInOut_FiltersTheDayEndByTheLinesItemStatus_AndByTheReceiptsDocumentType()
        Dim k = Key()
        ' Two receipts of customer k: on day 1, 10 on a Hold line of type A; on day 2, 7 on a Good
        ' line of type B. Each transaction points at its order and its line, so both filters can
        ' reach them.
        Exec("INSERT INTO ms_ItemStatus (ItemStatus_Index, Description, status_id) VALUES ('" & k & "H', 'Hold', 0), ('" & k & "G', 'Good', 0)",
             "INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id) VALUES ('" & k & "A', '" & k & "A', 'Receive A', 1, 0), ('" & k & "B', '" & k & "B', 'Receive B', 1, 0)",
             "INSERT INTO tb_Order (Order_Index, Order_Date, Customer_Index, DocumentType_Index, Status) VALUES ('" & k & "A', '2033-06-01', '" & k & "', '" & k & "A', 2), ('" & k & "B', '2033-06-02', '" & k & "', '" & k & "B', 2)",
             "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, ItemStatus_Index) VALUES ('" & k & "A', '" & k & "A', '" & k & "', '" & k & "H'), ('" & k & "B', '" & k & "B', '" & k & "', '" & k & "G')",
             "INSERT INTO tb_Transaction (Transaction_Index, Sku_Index, Order_Index, OrderItem_Index, Customer_Index, Process_Id, Transation_Date, Qty_In, Qty_Out) VALUES " &
             "('" & k & "A', '" & k & "', '" & k & "A', '" & k & "A', '" & k & "', 1, '2033-06-01 09:00', 10, 0), ('" & k & "B', '" & k & "', '" & k & "B', '" & k & "B', '" & k & "', 1, '2033-06-02 09:00', 7, 0)")
        Dim dayEnd As New BelvaLia_Datalayer.tb_Transaction(BelvaLia_Datalayer.tb_Transaction.enuOperation_Type.C_Operation_Save)
        ' Both days go through the day-end before the screen reads them.
        dayEnd.sp_Billing_DayEnd("2033/06/01", k)
        dayEnd.sp_Billing_DayEnd("2033/06/02", k)
        ' Declared outside Using, so the check runs after the screen has been disposed.
        Dim messages As List(Of String)
        Using screen As New frmSummaryInOut
            messages = Part015MasterDataTests.ClosingMessages(screen, Sub()
                screen.Show()
                Find(Of DateTimePicker)(screen, "DateMonth").Value = New Date(2033, 6, 1)
                Find(Of DateTimePicker)(screen, "DateYear").Value = New Date(2033, 6, 1)
                ' Presses OK and returns the first two cells of the first grid row, the ins on day
                ' 1 and day 2, as "day1|day2".
                Dim inOnDays = Function() As String
                                   Find(Of Button)(screen, "OK").PerformClick()
                                   Dim row = Find(Of DataGridView)(screen, "grdSummaryInOut").Rows(0)
                                   Return row.Cells(0).Value.ToString & "|" & row.Cells(1).Value.ToString
                               End Function
                Find(Of CheckBox)(screen, "chkStatus").Checked = True
                Find(Of ComboBox)(screen, "cboItemStatus").SelectedValue = k & "H"
                ' Hold keeps only the day 1 receipt: 10, then 0.
                Assert.Equal("10|0", inOnDays())
                Find(Of ComboBox)(screen, "cboItemStatus").SelectedValue = k & "G"
                ' Good keeps only the day 2 receipt: 0, then 7.
                Assert.Equal("0|7", inOnDays())
                Find(Of CheckBox)(screen, "chkStatus").Checked = False
                ' Status filter off and the second graph choice, under which the document-type box
                ' is expected to apply.
                Find(Of ComboBox)(screen, "cboShowGraph").SelectedIndex = 1
                Find(Of CheckBox)(screen, "chkDocumentType").Checked = True
                Find(Of ComboBox)(screen, "cboDocumentType").SelectedValue = k & "B"
                ' Type B keeps only the day 2 receipt.
                Assert.Equal("0|7", inOnDays())
            End Sub)
        End Using
        ' Any message closed while the steps ran fails the test here.
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub DailyDelivery_ListsTheWithdrawalsOfItsEndDate_TakenAtAnyTimeOfDay()
        ' A withdrawal late in the afternoon of the only day in the range.
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Status) VALUES ('T006DD', 'T006-DD', '2031-04-15 16:45:00', 1)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index) VALUES ('T006DDI', 'T006DD')")
        Using screen As New frmDailyDelivery
            screen.Show()
            Find(Of CheckBox)(screen, "CheckBox1").Checked = True
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 4, 15)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 4, 15)
            ' The screen's query runs directly, and its rows are read from GetDataTable.
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' Listed even though its time is past the start of the end day, so the end bound
            ' covers the whole day.
            Assert.Equal({"T006-DD"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Withdraw_No").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DailyDelivery_WithTheConditionTicked_ListsOnlyTheTypedWithdrawNumber()
        Dim k = Key()
        ' Two withdrawals on the same day, numbered k-1 and k-2.
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Status) VALUES ('" & k & "1', '" & k & "-1', '2031-04-16 09:00:00', 1), ('" & k & "2', '" & k & "-2', '2031-04-16 10:00:00', 1)",
             "INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index) VALUES ('" & k & "1', '" & k & "1'), ('" & k & "2', '" & k & "2')")
        Using screen As New frmDailyDelivery
            screen.Show()
            Find(Of CheckBox)(screen, "CheckBox1").Checked = True
            ' With CheckBox2 ticked, the number typed in txtserach is expected to narrow the list.
            Find(Of CheckBox)(screen, "CheckBox2").Checked = True
            Find(Of TextBox)(screen, "txtserach").Text = k & "-2"
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 4, 16)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 4, 16)
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' Only k-2 is expected, though both withdrawals fall within the date range.
            Assert.Equal({k & "-2"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Withdraw_No").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceSummary_ShowsTheInvoicesProcessName()
        ' An invoice with one line on a single day; the document type index is inserted as given.
        Exec("INSERT INTO tb_Invoice (Invoice_Index, Invoice_No, Invoice_Date, DocumentType_Index, Status) VALUES ('T006IV', 'T006-IV', '2031-07-01', '0210000000001', 1)")
        Exec("INSERT INTO tb_InvoiceItem (InvoiceItem_Index, Invoice_Index, Item_Seq, Amount) VALUES ('T006IVI', 'T006IV', 1, 10)")
        Using screen As New frmInvoieSummary
            screen.Show()
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 7, 1)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 7, 1)
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' The invoice number followed by the process name Invoice.
            Assert.Equal({"T006-IV Invoice"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Invoice_No").ToString & " " & r("Process_Name").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub ProductDelivery_ProductTypeBox_ListsOnlyTheWithdrawalLinesOfThatType()
        ' Two product types, a product and a SKU of each, and one withdrawal with a line for each
        ' SKU.
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Name, status_id) VALUES ('T006PC', 'T006 deliveries', 0)",
             "INSERT INTO ms_ProductType (ProductType_Index, Description, status_id) VALUES ('T006PT1', 'T006 dry', 0), ('T006PT2', 'T006 cold', 0)",
             "INSERT INTO ms_Product (Product_Index, ProductType_Index) VALUES ('T006PP1', 'T006PT1'), ('T006PP2', 'T006PT2')",
             "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index) VALUES ('T006PS1', 'T006-PS1', 'T006PP1'), ('T006PS2', 'T006-PS2', 'T006PP2')",
             "INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Status) VALUES ('T006PW', 'T006-PW', '2031-08-10 10:00:00', 1)",
             "INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index) VALUES ('T006PWI1', 'T006PW', 'T006PS1'), ('T006PWI2', 'T006PW', 'T006PS2')")
        ' Saved so that Finally can restore it.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' The screen reads its day-first default dates in en-GB, as it sets it for the thread.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Using screen As New frmProductDeliveryReport
                screen.Show()
                Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 8, 10)
                Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 8, 10)
                Find(Of CheckBox)(screen, "chkProductType").Checked = True
                ' Filters on the second type, so only the SKU of that type should remain.
                Find(Of ComboBox)(screen, "cboProductType").SelectedValue = "T006PT2"
                Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
                db.EXEC_DataAdapter()
                ' Only T006-PS2 of the two withdrawal lines.
                Assert.Equal({"T006-PS2"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id").ToString).ToArray)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub MovementSummary_ProductSearch_ListsOnlyTheMovesOfTheSkuSearched()
        ' One movement with lines for two SKUs.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id) VALUES ('T006MS1', 'T006-MS1'), ('T006MS2', 'T006-MS2')",
             "INSERT INTO tb_Movement (Movement_Index, Movement_No, Movement_Date, Status) VALUES ('T006MV', 'T006-MV', '2031-08-20 09:00:00', 1)",
             "INSERT INTO tb_MovementItemLocation (MovementItemLocation_Index, Movement_Index, Sku_Index) VALUES ('T006ML1', 'T006MV', 'T006MS1'), ('T006ML2', 'T006MV', 'T006MS2')")
        Using screen As New frmMovementSummary
            screen.Show()
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 8, 20)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 8, 20)
            Find(Of CheckBox)(screen, "chbSearchBy1").Checked = True
            ' The first search field choice, with the SKU id typed below.
            Find(Of ComboBox)(screen, "cbSearchBy1").SelectedIndex = 0
            Find(Of TextBox)(screen, "txtSearchKey1").Text = "T006-MS2"
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' Only the line of the SKU searched for.
            Assert.Equal({"T006-MS2"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub TransferSummary_StatusBox_ListsTheTransferStatusesAndFindsTheConfirmedTransfer()
        ' Two transfers on one day, with status 1 and status 2, each with one location row.
        Exec("INSERT INTO tb_TransferStatus (TransferStatus_Index, TransferStatus_No, TransferStatus_Date, Status) VALUES ('T006TS1', 'T006-TS1', '2031-06-10', 1), ('T006TS2', 'T006-TS2', '2031-06-10', 2)")
        Exec("INSERT INTO tb_TransferStatusLocation (TransferStatusLocation_Index, TransferStatus_Index) VALUES ('T006TL1', 'T006TS1'), ('T006TL2', 'T006TS2')")
        Using screen As New frmTransferSummary
            screen.Show()
            ' Once the screen is shown, the document-type box is expected to hold this fixed
            ' value.
            Assert.Equal("0019000000005", Find(Of ComboBox)(screen, "cboDocumentType").SelectedValue)
            Find(Of DateTimePicker)(screen, "dtStartDate").Value = New Date(2031, 6, 10)
            Find(Of DateTimePicker)(screen, "dtEndDate").Value = New Date(2031, 6, 10)
            Find(Of CheckBox)(screen, "chkStatus").Checked = True
            ' Status filter ticked, with the second status choice.
            Find(Of ComboBox)(screen, "cboStatus").SelectedIndex = 1
            Dim db As New DBType_SQLServer With {.SetSQLString = screen.Set_strSQL()}
            db.EXEC_DataAdapter()
            ' Only the status 2 transfer is expected, with the status description Confirm.
            Assert.Equal({"T006-TS2 Confirm"}, db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("TransferStatus_No").ToString & " " & r("Description").ToString).ToArray)
        End Using
    End Sub
End Class
