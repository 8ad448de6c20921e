' Tests for the report-designer search screens, the management reports and the graph reports. Each
' test inserts rows under fixed T035-prefixed keys, then either calls a data class with a
' hand-written condition or makes a screen build its condition. For a screen it calls the screen's
' private condition method or click handler through reflection and passes the result to the
' matching Repor_Customize_Graph or Loading_Report_TM method. The tests then check single rows or
' row lists from the result, so any extra matching row makes Single or the array comparison fail.
Imports WMS_STD_REPORT_Design

''' <summary>Part 035: the tracking and serial-number search screens of the report designer part.</summary>
<Collection("Database")>
Public Class Part035Tests

    ''' <summary>
    ''' Runs one SQL statement as a non-query on a new DBType_SQLServer.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Every key is built from the prefix. For example, "T035A" gives header T035AW, number
    ''' T035A-WD, item T035AI, location lines T035AL1 and T035AL2, and serials T035A-SN1 and
    ''' T035A-SN2. The two location lines have quantities 2 and 3 and prices 10 and 15, so the sums
    ''' are 5 and 25. The status argument lets a test insert a cancelled withdrawal with -1.
    ''' </summary>
    Private Shared Sub InsertWithdrawal(ByVal key As String, ByVal status As Integer)
        Exec($"INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Customer_Shipping_Index, SO_No, Vehicle_No, Status) VALUES ('{key}W', '{key}-WD', '2031-05-02 10:00:00', 'T035C', 'T035CS', '{key}-SO', 'TRUCK-1', {status})")
        Exec($"INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, Str4, Mfg_Date, Exp_Date) VALUES ('{key}I', '{key}W', 'T035S', 'PL-9', '2031-01-01', '2032-01-01')")
        Exec($"INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, WithdrawItem_Index, Order_Index, Sku_Index, Package_Index, Serial_No, Qty, Total_Qty, Weight, Volume, Price, Item_Qty, add_by) VALUES ('{key}L1', '{key}W', '{key}I', 'T035O', 'T035S', 'T035P', '{key}-SN1', 2, 2, 1, 1, 10, 2, 'tester')")
        Exec($"INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, WithdrawItem_Index, Order_Index, Sku_Index, Package_Index, Serial_No, Qty, Total_Qty, Weight, Volume, Price, Item_Qty, add_by) VALUES ('{key}L2', '{key}W', '{key}I', 'T035O', 'T035S', 'T035P', '{key}-SN2', 3, 3, 1, 1, 15, 3, 'tester')")
    End Sub

    ''' <summary>
    ''' The fixed master rows are deleted before they are inserted, so every test that calls this
    ''' starts from one copy of each, with no duplicate-key failure.
    ''' </summary>
    Private Shared Sub InsertMasters()
        Exec("DELETE FROM ms_SKU WHERE Sku_Index = 'T035S'")
        Exec("DELETE FROM ms_Package WHERE Package_Index = 'T035P'")
        Exec("DELETE FROM ms_Customer_Shipping WHERE Customer_Shipping_Index = 'T035CS'")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index) VALUES ('T035S', 'T035-SKU', 'Tracked goods', 'T035P')")
        Exec("INSERT INTO ms_Package (Package_Index, Description) VALUES ('T035P', 'BOX')")
        Exec("INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Company_Name) VALUES ('T035CS', 'Consignee 035')")
    End Sub

    ''' <summary>The tracking screen's withdrawal search: one line per item of the withdrawal, its location lines summed.</summary>
    <Fact>
    Public Sub Tracking_WithdrawSearch_SumsTheLocationLinesOfTheWithdrawal()
        InsertMasters()
        InsertWithdrawal("T035A", 1)
        Dim tracking As New Tracking
        ' The condition is passed complete, WHERE included. Single shows that the item's two
        ' location lines come back as one row: Qty 2 + 3 = 5 and Price_Out 10 + 15 = 25, with the
        ' package description and the item's Str4.
        tracking.getWithdrawItemLocationDetail(" WHERE (1=1)  AND (Withdraw_No = 'T035A-WD')")
        Dim row = tracking.DataTable.Rows.Cast(Of DataRow).Single
        Assert.Equal("T035-SKU", row("SKU_Id").ToString)
        Assert.Equal(5.0, CDbl(row("Qty")))
        Assert.Equal(25.0, CDbl(row("Price_Out")))
        Assert.Equal("BOX", row("Sku_PackageDescription").ToString)
        Assert.Equal("PL-9", row("str4").ToString)
    End Sub

    ''' <summary>The tracking screen's withdrawal search shows the lines' weight under Net.Wt and their volume under Volume, totals too.</summary>
    <Fact>
    Public Sub Tracking_WithdrawSearch_ShowsWeightAndVolumeInTheirOwnColumns()
        InsertMasters()
        InsertWithdrawal("T035W", 1)
        ' Both lines' weights and volumes are overwritten so the sums can be told apart: 10 + 28 =
        ' 38 and 0.1 + 0.28 = 0.38.
        Exec("UPDATE tb_WithdrawItemLocation SET Weight = 10, Volume = 0.1 WHERE WithdrawItemLocation_Index = 'T035WL1'")
        Exec("UPDATE tb_WithdrawItemLocation SET Weight = 28, Volume = 0.28 WHERE WithdrawItemLocation_Index = 'T035WL2'")
        Using frm As New frmTracking
            ' OnLoad is invoked through reflection so the form's Load handling runs without
            ' showing the form.
            GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
            ' Document type index 1 with the withdrawal number typed in is the search the test
            ' runs against withdrawals.
            CType(frm.Controls.Find("cboDocType", True)(0), ComboBox).SelectedIndex = 1
            frm.Controls.Find("txtDocType", True)(0).Text = "T035W-WD"
            ' btnSearch_Click is private, so it is invoked through reflection. The totals boxes
            ' are expected to show four decimals, as in "38.0000".
            GetType(frmTracking).GetMethod("btnSearch_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            Dim row = CType(frm.Controls.Find("grdWithdrawItemLocation", True)(0), DataGridView).Rows(0)
            Assert.Equal(38.0, CDbl(row.Cells("OutWeight").Value))
            Assert.Equal(0.38, CDbl(row.Cells("OutVolume").Value))
            Assert.Equal("38.0000", frm.Controls.Find("txtSumNet_Wt", True)(0).Text)
            Assert.Equal("0.3800", frm.Controls.Find("txtSumVolume", True)(0).Text)
        End Using
    End Sub

    ''' <summary>A cancelled withdrawal is not tracked.</summary>
    <Fact>
    Public Sub Tracking_WithdrawSearch_LeavesOutACancelledWithdrawal()
        InsertMasters()
        ' A withdrawal with status -1 must give no rows for its own number.
        InsertWithdrawal("T035B", -1)
        Dim tracking As New Tracking
        tracking.getWithdrawItemLocationDetail(" WHERE (1=1)  AND (Withdraw_No = 'T035B-WD')")
        Assert.Equal(0, tracking.DataTable.Rows.Count)
    End Sub

    ''' <summary>The serial-number search finds the shipped serial number with its sales order and consignee.</summary>
    <Fact>
    Public Sub SearchSN_FindsTheShippedSerialNumber()
        InsertMasters()
        InsertWithdrawal("T035C", 1)
        Dim search As New Search_SN
        ' This condition starts with AND, unlike the tracking search's WHERE. SN2 belongs to the
        ' location line of 3, and its row must carry the header's SO_No, the consignee's
        ' Company_Name and the header's Vehicle_No.
        search.getSNItem(" AND (Serial_No ='T035C-SN2') ")
        Dim row = search.DataTable.Rows.Cast(Of DataRow).Single
        Assert.Equal("T035C-SO", row("SalesOrder_No").ToString)
        Assert.Equal("Consignee 035", row("Company_Name").ToString)
        Assert.Equal("TRUCK-1", row("Truck_No").ToString)
        Assert.Equal(3.0, CDbl(row("Total_Qty")))
    End Sub
    ''' <summary>The delivery tracking report (management report's Delivery KPI): the customer's sales order with the date
    ''' of the withdrawal picked for it.</summary>
    <Fact>
    Public Sub DeliveryTracking_ListsTheSalesOrder_WithItsWithdrawalDate()
        ' The sales order and the withdrawal share customer T035TC. The withdrawal's item points
        ' at the order through DocumentPlan_Index, and this link is how the report pairs the order
        ' with the withdrawal date.
        Exec("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Customer_Index, Process_Id, Status) VALUES ('T035SO', 'T035-SO', '2031-06-01', 'T035TC', 10, 2)")
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Status) VALUES ('T035TW', 'T035-TW', '2031-06-02 09:00:00', 'T035TC', 2)")
        Exec("INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Sku_Index, DocumentPlan_Index) VALUES ('T035TI', 'T035TW', 'T035S', 'T035SO')")
        ' The first argument filters by process and customer, and the second is left empty.
        Dim ds = New Loading_Report_TM().Report_TMSO_Tracking(" AND Process_ID = 10 AND Customer_index ='T035TC'", "")
        Dim row = ds.Tables("VIEW_RPT_TMSO_Tracking").Rows.Cast(Of DataRow).Single
        Assert.Equal("T035-SO", row("SalesOrder_No").ToString)
        Assert.Equal(New Date(2031, 6, 2, 9, 0, 0), CDate(row("Withdraw_Date")))
    End Sub

    ''' <summary>The transport summary (btnMgntTP3): its status list offers the transport status a manifest gives its orders,
    ''' and the summary filtered by it lists the order under that status's name.</summary>
    <Fact>
    Public Sub TransportSummary_StatusList_OffersTheStatusAManifestGivesItsOrders()
        ' The order starts with Status_Manifest 1. Saving a manifest whose header status is 6,
        ' with one item for this order, must change it. Otherwise the summary filtered by 6 finds
        ' no row and Single throws.
        Exec("INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Process_Id, Status, Status_Manifest) VALUES ('T035MS', 'T035-MS', '2031-07-01', 10, 2, 1)")
        Dim item As New WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifestItem(WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifestItem.enuOperation_Type.Insert) With {.TransportManifestItem_Index = "T035MI", .SalesOrder_Index = "T035MS", .Process_Id = 10}
        Dim header As New WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest(WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest.enuOperation_Type.Insert) With {.TransportManifest_Date = Now, .Status = 6}
        Call New WMS_STD_OUTB_Transport_Datalayer.ManifestTransaction(WMS_STD_OUTB_Transport_Datalayer.ManifestTransaction.enuOperation_Type.Add, header, New List(Of WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifestItem) From {item}).SaveData()
        Using frm As New frmTMSO_Summary
            frm.Show()
            Dim status = CType(frm.Controls.Find("cboDocumentStatus", True)(0), ComboBox)
            ' The status list is set by value to the header's status. Its displayed text must
            ' equal the Status_Manifest_Desc the summary returns, so the list and the report name
            ' that status the same way.
            status.SelectedValue = header.Status
            Dim row = New Loading_Report_TM().Report_TMSO_Summary(" AND SalesOrder_No = 'T035-MS' AND Status_Manifest = '" & CStr(status.SelectedValue) & "'").Tables(0).Rows.Cast(Of DataRow).Single
            Assert.Equal(status.Text, row("Status_Manifest_Desc").ToString)
        End Using
    End Sub

    ''' <summary>The stock-by-product-group graph (mnuReports_Special_PerSite3) filtered by its ticked customer.</summary>
    <Fact>
    Public Sub InventoryByProductGroup_FiltersByTheTickedCustomer()
        ' Stock is linked to its type through SKU, then product, then product type. The same SKU
        ' has 7 under an order of customer T035GC and 5 under an order of T035XC.
        Exec("INSERT INTO ms_ProductType (ProductType_Index, Description) VALUES ('T035PT', 'Graph type')")
        Exec("INSERT INTO ms_Product (Product_Index, ProductType_Index) VALUES ('T035PR', 'T035PT')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index) VALUES ('T035G', 'T035-G', 'T035PR')")
        Exec("INSERT INTO ms_ItemStatus (ItemStatus_Index, Description) VALUES ('T035IS', 'Good')")
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Name) VALUES ('T035GC', 'Graph customer'), ('T035XC', 'Other customer')")
        Exec("INSERT INTO tb_Order (Order_Index, Customer_Index) VALUES ('T035GO', 'T035GC'), ('T035GX', 'T035XC')")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, ItemStatus_Index, Qty_Bal, Volume_Bal) VALUES ('T035GB', 'T035G', 'T035GO', 'T035IS', 7, 1), ('T035GY', 'T035G', 'T035GX', 'T035IS', 5, 1)")
        Using frm As New frmInventoryByProductGroup
            ' Ticking the customer filter and giving the box a one-item list makes T035GC the
            ' chosen customer. The private ConditionQuery then builds the filter, and only the
            ' balance of 7 may remain.
            CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("cbCustomer", True)(0), ComboBox).DataSource = New List(Of String) From {"T035GC"}
            Dim condition = CStr(GetType(frmInventoryByProductGroup).GetMethod("ConditionQuery", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim row = New Repor_Customize_Graph().Report_InventoryByProductGroup("", condition).Tables(0).Rows.Cast(Of DataRow).Single
            Assert.Equal(7.0, CDbl(row("Qty_bal")))
        End Using
    End Sub

    ''' <summary>Space Usage by Bay (the management launcher's btnMgntWH1) for one room: a row per bay (lock) of that room with its pallets used and free.</summary>
    <Fact>
    Public Sub SpaceUsageByBay_ListsTheRoomsBays_WithPalletsUsedAndFree()
        ' Room T035R1 has bay T035BA, made of two locations of 2 pallets each, and bay T035BB, one
        ' location of 3. T035BC is in another room. One tag sits in B-1 and one in B-4.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Max_Pallet, status_id) VALUES ('T035B1', 'B-1', 'T035W', 'T035R1', 'T035BA', 2, 0), " &
             "('T035B2', 'B-2', 'T035W', 'T035R1', 'T035BA', 2, 0), ('T035B3', 'B-3', 'T035W', 'T035R1', 'T035BB', 3, 0), ('T035B4', 'B-4', 'T035W', 'T035R2', 'T035BC', 5, 0)")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Tag_No, Qty_Bal) VALUES ('T035BL1', 'T035B1', 'T035-T1', 4), ('T035BL4', 'T035B4', 'T035-T4', 6)")
        Using frm As New frmSpaceUtilization_By_LocationRack2
            CType(frm.Controls.Find("chkStore", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).DataSource = New List(Of String) From {"T035R1"}
            Dim condition = CStr(GetType(frmSpaceUtilization_By_LocationRack2).GetMethod("ConditionQueryString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim rows = New Repor_Customize_Graph().Report_SpaceUtilization_By_LocationRack2("", condition).Tables(0).Rows.Cast(Of DataRow)
            ' Per bay: BA has 1 tag out of 2 + 2 = 4 pallets, so 3 are free. BB has 0 of 3, so 3
            ' are free. BC is left out by the room filter.
            Assert.Equal({"T035BA 1 4 3", "T035BB 0 3 3"}, rows.Select(Function(r) String.Join(" ", {"Lock", "Count_tag", "Max_Pallet", "FreeBin"}.Select(Function(c) r(c).ToString))).ToArray)
        End Using
    End Sub

    ''' <summary>Space Usage by Bay with the lock filter ticked and no lock picked (or every lock unticked): every bay of the room.</summary>
    <Fact>
    Public Sub SpaceUsageByBay_LockFilterWithNoLockPicked_ListsEveryBayOfTheRoom()
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Max_Pallet, status_id) VALUES ('T035K1', 'K-1', 'T035W', 'T035K', 'T035KA', 2, 0), ('T035K2', 'K-2', 'T035W', 'T035K', 'T035KB', 3, 0)")
        Using frm As New frmSpaceUtilization_By_LocationRack2
            CType(frm.Controls.Find("chkStore", True)(0), CheckBox).Checked = True
            ' The lock filter is ticked but no lock is picked, and the condition must still list
            ' both bays of the room.
            CType(frm.Controls.Find("chbLock", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).DataSource = New List(Of String) From {"T035K"}
            Dim condition = CStr(GetType(frmSpaceUtilization_By_LocationRack2).GetMethod("ConditionQueryString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim rows = New Repor_Customize_Graph().Report_SpaceUtilization_By_LocationRack2("", condition).Tables(0).Rows.Cast(Of DataRow)
            Assert.Equal({"T035KA", "T035KB"}, rows.Select(Function(r) r("Lock").ToString).ToArray)
        End Using
    End Sub

    ''' <summary>Space Usage by Bay: the locks picked for one room are dropped, as the lock box is, when another room is chosen.</summary>
    <Fact>
    Public Sub SpaceUsageByBay_ChoosingAnotherRoom_DropsTheLocksPickedBefore()
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Max_Pallet, status_id) VALUES ('T035J1', 'J-1', 'T035W', 'T035J', 'T035JA', 2, 0), ('T035J2', 'J-2', 'T035W', 'T035J', 'T035JB', 3, 0)")
        Using frm As New frmSpaceUtilization_By_LocationRack2
            CType(frm.Controls.Find("chkStore", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("chbLock", True)(0), CheckBox).Checked = True
            Dim room = CType(frm.Controls.Find("cbRoom", True)(0), ComboBox)
            ' Setting the DataSource selects room T035X first. Moving to index 1 afterwards is a
            ' real change of room.
            room.DataSource = New List(Of String) From {"T035X", "T035J"}
            ' The private strLock is preset in the quoted form the chooser writes. After the room
            ' changes it must be gone, since both bays are listed.
            GetType(frmSpaceUtilization_By_LocationRack2).GetField("strLock", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(frm, "'T035JA'")
            room.SelectedIndex = 1
            Dim condition = CStr(GetType(frmSpaceUtilization_By_LocationRack2).GetMethod("ConditionQueryString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim rows = New Repor_Customize_Graph().Report_SpaceUtilization_By_LocationRack2("", condition).Tables(0).Rows.Cast(Of DataRow)
            Assert.Equal({"T035JA", "T035JB"}, rows.Select(Function(r) r("Lock").ToString).ToArray)
        End Using
    End Sub

    ''' <summary>Space Usage by Bay: the locks picked in the chooser are dropped, as the lock box is, when the lock filter is unticked and ticked again.</summary>
    <Fact>
    Public Sub SpaceUsageByBay_UntickingTheLockFilter_DropsTheLocksPickedBefore()
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Max_Pallet, status_id) VALUES ('T035U1', 'U-1', 'T035W', 'T035U', 'T035UA', 2, 0), ('T035U2', 'U-2', 'T035W', 'T035U', 'T035UB', 3, 0)")
        Using frm As New frmSpaceUtilization_By_LocationRack2
            ' The form is shown before the chooser is used. Setting the room fills the private
            ' _DtLock table, and ticking its Check column stands in for ticking a lock in the
            ' chooser.
            frm.Show()
            CType(frm.Controls.Find("chkStore", True)(0), CheckBox).Checked = True
            Dim lockFilter = CType(frm.Controls.Find("chbLock", True)(0), CheckBox)
            lockFilter.Checked = True
            CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).DataSource = New List(Of String) From {"T035U"}
            Dim locks = CType(GetType(frmSpaceUtilization_By_LocationRack2).GetField("_DtLock", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DataTable)
            locks.Select("Lock = 'T035UA'")(0)("Check") = True
            Part015MasterDataTests.ClosingMessages(frm, Sub() CType(frm.Controls.Find("btnChooesLock", True)(0), Button).PerformClick())
            ' The chooser writes the picked locks quoted, as in "'T035UA'".
            Assert.Equal("'T035UA'", frm.Controls.Find("txtLock", True)(0).Text)
            ' Unticking and ticking the lock filter again must empty the lock box, and the
            ' condition must then list every bay.
            lockFilter.Checked = False
            lockFilter.Checked = True
            Assert.Equal("", frm.Controls.Find("txtLock", True)(0).Text)
            Dim condition = CStr(GetType(frmSpaceUtilization_By_LocationRack2).GetMethod("ConditionQueryString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim rows = New Repor_Customize_Graph().Report_SpaceUtilization_By_LocationRack2("", condition).Tables(0).Rows.Cast(Of DataRow)
            Assert.Equal({"T035UA", "T035UB"}, rows.Select(Function(r) r("Lock").ToString).ToArray)
        End Using
    End Sub

    ''' <summary>Space Usage by Bay: unticking every lock in the chooser empties the lock box, as the report then lists every bay.</summary>
    <Fact>
    Public Sub SpaceUsageByBay_UntickingEveryLockInTheChooser_EmptiesTheLockBox()
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Max_Pallet, status_id) VALUES ('T035V1', 'V-1', 'T035W', 'T035V', 'T035VA', 2, 0), ('T035V2', 'V-2', 'T035W', 'T035V', 'T035VB', 3, 0)")
        Using frm As New frmSpaceUtilization_By_LocationRack2
            frm.Show()
            CType(frm.Controls.Find("chkStore", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("chbLock", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).DataSource = New List(Of String) From {"T035V"}
            Dim locks = CType(GetType(frmSpaceUtilization_By_LocationRack2).GetField("_DtLock", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DataTable)
            ' choose presses the chooser button, with the shared helper closing any message box it
            ' shows.
            Dim choose = Sub() Part015MasterDataTests.ClosingMessages(frm, Sub() CType(frm.Controls.Find("btnChooesLock", True)(0), Button).PerformClick())
            locks.Select("Lock = 'T035VA'")(0)("Check") = True
            choose()
            Assert.Equal("'T035VA'", frm.Controls.Find("txtLock", True)(0).Text)
            ' After the only ticked lock is unticked, choosing again must leave the lock box empty
            ' rather than keep 'T035VA'.
            locks.Select("Lock = 'T035VA'")(0)("Check") = False
            choose()
            Assert.Equal("", frm.Controls.Find("txtLock", True)(0).Text)
            Dim condition = CStr(GetType(frmSpaceUtilization_By_LocationRack2).GetMethod("ConditionQueryString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Dim rows = New Repor_Customize_Graph().Report_SpaceUtilization_By_LocationRack2("", condition).Tables(0).Rows.Cast(Of DataRow)
            Assert.Equal({"T035VA", "T035VB"}, rows.Select(Function(r) r("Lock").ToString).ToArray)
        End Using
    End Sub

    ''' <summary>The stock aging graphs (btnMgntAging4, and btnMgntAging5 by SKU range): stock received exactly 30 days ago is in the
    ''' 1 - 3 month bar; a begin and end SKU take the begin SKU itself and codes that extend the end SKU.</summary>
    <Fact>
    Public Sub InventoryAging_CountsStockOfThirtyDaysInItsBar_AndTheSkuRangeTakesBothEnds()
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Name) VALUES ('T035AC', 'Aging customer')")
        ' Order dates are set relative to the server's GETDATE: one 30 days back and one 2 days
        ' back.
        Exec("INSERT INTO tb_Order (Order_Index, Customer_Index, Order_Date) VALUES ('T035AO', 'T035AC', DATEADD(day, -30, GETDATE())), ('T035AN', 'T035AC', DATEADD(day, -2, GETDATE()))")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id) VALUES ('T035A0', 'T035-AGE'), ('T035A1', 'T035-R1'), ('T035A2', 'T035-R2'), ('T035A3', 'T035-R3X'), ('T035A4', 'T035-R4')")
        ' The range SKUs hold 1, 2, 4 and 8, so each sum shows which were taken. For example, 7 =
        ' 1 + 2 + 4 means R1, R2 and R3X are in and R4 is out.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Qty_Bal) VALUES ('T035AB', 'T035A0', 'T035AO', 4), " &
             "('T035AB1', 'T035A1', 'T035AN', 1), ('T035AB2', 'T035A2', 'T035AN', 2), ('T035AB3', 'T035A3', 'T035AN', 4), ('T035AB4', 'T035A4', 'T035AN', 8)")
        Dim graph As New Repor_Customize_Graph
        ' Both aging reports, one filtered by order and one by SKU, must put the 4 units received
        ' 30 days ago in row 1.
        Assert.Equal(4.0, CDbl(graph.Report_Inventory_Aging(" AND dbo.tb_Order.Order_Index = 'T035AO'", False).Tables(0).Rows(1)("Qty")))
        Assert.Equal(4.0, CDbl(graph.Report_Inventory_StockOnHand_Aging(" AND Sku_Id = 'T035-AGE'", False).Tables(0).Rows(1)("Qty")))
        Using frm As New frmSkuExpireDate
            frm.Controls.Find("txtSku_Begin", True)(0).Text = "T035-R1"
            frm.Controls.Find("txtSku_End", True)(0).Text = "T035-R3"
            ' The screen's private ConditonQuery builds the SKU range from the begin and end
            ' boxes. With end "T035-R3", the code T035-R3X, which extends it, is taken.
            Dim condition = CStr(GetType(frmSkuExpireDate).GetMethod("ConditonQuery", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing))
            Assert.Equal(7.0, CDbl(graph.Report_Inventory_StockOnHand_Aging(condition, False).Tables(0).Rows(0)("Qty")))
        End Using
    End Sub

    ''' <summary>Average aging by product group (btnMgntWH3): mean and median over all stock lines of the type, whatever their
    ''' receipt dates; a type with one stock line has that line's age as median.</summary>
    <Fact>
    Public Sub AverageAging_TakesMeanAndMedianOverAllStockLinesOfTheType()
        ' Type T035MT has lines aged 10, 20 and 60 days: mean (10 + 20 + 60) / 3 = 30 and median
        ' 20. Type T035MU has one line aged 15, which is both its mean and its median.
        Exec("INSERT INTO ms_ProductType (ProductType_Index, Description, Status_id) VALUES ('T035MT', 'Aging type 035', 0), ('T035MU', 'Single type 035', 0)")
        Exec("INSERT INTO ms_Product (Product_Index, ProductType_Index) VALUES ('T035MP', 'T035MT'), ('T035MQ', 'T035MU')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index) VALUES ('T035MS', 'T035-M', 'T035MP'), ('T035MV', 'T035-MV', 'T035MQ')")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date) VALUES ('T035M1', DATEADD(day, -10, GETDATE())), ('T035M2', DATEADD(day, -20, GETDATE())), ('T035M3', DATEADD(day, -60, GETDATE())), ('T035M4', DATEADD(day, -15, GETDATE()))")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Sku_Index, Order_Index, Qty_Bal) VALUES ('T035MB1', 'T035MS', 'T035M1', 1), ('T035MB2', 'T035MS', 'T035M2', 1), ('T035MB3', 'T035MS', 'T035M3', 1), ('T035MB4', 'T035MV', 'T035M4', 1)")
        Dim rows = New Repor_Customize_Graph().Report_AverageAgingReportbyProductGroup(" AND ProductType_index IN ('T035MT', 'T035MU')", "").Tables(0).Rows.Cast(Of DataRow).ToList
        ' Each Double is turned into text in its shortest form, so 30 appears as "30".
        Assert.Equal({"Aging type 035 30 20", "Single type 035 15 15"}, rows.Select(Function(r) r("Product_Type").ToString & " " & CDbl(r("Mean")) & " " & CDbl(r("Median"))).ToArray)
    End Sub

    ''' <summary>Putaway compare (btnMgntWH6): the share of putaways to another location than suggested is a percentage, not 0.</summary>
    <Fact>
    Public Sub ComparePutAway_ShowsTheShareOfTheTotalAsPercent()
        Exec("INSERT INTO tb_Order (Order_Index, Customer_Index) VALUES ('T035PO', 'T035PC')")
        Exec("INSERT INTO tb_OrderItemLocation (OrderItemLocation_Index, Order_Index) VALUES ('T035PL1', 'T035PO'), ('T035PL2', 'T035PO')")
        ' Of the two putaways, one went from A-01 to B-01 and one stayed at A-02.
        Exec("INSERT INTO tb_OrderItemPutawayCompare (SugguestLocation_Alias, OrderItemLocation_Index, ActualLocation_Alias, add_by) VALUES ('A-01', 'T035PL1', 'B-01', 'T035U'), ('A-02', 'T035PL2', 'A-02', 'T035U')")
        Dim row = New Repor_Customize_Graph().Report_rptComparePutAway("", " AND O.Order_Index = 'T035PO'").Tables(0).Rows.Cast(Of DataRow).Single
        ' The percentage must equal the count times 100, integer-divided by the total. If one of
        ' the two is counted, that is 1 * 100 \ 2 = 50, and the second assertion rules out 0.
        Assert.Equal(CInt(row("Qty_SugguestLocation_Alias")) * 100 \ CInt(row("Total_Location")), CInt(row("Qty_Persent")))
        Assert.NotEqual(0, CInt(row("Qty_Persent")))
    End Sub

    ''' <summary>The space usage screens: picking another warehouse lists that warehouse's rooms.</summary>
    <Theory>
    <InlineData(GetType(frmSpaceUtilization_By_LocationRack2))>
    <InlineData(GetType(frmSpaceUtilization_By_LocationRack))>
    Public Sub SpaceUsage_PickingAWarehouse_ListsItsRooms(ByVal formType As Type)
        ' The warehouses and rooms are deleted first, so each run of the theory starts from one
        ' copy of each.
        Exec("DELETE FROM ms_Warehouse WHERE Warehouse_Index IN ('T035WA', 'T035WB')")
        Exec("DELETE FROM ms_Room WHERE Room_Index IN ('T035RA', 'T035RB')")
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, Warehouse_Id, Description, status_id) VALUES ('T035WA', 'T035-WA', 'Store A', 0), ('T035WB', 'T035-WB', 'Store B', 0)")
        Exec("INSERT INTO ms_Room (Room_Index, Warehouse_Index, Description, status_id) VALUES ('T035RA', 'T035WA', 'Room A', 0), ('T035RB', 'T035WB', 'Room B', 0)")
        ' Activator.CreateInstance needs a public parameterless constructor on both screen types.
        Using frm = CType(Activator.CreateInstance(formType), Form)
            GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
            Dim store = CType(frm.Controls.Find("cbStore", True)(0), ComboBox)
            store.SelectedValue = "T035WB"
            ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so the
            ' protected OnSelectionChangeCommitted is invoked through reflection to run the
            ' screen's handler.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(store, {EventArgs.Empty})
            ' The room list must then hold only the room of warehouse T035WB.
            Dim rooms = CType(CType(frm.Controls.Find("cbRoom", True)(0), ComboBox).DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Room_Index").ToString).ToArray
            Assert.Equal({"T035RB"}, rooms)
        End Using
    End Sub

    ''' <summary>Ticking the status filter of a process with no statuses leaves it empty, without an error.</summary>
    <Fact>
    Public Sub StatusFilter_TickedWithNoStatuses_StaysEmpty()
        Using status As New ucStatus
            ' The test expects LoadStatus with this value to find no statuses. Ticking the filter
            ' must then leave the box's text empty without throwing.
            status.LoadStatus(9037)
            status.chkStatus.Checked = True
            Assert.Equal("", status.cbStatus.Text)
        End Using
    End Sub

    ''' <summary>The report's text filter sends what the box holds: typed, then wiped, it sends nothing.</summary>
    <Fact>
    Public Sub TextFilter_TypedThenWiped_HoldsNoText()
        Using box As New ucTextBox
            ' The value the filter sends, txtBox_Obj.txtBox, must follow the inner text box. After
            ' typing and wiping, it must be empty rather than still "T034C".
            box.txtTextBox.Text = "T034C"
            box.txtTextBox.Text = ""
            Assert.Equal("", box.txtBox_Obj.txtBox)
        End Using
    End Sub
End Class
