' Integration tests that drive the warehouse master-data forms and data-layer classes against a
' live SQL Server database. Both classes sit in the xUnit "Database" collection, so their tests
' run one after another and not in parallel with other tests in that collection. Each test seeds
' rows keyed with a T015 prefix through a local Exec helper, then works a form or a data-layer
' object. It reads the result back from the form's controls or through a second query. Tests that
' cause message boxes run a Windows Forms timer whose Tick, raised through the modal box's own
' message loop, closes every other open form. Tests that change shared settings (zone order,
' thread culture) put them back in a Finally block.
Imports WMS_STD_Master

''' <summary>Part 015: the report register, the master popups and the master add / edit dialogs.</summary>
<Collection("Database")>
Public Class Part015Tests

    ''' <summary>
    ''' Builds a fresh connection object for each statement and sets the SQL text and the NonQuery
    ''' mode before EXEC_Command, which runs it. No result is read back, so this helper only seeds
    ''' or resets data.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub ConfigReport_RegisterListUpdateDelete()
        ' The report belongs to process 915 and is visible. Only the name, process and IsVisible
        ' matter to the list check below; the other fields are there so the later reads have
        ' values to show.
        Dim rpt As New config_Report With {.Report_Name = "T015_A", .Report_Group = "G", .Seq = 2, .View_Name = "ms_Plant",
            .DataSet_Name = "ds", .DataTable_Name = "dt", .Report_Path = "a.rpt", .Description = "Report A", .Process_Id = 915, .IsVisible = 1}
        rpt.Insert()
        ' Same process but IsVisible 0. The expected list at the next assert holds only T015_A, so
        ' GetListReportName must leave out hidden reports for that process.
        Dim hidden As New config_Report With {.Report_Name = "T015_B", .Process_Id = 915, .IsVisible = 0, .View_Name = "ms_Plant"}
        hidden.Insert()
        ' The result is not returned: it is left in rpt.DataTable, which the assert then reads, so
        ' any later call on rpt replaces it.
        rpt.GetListReportName(915)
        Assert.Equal({"T015_A"}, rpt.DataTable.AsEnumerable.Select(Function(r) r("Report_Name").ToString).ToArray)
        rpt.Description = "Report A2"
        Assert.True(rpt.Update())
        ' Rereads the row by name from the database, so the description checked next is the stored
        ' one and not the in-memory field set two lines above.
        rpt.GetDataConfigReport("T015_A", "")
        Assert.Equal("Report A2", rpt.DataTable.Rows(0)("Description").ToString)
        ' Delete returns True while the row exists and False once it is gone, so the second call
        ' shows that a missing row gives False rather than an exception.
        Assert.True(rpt.Delete())
        Assert.False(rpt.Delete())
        ' Update on a report name that was never inserted reports False, the same way Delete does
        ' for a missing row.
        Assert.False(New config_Report With {.Report_Name = "T015_none"}.Update())
    End Sub

    ''' <summary>Stock Blocking Control searched by a receipt's number: the grid lists that receipt's blocked lot
    ''' (as a return receipt saves it) with the number and the SKU's name.</summary>
    <Fact>
    Public Sub BlockedLots_SearchByReceiptNumber_ListsItsLotWithTheSkusName()
        ' Str1 is the SKU text the grid shows in its col_sku column; status_id 0 keeps the SKU
        ' live.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('T015BS', 'T015-BS', 'Jasmine rice', 0)")
        ' Two receipts are seeded so that the search has to pick one by its number rather than
        ' list every blocked lot.
        Exec("INSERT INTO tb_Order (Order_Index, Order_No) VALUES ('T015BO1', 'RC-T015-1'), ('T015BO2', 'RC-T015-2')")
        For Each order In {"T015BO1", "T015BO2"}
            ' The lot text is "LOT-" followed by the order index, so the receipt RC-T015-2 (index
            ' T015BO2) should come back with lot LOT-T015BO2.
            Dim block As New WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot(WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot.enuOperation_Type.ADDNEW)
            block.SaveData("", "T015BC", "T015BS", "", "LOT-" & order, order, "", "", Today)
        Next
        Using frm As New frmMainWithdraw_Block_CustomerLot
            ' Show creates the child controls and runs the form's load code before the test fills
            ' the search box.
            frm.Show()
            ' Controls.Find with True searches nested containers, and index 0 takes the first
            ' match, which throws if no control has that name.
            frm.Controls.Find("txtOrder", True)(0).Text = "RC-T015-2"
            ' Calls the search routine directly instead of clicking a button, so only the text
            ' typed in txtOrder steers it.
            frm.GetSearchBlockLot()
            Dim grid = CType(frm.Controls.Find("grdBlock_Lot", True)(0), DataGridView)
            ' Each data row is flattened to "receipt|SKU name|lot" and the blank new-row line at
            ' the bottom is skipped. Exactly one entry proves the other receipt's lot is filtered
            ' out.
            Assert.Equal({"RC-T015-2|Jasmine rice|LOT-T015BO2"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                         Select(Function(r) r.Cells("col_Order").Value.ToString & "|" & r.Cells("col_sku").Value.ToString & "|" & r.Cells("col_Plot").Value.ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigReport_GetReportInfo_UnknownNameThrows()
        ' Assert.Throws checks the exact type, so GetReportInfo has to raise a plain Exception for
        ' an unknown name, not a derived exception type.
        Assert.Throws(Of Exception)(Function() New config_Report().GetReportInfo("T015_missing"))
    End Sub

    <Fact>
    Public Sub ProductPopup_ListsTheCustomersLiveProducts_WithTheCallersCondition()
        ' Four SKUs set up the filter: S1 and S2 are live for customer C1, S3 belongs to C1 but
        ' has status -1, and S4 is live but belongs to C2. Only P1 and P2 should be listed.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S1','P1','หนึ่ง','One','T015C1',0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S2','P2','สอง','Two','T015C1',0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S3','P3','สาม','Three','T015C1',-1)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Str2, Customer_Index, status_id) VALUES ('T015S4','P4','สี่','Four','T015C2',0)")
        ' The customer index passed to the constructor limits the list to that customer's SKUs.
        Using frm As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "T015C1")
            ' The order of rows is not fixed, so the ids are sorted before comparing.
            Assert.Equal({"P1", "P2"}, frm.GetList("").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).OrderBy(Function(s) s).ToArray)
            ' The key "Two" matches only S2, through its Str2 value, so the search looks at that
            ' column as well as the id.
            Assert.Equal({"P2"}, frm.GetList("Two").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).ToArray)
            ' The condition text starts with " and" and is applied on top of the popup's own
            ' filter; excluding S1 leaves P2 even with an empty key.
            frm.ConditionSql = " and  ms_Sku.Sku_Index <> 'T015S1'"
            Assert.Equal({"P2"}, frm.GetList("").AsEnumerable.Select(Function(r) r("Sku_Id").ToString).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DefinitionPopup_KeepsTheDefinitionsOfTheGivenProcesses()
        ' Three definitions under processes 1, 2 and 4; all their ids start with D.
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D1','D1','x',1)")
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D2','D2','x',2)")
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id) VALUES ('T015D4','D4','x',4)")
        ' Proces_id takes a quoted, comma-separated list ready for SQL. With '1','4' the
        ' definition of process 2 must be dropped even though the key "D" matches it.
        Using frm As New frmDefinition_Popup With {.Proces_id = "'1','4'"}
            Assert.Equal({"D1", "D4"}, frm.GetList("D").AsEnumerable.Select(Function(r) r("ItemDefinition_Id").ToString).OrderBy(Function(s) s).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub DriverDialog_AddsEditsAndRefusesAUsedCode()
        Dim index As String
        Using frm As New frmDriver
            ' Field returns the input for the named column; the test types straight into it, as a
            ' user would.
            frm.Field("Driver_Id").Text = "T015DRV"
            frm.Field("Driver_name").Text = "Somchai"
            ' A first save in add mode has to assign Driver_Index, which is why the next assert
            ' checks it is no longer empty.
            Assert.True(frm.SaveRecord())
            Assert.NotEqual("", frm.Driver_Index)
            ' Saving again on the same form after the index is set writes the new name; the edit
            ' form opened below shows "Somsak", not the first name.
            frm.Field("Driver_name").Text = "Somsak"
            Assert.True(frm.SaveRecord())
            index = frm.Driver_Index
        End Using
        ' SaveType 1 with a Driver_Index opens the dialog in edit mode on that record; LoadRecord
        ' fills the inputs from the database.
        Using edit As New frmDriver With {.SaveType = 1, .Driver_Index = index}
            edit.LoadRecord()
            Assert.Equal("Somsak", edit.Field("Driver_name").Text)
            ' In edit mode the record's own code is not counted as a duplicate, so saving a record
            ' without changing its code stays possible.
            Assert.False(edit.IsDuplicate("T015DRV"))
        End Using
        Using frm As New frmDriver
            frm.Field("Driver_Id").Text = "T015DRV"
            ' A new form in add mode treats the same code as taken, because the saved record now
            ' holds it.
            Assert.True(frm.IsDuplicate("T015DRV"))
        End Using
    End Sub

    <Fact>
    Public Sub MasterList_DeleteHidesTheRow()
        ' Status 0 makes the plant appear in the main list before the delete.
        Exec("INSERT INTO ms_Plant (Plant_Index, Plant_Id, Description, status_id) VALUES ('T015P1','T015PL','Plant',0)")
        Using frm As New frmMainPlant
            Assert.Equal(1, frm.GetList("T015PL").Rows.Count)
            ' DeleteRecord is shared and takes the table, its key column and the key value. The
            ' list is read again afterwards to see the effect.
            frmEdit_Base.DeleteRecord("ms_Plant", "Plant_Index", "T015P1")
            ' The same search now returns no row; the test checks only the list, not whether the
            ' row is still in the table.
            Assert.Equal(0, frm.GetList("T015PL").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MainMenuUser_AddsAUserWhoCanSignIn_AndAnEmptyPasswordKeepsTheOldOne()
        Using frm As New frmUser
            ' LoadRecord on a new form prepares the inputs before they are filled; the fields are
            ' then reached by control name.
            frm.LoadRecord()
            frm.Controls("txtUserName").Text = "t015user"
            frm.Controls("txtFullName").Text = "Test User"
            frm.Controls("txtPassword").Text = "pw015"
            Assert.True(frm.SaveRecord())
        End Using
        ' Signing in with the typed name and password must succeed, so the password is stored in a
        ' form CheckLogin accepts.
        Assert.True(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", "pw015"))
        ' The test relies on the successful CheckLogin above leaving the signed-in user's index in
        ' this module field; it then opens that user for editing.
        Dim index As String = W_Module.WV_User_Index
        Using edit As New frmUser With {.SaveType = 1, .User_Index = index}
            edit.LoadRecord()
            Assert.Equal("Test User", edit.Controls("txtFullName").Text)
            ' Only the full name changes; the password box loads empty and is left empty.
            edit.Controls("txtFullName").Text = "Renamed"
            Assert.True(edit.SaveRecord())
        End Using
        ' The old password still signs in after the edit, and an empty one does not, so an empty
        ' password box on save leaves the stored password as it was.
        Assert.True(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", "pw015"))
        Assert.False(New WMS_Site_IXLANOR_RM.frmLogin1().CheckLogin("t015user", ""))
    End Sub

    <Fact>
    Public Sub PackageDialog_AProductsOwnUnitStaysWithTheProduct_OutOfTheMainList()
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Customer_Index, status_id) VALUES ('T015S5','P5','ห้า','T015C1',0)")
        ' isItem_Package 1 with a Sku_Index makes this unit belong to SKU T015S5 rather than to
        ' the shared unit list.
        Using frm As New frmPackage With {.isItem_Package = 1, .Sku_Index = "T015S5"}
            frm.Field("Package_Id").Text = "T015PK_B"
            Assert.True(frm.SaveRecord())
        End Using
        ' A plain unit with no SKU; both ids start with T015PK, so the main list search below
        ' matches either by text.
        Using frm As New frmPackage
            frm.Field("Package_Id").Text = "T015PK_A"
            Assert.True(frm.SaveRecord())
        End Using
        Using frm As New frmMainPackage
            ' Only the plain unit comes back, so the main list leaves out units tied to a SKU.
            Assert.Equal({"T015PK_A"}, frm.GetList("T015PK").AsEnumerable.Select(Function(r) r("Package_Id").ToString).ToArray)
        End Using
        Dim own As New WMS_STD_Master_Datalayer.ms_Package
        ' Reads the units of SKU T015S5 with the flag 1 and an empty key; the result lands in
        ' own.DataTable and holds only the SKU's own unit.
        own.GetItemPackage_Search("T015S5", 1, "")
        Assert.Equal({"T015PK_B"}, own.DataTable.AsEnumerable.Select(Function(r) r("Package_Id").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub CustomerScreens_OpenWithTheirIcons()
        ' All five forms are built before the loop. The Using inside the loop disposes each one
        ' once its icon has been checked.
        For Each frm As Form In New Form() {New frmCustomer_Des, New frmDistributionCenter, New frmCustomer_Shipping_Location,
                                             New frmCustomer_Shipping_Location_V2, New frmCustomer_Receive_Location}
            Using frm
                Assert.NotNull(frm.Icon)
            End Using
        Next
    End Sub
    <Fact>
    Public Sub ZoneSystemConfig_MovesAConditionDownAndSavesTheNewOrder()
        Dim messages As New List(Of String)
        Try
            ' A Windows Forms timer raises Tick on the UI thread, so it still fires while a modal
            ' box blocks inside PerformClick. Both objects are disposed when the Using block ends.
            Using frm As New frmZoneSystemConfig, closer As New Timer With {.Interval = 200}
                frm.Show()
                Dim grd = CType(frm.Controls.Find("grdCondition", True)(0), DataGridView)
                ' Selecting the first condition row and pressing Down moves that condition one
                ' place lower before the save.
                grd.Rows(0).Selected = True
                CType(frm.Controls.Find("btnDown", True)(0), Button).PerformClick()
                ' Save confirms with a message box: a timer in its loop notes and closes it.
                AddHandler closer.Tick, Sub()
                                            ' ToList copies the open forms first, because closing
                                            ' a form changes Application.OpenForms during the
                                            ' loop.
                                            For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList
                                                messages.Add(box.Text)
                                                box.Close()
                                            Next
                                        End Sub
                closer.Start()
                ' PerformClick runs the save handler at once and returns only after the
                ' confirmation box has been closed by the timer.
                CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
            End Using
            Dim db As New DBType_SQLServer
            db.SetSQLString = "SELECT TableName FROM config_ZoneSystem ORDER BY Seq"
            db.EXEC_DataAdapter()
            ' After the move the first two tables by Seq are customer then SKU. Only the first two
            ' rows are checked, so the rest of the order is not asserted.
            Assert.Equal({"tb_Zone_Customer", "tb_Zone_SKU"}, db.GetDataTable.Rows.Cast(Of DataRow).Take(2).Select(Function(r) CStr(r(0))))
            ' Exactly one box appeared, the save confirmation; an extra error box would fail here.
            Assert.Single(messages)
        Finally
            ' Puts the seeded order back for other tests by taking Seq from the last character of
            ' each index; an index ending in 3 gets Seq 3. This expects every index to end in a
            ' digit.
            Exec("UPDATE config_ZoneSystem SET Seq = CAST(RIGHT(ZoneSystem_Index, 1) AS INT)")
        End Try
    End Sub

    <Fact>
    Public Sub PermissionScreen_OpensOnTheSeededWarehouseWithEveryMenuItem()
        Dim messages As New List(Of String)
        Using frm As New frmMainAuthority, closer As New Timer With {.Interval = 200}
            ' A load error shows a message box: a timer in its loop notes and closes it.
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList
                                            messages.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' Show returns once the load code has run, and any box raised there is modal, so the
            ' timer has already closed and recorded it by the time of the next line.
            frm.Show()
            Assert.Empty(messages)
            ' The warehouse combo must land on the value "1" from the seeded data.
            Assert.Equal("1", CType(frm.Controls.Find("cboWarehouse", True)(0), ComboBox).SelectedValue.ToString)
            ' Well over 175 menu rows are expected, which means the grid loaded the full item list
            ' rather than a part of it.
            Assert.True(CType(frm.Controls.Find("grdMenu", True)(0), DataGridView).Rows.Count > 175)
        End Using
    End Sub

End Class

''' <summary>Part 015's master-data dialogs as the main menu opens them: SKU units, zones, consignees, currencies, rights.</summary>
<Collection("Database")>
Public Class Part015MasterDataTests

    ''' <summary>
    ''' Same helper as in the first class: a new connection per statement, run as a NonQuery with no
    ''' result read.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Flattens each row to its values joined by "|". A DBNull value becomes an empty string, so a
    ''' row with a name and a null column reads "No day|".
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As String()
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_DataAdapter()
        Return db.GetDataTable.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) v.ToString))).ToArray
    End Function

    ''' <summary>
    ''' Searches all nested containers and casts the first match to T. An empty match array makes
    ''' index 0 throw, which fails the test at the lookup.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs the action while a timer closes any message box it shows; returns the boxes' captions.</summary>
    Friend Shared Function ClosingMessages(ByVal frm As Form, ByVal action As Action) As List(Of String)
        ' The captions are collected in the order the boxes were closed, which lets callers count
        ' them or check that none appeared.
        Dim messages As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        ' Unlike the handlers in the first class, this one closes
                                        ' only modal forms, so a non-modal window the action opens
                                        ' stays open. The timer stops ticking when it is disposed
                                        ' at End Using.
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            messages.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return messages
    End Function

    <Fact>
    Public Sub SkuDialog_SavesItsCustomerBaseUnitAndUnitsWithTheirRatio()
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T015MC1','T015MC1','Cust',0)")
        ' Two units are seeded: PCS becomes the SKU's base unit and BOX is added as an extra unit.
        Exec("INSERT INTO ms_Package (Package_Index, Package_Id, Description, isItem_Package, status_id) VALUES ('T015MPCS','T015MPCS','T015 PCS',0,0),('T015MBOX','T015MBOX','T015 BOX',0,0)")
        Dim index As String
        Using frm As New frmProductSKU_Des
            frm.Show()
            frm.Field("Sku_Id").Text = "T015MSKU"
            frm.Field("Customer_Index").Text = "T015MC1"
            ' Customer and base unit are typed as index values into their fields rather than
            ' picked from a list.
            frm.Field("Package_Index").Text = "T015MPCS"
            ' Chooses BOX with a ratio of 12 and adds it to the unit list before the save; without
            ' btnAddUnit the unit would not be part of the record.
            Find(Of ComboBox)(frm, "cboUnit").SelectedValue = "T015MBOX"
            Find(Of TextBox)(frm, "txtRatio").Text = "12"
            Find(Of Button)(frm, "btnAddUnit").PerformClick()
            Assert.True(frm.SaveRecord())
            index = frm.Sku_Index
        End Using
        ' The index comes from the form after the save, so this checks the customer and base unit
        ' landed on that exact row.
        Assert.Equal({"T015MC1|T015MPCS"}, Rows("SELECT Customer_Index, Package_Index FROM ms_SKU WHERE Sku_Index = '" & index & "'"))
        Dim sku As New WMS_STD_Master_Datalayer.ms_SKU
        sku.getSKU_Package(index)
        ' The base unit is stored with ratio 1 ahead of BOX with 12, and Assert.Equal compares
        ' order as well as values.
        Assert.Equal({"T015MPCS|1", "T015MBOX|12"}, sku.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Package_Index").ToString & "|" & r("Ratio").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub ZoneDialog_ANewZoneListsUnzonedLocationsOutside_AndTakesTheMovedOnes()
        ' One location has a NULL zone and the other an empty string. Both are expected in the
        ' outside list, so either value counts as having no zone.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Lock, Zone_Index, status_id) VALUES ('T015ML1','T015ML1','1','T015',NULL,0),('T015ML2','T015ML2','1','T015','',0)")
        Using frm As New frmZone With {.SaveType = 0}
            frm.Show()
            ' The grid's DataSource is a DataTable, so rows are ticked through its chk column
            ' rather than through grid cells.
            Dim outside = CType(Find(Of DataGridView)(frm, "grdLocation_Out_Zone").DataSource, DataTable)
            Assert.Equal(2, outside.Select("Location_Index LIKE 'T015ML%'").Length)
            Assert.Equal(0, CType(Find(Of DataGridView)(frm, "grdLocation_In_Zone").DataSource, DataTable).Rows.Count)
            For Each r As DataRow In outside.Select("Location_Index LIKE 'T015ML%'")
                r("chk") = True
            Next
            ' Add moves every ticked row from the outside list to the in-zone list; the later
            ' query expects both there.
            Find(Of Button)(frm, "btnAdd_Location").PerformClick()
            Find(Of TextBox)(frm, "txtID").Text = "T015MZ"
            Find(Of TextBox)(frm, "txtDes").Text = "Zone"
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        ' Joins on the zone saved under id T015MZ; a count of 2 means both moved locations now
        ' point at the new zone.
        Assert.Equal({"2"}, Rows("SELECT COUNT(*) FROM ms_Location L JOIN ms_Zone Z ON L.Zone_Index = Z.Zone_Index WHERE Z.Zone_Id = 'T015MZ'"))
    End Sub

    <Fact>
    Public Sub ConsigneeDialog_FromTheMenu_KeepsTheChosenCustomer_AndTheCustomerListShowsPlaceNames()
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T015MC2','T015MC2','Cust 2',0)")
        Using frm As New frmCustomer_Shipping_Des
            frm.Show()
            frm.Field("Str1").Text = "T015MSH"
            ' The customer is chosen through the combo's SelectedValue, the same way a user's pick
            ' would set it.
            Find(Of ComboBox)(frm, "cboCustomer_Index").SelectedValue = "T015MC2"
            Assert.True(frm.SaveRecord())
        End Using
        Dim ship As New WMS_STD_Master_Datalayer.ms_Customer_Shipping
        ' An empty key with an extra condition limits the main list to customer T015MC2.
        ship.ShowDataForMain("", " AND Customer_Index = 'T015MC2'")
        Assert.Equal({"T015MSH"}, ship.DataTable.Rows.Cast(Of DataRow).Select(Function(r) r("Str1").ToString).ToArray)
        ' The main list also brings the country name and province columns, not just the
        ' consignee's own fields.
        Assert.True(ship.DataTable.Columns.Contains("Country_Name") AndAlso ship.DataTable.Columns.Contains("Province"))
    End Sub

    <Fact>
    Public Sub CurrencyDialog_EditLoadsItsDatesSymbolAndBaseCurrency()
        ' The second currency points at the first as its base, with a start date distinct from the
        ' base's so the date check below can tell them apart.
        Exec("INSERT INTO svms_Currency (Currency_Index, Currency_Id, Description, ExRate, BaseCurrency_Index, Start_Date, End_Date, IsBaseCurrency, Currency_sy, status_id) " &
             "VALUES ('T015MCB','T015B','Base',1,'0','2026-01-01','2026-01-01',1,'B',0),('T015MCU','T015U','Other',35,'T015MCB','2026-02-03','2026-12-31',0,'$',0)")
        Using frm As New frmCurrency With {.SaveType = 1, .Currency_Index = "T015MCU"}
            ' Show runs inside ClosingMessages so any error box from loading is captured; an empty
            ' list means the edit loaded cleanly.
            Dim messages = ClosingMessages(frm, Sub() frm.Show())
            Assert.Empty(messages)
            ' Only the date part is compared, since the picker may carry a time of day.
            Assert.Equal(New Date(2026, 2, 3), Find(Of DateTimePicker)(frm, "dtStart").Value.Date)
            Assert.Equal("$", Find(Of TextBox)(frm, "txtSymbol_currency").Text)
            ' The base currency combo must select the stored BaseCurrency_Index, not the first
            ' entry in its list.
            Assert.Equal("T015MCB", Find(Of ComboBox)(frm, "cbCurrency").SelectedValue.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub FirstSaves_ProductionLineAndUserGroupTakeUnusedIndexes()
        Dim line As New WMS_STD_Master_Datalayer.ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.ADDNEW)
        ' An empty index in add mode lets SaveData pick the new index itself; True means the row
        ' was written.
        Assert.True(line.SaveData("", "T015MPL", "Line", "", "", ""))
        ' Reads the value the auto-number table holds for Group_Index; no group may already use
        ' it, or the next new group would clash.
        Dim group As String = New Sy_AutoNumber().getSys_Value("Group_Index")
        Assert.Equal({"0"}, Rows("SELECT COUNT(*) FROM se_Group WHERE group_index = '" & group & "'"))
    End Sub

    <Fact>
    Public Sub PermissionScreen_SavesEachItemsVisibleWithItsRight()
        Using frm As New frmMainAuthority
            ClosingMessages(frm, Sub()
                                     frm.Show()
                                     ' Saves the rights grid exactly as loaded, with no cell
                                     ' changed.
                                     Find(Of Button)(frm, "btnSave").PerformClick()
                                 End Sub)
        End Using
        ' After that save, no item of this group is stored with Visible 0, so each item's Visible
        ' is written along with its right.
        Assert.Equal({"0"}, Rows("SELECT COUNT(*) FROM se_menuItem_Setting WHERE group_index = '0010000000000' AND Visible = 0"))
    End Sub
    <Fact>
    Public Sub NewUnitSkuAndLocation_StartWithZeroMeasuresAndPrice_AsTheReceiptAndDeliveryOrderReadThem()
        ' A unit saved with only its id must store zero for each dimension rather than leaving
        ' them empty.
        Using frm As New frmPackage
            frm.Field("Package_Id").Text = "T015ZPK"
            Assert.True(frm.SaveRecord())
        End Using
        Using frm As New frmProductSKU_Des
            frm.Show()
            frm.Field("Sku_Id").Text = "T015ZSKU"
            Assert.True(frm.SaveRecord())
        End Using
        ' The constructor takes a title, the table, its key column and an array in which each
        ' column name is followed by its text.
        Using frm As New frmLocation_Des("ตำแหน่ง", "ms_Location", "Location_Index", {"Location_Alias", "ตำแหน่ง", "Max_Qty", "จำนวนสูงสุด"})
            frm.Field("Location_Alias").Text = "T015ZL"
            frm.Field("Max_Qty").Text = "10"
            Assert.True(frm.SaveRecord())
        End Using
        Assert.Equal({"0|0|0"}, Rows("SELECT Dimension_Hi, Dimension_Wd, Dimension_Len FROM ms_Package WHERE Package_Id = 'T015ZPK'"))
        Assert.Equal({"0|0"}, Rows("SELECT Unit_Volume, Price1 FROM ms_SKU WHERE Sku_Id = 'T015ZSKU'"))
        ' The location id is copied from the alias, the current quantities start at zero and
        ' Action_Id starts at 1.
        Assert.Equal({"T015ZL|0|0|0|0|1"}, Rows("SELECT Location_Id, Current_Qty, Current_Volume, Current_Weight, Pallet_Current, Action_Id FROM ms_Location WHERE Location_Alias = 'T015ZL'"))
    End Sub
    <Fact>
    Public Sub ProductionLineDialog_EditShowsItsDescriptionPlantAndDepartment()
        Exec("INSERT INTO ms_Plant (Plant_Index, Plant_Id, Description, status_id) VALUES ('T015PLP', 'P1', 'Plant One', 0)")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, status_id) VALUES ('T015PLL', 'T015PLL', 0)")
        ' The last three arguments carry the plant index, the location index and the department
        ' text that the edit form should show.
        Call New WMS_STD_Master_Datalayer.ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.ADDNEW).SaveData("", "T015PLN", "Line Two", "T015PLP", "T015PLL", "Packing")
        ' Edit mode on the line just saved; its index is read back by id because SaveData chose
        ' it.
        Using frm As New frmProductionLine With {.SaveType = 1, .ProductionLine_Index = Rows("SELECT ProductionLine_Index FROM ms_ProductionLine WHERE ProductionLine_Id = 'T015PLN'")(0)}
            Assert.Empty(ClosingMessages(frm, AddressOf frm.Show))
            ' The plant box shows the plant's description from ms_Plant, not its index, and the
            ' department shows the saved text.
            Assert.Equal({"Line Two", "Plant One", "Packing"}, {Find(Of TextBox)(frm, "txtDes").Text, Find(Of TextBox)(frm, "txtPlant_Des").Text, Find(Of TextBox)(frm, "txtDepartment_DES").Text})
        End Using
    End Sub

    <Fact>
    Public Sub DistributionCentreDialog_EditShowsEachCentresCountry_AndSavingKeepsIt()
        Exec("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T015CJP','JP','JAPAN',0),('T015CCN','CN','CHINA',0)")
        For Each country In {"T015CJP", "T015CCN"}
            ' The country index is the last argument, and the province and city come a few places
            ' before it. They are read back from Str3, Str4 and Str5.
            Call New WMS_STD_Master_Datalayer.ms_DistributionCenter(0).SaveData("", "T015DC" & country, "Centre", "", "", "", "", "", "", "", "", "", "Prov", "City", "", "", "", country)
            Dim index = Rows("SELECT DistributionCenter_Index FROM ms_DistributionCenter WHERE DistributionCenter_Id = 'T015DC" & country & "'")(0)
            Using frm As New frmDistributionCenter With {.SaveType = 1, .DistributionCenter_Index = index}
                ' Running the edit for two countries means a form that always selected the first
                ' country in its list would fail on one of them.
                Assert.Empty(ClosingMessages(frm, AddressOf frm.Show))
                Assert.Equal({country, "Prov", "City"}, {Find(Of ComboBox)(frm, "cboCountry").SelectedValue.ToString, Find(Of TextBox)(frm, "txtProvince").Text, Find(Of TextBox)(frm, "txtCity").Text})
                ' The save is pressed without any change, so the stored country, province and city
                ' must come out as they went in.
                ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
            End Using
            Assert.Equal({country & "|Prov|City"}, Rows("SELECT Str3, Str4, Str5 FROM ms_DistributionCenter WHERE DistributionCenter_Index = '" & index & "'"))
        Next
    End Sub

    <Fact>
    Public Sub ItemDefinitionDialog_EditShowsEachDefinitionsProcess_AndSavingKeepsIt()
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id, status_id) VALUES ('T015ID2','T015ID2','Def 2',2,0),('T015ID5','T015ID5','Def 5',5,0)")
        For Each process In {"2", "5"}
            Using frm As New frmItemDefinition With {.SaveType = 1, .ItemDefinition_Index = "T015ID" & process}
                frm.Show()
                ' The process combo has to select the stored process for each definition, both 2
                ' and 5.
                Assert.Equal(process, Find(Of ComboBox)(frm, "cboProcess").SelectedValue.ToString)
                Find(Of TextBox)(frm, "txtName").Text = "Edited"
                ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
            End Using
            ' Name and process are read together to show the edit changed the name and left the
            ' process as it was.
            Assert.Equal({"Edited|" & process}, Rows("SELECT ItemDefinition_Name, Process_Id FROM ms_ItemDefinition WHERE ItemDefinition_Index = 'T015ID" & process & "'"))
        Next
    End Sub

    <Fact>
    Public Sub PermissionScreen_TicksTheSavedRights()
        Using frm As New frmMainAuthority
            ClosingMessages(frm, AddressOf frm.Show)
            ' Picks the first enabled item stored for this group and warehouse; index 0 throws if
            ' the seeded data holds none.
            Dim saved = Rows("SELECT menuItem_index FROM se_menuItem_Setting WHERE group_index = '0010000000000' AND warehouse_index = '1' AND Enable = 1")(0)
            Dim right = Find(Of DataGridView)(frm, "grdMenu").Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("menuItem_index").Value.ToString = saved)
            ' FormattedValue of the check column is True when the grid shows it ticked, which ties
            ' the grid to the stored Enable flag.
            Assert.Equal(True, right.Cells("Enable").FormattedValue)
        End Using
    End Sub

    ''' <summary>Title dialog (basic data, title) in add mode: a code and name typed with spaces around them are saved trimmed.</summary>
    <Fact>
    Public Sub TitleDialog_SavesTheTypedCodeAndNameTrimmed()
        Using frm As New frmTitle
            frm.Show()
            Find(Of TextBox)(frm, "txtTitle_ID").Text = " T015TT "
            Find(Of TextBox)(frm, "txtTitle_Name").Text = " T015 Mister "
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        ' LIKE with wildcards finds the row whether or not it was trimmed, so the exact values
        ' returned show the trim.
        Assert.Equal({"T015TT|T015 Mister"}, Rows("SELECT title_Id, title_Name FROM ms_Title WHERE title_Name LIKE '%T015 Mister%'"))
    End Sub

    ''' <summary>Distribution centre dialog (basic data) in add mode: the district list holds only the shown province's districts.</summary>
    <Fact>
    Public Sub DistributionCentreDialog_NewOffersOnlyTheShownProvincesDistricts()
        ' Two provinces, each with one district, so a district list that ignored the province
        ' would hold both.
        Exec("INSERT INTO ms_Province (Province_index, Province, Province_Id, status_id) VALUES ('T015MPA','T015 Province A','T015PA',0),('T015MPB','T015 Province B','T015PB',0)")
        Exec("INSERT INTO ms_District (District_Index, District, District_Id, Province_Index, status_id) VALUES ('T015MDA','T015 District A','T015DA','T015MPA',0),('T015MDB','T015 District B','T015DB','T015MPB',0)")
        Using frm As New frmDistributionCenter
            Assert.Empty(ClosingMessages(frm, AddressOf frm.Show))
            ' Uses whichever province the form selects when it opens instead of naming one.
            Dim province = Find(Of ComboBox)(frm, "cboProvince").SelectedValue.ToString
            Dim districts = CType(Find(Of ComboBox)(frm, "cboCity").DataSource, DataTable).Rows.Cast(Of DataRow)
            ' Every row in the district combo's table must carry the selected province's index.
            Assert.All(districts, Sub(r) Assert.Equal(province, r("Province_index").ToString))
        End Using
    End Sub

    ''' <summary>Delivery location dialog (customer shipping location menu): a location with no delivery day ticked is saved.</summary>
    <Fact>
    Public Sub DeliveryLocationDialog_SavesALocationWithNoDayTicked()
        ' A country, province and district are seeded so the dialog has values to select on load.
        Exec("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T015MTH','TH','THAILAND',0)")
        Exec("INSERT INTO ms_Province (Province_index, Province, Province_Id, status_id) VALUES ('T015MPC','T015 Province C','T015PC',0)")
        Exec("INSERT INTO ms_District (District_Index, District, District_Id, Province_Index, status_id) VALUES ('T015MDC','T015 District C','T015DC','T015MPC',0)")
        Using frm As New frmCustomer_Shipping_Location_V2
            ClosingMessages(frm, AddressOf frm.Show)
            Find(Of TextBox)(frm, "txtCustomer_Shipping_Location_ID").Text = "T015MLOC"
            Find(Of TextBox)(frm, "txtName").Text = "No day"
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        ' The empty text after the bar is a NULL DayIndex: the location is saved with no delivery
        ' day.
        Assert.Equal({"No day|"}, Rows("SELECT Shipping_Location_Name, DayIndex FROM ms_Customer_Shipping_Location WHERE Customer_Shipping_Location_Id = 'T015MLOC'"))
    End Sub

    ''' <summary>Driver picker (vehicle dialog): a search by name lists only the drivers whose name starts with the key.</summary>
    <Fact>
    Public Sub DriverPicker_SearchByNameListsOnlyTheMatchingDrivers()
        Exec("INSERT INTO ms_Driver (Driver_Index, Driver_Id, Driver_name, status_id) VALUES ('T015MDR1','T015MD1','T015 Somchai',0),('T015MDR2','T015MD2','T015 Anan',0)")
        Using frm As New frmDriver_Popup
            frm.Show()
            ' Index 1 picks the second search mode, which the asserted result shows searches by
            ' driver name.
            Find(Of ComboBox)(frm, "cboSearch").SelectedIndex = 1
            Find(Of TextBox)(frm, "txtSearchKey").Text = "T015 Som"
            Assert.Empty(ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSearch").PerformClick()))
            ' "T015 Anan" does not start with "T015 Som", so only driver T015MD1 is listed.
            Assert.Equal({"T015MD1"}, Find(Of DataGridView)(frm, "grdDriver").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Col_Id").Value.ToString).ToArray)
        End Using
    End Sub

    ''' <summary>Pallet type dialog in add mode: a quantity typed with a thousands separator is saved in full.</summary>
    <Fact>
    Public Sub PalletTypeDialog_SavesAThousandsSeparatedQuantityInFull()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' In en-GB the comma is the thousands separator, so "1,500" can be read as 1500 under
            ' this culture.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
            Using frm As New frmPalletType
                frm.Show()
                Find(Of TextBox)(frm, "txtID").Text = "T015PT"
                Find(Of TextBox)(frm, "txtDes").Text = "T015 Euro"
                Find(Of TextBox)(frm, "txtQty").Text = "1,500"
                ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
            End Using
        Finally
            ' Restores the culture the thread had before, so later tests run under their own
            ' setting.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The full 1500 is stored, not 1 or a parse failure.
        Assert.Equal({"1500"}, Rows("SELECT stock_Qty FROM ms_PalletType WHERE palletType_Id = 'T015PT'"))
    End Sub

    ''' <summary>Item definition dialog in add mode: a code already in use is refused and the dialog stays open with the typed code.</summary>
    <Fact>
    Public Sub ItemDefinitionDialog_AUsedCodeKeepsTheDialogOpenWithTheInput()
        Exec("INSERT INTO ms_ItemDefinition (ItemDefinition_Index, ItemDefinition_Id, ItemDefinition_Name, Process_Id, status_id) VALUES ('T015IDU','T015IDU','Used',2,0)")
        Using frm As New frmItemDefinition With {.SaveType = 0}
            frm.Show()
            ' Types the code already held by T015IDU into a new definition.
            Find(Of TextBox)(frm, "txtID1").Text = "T015IDU"
            Find(Of TextBox)(frm, "txtName").Text = "Second"
            ' A single box reports the used code, and the form stays open with the input kept.
            Assert.Single(ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick()))
            Assert.False(frm.IsDisposed)
            Assert.Equal("T015IDU", Find(Of TextBox)(frm, "txtID1").Text)
        End Using
        ' Still one row with that code, so nothing was saved.
        Assert.Equal({"1"}, Rows("SELECT COUNT(*) FROM ms_ItemDefinition WHERE ItemDefinition_Id = 'T015IDU'"))
    End Sub

    ''' <summary>Pallet history searched over two days lists the movements of both days, whatever their time.</summary>
    <Fact>
    Public Sub PalletHistory_DateRangeListsTheLastDaysMovements()
        ' Two movements on consecutive days at different times of day; the search below covers
        ' exactly those two days.
        Exec("INSERT INTO tb_PalletType_History (PalletType_History_Index, PalletType_Index, Qty_In, Qty_Out, Qty_Bal, add_date, status_id) VALUES " &
             "('T015PH1','T015PHT',5,0,5,'2026-03-01 10:00',0),('T015PH2','T015PHT',0,2,3,'2026-03-02 14:30',0)")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' Same culture setup as the pallet type test, so the date range is read under en-GB.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
            Using frm As New frmPalletType_History_View
                frm.Show()
                Find(Of CheckBox)(frm, "chkTransactionDate").Checked = True
                Find(Of DateTimePicker)(frm, "dtpDate").Value = New Date(2026, 3, 1)
                Find(Of DateTimePicker)(frm, "dtpToDate_M").Value = New Date(2026, 3, 2)
                Find(Of Button)(frm, "btnSearch").PerformClick()
                ' Qty_In shows with two decimals. Sorting the strings in descending order puts
                ' "5.00" before "0.00", so both days' rows must appear.
                Assert.Equal({"5.00", "0.00"}, Find(Of DataGridView)(frm, "grdProductList").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                             Select(Function(r) r.Cells("Qty_In").Value.ToString).OrderByDescending(Function(v) v).ToArray)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Score screen (general setup 2): a warehouse whose index is not its place in the list shows its own rows,
    ''' and a row with empty depth/level cells saves the scores of the cells it has.</summary>
    <Fact>
    Public Sub ScoreScreen_ShowsTheChosenWarehousesRows_AndSavesAPartlyFilledRow()
        ' The new warehouse's index is a text key, not its place in the combo list, which this
        ' test depends on.
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T015SW', 0, 'Score WH', 'T015SW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Description, Seq) VALUES ('T015SR0', 0, 'T015SW', 'Room 0', 1),('T015SR', 0, 'T015SW', 'Room 1', 2)")
        ' Both locations lie in room T015SR and row 1; the first has depth 1 and level 1, the
        ' second depth 2 and level 2.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Row, Depth, Level, status_id) " &
             "VALUES ('T015SL11','T015SL11','T015SW','T015SR','L',1,1,1,0),('T015SL22','T015SL22','T015SW','T015SR','L',1,2,2,0)")
        Using frm As New frmScore
            ClosingMessages(frm, AddressOf frm.Show)
            Find(Of ComboBox)(frm, "cboWarehouse").SelectedValue = "T015SW"
            Find(Of ComboBox)(frm, "cboRoom").SelectedValue = "T015SR"
            Dim rowGrid = Find(Of DataGridView)(frm, "dgvRow")
            ' The row grid for that warehouse and room shows the single row 1.
            Assert.Equal({"1"}, rowGrid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Row").Value.ToString).ToArray)
            rowGrid.CurrentCell = rowGrid.Rows(0).Cells("Row")
            ' The row click handler is private, so it is invoked through reflection with the cell
            ' at column 0, row 0; this fills the depth/level grid for row 1.
            GetType(frmScore).GetMethod("dgvRow_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {rowGrid, New DataGridViewCellEventArgs(0, 0)})
            Dim cells = Find(Of DataGridView)(frm, "dgvDL")
            ' Grid row 0 is level 1 and grid row 1 is level 2, with DepthN columns for depth N.
            ' Depth1 on row 0 reaches T015SL11 and Depth2 on row 1 reaches T015SL22; every other
            ' cell stays empty.
            cells.Rows(0).Cells("Depth1").Value = "5"
            cells.Rows(1).Cells("Depth2").Value = "6"
            For Each score In {"cboWHScore", "cboRScore", "cboLScore"}
                ' Sets the warehouse, room and lock scores to 1 through each combo's text.
                Find(Of ComboBox)(frm, score).Text = "1"
            Next
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnCreateScore").PerformClick())
        End Using
        ' Each score is the three combo scores and then the cell value: T015SL11 gets "1,1,1,5"
        ' and T015SL22 gets "1,1,1,6". The empty cells did not stop the filled ones from saving.
        Assert.Equal({"T015SL11|1,1,1,5", "T015SL22|1,1,1,6"}, Rows("SELECT Location_Index, Score FROM ms_Location WHERE Location_Index LIKE 'T015SL%' ORDER BY Location_Index"))
    End Sub

    ''' <summary>Vehicle dialog (register, vehicle profile) edit: a carrier-owned vehicle saved untouched keeps its carrier.</summary>
    <Fact>
    Public Sub VehicleDialog_EditSavedUntouched_KeepsTheVehiclesCarrier()
        Exec("INSERT INTO ms_Carrier (Carrier_Index, Carrier_Id, Description, status_id) VALUES ('T015VC1','T015VC1','Carrier 1',0),('T015VC2','T015VC2','Carrier 2',0)")
        Dim carriers As New WMS_STD_Master_Datalayer.ms_Carrier(WMS_STD_Master_Datalayer.ms_Carrier.enuOperation_Type.Select_by_Criteria)
        carriers.SearchData_Click("", "")
        ' Takes the last carrier the search lists, so the vehicle is tied to a carrier other than
        ' the first list entry.
        Dim carrier = carriers.DataTable.Rows(carriers.DataTable.Rows.Count - 1)("Carrier_Index").ToString
        Exec("INSERT INTO ms_VehicleType (VehicleType_Index, Description, status_id) VALUES ('T015VT','Truck',0)")
        ' Vehicle_Owner 1 marks the vehicle as carrier-owned for this test, with the carrier
        ' chosen above.
        Exec("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, VehicleType_Index, Weight_Vehicle, pallet_Vehicle, Volume_Vehicle, Vehicle_Date, Vehicle_Year, Vehicle_Owner, Carrier_Index, status_id) " &
             "VALUES ('T015VV','T015VV','70-1234','T015VT',1000,10,20,'2024-01-02',2020,1,'" & carrier & "',0)")
        Using frm As New frmVehicle With {.SaveType = 1, .Vehicle_Index = "T015VV"}
            ClosingMessages(frm, AddressOf frm.Show)
            ' btnAdd is pressed with nothing changed; the carrier index must come through the save
            ' unchanged.
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnAdd").PerformClick())
        End Using
        Assert.Equal({carrier}, Rows("SELECT Carrier_Index FROM ms_Vehicle WHERE Vehicle_Index = 'T015VV'"))
    End Sub

    ''' <summary>Vehicle popup (transport screens) closed with the window's close button: no vehicle is handed back.</summary>
    <Fact>
    Public Sub VehiclePopup_ClosedWithoutAPick_HandsBackNoVehicle()
        Exec("INSERT INTO ms_VehicleType (VehicleType_Index, Description, status_id) VALUES ('T015PT','Van',0)")
        Exec("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, VehicleType_Index, Vehicle_Owner, status_id) VALUES ('T015PV','T015PV','71-0001','T015PT',3,0)")
        Dim highlighted As String = ""
        ' The Using disposes the popup and the timer together after the dialog has closed.
        Using frm As New frmVehicle_Popup, closer As New Timer With {.Interval = 300}
            ' The callers show it modally; a timer closes it as the window's close button would.
            AddHandler closer.Tick, Sub()
                                        ' Stopping the timer on its first tick makes it close the
                                        ' dialog only once.
                                        closer.Stop()
                                        ' Before closing, the popup already holds the index of the
                                        ' highlighted row; the first assert below checks that it
                                        ' is not empty.
                                        highlighted = frm.Vehicle_Index
                                        frm.Close()
                                    End Sub
            closer.Start()
            ' ShowDialog blocks until the tick closes the dialog, like a caller waiting for a
            ' pick.
            frm.ShowDialog()
            Assert.NotEqual("", highlighted)
            ' After a close without a pick the popup hands back an empty index, even though a row
            ' was highlighted.
            Assert.Equal("", frm.Vehicle_Index)
        End Using
    End Sub

    ''' <summary>Receive location dialog (customer dialog, receive locations tab) edit: a location abroad shows its country, and saving keeps it.</summary>
    <Fact>
    Public Sub ReceiveLocationDialog_EditShowsTheLocationsCountry_AndSavingKeepsIt()
        Exec("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T015RTH','TH','THAILAND',0),('T015RJP','JP','JAPAN',0)")
        ' Str3 holds the country index, and Str4 and Str5 hold province and district as plain
        ' text.
        Exec("INSERT INTO ms_Customer_Receive_Location (Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, Receive_Location_Name, Str3, Str4, Str5, status_id) " &
             "VALUES ('T015RL1','T015RL1','T015RC','Tokyo site','T015RJP','Tokyo','Shinjuku',0)")
        Using frm As New frmCustomer_Receive_Location With {.SaveType = 1, .Customer_Receive_Location_Index = "T015RL1", .Customer_Index = "T015RC"}
            Assert.Empty(ClosingMessages(frm, AddressOf frm.Show))
            ' The country combo must show the stored foreign country, not a default entry.
            Assert.Equal("T015RJP", Find(Of ComboBox)(frm, "cboCountry").SelectedValue.ToString)
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        Assert.Equal({"T015RJP"}, Rows("SELECT Str3 FROM ms_Customer_Receive_Location WHERE Customer_Receive_Location_Index = 'T015RL1'"))
    End Sub

    ''' <summary>Receive location dialog: a location abroad added with its province and district shows them in their boxes on edit, and saving keeps them.</summary>
    <Fact>
    Public Sub ReceiveLocationDialog_AbroadKeepsItsProvinceAndDistrictThroughAnEdit()
        Exec("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T015PTH','TH','THAILAND',0),('T015PJP','JP','JAPAN',0)")
        Using frm As New frmCustomer_Receive_Location With {.Customer_Index = "T015PC"}
            ClosingMessages(frm, AddressOf frm.Show)
            ' A foreign country is chosen before typing the province and district into text boxes.
            Find(Of ComboBox)(frm, "cboCountry").SelectedValue = "T015PJP"
            Find(Of TextBox)(frm, "txtCustomerShippingID").Text = "T015PRL"
            Find(Of TextBox)(frm, "txtProvince").Text = "Aichi"
            Find(Of TextBox)(frm, "txtCity").Text = "Naka"
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        Dim index = Rows("SELECT Customer_Receive_Location_Index FROM ms_Customer_Receive_Location WHERE Customer_Receive_Location_Id = 'T015PRL'")(0)
        Using frm As New frmCustomer_Receive_Location With {.SaveType = 1, .Customer_Receive_Location_Index = index, .Customer_Index = "T015PC"}
            ClosingMessages(frm, AddressOf frm.Show)
            ' On edit, the typed province and district come back into the same text boxes.
            Assert.Equal({"Aichi", "Naka"}, {Find(Of TextBox)(frm, "txtProvince").Text, Find(Of TextBox)(frm, "txtCity").Text})
            ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSave").PerformClick())
        End Using
        Assert.Equal({"Aichi|Naka"}, Rows("SELECT Str4, Str5 FROM ms_Customer_Receive_Location WHERE Customer_Receive_Location_Index = '" & index & "'"))
    End Sub

    ''' <summary>Receive location picker (ASN screen): a search by code lists the locations whose code starts with the typed text.</summary>
    <Fact>
    Public Sub ReceiveLocationPicker_SearchByCodeListsTheCodesStartingWithTheText()
        ' One code starts with the typed text and the other only contains it after a prefix.
        Exec("INSERT INTO ms_Customer_Receive_Location (Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, Receive_Location_Name, status_id) " &
             "VALUES ('T015SRL1','T015SRL-01','T015SC','Dock 1',0),('T015SRL2','X-T015SRL','T015SC','Dock 2',0)")
        Using frm As New frmCustomer_Receive_Location_PopUp With {.Customer_Index = "T015SC"}
            frm.Show()
            Find(Of TextBox)(frm, "txtCondition").Text = "T015SRL"
            Assert.Empty(ClosingMessages(frm, Sub() Find(Of Button)(frm, "btnSearch").PerformClick()))
            ' Col_CarrieId is the column that holds the location code in this grid; only the code
            ' starting with T015SRL is listed.
            Assert.Equal({"T015SRL-01"}, Find(Of DataGridView)(frm, "grdShipping_Location").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Col_CarrieId").Value.ToString).ToArray)
        End Using
    End Sub

    ''' <summary>Consignee delivery location dialog edit: a location saved with no province opens with no error and shows its district.</summary>
    <Fact>
    Public Sub DeliveryLocationDialog_EditOfOneWithNoProvince_OpensWithItsDistrict()
        Exec("INSERT INTO ms_Country (Country_Index, Country_Code, Country_Name, status_id) VALUES ('T015NTH','TH','THAILAND',0)")
        Exec("INSERT INTO ms_Province (Province_index, Province, Province_Id, status_id) VALUES ('T015NPA','T015 Province N','T015NP',0)")
        Exec("INSERT INTO ms_District (District_Index, District, District_Id, Province_Index, status_id) VALUES ('T015NDA','T015 District N','T015ND','T015NPA',0)")
        ' The province is stored as an empty string while the district is set.
        Exec("INSERT INTO ms_Customer_Shipping_Location (Customer_Shipping_Location_Index, Customer_Shipping_Location_Id, Customer_Shipping_Index, Shipping_Location_Name, Str3, Province_Index, District_Index, status_id) " &
             "VALUES ('T015NL1','T015NL1','T015NCS','No province','T015NTH','','T015NDA',0)")
        Using frm As New frmCustomer_Shipping_Location With {.SaveType = 1, .Customer_Shipping_Location_Index = "T015NL1"}
            Assert.Empty(ClosingMessages(frm, AddressOf frm.Show))
            ' Convert.ToString turns a Nothing SelectedValue into an empty string, so a missing
            ' selection fails the equality check instead of raising a NullReferenceException.
            Assert.Equal("T015NDA", Convert.ToString(Find(Of ComboBox)(frm, "cboCity").SelectedValue))
        End Using
    End Sub
End Class
