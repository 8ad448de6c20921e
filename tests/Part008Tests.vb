' Integration tests against a live SQL Server database: each test seeds rows with string-built
' SQL, drives an entity class or a Windows Forms screen, and reads the result back through
' single-value queries. The helpers NewIndex, Scalar, NewBalance, NewAsset and NewMovementStock
' are shared by the tests. Every test keys its rows with fresh values, so its queries see only its
' own rows. Most screen tests create and show the form on a separate STA thread with an en-GB
' culture, then fill controls found by name. Where needed they invoke private methods through
' reflection. The thread writes a result string into a captured variable, and the test thread
' asserts on it only after Join returns.
Imports CaltaZo

''' <summary>
''' Part 008: the assets (serial / asset numbers) kept on a location balance, as frmAssetLocation
''' opens them: one more asset is made from the balance row, and an asset's numbers are saved.
''' </summary>
<Collection("Database")>
Public Class Part008Tests

    ''' <summary>
    ''' "A" plus the first 12 hex digits of a dash-free GUID gives 13 characters, which matches the
    ''' VarChar(13) parameter in NewBalance. Tests that cut the value to 11 characters keep two
    ''' spare characters for suffixes such as "1", "2", "A" or "S".
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "A" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Runs any statement in scalar mode and returns GetScalarOutput. The tests also send INSERTs
    ''' through it and ignore the return. Every check compares strings, so numeric columns are cast
    ''' to varchar in the query, or their string form is expected, e.g. COUNT(*) as "0".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Inserts one tb_LocationBalance row under a fresh index, passed as a parameter, with fixed
    ''' location, tag, sku, lot, item status and package values. It sets quantity 12, weight 24 and
    ''' volume 0.5, then returns the index. The first asset test expects the location, tag, sku and
    ''' lot to reappear on the asset.
    ''' </summary>
    Private Shared Function NewBalance() As String
        Dim index = NewIndex()
        Dim db As New DBType_SQLServer
        With db.SQLServerCommand.Parameters
            .Clear()
            .Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = index
        End With
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Sku_Index, PLot, ItemStatus_Index, Qty_Bal, Weight_Bal, Volume_Bal, Package_Index) " &
                          "VALUES (@LocationBalance_Index, '0010000000005', 'TAG-1', '0010000000007', 'P1', '0010000000003', 12, 24, 0.5, '0010000000002')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Return index
    End Function

    ''' <summary>
    ''' Builds an asset on the given balance with Asset_No derived as "AS-" plus the serial and
    ''' empty Str1 to Str5. It returns what Insert_AssetManagement returns, which the tests use as
    ''' the new AssetLocationBalance_Index.
    ''' </summary>
    Private Shared Function NewAsset(balance As String, serial As String) As String
        Dim asset As New tb_AssetLocationBalance With {.LocationBalance_Index = balance, .Serial_No = serial, .Asset_No = "AS-" & serial,
                                                       .Str1 = "", .Str2 = "", .Str3 = "", .Str4 = "", .Str5 = "", .Description = "chair"}
        Return asset.Insert_AssetManagement()
    End Function

    ''' <summary>
    ''' The asset is expected to copy location, tag, sku and lot from its balance row and to get
    ''' Status 1 and its own Qty_Bal of 1, although the balance row holds 12.
    ''' </summary>
    <Fact>
    Public Sub Insert_AssetManagement_MakesOneAssetFromTheBalanceRow()
        Dim balance = NewBalance()
        Dim serial = NewIndex()

        Dim index = NewAsset(balance, serial)

        ' An empty return is read as no asset made, so a non-empty index is the first condition.
        Assert.NotEqual("", index)
        ' Built once and reused by four queries; the index goes into the SQL text directly, so it
        ' must be the value Insert_AssetManagement returned.
        Dim where = " FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & index & "'"
        Assert.Equal(serial, Scalar("SELECT Serial_No" & where))
        Assert.Equal(balance, Scalar("SELECT LocationBalance_Index" & where))
        ' Joining four columns with '|' checks them in one query. With SQL Server's default null
        ' handling, a NULL in any of them turns the whole result NULL and fails the check.
        Assert.Equal("0010000000005|TAG-1|0010000000007|P1", Scalar("SELECT Location_Index + '|' + Tag_No + '|' + Sku_Index + '|' + PLot" & where))
        ' Both numbers are cast because + between a number and a string would attempt a numeric
        ' conversion, not concatenation.
        Assert.Equal("1|1", Scalar("SELECT CAST(Status AS varchar(5)) + '|' + CAST(Qty_Bal AS varchar(5))" & where))
    End Sub

    ''' <summary>
    ''' The balance index is never inserted, so there is no row to copy from. The returned index is
    ''' ignored, and the count by balance must be "0".
    ''' </summary>
    <Fact>
    Public Sub Insert_AssetManagement_ForABalanceThatIsNotThere_AddsNoAsset()
        Dim missing = NewIndex()

        NewAsset(missing, NewIndex())

        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_AssetLocationBalance WHERE LocationBalance_Index = '" & missing & "'"))
    End Sub

    ''' <summary>
    ''' Two assets share one balance, and only the one whose AssetLocationBalance_Index is set may
    ''' change. The unchanged serial of the second asset would catch an update keyed by balance
    ''' instead of by asset.
    ''' </summary>
    <Fact>
    Public Sub Update_AssetManagement_SavesTheNumbersOfThatAssetOnly()
        Dim balance = NewBalance()
        Dim first = NewAsset(balance, NewIndex())
        Dim otherSerial = NewIndex()
        Dim other = NewAsset(balance, otherSerial)
        Dim newSerial = NewIndex()

        ' Only the asset index and the editable fields are set; LocationBalance_Index stays empty
        ' on this object.
        Dim asset As New tb_AssetLocationBalance With {.AssetLocationBalance_Index = first, .Serial_No = newSerial, .Asset_No = "AS-NEW",
                                                       .Str1 = "", .Str2 = "", .Str3 = "", .Str4 = "", .Str5 = "", .Description = "desk"}
        asset.Update_AssetManagement()

        Assert.Equal(newSerial & "|AS-NEW|desk", Scalar("SELECT Serial_No + '|' + Asset_No + '|' + Description FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & first & "'"))
        Assert.Equal(otherSerial, Scalar("SELECT Serial_No FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & other & "'"))
    End Sub

    ''' <summary>An order of two lines: updating one of its assets gives that asset alone the new line and status.</summary>
    <Fact>
    Public Sub Update_OfOneAssetOfAnOrder_ChangesThatAssetOnly()
        ' Eleven characters leave room for a one-character suffix, so k serves as the order index
        ' and k1, k2, k3 as asset and line indexes.
        Dim k = NewIndex().Substring(0, 11)
        ' Two assets of order k, on lines k1 and k2, both with status 1, inserted straight with
        ' SQL.
        Scalar("INSERT INTO tb_AssetLocationBalance (AssetLocationBalance_Index, Order_Index, OrderItem_Index, Status) VALUES ('" & k & "1', '" & k & "', '" & k & "1', 1), ('" & k & "2', '" & k & "', '" & k & "2', 1)")

        ' The object carries both the asset index and the order index. The check on asset k2 below
        ' shows the update must be keyed by the asset alone.
        Call New tb_AssetLocationBalance With {.AssetLocationBalance_Index = k & "1", .Order_Index = k, .OrderItem_Index = k & "3", .Status = 2, .update_by = "admin", .update_date = Now, .update_branch = 1}.Update()

        ' The query is left open at the index, so appending "1'" or "2'" completes both the index
        ' value and its closing quote.
        Dim lineAndStatus = "SELECT OrderItem_Index + '|' + CAST(Status AS varchar(5)) FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & k
        Assert.Equal(k & "3|2", Scalar(lineAndStatus & "1'"))
        Assert.Equal(k & "2|1", Scalar(lineAndStatus & "2'"))
    End Sub

    ''' <summary>
    ''' Two transactions of a fresh customer, one bringing 10 in and one taking 3 out, should give
    ''' two rows and the sums 10 and 3.
    ''' </summary>
    <Fact>
    Public Sub StockCard_OpensAndTotalsTheCustomersMovementsBySku()
        Dim customer = NewIndex()
        ' Each string supplies the first four values (index, process id, quantity in, quantity
        ' out); the insert below fixes the rest.
        For Each row In {"'" & NewIndex() & "', 1, 10, 0", "'" & NewIndex() & "', 2, 0, 3"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = "INSERT INTO tb_Transaction (Transaction_Index, Process_Id, Qty_In, Qty_Out, Transaction_Id, Sku_Index, Tag_No, Customer_Index, Transation_Date) " &
                              "VALUES (" & row & ", 'RC1', '0010000000007', 'TAG-1', '" & customer & "', '2024-05-02')"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim totals As String = ""
        ' Forms need an STA thread. A new thread does not take the test thread's culture, so the
        ' culture is set inside the thread body.
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmStockCard_V2
                    ' The form is shown first so that its loading has finished before the test
                    ' fills its controls.
                    frm.Show()
                    ' The customer is handed over through the text box's Tag, not its Text.
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    ' Set_strSQL is private here, so it is found with NonPublic or Instance. Its
                    ' return is cast to DataTable, and the test expects it to fill the two sum
                    ' boxes as well.
                    Dim dt = CType(GetType(frmStockCard_V2).GetMethod("Set_strSQL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing), DataTable)
                    totals = dt.Rows.Count & "|" & frm.Controls.Find("txtSum_In", True)(0).Text & "|" & frm.Controls.Find("txtSum_Out", True)(0).Text
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        ' Join waits at most 60000 ms. If a message box stops the form thread, the test fails with
        ' this message instead of waiting on.
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        ' 2 rows, 10 in from the first row and 3 out from the second.
        Assert.Equal("2|10|3", totals)
    End Sub

    ''' <summary>
    ''' Runs on the test thread without showing the form. It sets the Sku_Id text, invokes the
    ''' private getSukDetail, and expects the seeded Unit_Weight of 2.5 shown with four decimals.
    ''' </summary>
    <Fact>
    Public Sub StockCard_ShowsTheSearchedSkusUnitWeight()
        Dim sku = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Unit_Weight) VALUES ('" & sku & "', 'W-" & sku & "', 'Weighed', 2.5)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Using frm As New frmStockCard_V2
            frm.Controls.Find("txtSKUID", True)(0).Text = "W-" & sku
            GetType(frmStockCard_V2).GetMethod("getSukDetail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
            Assert.Equal("2.5000", frm.Controls.Find("txtUnitWeight", True)(0).Text)
        End Using
    End Sub

    ''' <summary>
    ''' The balance row uses the customer value as both its own index and its Customer_Index. The
    ''' condition search is expected to find exactly that row with Qty_Bal 12.
    ''' </summary>
    <Fact>
    Public Sub StockOnHand_OpensAndListsTheCustomersBalanceByCondition()
        Dim customer = NewIndex()
        Dim db As New DBType_SQLServer
        db.SetSQLString = "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, PLot, Qty_Bal) VALUES ('" & customer & "', '0010000000007', '" & customer & "', 'P1', 12)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Condition_bak
                    frm.Show()
                    ' Checking the box brings the customer taken from txtCustomerID's Tag into the
                    ' condition that SetCondition_forSearch builds for Query.
                    CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    Dim dt = frm.Query(frm.SetCondition_forSearch())
                    found = dt.Rows.Count & "|" & dt.Rows(0)("Qty_Bal").ToString
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("1|12", found)
    End Sub

    ''' <summary>
    ''' The order was received 10 days ago, and the pallet was made 40 days ago and expires in 30.
    ''' An age of 10 falls in 5-15, and none of the pallet's ages falls in 20-30. The expected
    ''' "10/30;;" therefore shows that the age counts from the order date, not from Mfg_Date.
    ''' </summary>
    <Fact>
    Public Sub StockAge_FindsThePalletsReceivedWithinTheAgeRange_WithTheirDaysToExpiry()
        Dim customer = NewIndex()
        ' Dates are relative to Today and formatted yyyy-MM-dd, so the ages stay the same whatever
        ' day the test runs.
        For Each statement In {"INSERT INTO tb_Order (Order_Index, Order_No, Order_Date) VALUES ('" & customer & "', 'RC1', '" & Today.AddDays(-10).ToString("yyyy-MM-dd") & "')",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Customer_Index, Order_Index, Qty_Bal, Mfg_Date, Exp_Date) VALUES ('" & customer & "', '0010000000007', '" & customer & "', '" & customer & "', 5, '" &
                               Today.AddDays(-40).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(30).ToString("yyyy-MM-dd") & "')"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Age
                    frm.Show()
                    frm.Controls.Find("txtCustomer_Id", True)(0).Tag = customer
                    For Each range In {"5-15", "20-30"}
                        frm.Controls.Find("txtFromAge", True)(0).Text = range.Split("-"c)(0)
                        frm.Controls.Find("txtToAge", True)(0).Text = range.Split("-"c)(1)
                        Dim db As New DBType_SQLServer
                        ' On this form Set_strSQL is public and returns SQL text. A separate
                        ' database object runs that text through EXEC_DataAdapter.
                        db.SetSQLString = frm.Set_strSQL()
                        db.EXEC_DataAdapter()
                        ' Each row becomes "age/remaining", rows are joined by commas, and every
                        ' range adds ";". An empty range therefore adds ";" alone, which gives the
                        ' second ";".
                        found &= String.Join(",", db.GetDataTable.AsEnumerable.Select(Function(r) r("AgeCountFromReceive").ToString & "/" & r("AgeRemain").ToString)) & ";"
                    Next
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("10/30;;", found)
    End Sub

    ''' <summary>A customer's receipt (its balances carry no Customer_Index, as a put-away leaves them) of two tags at one location, two free locations.</summary>
    Private Shared Function NewMovementStock() As String
        ' Suffixes on the 11-character key: A, B and C for the three locations; 1 and 2 for the
        ' two balances and their tags.
        Dim k = NewIndex().Substring(0, 11)
        ' Location A starts with Current_Qty 15, the sum of its two balances (10 + 5), and B and C
        ' start empty. The order, with status 2, ties the balances to customer k.
        For Each statement In {"INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('" & k & "', '" & k & "', 'Mover', 0)",
                               "INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description) VALUES ('" & k & "', 0, '1', 'R', 'Room')",
                               "INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Max_Qty, Current_Qty, Current_Weight, Current_Volume, status_id) VALUES ('" & k & "A', '" & k & "A', '1', '" & k & "', 0, 15, 0, 0, 0), ('" & k & "B', '" & k & "B', '1', '" & k & "', 0, 0, 0, 0, 0), ('" & k & "C', '" & k & "C', '1', '" & k & "', 0, 0, 0, 0, 0)",
                               "INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES ('" & k & "', 'RC" & k & "', '2024-05-02', '" & k & "', 2)",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Sku_Index, Order_Index, PLot, ItemStatus_Index, Qty_Bal, Weight_Bal, Volume_Bal, Qty_Recieve_Package, Ratio) VALUES " &
                               "('" & k & "1', '" & k & "A', '" & k & "1', '0010000000007', '" & k & "', 'P1', '0010000000003', 10, 0, 0, 10, 1), ('" & k & "2', '" & k & "A', '" & k & "2', '0010000000008', '" & k & "', 'P2', '0010000000003', 5, 0, 0, 5, 1)"}
            ' The Set-named properties are filled in the initializer, so one line prepares the
            ' statement before EXEC_Command.
            Dim db As New DBType_SQLServer With {.SetSQLString = statement, .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery}
            db.EXEC_Command()
        Next
        Return k
    End Function

    ''' <summary>
    ''' All 10 of tag k1 go to B, and 2 of tag k2's 5 go to C. The whole tag should be relocated,
    ''' while the part should split into 3 left at A and a new tag "k2-I" of 2 at C.
    ''' </summary>
    <Fact>
    Public Sub SaveMovement_MovesOneTagWholeAndSplitsPartOfTheOther()
        Dim k = NewMovementStock()
        Dim header As New tb_Movement With {.Movement_Index = "T" & k, .Customer_Index = k, .Ref_No1 = "REF"}
        Dim lines = {New tb_MovementItemLocation With {.MovementItemLocation_Index = k & "1", .Movement_Index = "T" & k, .Sku_Index = "0010000000007", .Order_Index = k, .Tag_No = k & "1",
                                                      .Plot = "P1", .ItemStatus_Index = "0010000000003", .Total_Qty = 10, .From_Location_Index = k & "A", .To_Location_Index = k & "B"},
                     New tb_MovementItemLocation With {.MovementItemLocation_Index = k & "2", .Movement_Index = "T" & k, .Sku_Index = "0010000000008", .Order_Index = k, .Tag_No = k & "2",
                                                      .Plot = "P2", .ItemStatus_Index = "0010000000003", .Total_Qty = 2, .From_Location_Index = k & "A", .To_Location_Index = k & "C"}}

        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
        Dim index As String
        Try
            ' SaveMovement returns the movement index, and every query below uses that value
            ' instead of "T" & k.
            index = New MovementTransaction().SaveMovement(header, lines)
        Finally
            ' Restored in Finally, so even a failed save leaves the test thread's culture as it
            ' was.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' Both the header and its two lines are expected to end with status 2.
        Assert.Equal("2|REF", Scalar("SELECT CAST(Status AS varchar(5)) + '|' + Ref_No1 FROM tb_Movement WHERE Movement_Index = '" & index & "'"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM tb_MovementItemLocation WHERE Status = 2 AND Movement_Index = '" & index & "'"))
        Assert.Equal(k & "B", Scalar("SELECT Location_Index FROM tb_LocationBalance WHERE Tag_No = '" & k & "1'"))
        Assert.Equal("3", Scalar("SELECT Qty_Bal FROM tb_LocationBalance WHERE Tag_No = '" & k & "2' AND Location_Index = '" & k & "A'"))
        Assert.Equal("2", Scalar("SELECT Qty_Bal FROM tb_LocationBalance WHERE Tag_No = '" & k & "2-I' AND Location_Index = '" & k & "C'"))
        ' Each CASE sum picks out one location in a single row. Location A falls from 15 to 3 (15
        ' - 10 - 2), B gets 10 and C gets 2.
        Assert.Equal("3|10|2", Scalar("SELECT CAST(SUM(CASE WHEN Location_Index = '" & k & "A' THEN Current_Qty ELSE 0 END) AS varchar(9)) + '|' + CAST(SUM(CASE WHEN Location_Index = '" & k & "B' THEN Current_Qty ELSE 0 END) AS varchar(9)) + '|' + CAST(SUM(CASE WHEN Location_Index = '" & k & "C' THEN Current_Qty ELSE 0 END) AS varchar(9)) FROM ms_Location WHERE Room = '" & k & "'"))
        ' Four process-3 transactions, one in and one out for each line, each side totalling 12
        ' (10 + 2).
        Assert.Equal("4|12|12", Scalar("SELECT CAST(COUNT(*) AS varchar(5)) + '|' + CAST(SUM(Qty_In) AS varchar(9)) + '|' + CAST(SUM(Qty_Out) AS varchar(9)) FROM tb_Transaction WHERE Process_Id = 3 AND Customer_Index = '" & k & "'"))
        Assert.Equal("2", Scalar("SELECT COUNT(*) FROM VIEW_MovementSummary WHERE Movement_Index = '" & index & "'"))
    End Sub

    ''' <summary>
    ''' The thread is marked background, so a form that never closes does not keep the test process
    ''' alive. This test sets no culture on the form thread.
    ''' </summary>
    <Fact>
    Public Sub MovementSearch_ListsTheCustomersReceiptStock_UnderEveryStatusAndType()
        Dim k = NewMovementStock()
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Using frm As New frmMovement_Search
                    frm.Show()
                    ' Store "1" matches the Warehouse_Index of the seeded room and locations, and
                    ' room k is the one NewMovementStock made.
                    CType(frm.Controls.Find("cbStore", True)(0), ComboBox).SelectedValue = "1"
                    CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).SelectedValue = k
                    ' The customer goes into both Text and Tag of the box before the search button
                    ' is clicked.
                    frm.Controls.Find("txtCustomer_Id", True)(0).Text = k
                    frm.Controls.Find("txtCustomer_Id", True)(0).Tag = k
                    CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick()
                    Dim grid = CType(frm.Controls.Find("grdInventory", True)(0), DataGridView)
                    ' Each grid row becomes "tag/quantity" in grid order, and the expected order
                    ' is tag k1 then tag k2.
                    found = String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Tag_No").Value.ToString & "/" & r.Cells("Qty_Bal").Value.ToString))
                End Using
            End Sub) With {.IsBackground = True}
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal(k & "1/10," & k & "2/5", found)
    End Sub

    ''' <summary>
    ''' The balance row has no Customer_Index; only its order carries the customer. The test expects
    ''' the search to reach the row through the order, give a quantity sum of 7, and show "0.00" in
    ''' txtPackage.
    ''' </summary>
    <Fact>
    Public Sub StockOnHand_ListsAReceiptsBalanceUnderItsOrdersCustomer_AndSumsIt()
        Dim customer = NewIndex()
        For Each statement In {"INSERT INTO tb_Order (Order_Index, Order_No, Customer_Index) VALUES ('" & customer & "', 'RC2', '" & customer & "')",
                               "INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, PLot, Qty_Bal, Volume_Bal) VALUES ('" & customer & "', '0010000000007', '" & customer & "', 'P1', 7, 0)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmCheckStock_By_Condition_bak
                    frm.Show()
                    CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    frm.Load_Grd(frm.SetCondition_forSearch())
                    ' Called after Load_Grd, so the sums are taken once the grid holds the search
                    ' result.
                    frm.Get_SumData()
                    found = frm.Controls.Find("txtSumQty", True)(0).Text & "|" & frm.Controls.Find("txtPackage", True)(0).Text
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("7|0.00", found)
    End Sub

    ''' <summary>
    ''' Line whole has 5 ordered and 5 placed; line part has 7 ordered and 3 placed. Only the part
    ''' line should be listed, with 7 - 3 = 4 still to put away.
    ''' </summary>
    <Fact>
    Public Sub StockCardNotPutAway_ListsWhatOfAReceiptsLinesIsStillToPutAway()
        ' Four fresh keys: the customer, the order and its two lines.
        Dim customer = NewIndex(), order = NewIndex(), whole = NewIndex(), part = NewIndex()
        For Each statement In {"INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index, Status) VALUES ('" & order & "', 'RC-NP', '2024-05-02', '" & customer & "', 1)",
                         "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Total_Qty, Status) VALUES ('" & whole & "', '" & order & "', '0010000000007', 5, 1)",
                         "INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index, Total_Qty, Status) VALUES ('" & part & "', '" & order & "', '0010000000007', 7, 1)",
                         "INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index, Order_Index, Total_Qty, Status) VALUES ('" & NewIndex() & "', '" & whole & "', '" & order & "', 5, 1)",
                         "INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index, Order_Index, Total_Qty, Status) VALUES ('" & NewIndex() & "', '" & part & "', '" & order & "', 3, 1)"}
            Dim db As New DBType_SQLServer
            db.SetSQLString = statement
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next
        Dim found As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmStockCard_V2
                    frm.Show()
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    GetType(frmStockCard_V2).GetMethod("getOrderNotPutaway", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
                    Dim grid = CType(frm.Controls.Find("grdOrder", True)(0), DataGridView)
                    found = grid.Rows.Count & "|" & grid.Rows(0).Cells("ColOrder_No").Value & "|" & grid.Rows(0).Cells("ColQty").Value
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("1|RC-NP|4", found)
    End Sub

    ''' <summary>
    ''' No thread, no culture change and no Using; the form is disposed at the end. The withdrawal
    ''' rows reuse the one fresh value as withdrawal index, item index and order index.
    ''' </summary>
    <Fact>
    Public Sub StockByOrder_ClosesWithALineAndItsWithdrawalShown()
        Dim order = NewIndex()
        Scalar("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Status) VALUES ('" & order & "', 'W1', '2031-04-15', 1)")
        Scalar("INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, Order_Index, Sku_Index, Plot, ItemStatus_Index, Qty) VALUES ('" & order & "', '" & order & "', '" & order & "', 'S1', '', 'IS1', 2)")
        Dim frm As New frmCheckStock_By_Order
        frm.Show()
        Dim grd = CType(frm.Controls.Find("grdOrderItem", True)(0), DataGridView)
        ' Row 0 gets the order, sku, empty lot and item status (in the cell's Tag) that the
        ' withdrawal item was seeded with.
        grd.Rows.Add()
        grd.Rows(0).Cells("Order_Index").Value = order
        grd.Rows(0).Cells("Sku_Index").Value = "S1"
        grd.Rows(0).Cells("PLot").Value = ""
        grd.Rows(0).Cells("ItemStatus_Index").Tag = "IS1"
        ' A second row is added so the current cell can move away and back, which makes row 0 the
        ' newly entered row.
        grd.Rows.Add()
        grd.CurrentCell = grd.Rows(1).Cells("Order_No")
        grd.CurrentCell = grd.Rows(0).Cells("Order_No")
        ' Entering row 0 is expected to list its one matching withdrawal line.
        Assert.Equal(1, CType(frm.Controls.Find("grdWithdrawItemLocation", True)(0), DataGridView).Rows.Count)
        frm.Dispose()
    End Sub

    ''' <summary>Stock card over a period: a movement at 23:30 on the last day is in it, one on the day after is not.</summary>
    <Fact>
    Public Sub StockCard_PeriodTakesTheWholeOfItsLastDay()
        Dim customer = NewIndex()
        ' Each string supplies index, process id, quantity in, quantity out and transaction time.
        ' The 7 falls late on the To date and the 5 just after that day's midnight.
        For Each row In {"'" & NewIndex() & "', 1, 7, 0, '2024-05-02 23:30:00'", "'" & NewIndex() & "', 1, 5, 0, '2024-05-03 00:30:00'"}
            Scalar("INSERT INTO tb_Transaction (Transaction_Index, Process_Id, Qty_In, Qty_Out, Transation_Date, Transaction_Id, Sku_Index, Tag_No, Customer_Index) " &
                   "VALUES (" & row & ", 'RC1', '0010000000007', 'TAG-1', '" & customer & "')")
        Next
        Dim totals As String = ""
        Dim screen As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Using frm As New frmStockCard_V2
                    frm.Show()
                    frm.Controls.Find("txtCustomerID", True)(0).Tag = customer
                    ' The box turns the period filter on.
                    CType(frm.Controls.Find("chkDate", True)(0), CheckBox).Checked = True
                    CType(frm.Controls.Find("dtpFromDate_M", True)(0), DateTimePicker).Value = New Date(2024, 5, 1)
                    ' The picked To date has a midnight time. The expected single row of 7 shows
                    ' that the filter must reach the end of that day, not stop at midnight.
                    CType(frm.Controls.Find("dtpToDate_M", True)(0), DateTimePicker).Value = New Date(2024, 5, 2)
                    Dim dt = CType(GetType(frmStockCard_V2).GetMethod("Set_strSQL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing), DataTable)
                    totals = dt.Rows.Count & "|" & frm.Controls.Find("txtSum_In", True)(0).Text
                End Using
            End Sub)
        screen.SetApartmentState(Threading.ApartmentState.STA)
        screen.Start()
        Assert.True(screen.Join(60000), "the screen stopped (an error message?)")
        Assert.Equal("1|7", totals)
    End Sub

    ''' <summary>Item status transfer (frmMovement_TAG): a line picked without lot or serial number (NULL, as the search gives it) is saved, with the weight and volume its grid row shows.</summary>
    <Fact>
    Public Sub MovementScreen_SavesTheWeightAndVolumeOfItsGridRow()
        Dim k = NewMovementStock()
        ' The item status description "Good " & k is the text that the picked row's ItemStatus_Des
        ' carries.
        Scalar("INSERT INTO ms_ItemStatus (ItemStatus_Index, Description, status_id) VALUES ('" & k & "S', 'Good " & k & "', 0)")
        Dim messages As List(Of String)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Using frm As New frmMovement_TAG
                frm.Show()
                ' The grid rows are stood up as a DataTable of text columns with the names the
                ' save reads. Nothing for Lot_No, Serial_No and the pallet columns leaves those
                ' cells DBNull.
                Dim picked As New DataTable
                For Each name In {"Location_Alias", "To_Location_Index", "Sku_Index", "Order_Index", "ItemStatus_Des", "Lot_No", "Plot", "Serial_No", "Tag_No", "Move_Total_Qty",
                                  "Move_Weight", "Move_Volume", "Move_with_PalletType_Index", "Move_with_Pallet_Qty", "clReference1", "clReference2", "Customer_Index"}
                    picked.Columns.Add(name)
                Next
                picked.Rows.Add(k & "A", k & "B", "0010000000007", k, "Good " & k, Nothing, "P1", Nothing, k & "1", "10", "12.5", "0.75", Nothing, Nothing, "", "", k)
                CType(frm.Controls.Find("grdMovementItemLocation", True)(0), DataGridView).DataSource = picked
                ' The save click runs through Part015MasterDataTests.ClosingMessages, and its list
                ' of message texts is checked below.
                messages = Part015MasterDataTests.ClosingMessages(frm, Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick())
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' Exactly one message, the form's save-result text, is expected; any other message would
        ' make the list differ.
        Assert.Equal({"ผลการบันทึกข้อมูล"}, messages)
        ' The grid's "12.5" and "0.75" must arrive as the stored Weight and Volume.
        Assert.Equal("12.5|0.75", Scalar("SELECT CAST(Weight AS varchar(9)) + '|' + CAST(Volume AS varchar(9)) FROM tb_MovementItemLocation WHERE Tag_No = '" & k & "1'"))
    End Sub

    ''' <summary>Receive location dialog: editing a location abroad shows its stored country, and saving keeps it.</summary>
    <Fact>
    Public Sub ReceiveLocationDialog_EditKeepsTheLocationsCountry()
        ' Two countries are seeded, and the location is stored with Str3 holding the JP index.
        Scalar("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T008RTH','TH','THAILAND',0),('T008RJP','JP','JAPAN',0)")
        Scalar("INSERT INTO ms_Customer_Receive_Location (Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, Receive_Location_Name, Str3, Str4, Str5, status_id) " &
               "VALUES ('T008RL1','T008RL1','T008RC','Tokyo site','T008RJP','Tokyo','Shinjuku',0)")
        ' SaveType 1 with the location and customer indexes opens the dialog on the stored row.
        ' Show and Save both run through ClosingMessages, whose results are not checked here.
        Using frm As New frmCustomer_Receive_Location With {.SaveType = 1, .Customer_Receive_Location_Index = "T008RL1", .Customer_Index = "T008RC"}
            Part015MasterDataTests.ClosingMessages(frm, AddressOf frm.Show)
            Part015MasterDataTests.ClosingMessages(frm, Sub() DirectCast(frm.Controls.Find("btnSave", True)(0), Button).PerformClick())
        End Using
        ' After the save, Str3 must still hold the JP index, not the other seeded country.
        Assert.Equal("T008RJP", Scalar("SELECT Str3 FROM ms_Customer_Receive_Location WHERE Customer_Receive_Location_Index = 'T008RL1'"))
    End Sub

    ''' <summary>An order of two lines put at two locations: each line's assets take the location, tag and weight of their own line.</summary>
    <Fact>
    Public Sub AssetSaveOfAnOrder_GivesEachLinesAssetsTheLocationAndWeightOfThatLine()
        ' Eleven characters leave one for the suffix, so k names the order, and k1 and k2 name
        ' each line and its item location, balance, asset and asset transaction.
        Dim k = NewIndex().Substring(0, 11)
        Scalar("INSERT INTO tb_Order (Order_Index, Order_No, Order_Date, Customer_Index) VALUES ('" & k & "', '" & k & "', '2031-05-06', 'T008AC')")
        Scalar("INSERT INTO tb_OrderItem (OrderItem_Index, Order_Index, Sku_Index) VALUES ('" & k & "1', '" & k & "', 'T008AS'), ('" & k & "2', '" & k & "', 'T008AS')")
        Scalar("INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, OrderItem_Index, Order_Index, Sku_Index, Location_Index, Tag_No, Weight, Volume) " &
               "VALUES ('" & k & "1', '" & k & "1', '" & k & "', 'T008AS', 'T008AL1', 'T008AT1', 2.5, 0), ('" & k & "2', '" & k & "2', '" & k & "', 'T008AS', 'T008AL2', 'T008AT2', 0, 0)")
        Scalar("INSERT INTO tb_LocationBalance (LocationBalance_Index, OrderItem_Index, Location_Index) VALUES ('" & k & "1', '" & k & "1', 'T008AL1'), ('" & k & "2', '" & k & "2', 'T008AL2')")
        ' Both assets start with status -9 and no location or tag, so anything found there
        ' afterwards came from the save.
        Scalar("INSERT INTO tb_AssetLocationBalance (AssetLocationBalance_Index, Order_Index, OrderItem_Index, Serial_No, Status) VALUES ('" & k & "1', '" & k & "', '" & k & "1', 'S1', -9), ('" & k & "2', '" & k & "', '" & k & "2', 'S2', -9)")
        Scalar("INSERT INTO tb_AssetTransaction (AssetTransaction_Index, Order_Index, OrderItem_Index, Serial_No) VALUES ('" & k & "1', '" & k & "', '" & k & "1', 'S1'), ('" & k & "2', '" & k & "', '" & k & "2', 'S2')")

        ' The save is given only the order index.
        Call New tb_AssetTransaction().SaveDataTransaction(k)

        Assert.Equal("T008AL1|T008AT1", Scalar("SELECT Location_Index + '|' + Tag_No FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & k & "1'"))
        Assert.Equal("T008AL2|T008AT2", Scalar("SELECT Location_Index + '|' + Tag_No FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & k & "2'"))
        Assert.Equal("T008AL1|T008AT1", Scalar("SELECT To_Location_Index + '|' + Tag_No FROM tb_AssetTransaction WHERE AssetTransaction_Index = '" & k & "1'"))
        Assert.Equal("T008AL2|T008AT2", Scalar("SELECT To_Location_Index + '|' + Tag_No FROM tb_AssetTransaction WHERE AssetTransaction_Index = '" & k & "2'"))
        Assert.Equal("2.5", Scalar("SELECT CAST(Weight_Bal AS varchar(9)) FROM tb_AssetLocationBalance WHERE AssetLocationBalance_Index = '" & k & "1'"))
    End Sub

    ''' <summary>Consignee dialog: editing one saved with no province opens with its title and no error.</summary>
    <Fact>
    Public Sub ConsigneeDialog_EditOfOneWithNoProvince_OpensWithItsTitle()
        ' A province exists, but the shipping row stores an empty Province_Index, and its Title
        ' holds the title name text rather than an index.
        Scalar("INSERT INTO ms_Province (Province_index, Province, Province_Id, status_id) VALUES ('T008CPV1', 'Bangkok', 'T008CPV1', 0)")
        Scalar("INSERT INTO ms_Title (title_Index, title_Id, title_Name, status_id) VALUES ('T008CTI1', 'T008CTI1', 'T008 Khun', 0)")
        Scalar("INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Customer_Index, Str1, Company_Name, Title, Province_Index, status_id) " &
               "VALUES ('T008CS1', 'T008CC', 'T008CS1', 'Consignee', 'T008 Khun', '', 0)")
        Using frm As New frmGet_CustomerShipping_Old With {.SaveType = 1, .Customer_Shipping_Index = "T008CS1", .Customer_Index = "T008CC"}
            ' Showing the form must produce no message at all.
            Assert.Empty(Part015MasterDataTests.ClosingMessages(frm, AddressOf frm.Show))
            ' The stored title name must come up as the combo box text.
            Assert.Equal("T008 Khun", frm.Controls.Find("cboTitle", True)(0).Text)
        End Using
    End Sub
End Class
