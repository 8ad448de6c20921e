' Exercises the warehouse-layout module: saving and reading a room's shapes through ms_Layout, the
' bin, box and circle controls, the Dashboard counts, and the layout, dashboard, rack-detail,
' put-away and block screens driven through their controls. Each test inserts rows with
' T041-prefixed keys through Exec, opens a form, finds controls by name with Controls.Find, and
' raises protected On... handlers by reflection where a real click or pointer move would be
' needed. Modal forms the screens open are caught either by Part015MasterDataTests.ClosingMessages
' or by a Timer whose Tick answers or closes every modal form other than the one under test. Their
' titles are recorded, so a test can require none or an exact set. Results are checked on the
' controls or read back from ms_Location and ms_Layout.
Imports WMS_STD_VRWareHouse

''' <summary>Part 041: the warehouse layout (layout settings, its boxes and circles, the dashboards).</summary>
<Collection("Database")>
Public Class Part041Tests

    ''' <summary>
    ''' Runs one statement as a non-query. Every row the tests insert goes through it.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>
    ''' Builds one layout object for room T041R of warehouse T041W. controlType chooses box or
    ''' circle, objectType fills both ObjectName and ObjectType, and layer is the object's Layer.
    ''' Size, position, colours and Split 2 are the same for every object.
    ''' </summary>
    Private Shared Function LayoutItem(ByVal index As String, ByVal controlType As String, ByVal objectType As String, ByVal layer As Integer) As ms_Layout
        Return New ms_Layout With {.Layout_Index = index, .ControlType = controlType, .ObjectName = objectType, .ObjectType = objectType,
            .BackColor = -1, .FillColor = -16777216, .SizeWidth = 28, .SizeHeight = 35, .LocationX = 10, .LocationY = 20,
            .FontUnit = "", .Room_Index = "T041R", .Warehouse_Index = "T041W", .Split = 2, .Layer = layer}
    End Function

    ''' <summary>Saving the layout screen replaces the room's objects, and the screen repaints them from the view.</summary>
    <Fact>
    Public Sub LayoutSave_ReplacesTheRoomsObjects_AndTheScreenReadsThemBack()
        Dim first As New List(Of ms_Layout) From {LayoutItem("T041L1", "RECTANGLE", "Rack_horizontal", 1), LayoutItem("T041L2", "CIRCLE", "Allthing", 0)}
        ' The ADDNEW object is built with the whole list. DELETE_LAYOUT clears the room before
        ' SaveData writes the list, which is how a save replaces the room's objects rather than
        ' adding to them.
        Dim save As New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, first)
        save.DELETE_LAYOUT("T041R", "T041W")
        ' SaveData returns the room index when it has objects to write.
        Assert.Equal("T041R", save.SaveData())

        Dim read As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
        read.SelectAllObjectInLayout("T041R", "T041W")
        Dim rows = read.GetDataTable.AsEnumerable.ToList
        ' Rows come back with L2 (layer 0) ahead of L1 (layer 1), the reverse of the order in the
        ' list.
        Assert.Equal({"T041L2", "T041L1"}, rows.Select(Function(r) r("Layout_Index").ToString).ToArray)
        Assert.Equal("Rack_horizontal", rows(1)("ObjectType").ToString)
        ' Split 2 from LayoutItem survives the round trip.
        Assert.Equal(2, CInt(rows(1)("Split")))

        Dim again As New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, New List(Of ms_Layout) From {LayoutItem("T041L3", "RECTANGLE", "Floor_load", 0)})
        again.DELETE_LAYOUT("T041R", "T041W")
        again.SaveData()
        read.SelectAllObjectInLayout("T041R", "T041W")
        ' A second save with one object leaves only that object, so the earlier two are gone.
        Assert.Equal({"T041L3"}, read.GetDataTable.AsEnumerable.Select(Function(r) r("Layout_Index").ToString).ToArray)
    End Sub

    ''' <summary>Saving a room whose layout has no objects left clears it without an error.</summary>
    <Fact>
    Public Sub LayoutSave_OfARoomWithNoObjectsLeft_ClearsItWithoutAnError()
        Dim save As New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, New List(Of ms_Layout) From {LayoutItem("T041E1", "RECTANGLE", "Rack_horizontal", 0), LayoutItem("T041E2", "CIRCLE", "Allthing", 0)})
        save.DELETE_LAYOUT("T041R", "T041W")
        save.SaveData()
        ' An empty list is a valid save. DELETE_LAYOUT still clears the room, and SaveData then
        ' returns an empty string instead of the room index.
        Dim empty As New ms_Layout(ms_Layout.enuOperation_Type.ADDNEW, New List(Of ms_Layout))
        empty.DELETE_LAYOUT("T041R", "T041W")
        Assert.Equal("", empty.SaveData())
        Dim read As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
        read.SelectAllObjectInLayout("T041R", "T041W")
        Assert.Empty(read.GetDataTable.Rows)
    End Sub

    ''' <summary>Moving the pointer over and off a stocked free bin releases each picture it replaces.</summary>
    <Fact>
    Public Sub Bin2D_PointerOverAndOffAStockedBin_ReleasesThePicturesItReplaces()
        ' The bin's parent is a 100 by 100 ShapeContainer, because the pointer moves are raised on
        ' the container.
        Using container As New Microsoft.VisualBasic.PowerPacks.ShapeContainer With {.Size = New Size(100, 100)}
            ' The bin sits at (10,10), so (20,20) is over it and (90,90) is off it.
            Dim bin As New ucBin2D(ucBin2D.RType.Type_2D_WithRack, 1, "T041B1", "1", "1", "1", 40) With {.Location = New Point(10, 10), .Parent = container}
            Dim move = GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The image the bin shows before each move is kept. Each pair of positions passes over
            ' the bin and off it, twice in all.
            Dim replaced As New List(Of Image)
            For Each p In {New Point(20, 20), New Point(90, 90), New Point(20, 20), New Point(90, 90)}
                replaced.Add(bin.BackgroundImage)
                ' OnMouseMove is protected, so it is invoked by reflection with the pointer
                ' position and no button pressed.
                move.Invoke(container, {New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0)})
            Next
            ' The picture shown last must still be usable, while every replaced picture must throw
            ' ArgumentException on Width, as a disposed GDI+ image does.
            Assert.True(bin.BackgroundImage.Width > 0)
            For Each img In replaced
                Assert.Throws(Of ArgumentException)(Function() img.Width)
            Next
        End Using
    End Sub

    ''' <summary>The layout screen tells boxes and circles apart by these type names and reads the shape at Shapes(0).</summary>
    <Fact>
    Public Sub BoxAndCircle_AreTheTypesTheLayoutScreenMatches()
        Using box As New ucBox, circle As New ucCircle
            ' The layout screen matches on these full type names, so the classes must keep these
            ' names and this namespace.
            Assert.Equal("WMS_STD_VRWareHouse.ucBox", box.GetType.ToString)
            Assert.Equal("WMS_STD_VRWareHouse.ucCircle", circle.GetType.ToString)
            Assert.Equal("ucBox", box.Name)
            ' The shape of each control is the first shape of its ShapeContainer1, the place the
            ' screen reads it from.
            Assert.Same(box.Box, box.ShapeContainer1.Shapes(0))
            Assert.Same(circle.Circle, circle.ShapeContainer1.Shapes(0))
            Assert.Equal("Microsoft.VisualBasic.PowerPacks.RectangleShape", box.Box.GetType.ToString)
            Assert.Equal("Microsoft.VisualBasic.PowerPacks.OvalShape", circle.Circle.GetType.ToString)
            box.Size = New Size(40, 30)
            ' Resizing the box to 40 by 30 gives its rectangle 39 by 29, one pixel less each way.
            Assert.Equal(New Size(39, 29), box.Box.Size)
        End Using
    End Sub

    ''' <summary>The day's documents are pending at Status 1 and complete from 2; cancelled ones count as neither.</summary>
    <Fact>
    Public Sub Dashboard_CountsTheDaysPendingAndCompleteDocuments()
        ' Totals are taken before the inserts, so the last check compares a difference that rows
        ' from other tests do not disturb.
        Dim before As New Dashboard
        before.Select_All_Data()
        ' Five orders: two pending on the chosen day, one complete, one at -1 that counts as
        ' neither, and one at midnight of the next day that must not count.
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('T041O1', '2031-07-04 09:00', 1)")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('T041O2', '2031-07-04 17:30', 1)")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('T041O3', '2031-07-04 10:00', 2)")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('T041O4', '2031-07-04 11:00', -1)")
        Exec("INSERT INTO tb_Order (Order_Index, Order_Date, Status) VALUES ('T041O5', '2031-07-05 00:00', 1)")

        Dim dash As New Dashboard
        ' The day is passed as text in yyyy/MM/dd form.
        dash.getData_DashBoard_Pending_Complete(New Date(2031, 7, 4).ToString("yyyy/MM/dd"))
        ' The first row is the Order row. ASN_Pending stays 0 because no ASN was added for that
        ' day.
        Dim row = dash.GetDataTable.Rows(0)
        Assert.Equal("Order", row("Order_Id").ToString)
        Assert.Equal(2, CInt(row("Order_Pending")))
        Assert.Equal(1, CInt(row("Order_Complete")))
        Assert.Equal(0, CInt(row("ASN_Pending")))

        dash.Select_All_Data()
        ' Of the five orders inserted, All_Order counts three more than before.
        Assert.Equal(CInt(before.All_Order) + 3, CInt(dash.All_Order))
    End Sub

    ''' <summary>The forms build from their resources (images, icons, image lists, chart layouts).</summary>
    <Theory>
    <InlineData(GetType(frmVRWH_DashBoard))>
    <InlineData(GetType(frmVR_WareHouse))>
    <InlineData(GetType(frmVRWH_PutAway))>
    <InlineData(GetType(frmSetting_Layout))>
    <InlineData(GetType(frmDetail_Layout))>
    <InlineData(GetType(frmCreateMatrix_Location))>
    Public Sub Forms_BuildFromTheirResources(ByVal formType As Type)
        ' Creating each form through Activator must not throw. The form is disposed without being
        ' shown.
        Using frm = CType(Activator.CreateInstance(formType), Form)
            Assert.NotNull(frm)
        End Using
    End Sub

    ''' <summary>
    ''' The dashboard (main menu, layout): choosing a room draws its racks and counts its locations, used and free;
    ''' a room without locations leaves the counters as they were. No message shows.
    ''' </summary>
    <Fact>
    Public Sub Dashboard_ChoosingARoom_DrawsItsRacks_AndCountsUsedAndFreeLocations()
        ' Room T041DR will hold three racks, and room T041DE none.
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041DW', 0, 'T041 store', 'T041DW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041DR', 0, 'T041DW', 'R1', 'Room A', 1)")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041DE', 0, 'T041DW', 'R2', 'Room B', 2)")
        Exec("INSERT INTO ms_Product (Product_Index, ProductType_Index, status_id) VALUES ('T041DP', 'T041DT', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index, status_id) VALUES ('T041DS', 'T041DS', 'T041DP', 0)")
        For k = 1 To 3
            ' Three rack rectangles, 70 pixels apart vertically, each tagged with its own layout
            ' index, which the matching location uses.
            Exec("INSERT INTO ms_Layout (Layout_Index, ControlType, ObjectName, ObjectType, BackColor, BackGroundImageLayout, SizeWidth, SizeHeight, LocationX, LocationY, status_id, Room_Index, Warehouse_Index) " &
                 "VALUES ('T041DL" & k & "', 'RECTANGLE', 'Rack" & k & "', 'Rack_horizontal', -16776961, 3, 150, 40, 40, " & k * 70 & ", 0, 'T041DR', 'T041DW')")
            ' Current_Qty is 40 and 80 for the first two locations and 0 for the third, all
            ' against Max_Qty 100.
            Exec("INSERT INTO ms_Location (Location_Index, Warehouse_Index, Room, Layout_Index, Max_Qty, Current_Qty, Action_Id, status_id) " &
                 "VALUES ('T041DL" & k & "', 'T041DW', 'T041DR', 'T041DL" & k & "', 100, " & If(k < 3, k * 40, 0) & ", 1, 0)")
        Next
        ' Balances put stock in the first two locations only, so two are used and one is free.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('T041DB1', 'T041DL1', 'T041DS', 40), ('T041DB2', 'T041DL2', 'T041DS', 80)")
        Dim messages As New List(Of String)
        ' The Timer closes every modal form other than the dashboard and records its title and
        ' control texts. A modal form runs its own message loop, so Tick still fires while it is
        ' open, and a message box cannot hang the test.
        Using frm As New frmVRWH_DashBoard, closer As New Timer With {.Interval = 1500}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            messages.Add(box.Text & ": " & String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            frm.Show()
            ' Controls.Find searches nested containers, and the first match is used.
            Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
            Dim choose = Sub(room As String)
                             DirectCast(find("cboWareHouse"), ComboBox).SelectedValue = "T041DW"
                             DirectCast(find("cboRoom"), ComboBox).SelectedValue = room
                             ' Setting SelectedValue in code does not raise
                             ' SelectionChangeCommitted, so the handler a user's pick would
                             ' trigger is invoked by reflection.
                             GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(find("cboRoom"), {EventArgs.Empty})
                         End Sub
            choose("T041DR")
            ' The counters read 3 locations, 2 used, 1 empty and 3 active.
            Assert.Equal({"3", "2", "1", "3"}, {"txtLocation_Num", "txtLocation_Use", "txtLocation_Empty", "txt_Location_active"}.Select(Function(n) find(n).Text).ToArray)
            ' Each rack is drawn as a PictureBox named after its layout index.
            Assert.Equal({"T041DL1", "T041DL2", "T041DL3"}, find("pnlWareHouse").Controls.OfType(Of PictureBox).Select(Function(p) p.Name).OrderBy(Function(n) n).ToArray)
            ' Room B has no layout objects or locations: txtLocation_Num keeps the 3 from before,
            ' and the panel holds no rack pictures.
            choose("T041DE")
            Assert.Equal("3", find("txtLocation_Num").Text)
            Assert.Empty(find("pnlWareHouse").Controls.OfType(Of PictureBox))
        End Using
        ' Any message caught by the timer, from either room choice, fails the test.
        Assert.Empty(messages)
    End Sub

    ''' <summary>The dashboard's search by the other field "อื่นๆ 1" (config_Reference 103, Str1) lists the room's stock
    ''' whose SKU's Str1 starts with the text typed, with no message.</summary>
    <Fact>
    Public Sub Dashboard_SearchByOther1_ListsTheStockWhoseSkuStr1StartsWithTheText()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041QW', 0, 'T041 other', 'T041QW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041QR', 0, 'T041QW', 'Q1', 'Room Q', 1)")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Max_Qty, Action_Id, status_id) VALUES ('T041QL', 'Q-01', 'T041QW', 'T041QR', 100, 1, 0)")
        ' Both SKUs sit in one location and their Str1 values both end in rice, but only one
        ' starts with Jas.
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('T041Q1', 'T041-Q1', 'Jasmine rice', 0), ('T041Q2', 'T041-Q2', 'Sticky rice', 0)")
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('T041QB1', 'T041QL', 'T041Q1', 5), ('T041QB2', 'T041QL', 'T041Q2', 8)")
        Dim messages As List(Of String)
        Using frm As New frmVRWH_DashBoard
            ' ClosingMessages wraps the whole interaction, and the list it returns must be empty.
            messages = Part015MasterDataTests.ClosingMessages(frm, Sub()
                frm.Show()
                Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
                DirectCast(find("cboWareHouse"), ComboBox).SelectedValue = "T041QW"
                DirectCast(find("cboRoom"), ComboBox).SelectedValue = "T041QR"
                GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(find("cboRoom"), {EventArgs.Empty})
                DirectCast(find("chkOther1"), CheckBox).Checked = True
                ' The other-field combo is set to the value Str1, the SKU column the search
                ' compares.
                DirectCast(find("cboOther1"), ComboBox).SelectedValue = "Str1"
                find("txtOther1").Text = "Jas"
                DirectCast(find("btnSearch"), Button).PerformClick()
                ' The product grid must list only T041-Q1.
                Assert.Equal({"T041-Q1"}, DirectCast(find("grdProductList"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Sku_Id").Value.ToString).ToArray)
            End Sub)
        End Using
        Assert.Empty(messages)
    End Sub

    ''' <summary>The dashboard's rack detail opens on the rack's lock with no message; a stocked location's state list offers only active and blocked, and saving keeps the locations' place in the rack.</summary>
    <Fact>
    Public Sub RackDetail_OpensOnTheLock_AndAStockedLocationOffersOnlyActiveOrBlocked()
        ' Four locations form a 2 by 2 rack: the first character of each code is the row and the
        ' second the level. Only location 11 holds stock, a Current_Qty of 15.
        For Each rl In {"11", "12", "21", "22"}
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, Split, status_id) " &
                 "VALUES ('T041K" & rl & "', 'T041K-" & rl & "', 'T041KW', 'T041KR', 'T041KL', 'T041K', '" & rl(0) & "', 1, " & rl(1) & ", 100, " & If(rl = "11", 15, 0) & ", 1, 2, 0)")
        Next
        Dim messages As New List(Of String)
        ' The form opens in Rack mode on lock T041K at depth 1, with its layout, warehouse and
        ' room set before Show.
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041K", .WhDepth = "1", .WhLayoutIndex = "T041KL", .WareHouseIndex = "T041KW", .WhRoomIndex = "T041KR"},
              closer As New Timer With {.Interval = 1500}
            ' Only titles are recorded, and the one message the save shows must be titled
            ' Information.
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            messages.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            frm.Show()
            ' The second tab holds the setting grid.
            CType(frm.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = 1
            Dim grid = CType(frm.Controls.Find("grdLocationType", True)(0), DataGridView)
            ' OnCellClick on cell (0,0) is raised by reflection before the state lists are read.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, 0)})
            Dim stocked = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("col_Alias").Value) = "T041K-11")
            Dim states = CType(CType(stocked.Cells("col_Action_Id"), DataGridViewComboBoxCell).DataSource, DataTable)
            ' The stocked location's state list offers only Action_Id 1 and 3, active and blocked.
            Assert.Equal({1, 3}, states.AsEnumerable.Select(Function(r) CInt(r("Action_Id"))).ToArray)
            stocked.Cells("col_Action_Id").Value = 3
            ' Save is raised through Button.OnClick by reflection, after location 11 has been set
            ' to blocked.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.Controls.Find("btnSave", True)(0), {EventArgs.Empty})
        End Using
        Dim saved As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.SEARCH)
        saved.SelectLocation("T041KW", "T041KR", "T041K")
        ' Each location keeps its row and level (11, 12, 21, 22) after the save, and only 11
        ' changes, to 3.
        Assert.Equal({"11 3", "12 1", "21 1", "22 1"}, saved.GetDataTable.AsEnumerable.Select(Function(r) r("Row").ToString & r("Level").ToString & " " & r("Action_Id").ToString).ToArray)
        Assert.Equal({"Information"}, messages)
    End Sub

    ''' <summary>The rack detail (2D): the mouse over a bin shows it in the selected-bin boxes, and a click lists only that location's stock.</summary>
    <Fact>
    Public Sub RackDetail_PointingAtABinShowsIt_AndClickingListsItsStock()
        For Each rl In {"11", "12", "21", "22"}
            ' Locations whose row and level are equal, 11 and 22, get Current_Qty 30, and the
            ' other two get 0.
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, Split, status_id) " &
                 "VALUES ('T041H" & rl & "', 'T041H-" & rl & "', 'T041HW', 'T041HR', 'T041HL', 'T041H', '" & rl(0) & "', 1, " & rl(1) & ", 100, " & If(rl(0) = rl(1), 30, 0) & ", 1, 1, 0)")
        Next
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, status_id) VALUES ('T041HS', 'T041H-S', 0)")
        ' Balances of 30 and 60 hold stock in locations 11 and 22.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('T041HB1', 'T041H11', 'T041HS', 30), ('T041HB2', 'T041H22', 'T041HS', 60)")
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041H", .WhDepth = "1", .WhLayoutIndex = "T041HL", .WareHouseIndex = "T041HW", .WhRoomIndex = "T041HR"}
            frm.Show()
            Dim panel = CType(frm.Controls.Find("SplitContainer1", True)(0), SplitContainer).Panel1
            ' Bins are ucBin2D shapes in the ShapeContainers on the split container's first panel,
            ' and the one for location 22 is picked.
            Dim bin = panel.Controls.OfType(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer).SelectMany(Function(c) c.Shapes.OfType(Of ucBin2D)).Single(Function(b) b.Location_Index = "T041H22")
            ' The centre of the bin in panel coordinates: the container's offset plus the bin's
            ' offset plus half the bin's size.
            Dim p = bin.Parent.Location + New Size(bin.Location) + New Size(bin.Width \ 2, bin.Height \ 2)
            Dim target = panel.GetChildAtPoint(p)
            ' GetChildAtPoint returns the control under that point, and the mouse event is given
            ' coordinates relative to it.
            Dim at As New MouseEventArgs(MouseButtons.Left, 1, p.X - target.Left, p.Y - target.Top, 0)
            ' Move, down and click are raised in the order a real click produces them.
            For Each handler In {"OnMouseMove", "OnMouseDown", "OnMouseClick"}
                GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {at})
            Next
            ' Pointing at the bin fills the selected-bin alias box with T041H-22.
            Assert.Equal("T041H-22", frm.Controls.Find("txtLocation_alias", True)(0).Text)
            Dim grid = CType(frm.Controls.Find("dgwDetailItem", True)(0), DataGridView)
            ' Only location 22's balance of 60 is listed. The grid's new-row placeholder is
            ' skipped.
            Assert.Equal({60.0}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CDbl(r.Cells("Qty_Bal").Value)).ToArray)
        End Using
    End Sub

    ''' <summary>The dashboard's SKU filter: with Sku ticked, its button opens the product list and the SKU picked there fills the filter.</summary>
    <Fact>
    Public Sub Dashboard_SkuButton_FillsTheFilterWithThePickedSku()
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('T041S1', 'T041-S1', 'One', 0), ('T041S2', 'T041-S2', 'Two', 0)")
        Dim others As New List(Of String)
        Using frm As New frmVRWH_DashBoard, picker As New Timer With {.Interval = 1500}
            ' The timer selects T041-S2 in the product popup and presses its select button. Any
            ' other modal form is closed and counted as unexpected.
            AddHandler picker.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            If TypeOf box Is WMS_STD_Master.frmProduct_Popup Then
                                                Dim list = CType(box.Controls.Find("grdPopupList", True)(0), DataGridView)
                                                list.CurrentCell = list.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Sku_Id").Value) = "T041-S2").Cells("Sku_Id")
                                                CType(box.Controls.Find("btn_select", True)(0), Button).PerformClick()
                                            Else
                                                others.Add(box.Text)
                                                box.Close()
                                            End If
                                        Next
                                    End Sub
            picker.Start()
            frm.Show()
            CType(frm.Controls.Find("chkSku", True)(0), CheckBox).Checked = True
            ' The button is pressed only after Sku is ticked.
            CType(frm.Controls.Find("btnSku", True)(0), Button).PerformClick()
            Dim filter = frm.Controls.Find("txtSKUID", True)(0)
            ' The filter shows the Sku_Id and keeps the Sku_Index in its Tag.
            Assert.Equal({"T041-S2", "T041S2"}, {filter.Text, CStr(filter.Tag)})
        End Using
        Assert.Empty(others)
    End Sub

    ''' <summary>The rack detail's 2D view puts each bin at its row and level (rows run backwards when the rack is set so), and its depth box shows the depth.</summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub RackDetail2D_PutsEachBinAtItsRowAndLevel(ByVal sort As Integer)
        For Each rl In {"11", "12", "21", "22"}
            ' Sort is stored on each location, and each run of the theory uses its own lock and
            ' layout, so the two runs do not mix.
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, Split, Sort, status_id) " &
                 "VALUES ('T041P" & sort & rl & "', 'P-" & rl & "', 'T041PW', 'T041PR', 'T041PL" & sort & "', 'T041P" & sort & "', '" & rl(0) & "', 1, " & rl(1) & ", 100, 0, 1, 2, " & sort & ", 0)")
        Next
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041P" & sort, .WhDepth = "1", .WhLayoutIndex = "T041PL" & sort, .WareHouseIndex = "T041PW", .WhRoomIndex = "T041PR"}
            frm.Show()
            ' Bins are keyed by row and level joined, from "11" to "22". Bins with no location
            ' index are left out.
            Dim bins = CType(frm.Controls.Find("ShapeContainer1", True)(0), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes.OfType(Of ucBin2D).Where(Function(b) b.Location_Index <> "").ToDictionary(Function(b) b.Row & b.Level, Function(b) b.Location)
            Assert.Equal(bins("11").Y, bins("21").Y)
            Assert.Equal(bins("12").Y, bins("22").Y)
            ' Bins of one level share Y, bins of one row share X, and level 2 is drawn higher
            ' (smaller Y) than level 1.
            Assert.True(bins("12").Y < bins("11").Y)
            Assert.Equal(bins("11").X, bins("12").X)
            ' Row 1 is left of row 2 only when Sort is 0, so Sort 1 runs the rows backwards.
            Assert.Equal(sort = 0, bins("11").X < bins("21").X)
            ' The depth box tscbo in the 2D toolbar shows 1.
            Assert.Equal("1", CType(frm.Controls.Find("tsMenu2D", True)(0), ToolStrip).Items("tscbo").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Adds one location of room T041R in warehouse T041W under the given lock, whose layout index
    ''' is the lock plus L. Max_Qty is 10. maxWeight is placed in the SQL as text, so the default
    ''' NULL leaves it empty.
    ''' </summary>
    Private Shared Sub AddLocation(ByVal index As String, ByVal lock As String, ByVal row As String, ByVal depth As Integer, ByVal level As Integer, ByVal currentQty As String, Optional ByVal maxWeight As String = "NULL")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Max_Weight, Current_Qty, Action_Id, Split, status_id) " &
             "VALUES ('" & index & "', '" & index & "', 'T041W', 'T041R', '" & lock & "L', '" & lock & "', '" & row & "', " & depth & ", " & level & ", 10, " & maxWeight & ", " & currentQty & ", 1, 1, 0)")
    End Sub

    ''' <summary>
    ''' Returns the shapes of type T in the form's ShapeContainer1, either the 2D bins or the split
    ''' view's bins.
    ''' </summary>
    Private Shared Function Bins(Of T As Microsoft.VisualBasic.PowerPacks.Shape)(ByVal frm As Form) As IEnumerable(Of T)
        Return CType(frm.Controls.Find("ShapeContainer1", True)(0), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes.OfType(Of T)()
    End Function

    ''' <summary>The rack detail's split view (depth, then bay) marks a bin holding a fractional quantity as used.</summary>
    <Fact>
    Public Sub RackDetailSplitView_MarksABinWithAFractionalQuantityAsUsed()
        ' Location 11 holds 2.5 and location 21 holds 0.
        AddLocation("T041F11", "T041F", "1", 1, 1, "2.5")
        AddLocation("T041F21", "T041F", "2", 1, 1, "0")
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041F", .WhDepth = "1", .WhLayoutIndex = "T041FL", .WareHouseIndex = "T041W", .WhRoomIndex = "T041R"}
            frm.Show()
            Dim menu = CType(frm.Controls.Find("tsMenu2D", True)(0), ToolStrip)
            ' tstxt3DSplit shows the split view. The check is repeated after choosing the first
            ' entry of tscboSelection, so both ways of filling the view must mark only 11 as used.
            menu.Items("tstxt3DSplit").PerformClick()
            Assert.Equal({"T041F11"}, Bins(Of ucBin)(frm).Where(Function(b) Not b.IsEmpty).Select(Function(b) b.Location_Index).ToArray)
            CType(menu.Items("tscboSelection"), ToolStripComboBox).SelectedIndex = 0
            Assert.Equal({"T041F11"}, Bins(Of ucBin)(frm).Where(Function(b) Not b.IsEmpty).Select(Function(b) b.Location_Index).ToArray)
        End Using
    End Sub

    ''' <summary>A layout opened in normal mode (a circle on the dashboard: no rack lock) stays open, and its split view draws the layout's locations.</summary>
    <Fact>
    Public Sub LayoutDetail_NormalMode_SplitViewDrawsTheLayoutsLocations()
        AddLocation("T041M1", "T041M", "1", 1, 1, "0")
        AddLocation("T041M2", "T041M", "2", 1, 1, "0")
        ' No AppMode and no lock are set, which opens the layout in normal mode.
        Using frm As New frmDetail_Layout With {.WhLayoutIndex = "T041ML", .WareHouseIndex = "T041W", .WhRoomIndex = "T041R"}
            frm.Show()
            ' The form must still be open after Show.
            Assert.False(frm.IsDisposed)
            CType(frm.Controls.Find("tsMenu2D", True)(0), ToolStrip).Items("tstxt3DSplit").PerformClick()
            Assert.Equal({"T041M1", "T041M2"}, Bins(Of ucBin)(frm).Select(Function(b) b.Location_Index).OrderBy(Function(i) i).ToArray)
        End Using
    End Sub

    ''' <summary>The rack detail's 2D view shows the bins of the opened rack's depth, also when the rack's depths start above 1.</summary>
    <Theory>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub RackDetail2D_ShowsTheOpenedDepthsBins_WhenTheDepthsStartAbove1(ByVal depth As Integer)
        For Each dl In {"21", "22", "31", "32"}
            ' Each code gives the depth then the level: depths 2 and 3, levels 1 and 2, all in row
            ' 1, and no depth 1.
            AddLocation("T041G" & depth & dl, "T041G" & depth, "1", CInt(dl(0).ToString), CInt(dl(1).ToString), "0")
        Next
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041G" & depth, .WhDepth = CStr(depth), .WhLayoutIndex = "T041G" & depth & "L", .WareHouseIndex = "T041W", .WhRoomIndex = "T041R"}
            frm.Show()
            ' Only the visible bins of the opened depth carry a location index. For depth 3 they
            ' are T041G331 and T041G332.
            Assert.Equal({"T041G" & depth & depth & "1", "T041G" & depth & depth & "2"}, Bins(Of ucBin2D)(frm).Where(Function(b) b.Location_Index <> "" AndAlso b.Visible).Select(Function(b) b.Location_Index).OrderBy(Function(i) i).ToArray)
        End Using
    End Sub

    ''' <summary>Saving the rack detail's setting grid keeps a blank maximum of a location blank instead of giving it the row before's.</summary>
    <Fact>
    Public Sub RackDetailSave_KeepsABlankMaximumBlank()
        ' Only S1 has a Max_Weight, 500, and S2 is left NULL.
        AddLocation("T041S1", "T041S", "1", 1, 1, "0", "500")
        AddLocation("T041S2", "T041S", "2", 1, 1, "0")
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041S", .WhDepth = "1", .WhLayoutIndex = "T041SL", .WareHouseIndex = "T041W", .WhRoomIndex = "T041R"}
            Part015MasterDataTests.ClosingMessages(frm, Sub()
                frm.Show()
                CType(frm.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = 1
                ' The save runs with no edits, so S2's maximum must go back as NULL rather than
                ' taking S1's 500.
                GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.Controls.Find("btnSave", True)(0), {EventArgs.Empty})
            End Sub)
        End Using
        Dim saved As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.SEARCH)
        saved.SearchLocation_Layout("T041SL")
        ' A NULL Max_Weight is read as 0 for the comparison.
        Assert.Equal({"500", "0"}, saved.GetDataTable.AsEnumerable.Select(Function(r) If(IsDBNull(r("Max_Weight")), 0, CDbl(r("Max_Weight"))).ToString).ToArray)
    End Sub

    ''' <summary>Clicking a row of the rack detail's item grid, sorted by a column, shows that row's item.</summary>
    <Fact>
    Public Sub RackDetailItemGrid_SortedByAColumn_ClickShowsTheClickedRowsItem()
        AddLocation("T041J1", "T041J", "1", 1, 1, "5")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, status_id) VALUES ('T041JA', 'T041J-A', 0), ('T041JB', 'T041J-B', 0)")
        ' One location holds two SKUs, A with 2 and B with 3.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('T041JB1', 'T041J1', 'T041JA', 2), ('T041JB2', 'T041J1', 'T041JB', 3)")
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041J", .WhDepth = "1", .WhLayoutIndex = "T041JL", .WareHouseIndex = "T041W", .WhRoomIndex = "T041R"}
            frm.Show()
            ' tsbtn3D is pressed before the item grid is used.
            CType(frm.Controls.Find("tsMenu2D", True)(0), ToolStrip).Items("tsbtn3D").PerformClick()
            Dim grid = CType(frm.Controls.Find("dgwDetailItem", True)(0), DataGridView)
            ' Sorting descending by SKU puts T041J-B in row 0.
            grid.Sort(grid.Columns("sku_Id"), System.ComponentModel.ListSortDirection.Descending)
            grid.CurrentCell = grid.Rows(0).Cells("sku_Id")
            ' The click is raised by reflection on row 0's SKU cell. txtSkuId must then show the
            ' item of that row as it is displayed, B.
            GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellMouseEventArgs(grid.Columns("sku_Id").Index, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal({"T041J-B", "T041J-B"}, {CStr(grid.Rows(0).Cells("sku_Id").Value), frm.Controls.Find("txtSkuId", True)(0).Text})
        End Using
    End Sub

    ''' <summary>The rack detail's setting grid names each location's warehouse and room.</summary>
    <Fact>
    Public Sub RackDetailSettingGrid_NamesTheWarehouseAndRoom()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041NW', 0, 'North store', 'NW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041NR', 0, 'T041NW', 'NR', 'Cold room', 1)")
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, Split, status_id) " &
             "VALUES ('T041N1', 'N-11', 'T041NW', 'T041NR', 'T041NL', 'T041N', '1', 1, 1, 100, 0, 1, 1, 0)")
        Using frm As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041N", .WhDepth = "1", .WhLayoutIndex = "T041NL", .WareHouseIndex = "T041NW", .WhRoomIndex = "T041NR"}
            frm.Show()
            CType(frm.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = 1
            Dim row = CType(frm.Controls.Find("grdLocationType", True)(0), DataGridView).Rows(0)
            ' FormattedValue gives the text shown, which must be the warehouse and room
            ' descriptions.
            Assert.Equal({"North store", "Cold room"}, {row.Cells("col_WareHouse").FormattedValue, row.Cells("col_Room").FormattedValue})
        End Using
    End Sub

    ''' <summary>
    ''' The dashboard's block dialog (เบิก/ห้ามเบิก) lists the rack's locations of its lock and level with their warehouse and room
    ''' names, ticked when blocked; Save blocks a ticked one and frees an unticked one.
    ''' </summary>
    <Fact>
    Public Sub BlockDialog_ListsTheRacksLocations_TickedWhenBlocked_AndSaveSetsEachRow()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041CW', 0, 'Config store', 'CW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041CR', 0, 'T041CW', 'CR', 'Config room', 1)")
        ' Lock T041C has C-11 at level 1 blocked (Action_Id 3), C-21 at level 1 free, and C-12 at
        ' level 2 free.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Action_Id, status_id) VALUES " &
             "('T041C1', 'C-11', 'T041CW', 'T041CR', 'T041CL', 'T041C', '1', 1, 1, 3, 0), ('T041C2', 'C-21', 'T041CW', 'T041CR', 'T041CL', 'T041C', '2', 1, 1, 1, 0), " &
             "('T041C3', 'C-12', 'T041CW', 'T041CR', 'T041CL', 'T041C', '1', 1, 2, 1, 0)")
        Dim messages As List(Of String)
        Using frm As New frmVRWH_DashBoadConfig(frmVRWH_DashBoadConfig.enuOperation_Type.Block) With {.Layout_Index = "T041CL", .WareHouse_Index = "T041CW", .Room_Index = "T041CR"}
            messages = Part015MasterDataTests.ClosingMessages(frm, Sub()
                frm.Show()
                Dim grid = CType(frm.Controls.Find("grdLocation", True)(0), DataGridView)
                ' Only the level-1 locations are listed. Each row is joined as alias, warehouse,
                ' room and tick, and a tick means blocked.
                Assert.Equal({"C-11 Config store Config room True", "C-21 Config store Config room False"},
                             grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", {"col_Location_Alias", "col_Warehouse", "col_Room", "chkSelect"}.Select(Function(c) r.Cells(c).Value.ToString))).ToArray)
                ' The ticks are swapped, so Save must free C-11 and block C-21, while C-12, which
                ' is not listed, stays at 1.
                grid.Rows(0).Cells("chkSelect").Value = False
                grid.Rows(1).Cells("chkSelect").Value = True
                CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
            End Sub)
        End Using
        Dim saved As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.SEARCH)
        saved.SearchLocation_Layout("T041CL")
        Assert.Equal({"C-11 1", "C-12 1", "C-21 3"}, saved.GetDataTable.AsEnumerable.Select(Function(r) r("Location_Alias").ToString & " " & r("Action_Id").ToString).ToArray)
        ' The only message expected is the first text that W_Language.GetMessage returns for key
        ' 1.
        Assert.Equal({WMS_STD_Master.W_Language.GetMessage("1")(0)}, messages)
    End Sub

    ''' <summary>
    ''' The layout editor: a box made from the toolbar shows its name with no message; copying it once it holds bins copies
    ''' them once, to the copy's layout; deleting the box and its copy together gives up the bins of both.
    ''' </summary>
    <Fact>
    Public Sub LayoutEditor_ANewBoxShowsItsName_ItsCopyTakesItsBinsOnce_AndDeletingBothFreesAllTheirBins()
        ' Two locations belong to layout T041EL, which the new box will be tagged with.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Action_Id, status_id) VALUES " &
             "('T041E1', 'E-1', 'T041EW', 'T041ER', 'T041EL', 1, 0), ('T041E2', 'E-2', 'T041EW', 'T041ER', 'T041EL', 1, 0)")
        ' Lists, space separated, the aliases of the room's locations whose status_id is not -1.
        Dim bins = Function()
                       Dim db As New DBType_SQLServer
                       db.SetSQLString = "SELECT Location_Alias FROM ms_Location WHERE Room = 'T041ER' AND status_id <> -1 ORDER BY Location_Alias"
                       db.EXEC_DataAdapter()
                       Return String.Join(" ", db.GetDataTable.AsEnumerable.Select(Function(r) r(0).ToString))
                   End Function
        Using frm As New frmSetting_Layout
            ' Messages from opening the form are collected and discarded, so only those of the
            ' edits below are checked.
            Part015MasterDataTests.ClosingMessages(frm, Sub() frm.Show())
            Dim messages = Part015MasterDataTests.ClosingMessages(frm, Sub()
                Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
                Dim press = Sub(strip As String, item As String) CType(find(strip), ToolStrip).Items(item).PerformClick()
                ' The toolbar's box item creates a box, and the name box then shows ObjectName.
                press("ToolStrip2", "tsbmenuBox")
                Assert.Equal("ObjectName", find("txtName").Text)
                Dim box = find("pnlLayout").Controls.OfType(Of ucBox).Single
                ' The box's Tag carries its layout index, which links it to the two locations.
                box.Tag = "T041EL"
                ' OnClick selects the box. Copying then duplicates its bins exactly once, each
                ' alias with -0 added, under the layout in the copy's Tag.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                press("tsMainMenu", "mnuCopy")
                Dim copy = find("pnlLayout").Controls.OfType(Of ucBox).Single(Function(b) b IsNot box)
                Assert.Equal("E-1 E-1-0 E-2 E-2-0", bins())
                Dim copied As New WMS_STD_Master_Datalayer.ms_Location
                copied.SearchLocation_Layout(CStr(copy.Tag))
                Assert.Equal(2, copied.GetDataTable.Rows.Count)
                ' After the original is selected through the private _PickBox, Delete must leave
                ' no box on the panel and no location in the room whose status_id is other than
                ' -1.
                Dim pick = CType(GetType(frmSetting_Layout).GetField("_PickBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), PickBox)
                pick.SelectControlMouseSelect(box, EventArgs.Empty)
                press("tsMainMenu", "mnuDelete")
                Assert.Empty(find("pnlLayout").Controls.OfType(Of ucBox))
                Assert.Equal("", bins())
            End Sub)
            Assert.Empty(messages)
        End Using
    End Sub

    ''' <summary>The layout editor's font button with a box selected first opens the font dialog, with no error.</summary>
    <Fact>
    Public Sub LayoutEditor_FontButtonWithABoxSelected_OpensTheFontDialog()
        Using frm As New frmSetting_Layout
            Part015MasterDataTests.ClosingMessages(frm, Sub() frm.Show())
            CType(frm.Controls.Find("ToolStrip2", True)(0), ToolStrip).Items("tsbmenuBox").PerformClick()
            Dim box = frm.Controls.Find("pnlLayout", True)(0).Controls.OfType(Of ucBox).Single
            ' The new box is selected through the private _PickBox before the font button is
            ' pressed.
            Dim pick = CType(GetType(frmSetting_Layout).GetField("_PickBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), PickBox)
            pick.SelectControlMouseSelect(box, EventArgs.Empty)
            Dim messages = Part015MasterDataTests.ClosingMessages(frm, Sub() CType(frm.Controls.Find("FontStyle", True)(0), Button).PerformClick())
            ' Exactly one modal form is caught, the font dialog.
            Assert.Single(messages)
        End Using
    End Sub

    ''' <summary>The layout editor's background button for a room with a saved background: the saved picture is released
    ''' and replaced by the one picked, which the room then shows.</summary>
    <Fact>
    Public Sub LayoutEditor_ANewBackgroundForARoomWithOne_ReplacesTheSavedPicture()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041YW', 0, 'T041Y', 'T041YW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041YR', 0, 'T041YW', 'Y1', 'RoomY', 1)")
        ' A fresh folder under the temp path, ending in a separator, so file names can be
        ' appended.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "T041Y" & Guid.NewGuid.ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(folder)
        Using saved As New Bitmap(10, 10), picked As New Bitmap(20, 30)
            ' The saved background is a 10 by 10 JPEG named from the warehouse description T041Y
            ' and the room description RoomY. The picked one is 20 by 30.
            saved.Save(folder & "T041YRoomY.jpg", Imaging.ImageFormat.Jpeg)
            picked.Save(folder & "picked.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Using frm As New frmSetting_Layout, answer As New Timer With {.Interval = 200}
            Part015MasterDataTests.ClosingMessages(frm, Sub() frm.Show())
            ' The private _DEFAULT_LAYOUT_BG_IMAGE is pointed at the folder, so the form reads and
            ' writes backgrounds there.
            GetType(frmSetting_Layout).GetField("_DEFAULT_LAYOUT_BG_IMAGE", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(frm, folder)
            Dim panel = frm.Controls.Find("pnlLayout", True)(0)
            CType(frm.Controls.Find("cboWareHouse", True)(0), ComboBox).SelectedValue = "T041YW"
            ' The picture shown is kept, so the test can later check that it was disposed.
            Dim shown = panel.BackgroundImage
            Assert.Equal(10, shown.Width)
            Dim messages As New List(Of String)
            frm.OpenFileDialog.InitialDirectory = folder
            ' Reads private FileDialog fields by reflection: form, fileNameComboBox and
            ' openSaveButton, used to fill in and confirm the open dialog.
            Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm.OpenFileDialog)
            ' The 200 ms timer answers the open dialog with picked.jpg and closes any other modal
            ' form, recording its title.
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            If box Is field("form") Then
                                                CType(field("fileNameComboBox"), ComboBox).Text = folder & "picked.jpg"
                                                CType(field("openSaveButton"), Button).PerformClick()
                                            Else
                                                messages.Add(box.Text)
                                                box.Close()
                                            End If
                                        Next
                                    End Sub
            answer.Start()
            CType(frm.Controls.Find("btnBgImagepath", True)(0), Button).PerformClick()
            ' The old picture must be disposed, since Width throws. Exactly one other message is
            ' shown, and the panel shows the 30-pixel-high picked image.
            Assert.Throws(Of ArgumentException)(Function() shown.Width)
            Assert.Single(messages)
            Assert.Equal(30, panel.BackgroundImage.Height)
            ' The picked image overwrites the room's saved file, so reading it gives height 30. It
            ' is opened in a Using block so the file is released before the folder is deleted.
            Using file = Image.FromFile(folder & "T041YRoomY.jpg")
                Assert.Equal(30, file.Height)
            End Using
        End Using
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>The layout editor's matrix of a circle that holds bins: the new circle carries the layout its bins were copied to.</summary>
    <Fact>
    Public Sub LayoutEditor_AMatrixOfACircle_TagsTheNewCircleWithItsCopiedBins()
        ' Location M-1 belongs to layout T041XL, which the new circle is tagged with.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Action_Id, status_id) VALUES ('T041X1', 'M-1', 'T041XW', 'T041XR', 'T041XL', 1, 0)")
        Using frm As New frmSetting_Layout, answer As New Timer With {.Interval = 200}
            Part015MasterDataTests.ClosingMessages(frm, Sub() frm.Show())
            Dim messages As New List(Of String)
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            ' The matrix dialog is answered with 2 in txtX and OK.
                                            ' Any other modal form is recorded and closed.
                                            If TypeOf box Is frmCreateMatrix Then
                                                CType(box, frmCreateMatrix).txtX.Text = "2"
                                                CType(box.Controls.Find("OK_Button", True)(0), Button).PerformClick()
                                            Else
                                                messages.Add(box.Text)
                                                box.Close()
                                            End If
                                        Next
                                    End Sub
            answer.Start()
            Dim panel = frm.Controls.Find("pnlLayout", True)(0)
            Dim menu = Function(strip As String) CType(frm.Controls.Find(strip, True)(0), ToolStrip)
            menu("ToolStrip2").Items("tsbmenucircle").PerformClick()
            Dim circle = panel.Controls.OfType(Of ucCircle).Single
            circle.Tag = "T041XL"
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(circle, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            ' The matrix of the selected circle adds one new circle, whose Tag names the layout
            ' its copied bin went to: alias M-1 with -1 added.
            menu("tsMainMenu").Items("mnuMatrix").PerformClick()
            Dim made As New WMS_STD_Master_Datalayer.ms_Location
            made.SearchLocation_Layout(CStr(panel.Controls.OfType(Of ucCircle).Single(Function(c) c IsNot circle).Tag))
            Assert.Equal({"M-1-1"}, made.GetDataTable.AsEnumerable.Select(Function(r) r("Location_Alias").ToString).ToArray)
            Assert.Empty(messages)
        End Using
    End Sub

    ''' <summary>The location settings (the rack detail's setting tab and the location and zone screen): a max quantity that is not
    ''' a number gives one message and leaves every row's maximum as it was.</summary>
    <Fact>
    Public Sub MaxQtySetting_NotANumber_ShowsOneMessage_AndLeavesTheRows()
        For Each rl In {"11", "21"}
            ' Two locations in rack T041Z, each with Max_Qty 100.
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, Split, status_id) " &
                 "VALUES ('T041Z" & rl & "', 'M-" & rl & "', 'T041ZW', 'T041ZR', 'T041ZL', 'T041Z', '" & rl(0) & "', 1, 1, 100, 0, 1, 1, 0)")
        Next
        ' Reads col_MaxQty from every row of grdLocationType, on either form.
        Dim maxima = Function(frm As Form) CType(frm.Controls.Find("grdLocationType", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("col_MaxQty").Value)).ToArray
        Using detail As New frmDetail_Layout With {.AppMode = frmDetail_Layout.Mode.Rack, .WhLock = "T041Z", .WhDepth = "1", .WhLayoutIndex = "T041ZL", .WareHouseIndex = "T041ZW", .WhRoomIndex = "T041ZR"}
            Dim messages = Part015MasterDataTests.ClosingMessages(detail, Sub()
                detail.Show()
                CType(detail.Controls.Find("TabControl1", True)(0), TabControl).SelectedIndex = 1
                ' The max-quantity box is ticked and abc typed. OK on the setting tab must show
                ' one message and change no row.
                CType(detail.Controls.Find("chbMax_Qty", True)(0), CheckBox).Checked = True
                detail.Controls.Find("txtMax_Qty", True)(0).Text = "abc"
                GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(detail.Controls.Find("btnOkSetting", True)(0), {EventArgs.Empty})
            End Sub)
            Assert.Equal(1, messages.Count)
            Assert.Equal({100.0, 100.0}, maxima(detail))
        End Using
        Using zones As New frmVRSetLocationAndZone With {.WareHouseIndex = "T041ZW", .WhRoom = "T041ZR", .WhLock = "T041Z"}
            Dim messages = Part015MasterDataTests.ClosingMessages(zones, Sub()
                zones.Show()
                ' On the zone screen the text is typed first and the box ticked after. That order
                ' must give exactly one message, with the rows unchanged.
                zones.Controls.Find("txtMax_Qty", True)(0).Text = "abc"
                CType(zones.Controls.Find("chbMax_Qty", True)(0), CheckBox).Checked = True
            End Sub)
            Assert.Equal(1, messages.Count)
            Assert.Equal({100.0, 100.0}, maxima(zones))
        End Using
    End Sub

    ''' <summary>The dashboard, a room with a circle whose three locations hold stock of two product types (one location and two): the product-type pie
    ''' gives each type its share as shown on its label, not the share rounded; a double-click on the circle opens its detail.</summary>
    <Fact>
    Public Sub Dashboard_ProductTypeSlicesKeepTheirShare_AndACircleOpensItsDetail()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041GW', 0, 'T041 pie', 'T041GW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041GR', 0, 'T041GW', 'G1', 'Room G', 1)")
        ' A single circle, T041GC, 40 by 40 at (100,100), to which all three locations below
        ' belong.
        Exec("INSERT INTO ms_Layout (Layout_Index, ControlType, ObjectName, ObjectType, BackColor, BackGroundImageLayout, BackStyle, BorderStyle, BorderWidth, FillColor, FillGradientColor, FillGradientStyle, FillStyle, SelectionColor, " &
             "SizeWidth, SizeHeight, LocationX, LocationY, status_id, Room_Index, Warehouse_Index) " &
             "VALUES ('T041GC', 'CIRCLE', 'Pillar', 'Allthing', -1, 0, 1, 0, 1, -16777216, -1, 0, 1, -16776961, 40, 40, 100, 100, 0, 'T041GR', 'T041GW')")
        Exec("INSERT INTO ms_Product (Product_Index, ProductType_Index, status_id) VALUES ('T041GA', 'T041GTA', 0), ('T041GB', 'T041GTB', 0)")
        Exec("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Product_Index, status_id) VALUES ('T041GSA', 'T041-GA', 'T041GA', 0), ('T041GSB', 'T041-GB', 'T041GB', 0)")
        ' Location 1 holds type A stock and locations 2 and 3 hold type B, 5 units each.
        For Each l In {"1A", "2B", "3B"}
            Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Lock, Row, Depth, Level, Max_Qty, Current_Qty, Action_Id, status_id) " &
                 "VALUES ('T041GL" & l(0) & "', 'G-" & l(0) & "', 'T041GW', 'T041GR', 'T041GC', 'T041G', '" & l(0) & "', 1, 1, 100, 5, 1, 0)")
            Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal) VALUES ('T041GB" & l(0) & "', 'T041GL" & l(0) & "', 'T041GS" & l(1) & "', 5)")
        Next
        Dim opened As New List(Of String)
        Using frm As New frmVRWH_DashBoard, closer As New Timer With {.Interval = 1500}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            opened.Add(box.GetType.Name)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            frm.Show()
            Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
            DirectCast(find("cboWareHouse"), ComboBox).SelectedValue = "T041GW"
            DirectCast(find("cboRoom"), ComboBox).SelectedValue = "T041GR"
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(find("cboRoom"), {EventArgs.Empty})
            Dim pie = DirectCast(find("C1Chart_ProductType"), C1.Win.C1Chart.C1Chart).ChartGroups(0).ChartData.SeriesList
            ' Type B has 10 of 15 units, 66.67 percent, and A has 5 of 15, 33.33 percent. A slice
            ' rounded to a whole percent would fail.
            Assert.Equal({66.67, 33.33}, Enumerable.Range(0, pie.Count).Select(Function(i) Math.Round(CDbl(DirectCast(pie(i).PointData(0), PointF).Y), 2)).ToArray)
            Assert.Empty(opened)
            Dim shapes = find("pnlWareHouse").Controls.OfType(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer).Single
            ' A double-click at (120,120) lands inside the circle, which spans 100 to 140 each
            ' way. It must open frmDetail_Layout as a modal form, which the timer closes.
            GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(shapes, {New MouseEventArgs(MouseButtons.Left, 2, 120, 120, 0)})
        End Using
        Assert.Equal({"frmDetail_Layout"}, opened)
    End Sub

    ''' <summary>
    ''' The put-away location picker (job order's location button): the search with the customer picked in the filter
    ''' finds the rack holding that customer's stock (the condition it runs per rack), and two floor areas whose X and Y
    ''' run together alike (1,230 and 12,30) each show their own status letter. No message shows.
    ''' </summary>
    <Fact>
    Public Sub PutAwayPicker_CustomerSearchFindsItsRack_AndEachFloorAreaShowsItsOwnLetter()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041UW', 0, 'T041 put-away', 'T041UW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041UR', 0, 'T041UW', 'U1', 'Room U', 1)")
        Exec("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('T041UC', 'T041-CU', 'Put-away customer', 0)")
        ' Each entry gives layout index, object type, X and Y. The floor areas at (1,230) and
        ' (12,30) would both read 1230 if X and Y were joined without a separator.
        For Each l In {"T041UL Rack_horizontal 40 100", "T041UF1 Floor_load 1 230", "T041UF2 Floor_load 12 30"}.Select(Function(t) t.Split(" "c))
            Exec("INSERT INTO ms_Layout (Layout_Index, ControlType, ObjectType, LocationX, LocationY, ObjectName, BackColor, BackGroundImageLayout, BackStyle, BorderColor, BorderStyle, BorderWidth, " &
                 "CornerRadius, FillColor, FillGradientColor, FillGradientStyle, FillStyle, SelectionColor, SizeWidth, SizeHeight, status_id, Room_Index, Warehouse_Index) " &
                 "VALUES ('" & l(0) & "', 'RECTANGLE', '" & l(1) & "', " & l(2) & ", " & l(3) & ", 'Area', -1, 3, 1, -16777216, 0, 1, 0, -1, -1, 0, 0, -1, 10, 10, 0, 'T041UR', 'T041UW')")
        Next
        ' The rack's location holds 10. The floor areas have Action_Id 2 and 3, and each must show
        ' its own letter.
        Exec("INSERT INTO ms_Location (Location_Index, Location_Alias, Warehouse_Index, Room, Layout_Index, Max_Qty, Current_Qty, Action_Id, status_id) VALUES " &
             "('T041UL', 'U-01', 'T041UW', 'T041UR', 'T041UL', 100, 10, 1, 0), ('T041UF1', 'U-F1', 'T041UW', 'T041UR', 'T041UF1', 100, 0, 2, 0), ('T041UF2', 'U-F2', 'T041UW', 'T041UR', 'T041UF2', 100, 0, 3, 0)")
        ' The balance ties the rack's stock to customer T041UC.
        Exec("INSERT INTO tb_LocationBalance (LocationBalance_Index, Location_Index, Sku_Index, Qty_Bal, Customer_Index) VALUES ('T041UB', 'T041UL', 'T041US', 10, 'T041UC')")
        Dim messages As New List(Of String)
        Using frm As New frmVRWH_PutAway, picker As New Timer With {.Interval = 300}
            ' The timer picks T041-CU in the customer popup. Any other modal form is recorded and
            ' closed.
            AddHandler picker.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList
                                            If TypeOf box Is WMS_STD_Master.frmCustmer_Popup Then
                                                Dim list = CType(box.Controls.Find("grdPopupList", True)(0), DataGridView)
                                                list.CurrentCell = list.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Customer_Id").Value) = "T041-CU").Cells("Customer_Id")
                                                CType(box.Controls.Find("btn_select", True)(0), Button).PerformClick()
                                            Else
                                                messages.Add(box.Text)
                                                box.Close()
                                            End If
                                        Next
                                    End Sub
            picker.Start()
            frm.Show()
            ' Messages from opening the form are dropped.
            messages.Clear()
            Dim find = Function(name As String) frm.Controls.Find(name, True)(0)
            CType(find("cboWareHouse"), ComboBox).SelectedValue = "T041UW"
            ' The two floor areas show the letters B and R, compared after sorting.
            Assert.Equal({"B", "R"}, find("ShapeContainer1").Controls.OfType(Of Label).Select(Function(b) b.Text).OrderBy(Function(t) t).ToArray)
            CType(find("chkCustomer"), CheckBox).Checked = True
            CType(find("btnCustomer"), Button).PerformClick()
            CType(find("btnSearch"), Button).PerformClick()
            Dim rack As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            ' SetCondition_forSearch returns the condition the screen runs per rack. Appended to a
            ' filter on the rack's layout, it must still find the rack's location U-01.
            rack.SelechDataLayout_ByCondition(" and Layout_Index ='T041UL'" & frm.SetCondition_forSearch())
            Assert.Equal({"U-01"}, rack.GetDataTable.AsEnumerable.Select(Function(r) r("Location_Alias").ToString).ToArray)
        End Using
        Assert.Empty(messages)
    End Sub

    ''' <summary>A text label stored struck out and not underlined shows so in the layout editor, the dashboard and the put-away picker.</summary>
    <Fact>
    Public Sub TextLabel_StoredStruckOut_ShowsStruckOutAndNotUnderlined()
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041TW', 0, 'T041 labels', 'T041TW')")
        Exec("INSERT INTO ms_Room (Room_Index, status_id, Warehouse_Index, Room_Id, Description, Seq) VALUES ('T041TR', 0, 'T041TW', 'RT', 'Room T', 1)")
        ' The label is stored with FontStrikeOut 1 and FontUnderLine 0.
        Exec("INSERT INTO ms_Layout (Layout_Index, ControlType, Text, FontName, FontSize, FontUnit, FontGdiCharSet, FontGdiVerticalFont, FontBold, FonrItalic, FontStrikeOut, FontUnderLine, " &
             "FillColor, BackColor, BorderStyle, SizeWidth, SizeHeight, LocationX, LocationY, status_id, Room_Index, Warehouse_Index) " &
             "VALUES ('T041TL', 'TEXT', 'T041 label', 'Tahoma', 12, '3', 0, 0, 0, 0, 1, 0, -16777216, -1, 0, 100, 30, 10, 10, 0, 'T041TR', 'T041TW')")
        Dim styles As New List(Of String)
        Dim read As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
        read.SelectAllObjectInLayout("T041TR", "T041TW")
        ' CreateText is private on both the dashboard and the put-away screen and is called by
        ' reflection with the stored row.
        For Each screen As Form In {New frmVRWH_DashBoard, New frmVRWH_PutAway}
            Using screen
                screen.GetType.GetMethod("CreateText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, {read.GetDataTable.Rows(0)})
                Dim font = screen.Controls.Find("pnlWareHouse", True)(0).Controls.OfType(Of Label).Single(Function(l) l.Text = "T041 label").Font
                styles.Add(font.Strikeout & " " & font.Underline)
            End Using
        Next
        Using frm As New frmSetting_Layout
            Part015MasterDataTests.ClosingMessages(frm, Sub() frm.Show())
            Dim messages = Part015MasterDataTests.ClosingMessages(frm, Sub()
                CType(frm.Controls.Find("cboWareHouse", True)(0), ComboBox).SelectedValue = "T041TW"
                ' In the layout editor the label is a TextBox on pnlLayout.
                Dim font = frm.Controls.Find("pnlLayout", True)(0).Controls.OfType(Of TextBox).Single(Function(t) t.Text = "T041 label").Font
                styles.Add(font.Strikeout & " " & font.Underline)
            End Sub)
            Assert.Empty(messages)
        End Using
        ' All three screens must show strikeout on and underline off.
        Assert.Equal({"True False", "True False", "True False"}, styles.ToArray)
    End Sub

    ''' <summary>The layout view opens, and choosing a warehouse that has no rooms yet leaves the room list empty, with no error.</summary>
    <Fact>
    Public Sub LayoutView_AWarehouseWithoutRooms_ShowsNoError()
        ' A warehouse with no ms_Room rows.
        Exec("INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id) VALUES ('T041VW', 0, 'T041 no rooms', 'T041VW')")
        Dim messages As List(Of String)
        Using frm As New frmVR_WareHouse
            messages = Part015MasterDataTests.ClosingMessages(frm, Sub()
                frm.Show()
                CType(frm.Controls.Find("cboWareHouse", True)(0), ComboBox).SelectedValue = "T041VW"
                ' Choosing it must leave cboRoom with no items.
                Assert.Equal(0, CType(frm.Controls.Find("cboRoom", True)(0), ComboBox).Items.Count)
            End Sub)
        End Using
        Assert.Empty(messages)
    End Sub

End Class
