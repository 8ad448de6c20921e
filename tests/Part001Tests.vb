' Runs the master-data layer against the shared test database: users and groups, locations and
' their layout states, scores, SKUs, document types, consignee reference ids, currencies, days,
' holidays, transport KPIs, drivers, assembly versions and date calculation. Most tests first seed
' rows with raw SQL through Exec, then call the data-layer object under test and check what it
' returns, its DataTable or GetDataTable, or a value read back through Scalar. Every seeded key
' starts with T001, so this part's rows can be told apart from other rows in the same database.
' Both classes belong to the "Database" xUnit collection, so their tests do not run in parallel
' with other classes in that collection.
Imports WMS_STD_Master_Datalayer

''' <summary>Part 001: the master-data layer (users, locations, SKUs, document types, consignees).</summary>
<Collection("Database")>
Public Class Part001Tests

    ''' <summary>
    ''' Runs one statement without reading a result. Each call builds a new DBType_SQLServer, so no
    ''' connection or command state carries from one call to the next. Callers build the SQL by
    ''' string concatenation, with quotes already in place.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Runs a single-value query and returns GetScalarOutput as text. Assertions therefore compare
    ''' strings, for example "1" for a COUNT(*) or "True" for a bit column.
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    ''' <summary>
    ''' Builds an unsaved location in the fixed T001 warehouse, room and lock, at row 1, depth 1 and
    ''' level 1. Callers vary only the alias, layout and capacity, and may change a field
    ''' afterwards, as the matrix test does when it raises Level to 3.
    ''' </summary>
    Private Shared Function NewLocation(ByVal alias_ As String, ByVal layout As String, ByVal maxQty As Double) As ms_Location
        Return New ms_Location With {.Location_Alias = alias_, .Warehouse_Index = "T001WH", .Room = "T001RM", .Lock = "A",
                                     .Row = "1", .Depth = 1, .Level = 1, .Layout_Index = layout, .Max_Qty = maxQty, .Action_Id = 1}
    End Function

    <Fact>
    Public Sub User_CustomerLogin_IsAddedThenUpdated_AndOnlyItsRightPasswordLogsIn()
        ' The group type is 1, so the login check below can be expected to report "1" as the
        ' user's group_type.
        Exec("INSERT INTO se_Group (group_index, group_id, group_type, group_des, status_id) VALUES ('T001G1', 'T001G1', 1, 'Customers', 0)")
        Dim add As New se_User(se_User.enuOperation_Type.Insert)
        ' Index and id are passed empty here. The test then reads them back from the row it finds
        ' by customer, for use in the update.
        Assert.True(add.SaveData("", "", "T001G1", "t001cust", "MD5A", "Customer One", "", "T001C1", "", 0))
        Dim found As New se_User(se_User.enuOperation_Type.SearchWithCondition)
        found.SearchByUserCustomer("T001C1")
        Dim row = found.GetDataTable.Rows(0)
        Assert.Equal("t001cust", row("userName").ToString)

        Dim login As New se_User(se_User.enuOperation_Type.Password)
        Assert.True(login.CheckLogin("t001cust", "MD5A"))
        Assert.Equal("1", login.DataTable.Rows(0)("group_type").ToString)
        ' Same name with a different password is refused.
        Assert.False(login.CheckLogin("t001cust", "MD5B"))

        Dim edit As New se_User(se_User.enuOperation_Type.Update)
        ' The update passes the new password with -1 as its last argument, where the insert passed
        ' 0. The next assertion expects the new password still not to log in after this save.
        edit.SaveData(row("user_index").ToString, row("user_id").ToString, "T001G1", "t001cust", "MD5B", "Customer One", "", "T001C1", "", -1)
        Assert.False(login.CheckLogin("t001cust", "MD5B"))
    End Sub

    <Fact>
    Public Sub User_GuardedWork_IsAllowedOnlyToGroupTypes0And4()
        ' Two groups, one of type 4 and one of type 2, each with one user whose password column is
        ' set directly to 'P'.
        Exec("INSERT INTO se_Group (group_index, group_id, group_type, group_des, status_id) VALUES ('T001G4', 'T001G4', 4, 'Supervisors', 0)")
        Exec("INSERT INTO se_Group (group_index, group_id, group_type, group_des, status_id) VALUES ('T001G2', 'T001G2', 2, 'Clerks', 0)")
        Exec("INSERT INTO se_User (user_index, user_id, group_index, userName, userPasswd, status_id) VALUES ('T001U4', 'U4', 'T001G4', 't001sup', 'P', 0)")
        Exec("INSERT INTO se_User (user_index, user_id, group_index, userName, userPasswd, status_id) VALUES ('T001U2', 'U2', 'T001G2', 't001clerk', 'P', 0)")
        Dim check As New se_User(se_User.enuOperation_Type.Password)
        Assert.True(check.CheckUserGroupType("t001sup", "P"))
        Assert.False(check.CheckUserGroupType("t001clerk", "P"))
        ' The right group type with the wrong password also fails, so the check depends on the
        ' password as well as the group.
        Assert.False(check.CheckUserGroupType("t001sup", "wrong"))
    End Sub

    <Fact>
    Public Sub User_CustomerLoginName_CountsAsTakenOnlyForOtherCustomers()
        ' A user already bound to customer T001C7.
        Exec("INSERT INTO se_User (user_index, user_id, userName, Customer_Index, status_id) VALUES ('T001U7', 'U7', 't001dup', 'T001C7', 0)")
        Dim check As New se_User(se_User.enuOperation_Type.SearchWithCondition)
        ' For the user's own customer the name does not count as taken (no rows). For another
        ' customer, and for an empty customer, the same name comes back as one row.
        check.CheckUserNameByCustomer("t001dup", "T001C7")
        Assert.Equal(0, check.GetDataTable.Rows.Count)
        check.CheckUserNameByCustomer("t001dup", "T001C8")
        Assert.Equal(1, check.GetDataTable.Rows.Count)
        check.CheckUserNameByCustomer("t001dup", "")
        Assert.Equal(1, check.GetDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub Location_MatrixIsCreated_AndPutAwayChecksFollowCapacityAndState()
        ' Two locations in layout T001L1. A1 holds up to 10, and A2 has Max_Qty 0 and is raised to
        ' level 3 below.
        Dim list As New List(Of ms_Location) From {NewLocation("T001-A1", "T001L1", 10), NewLocation("T001-A2", "T001L1", 0)}
        list(1).Level = 3
        ' Insert writes the new Location_Index back onto the objects in the list; the next
        ' assertion depends on that.
        Assert.True(New ms_Location(ms_Location.enuOperation_Type.Insert, list).Insert())

        Dim loc As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
        Assert.Equal(list(0).Location_Index, loc.getLocation_Index("T001-A1"))
        ' The layout's highest level is 3, taken from A2.
        loc.Select3dMaxByLayoutIndex("T001L1")
        Assert.Equal("3", loc.GetDataTable.Rows(0)("MaxLevel").ToString)

        ' A quantity up to Max_Qty fits and one above it overflows (10 fits, 11 does not). A2,
        ' whose Max_Qty is 0, is not reported as overflowing even at 1000.
        Assert.False(loc.isOverFlow_Qty("T001-A1", 10))
        Assert.True(loc.isOverFlow_Qty("T001-A1", 11))
        Assert.False(loc.isOverFlow_Qty("T001-A2", 1000))
        ' Chk_Alias finds an existing alias and reports an unknown one as absent.
        Assert.True(loc.Chk_Alias("T001-A1"))
        Assert.False(loc.Chk_Alias("T001-none"))
    End Sub

    <Fact>
    Public Sub Location_OpenAndCloseOfALayoutState()
        ' Two locations of capacity 5 in their own layout, T001L2.
        Dim list As New List(Of ms_Location) From {NewLocation("T001-B1", "T001L2", 5), NewLocation("T001-B2", "T001L2", 5)}
        Call New ms_Location(ms_Location.enuOperation_Type.Insert, list).Insert()
        Dim loc As New ms_Location(ms_Location.enuOperation_Type.UPDATE)

        ' An empty location index applies the block to the whole layout. Afterwards a member's
        ' alias no longer passes Chk_Alias, even though the location row still exists.
        loc.Update_Action_Id(True, "T001L2", "", ms_Location.enuOperation_Active.Block)
        Assert.True(loc.ChkBlock_Location("T001L2"))
        Assert.False(loc.Chk_Alias("T001-B1"))

        ' Unblocking with the same call and False makes the layout unblocked again, and both
        ' locations count as Active.
        loc.Update_Action_Id(False, "T001L2", "", ms_Location.enuOperation_Active.Block)
        Assert.False(loc.ChkBlock_Location("T001L2"))
        Assert.Equal(2, loc.chkLayout_Status("T001L2", ms_Location.enuOperation_Active.Active))

        ' With a location index given, only that location changes. Passing False with Active here
        ' leaves exactly one location of the layout counted as Close.
        loc.Update_Action_Id(False, "T001L2", list(0).Location_Index, ms_Location.enuOperation_Active.Active)
        Assert.Equal(1, loc.chkLayout_Status("T001L2", ms_Location.enuOperation_Active.Close))
    End Sub

    <Fact>
    Public Sub OtherProductTypes_OfARoomWithNoStock_GiveNoRow()
        ' A location in a room that holds no stock.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, status_id) VALUES ('T001OT', 'T001-OT', 'T001OW', 'T001OR', 0)")
        Dim loc As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
        ' The Top4 query's result is handed straight to the NoTop4 query. With no stock in the
        ' room, the NoTop4 query returns no rows.
        loc.SearchLocation_Summary_ProductType_NoTop4("T001OW", "T001OR", loc.SearchLocation_Summary_ProductType_Top4("T001OW", "T001OR"))
        Assert.Equal(0, loc.GetDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub Score_IsSavedOnEveryLocationOfTheList()
        Dim list As New List(Of ms_Location) From {NewLocation("T001-S1", "T001L3", 5)}
        Call New ms_Location(ms_Location.enuOperation_Type.Insert, list).Insert()
        ' The score text is expected to be stored exactly as given.
        list(0).score = "2,1,3,7"
        Dim save As New ScoreTransaction(ScoreTransaction.enuOperation_Type.Save, list)
        ' SaveData reports success as a non-empty string.
        Assert.NotEqual("", save.SaveData())
        Assert.Equal("2,1,3,7", Scalar("SELECT score FROM ms_Location WHERE Location_Index = '" & list(0).Location_Index & "'"))
    End Sub

    <Fact>
    Public Sub Sku_AutoInsert_AddsProductPackageAndRatio_Once()
        Dim sku As New ms_SKU(ms_SKU.enuOperation_Type.Inbound)
        ' The first call adds the SKU with ratio 6 and barcode T001BC. A second call with the same
        ' SKU id returns False and does not replace the package, ratio or barcode.
        Assert.True(sku.AutoInsertSKU("T001SKU", "Sku one", "T001BOX", 6, "", "T001BC", "", 0, "", 0, 0, 0, ""))
        Assert.False(sku.AutoInsertSKU("T001SKU", "Sku one", "T001BOX", 1, "", "", "", 0, "", 0, 0, 0, ""))
        sku.getSKU_Detail_BySKU_ID("T001SKU")
        Dim row = sku.DataTable.Rows(0)
        Assert.Equal("T001BOX", row("Package").ToString)
        ' Only one package row exists for the SKU after both calls.
        sku.getSKU_Package(row("Sku_Index").ToString)
        Assert.Equal(1, sku.DataTable.Rows.Count)
        ' Looking up by barcode finds the SKU, with the ratio of 6 from the first call.
        sku.getSKU_Detail_ByCode("T001BC", "", "", "")
        Assert.Equal("T001SKU", sku.DataTable.Rows(0)("Sku_Id").ToString)
        Assert.Equal(6.0, CDbl(sku.DataTable.Rows(0)("Ratio")))
    End Sub

    <Fact>
    Public Sub DocumentType_GivesItsDefaultStatusAndLocation_ByIndexOrId()
        ' The document type is linked to both this item status and this location, under process
        ' 901.
        Exec("INSERT INTO ms_ItemStatus (ItemStatus_Index, ItemStatus_Id, Description, status_id) VALUES ('T001IS', 'G', 'Good', 0)")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, status_id) VALUES ('T001LOC', 'T001-DOCK', 0)")
        Exec("INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, ItemStatus_Index, Location_Index, status_id) " &
             "VALUES ('T001DT', 'T001RCV', 'Receive', 901, 'T001IS', 'T001LOC', 0)")
        Dim doc As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        ' Looked up by process id and document-type id, the row carries the status description and
        ' the location alias.
        doc.getStatusAndLocationByDocumentType(901, "T001RCV")
        Assert.Equal("Good", doc.GetDataTable.Rows(0)("ItemStatusDes").ToString)
        Assert.Equal("T001-DOCK", doc.GetDataTable.Rows(0)("Location_Alias").ToString)
        ' Here both the process id and the second argument change: 902, and the document type's
        ' index given in place of its id. The lookup returns no row.
        doc.getStatusAndLocationByDocumentType(902, "T001DT")
        Assert.Equal(0, doc.GetDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub ConsigneeRefId_IsAddedThenReplaced()
        ' A consignee shipping row for customer T001C9.
        Exec("INSERT INTO ms_Customer_Shipping (Customer_Shipping_Index, Customer_Index, Str1, Company_Name, status_id) VALUES ('T001CS', 'T001C9', 'CS1', 'Consignee', 0)")
        Dim cs As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.Insert_CustomerShipping_Map_CusRefId)
        cs.InsertCustomer_Shipping_CusRefId("T001CS", "T001C9", "R1", "", "", "", "", "", 0, 0, 0, 0, 0)
        ' A second reference id for the same consignee and customer replaces the first one, so
        ' only R2 remains.
        cs.InsertCustomer_Shipping_CusRefId("T001CS", "T001C9", "R2", "", "", "", "", "", 0, 0, 0, 0, 0)
        cs.getCustomer_Shipping_CusRefId("T001C9", "T001CS", "")
        Assert.Equal({"R2"}, cs.DataTable.AsEnumerable.Select(Function(r) r("RefId").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub Currency_EditedToBaseCurrency_IsSavedAsBase()
        Dim add As New svms_Currency(svms_Currency.enuOperation_Type.ADDNEW)
        ' Added with a base-currency reference and the base flag off.
        Assert.True(add.SaveData("", "T001CUR", "Baht", 1, "T001BASE", New Date(2030, 1, 1), New Date(2030, 12, 31), False, "B"))
        Dim index = Scalar("SELECT Currency_Index FROM svms_Currency WHERE Currency_Id = 'T001CUR'")
        Dim edit As New svms_Currency(svms_Currency.enuOperation_Type.UPDATE)
        ' The same currency is saved again with "0" as the reference and the flag on. The stored
        ' bit reads back as "True".
        Assert.True(edit.SaveData(index, "T001CUR", "Baht", 1, "0", New Date(2030, 1, 1), New Date(2030, 12, 31), True, "B"))
        Assert.Equal("True", Scalar("SELECT IsBaseCurrency FROM svms_Currency WHERE Currency_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub ShippingDay_DescriptionIsRead()
        Exec("INSERT INTO ms_Day (Day_Index, Description, status_id) VALUES ('T001D1', 'Monday', 0)")
        Dim day As New ms_Customer_Shipping_Location_Day
        ' The filter is passed as a raw SQL fragment that begins with AND and is appended to the
        ' query.
        Assert.Equal("Monday", day.getDayDesc(" AND Day_Index = 'T001D1'"))
    End Sub

    <Fact>
    Public Sub CustomerHoliday_SearchByDescription_ListsTheMatch()
        ' Two holidays for one customer. The filter fragment below matches only the first
        ' description.
        Exec("INSERT INTO ms_Holiday_Customer (Holiday_customer_index, customer_index, Holiday_date, Holiday_ID, Description, status_id) VALUES ('T001HC1', 'T001HC', '01/01/2024', 'H1', 'New Year', 0), ('T001HC2', 'T001HC', '04/13/2024', 'H2', 'Songkran', 0)")
        Dim holiday As New ms_Holiday_Customer
        holiday.GetAllAsDataTable("T001HC", " and description like 'New%' ")
        Assert.Equal({"H1"}, holiday.DataTable.AsEnumerable.Select(Function(r) r("Holiday_ID").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub CustomerTransportKPI_IsSavedWithItsComplaintUnit_AndReadBack()
        ' The complaint unit is set through KPI_BillLost_Unit_Unit, and it reads back from
        ' KPI_CustomerComplaint_Unit as 1.
        Dim kpi As New ms_CustomerTransportKPI With {.CustomerTransportKPI_Index = "T001KPI", .Customer_Index = "T001KC", .KPI_CustomerComplaint = 5, .KPI_BillLost_Unit_Unit = 1}
        kpi.Insert()
        kpi.GetCustomerTransportKPI_ByCustomer_index("T001KC")
        Assert.Equal({"5|1"}, kpi.DataTable.AsEnumerable.Select(Function(r) r("KPI_CustomerComplaint").ToString & "|" & r("KPI_CustomerComplaint_Unit").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub UserGroup_IsAdded()
        ' Group_Type is passed as text.
        Dim grp As New se_Group(se_Group.enuOperation_Type.INSERT_Data) With {.Group_Index = "T001GA", .Group_Id = "T001GA", .Group_Type = "4", .Group_Des = "Audit"}
        Assert.True(grp.InsertGroup_Master())
        Assert.Equal("Audit", Scalar("SELECT group_des FROM se_Group WHERE group_index = 'T001GA'"))
    End Sub

    <Fact>
    Public Sub DriverList_ShowsTheDriversDepartment()
        Exec("INSERT INTO ms_Department (Department_Index, Department_Id, Description, status_id) VALUES ('T001DEP', 'D01', 'Transport', 0)")
        Exec("INSERT INTO ms_Driver (Driver_Index, Driver_Id, Driver_name, Department_Index, status_id) VALUES ('T001DRV', 'T001DRV', 'Somchai', 'T001DEP', 0)")
        ' An inactive driver (status -1) with no department. Only the active driver's department
        ' appears in the list.
        Exec("INSERT INTO ms_Driver (Driver_Index, Driver_Id, Driver_name, status_id) VALUES ('T001DRX', 'T001DRX', 'Gone', -1)")
        Dim driver As New ms_Driver(ms_Driver.enuOperation_Type.SEARCH)
        driver.SearchData_Click("", " AND Driver_Id LIKE 'T001%'")
        Assert.Equal({"Transport"}, driver.DataTable.AsEnumerable.Select(Function(r) r("Department").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub AssemblyVersion_OfAFileThatIsNoAssembly_IsReportedNotThrown()
        Dim pe As New PeVersion
        ' For a file that does not exist, GetVersion returns False and fills ErrorMessage instead
        ' of throwing.
        Assert.False(pe.GetVersion(IO.Path.Combine(IO.Path.GetTempPath(), "T001-missing.dll")))
        Assert.NotEqual("", pe.ErrorMessage)
        ' Given a loaded assembly, GetVersion succeeds and fills ReferenceAssembly with the
        ' assemblies that assembly references.
        Assert.True(pe.GetVersion(GetType(PeVersion).Assembly))
        Assert.Contains(pe.ReferenceAssembly, Function(a) a.Name = "WMSSMFormula")
    End Sub

    <Fact>
    Public Sub AssemblyVersion_AlreadyStoredButNotInUse_IsNotStoredTwice()
        ' A version already stored with isUse 0.
        Exec("INSERT INTO tb_Version_Control_Assembly (Seq, Assembly_Name, Version, isUse) VALUES (1, 'WMST001', '1.0', 0)")
        ' Storing the same name and version again leaves a single row.
        Call New tb_Version_Control_Assembly().Insert_Version_Control_Assembly("WMST001", "1.0")
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_Version_Control_Assembly WHERE Assembly_Name = 'WMST001'"))
    End Sub

    <Fact>
    Public Sub CalculateDate_CountsTheProductTypesItemLife_FromTheOrderDateAndBackFromTheExpiry()
        ' Item life is one year, two months and three days. It is reached from the SKU through its
        ' product to the product type.
        Exec("INSERT INTO ms_ProductType (ProductType_Index, ProductType_Id, Description, itemLife_y, itemLife_m, itemLife_d, status_id) VALUES ('T001PTL', 'T001PTL', 'Milk', 1, 2, 3, 0)")
        Exec("INSERT INTO ms_Product (Product_Index, ProductType_Index, Product_Name_th) VALUES ('T001PRL', 'T001PTL', 'Milk')")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index) VALUES ('T001SKL', 'MILK-1', 'T001PRL')")
        Dim calc As New CalculateDate
        ' The expiry is the order date plus the item life, with the time of day dropped. Taking
        ' the same life back off that expiry gives the order's day again.
        Assert.Equal(New Date(2025, 3, 13), calc.getExpDate_With_OrderDate("T001SKL", New Date(2024, 1, 10, 15, 20, 0)))
        Assert.Equal(New Date(2024, 1, 10), calc.getMfgDate_With_ExpDate("T001SKL", New Date(2025, 3, 13)))
    End Sub

End Class

''' <summary>Part 001's location queries the score screen (015 frmScore) reads.</summary>
<Collection("Database")>
Public Class Part001ScoreTests
    <Fact>
    Public Sub ScoreQueries_GiveTheRowsDepthAndLevelCounts_AndTheLocationAtADepthAndLevel()
        Dim db As New DBType_SQLServer
        ' Two locations in row 1: one at depth 1 and level 2, the other at depth 2 and level 1.
        ' Counted over the row, the depths and the levels both come to 2.
        db.SetSQLString = "INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Lock, Row, Depth, Level, status_id) " &
                          "VALUES ('T001S12','T001S12','T001SW','T001SR','L',1,1,2,0),('T001S21','T001S21','T001SW','T001SR','L',1,2,1,0)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        Dim loc As New ms_Location
        loc.SelectDepth_Level("T001SW", "T001SR", "1")
        Assert.Equal("2|2", loc.DataTable.Rows(0)("NumDepth").ToString & "|" & loc.DataTable.Rows(0)("NumLevel").ToString)
        ' The depth argument comes before the level argument. Depth 2 and level 1 pick T001S21,
        ' not T001S12.
        loc.SelectViewScore("T001SW", "T001SR", "1", 2, 1)
        Assert.Equal("T001S21", loc.DataTable.Rows(0)("Location_Index").ToString)
    End Sub
End Class
