' Exercises the transport module: transport-order lists, the truck-load search and form, manifests
' and moving items between them, delivery problems and confirmation, transport settings, fuel
' prices, bands and rates, the PO export, the delivery-order form and the truck list. Orders and
' manifests are seeded with Part030Tests' helpers, SOTransaction and ManifestTransaction, then
' often pushed by a direct UPDATE into the status a screen searches for. Forms are shown and
' driven by PerformClick or by private methods called through reflection, inside MessagesClosed,
' whose timer closes or answers the modal boxes the forms open. Tests that set the thread culture
' to en-GB put the previous culture back in Finally.
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_OUTB_Transport

''' <summary>
''' Part 031: transport orders and their lists, truck load, manifests, moving items between
''' manifests, delivery problems, fuel prices, the transport settings and the PO export.
''' </summary>
<Collection("Database")>
Public Class Part031Tests

    ''' <summary>Saves a transport order of process 25 the way frmTOItem does and gives its index.</summary>
    Private Shared Function SaveTransportOrder() As String
        ' The temporary index is replaced by the key SaveData returns.
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem_TO
        Part030Tests.FillLine(line, temp, 3)
        ' Process 25 marks this as a transport order, as the list tests below rely on.
        Dim order As New tb_SalesOrder_TO With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex(), .SalesOrder_Date = Now, .Process_Id = 25}
        Return New TOTransaction(TOTransaction.enuOperation_Type.TO_Save, order, New List(Of tb_SalesOrderItem_TO) From {line}).SaveData()
    End Function

    Private Shared Function Contains(dt As DataTable, column As String, value As String) As Boolean
        ' The value is quoted in the Select filter, so this works for text columns holding keys.
        Return dt.Select(column & " = '" & value & "'").Length > 0
    End Function

    ''' <summary>Saves a manifest with one item for a new sales order index and gives both indexes.</summary>
    Private Shared Function SaveManifest(ByRef itemIndex As String) As String
        ' Manifest status 6 is used for new manifests throughout these tests.
        Dim header As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert) With {.TransportManifest_Date = Now, .Status = 6}
        Dim item As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert) With {
            .TransportManifestItem_Index = Part030Tests.NewIndex(), .SalesOrder_Index = Part030Tests.NewIndex(), .Process_Id = 10}
        ' The item's key is known before saving, so it goes back through the ByRef argument while
        ' the return value is the manifest's key.
        itemIndex = item.TransportManifestItem_Index
        Return New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, header, New List(Of tb_TransportManifestItem) From {item}).SaveData()
    End Function

    <Fact>
    Public Sub TransportOrderList_ShowsTheSavedOrder_AndTheGoodsReturnListDoesNot()
        Dim index = SaveTransportOrder()

        Assert.NotEqual("", index)
        ' The transport-order list finds the process-25 order; the goods-return list, searching
        ' the same table, must not.
        Assert.True(Contains(New frmTOView().SearchOrders(), "SalesOrder_Index", index))
        Assert.False(Contains(New frmGROView().SearchOrders(), "SalesOrder_Index", index))
    End Sub

    <Fact>
    Public Sub TruckLoad_ListsTheWaitingOrdersOfTheChosenRouteOnly()
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem
        Part030Tests.FillLine(line, temp, 4)
        Dim route = Part030Tests.NewIndex()
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex(), .Route_Index = route}
        Dim so = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem) From {line}).SaveData()
        ' Picked for withdrawal: status 2, still waiting for a truck (status_manifest 1).
        Part030Tests.Scalar("UPDATE tb_SalesOrder SET Status = 2, Process_Id = 10, Status_Manifest = 1, Route_Index = '" & route & "' WHERE SalesOrder_Index = '" & so & "'")

        ' GetWhere builds the search condition from the form's Route_Index, so changing the route
        ' changes which orders match.
        Dim frm As New frmTransportBillLoad(frmTransportBillLoad.Manifest_Mode.ADD) With {.Route_Index = route}
        Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
        oTM.getSO_Totruck(frm.GetWhere(), 0, frm.Process_Id, False)
        Assert.True(Contains(oTM.DataTable, "SalesOrder_Index", so))
        ' The order's one line of 4 shows as Qty 4.
        Assert.Equal(4.0, CDbl(oTM.DataTable.Select("SalesOrder_Index = '" & so & "'")(0)("Qty")))

        ' A route with no orders must drop the order from the same search.
        frm.Route_Index = Part030Tests.NewIndex()
        oTM.getSO_Totruck(frm.GetWhere(), 0, frm.Process_Id, False)
        Assert.False(Contains(oTM.DataTable, "SalesOrder_Index", so))
    End Sub

    <Fact>
    Public Sub Manifest_Add_NumbersTheTripAndSavesItsItems()
        Dim itemIndex As String = ""
        Dim index = SaveManifest(itemIndex)

        Assert.NotEqual("", index)
        ' The generated manifest number is expected to start with "TM".
        Assert.StartsWith("TM", Part030Tests.Scalar("SELECT TransportManifest_No FROM tb_TransportManifest WHERE TransportManifest_Index = '" & index & "'"))
        Assert.Equal(index, Part030Tests.Scalar("SELECT TransportManifest_Index FROM tb_TransportManifestItem WHERE TransportManifestItem_Index = '" & itemIndex & "'"))
    End Sub

    <Fact>
    Public Sub TruckLoadForm_TwoNewManifests_AreBothSaved()
        Dim indexes As New List(Of String)
        For i = 1 To 2
            ' A new form per loop, each saving its own empty manifest.
            Using frm As New frmTransportLoadDoc(frmTransportLoadDoc.Manifest_Mode.ADD)
                Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
                ' " AND 1 = 0 " matches no row, giving the form a table with the search's columns
                ' and no orders.
                oTM.getSO_Totruck(" AND 1 = 0 ", 0, "", False)
                frm.dataTable = oTM.DataTable
                MessagesClosed(frm, Sub()
                                        frm.Show()
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                    End Sub)
                ' The form's TransportManifest_Index is read after the save to get the key it
                ' wrote.
                indexes.Add(frm.TransportManifest_Index)
            End Using
        Next
        ' Both keys are found, so the second save made a new manifest instead of reusing the first
        ' one's.
        Assert.Equal("2", Part030Tests.Scalar("SELECT COUNT(*) FROM tb_TransportManifest WHERE TransportManifest_Index IN ('" & indexes(0) & "', '" & indexes(1) & "')"))
    End Sub

    <Fact>
    Public Sub TruckLoadForm_AVehiclesOpenManifest_IsLoadedWithItsFigures_AndKeepsItsOrdersWhenSaved()
        Dim header As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert) With {
            .TransportManifest_Date = Now, .Status = 6, .Vehicle_Index = Part030Tests.NewIndex(), .Comment = "first"}
        Dim item As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert) With {
            .TransportManifestItem_Index = Part030Tests.NewIndex(), .SalesOrder_Index = Part030Tests.NewIndex(), .Process_Id = 10, .Weight_Shipped = 12.5, .Volume_Shipped = 0.5}
        Dim index = New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, header, New List(Of tb_TransportManifestItem) From {item}).SaveData()

        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' en-GB makes dates text as dd/MM/yyyy, the format the form writes back.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it (the date goes back as dd/MM/yyyy)
        Try
            Using frm As New frmTransportLoadDoc(frmTransportLoadDoc.Manifest_Mode.ADD)
                Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
                oTM.getSO_Totruck(" AND 1 = 0 ", 0, "", False)
                frm.dataTable = oTM.DataTable
                ' As picking the vehicle does once message 100034 is answered Yes; then Save.
                MessagesClosed(frm, Sub()
                                        frm.Show()
                                        frm.TransportManifest_Index = index
                                        ' LoadVehicleTransportManifest is private, so reflection
                                        ' calls it with the manifest key, as choosing the vehicle
                                        ' would.
                                        GetType(frmTransportLoadDoc).GetMethod("LoadVehicleTransportManifest", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {index})
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                    End Sub, DialogResult.Yes)
                ' The form shows the item's weight 12.5 and volume 0.5 with four decimals, one
                ' document on the truck, and the saved comment.
                Assert.Equal("12.5000|0.5000|1|first", String.Join("|", {"txtWeight_OnTruck", "txtVolume_OnTruck", "txtSumDoc_OnTruck", "txtComment"}.Select(Function(c) frm.Controls.Find(c, True)(0).Text)))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' After Save the original item still belongs to the manifest.
        Assert.Equal(item.TransportManifestItem_Index, Part030Tests.Scalar("SELECT TransportManifestItem_Index FROM tb_TransportManifestItem WHERE TransportManifest_Index = '" & index & "'"))
    End Sub

    <Fact>
    Public Sub MoveItem_PutsTheItemOnTheOtherManifest()
        Dim itemIndex As String = ""
        SaveManifest(itemIndex)
        Dim other As String = ""
        ' A second manifest with its own item is the target of the move.
        Dim target = SaveManifest(other)

        Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.UPDATE) With {
            .TransportManifest_Index = target, .TransportManifestItem_Index = itemIndex, .Status = 6}
        ' The UPDATE object carries the target manifest and the item being moved; the call reports
        ' success with True.
        Assert.True(oTM.Update_MoveItemTransportManifest(0))
        Assert.Equal(target, Part030Tests.Scalar("SELECT TransportManifest_Index FROM tb_TransportManifestItem WHERE TransportManifestItem_Index = '" & itemIndex & "'"))
        ' The summary view counts 2 bills on the target: its own item and the moved one.
        Assert.Equal("2", Part030Tests.Scalar("SELECT Bill_Sum FROM VIEW_TransportManifest_Summary WHERE TransportManifest_Index = '" & target & "'"))
    End Sub

    <Fact>
    Public Sub DeliveryProblem_IsWrittenOnTheManifestItem()
        Dim itemIndex As String = ""
        SaveManifest(itemIndex)
        ' The item's new problem fields are set on a plain object, which the UPDATE constructor
        ' below takes as its source.
        Dim header As New tb_TransportManifestItem With {.TransportManifestItem_Index = itemIndex, .JobProblem_Desc = "wet boxes", .chk_Problem = True, .IsDamage_Delivered = True}

        ' Update_JobPrblam returns the key of the item it wrote.
        Assert.Equal(itemIndex, New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.UPDATE, header).Update_JobPrblam())
        Assert.Equal("wet boxes", Part030Tests.Scalar("SELECT JobProblem_Desc FROM tb_TransportManifestItem WHERE TransportManifestItem_Index = '" & itemIndex & "'"))
        ' The bit column reads back as the text "True".
        Assert.Equal("True", Part030Tests.Scalar("SELECT chk_Problem FROM tb_TransportManifestItem WHERE TransportManifestItem_Index = '" & itemIndex & "'"))
    End Sub

    <Fact>
    Public Sub Settings_AFieldTurnedOffIsTheOneTheScreensHide()
        Dim frm As New WMS_STD_CONFIGURATION.frmConfigTransport
        Dim dt = frm.LoadConfig()
        Try
            ' Turning off the volume field and saving is what the settings screen does.
            dt.Select("Field_Name = 'USE_VOLUME_TRANSPORT'")(0)("IsUse") = False
            frm.SaveConfig(dt)

            Dim hidden = New tb_TransportManifest().getFieldConfig()
            ' getFieldConfig lists the fields turned off: volume is there, weight is not.
            Assert.True(Contains(hidden, "Field_Name", "USE_VOLUME_TRANSPORT"))
            Assert.False(Contains(hidden, "Field_Name", "USE_WEIGHT_TRANSPORT"))
        Finally
            ' The setting is put back in Finally so other screens and tests see volume in use
            ' again.
            dt.Select("Field_Name = 'USE_VOLUME_TRANSPORT'")(0)("IsUse") = True
            frm.SaveConfig(dt)
        End Try
    End Sub

    <Fact>
    Public Sub FuelPriceCalendar_SavedPriceIsFoundByItsYear()
        Dim year = 2031
        Dim fuel As New ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Insert)

        ' A January band at price 29.5 for 2031 is saved and should report success.
        Assert.True(fuel.InsertTransportFuelCalendar(New Date(year, 1, 1), New Date(year, 1, 31), 29.5, year))
        ' The search takes an extra SQL condition, here limiting the calendar to one year.
        Dim dt = fuel.SearchTransportFuelPrice_Calendar(" and Setup_Year = " & year)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(29.5, CDbl(dt.Rows(0)("Fuel_Price")))
    End Sub

    <Fact>
    Public Sub ExportPO_WritesAHeaderAndOneLinePerJob_AndNothingForNoJob()
        ' A fresh folder, so the single file found later can only be this export's.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Part030Tests.NewIndex())
        IO.Directory.CreateDirectory(folder)
        Dim jobs As New DataTable
        jobs.Columns.Add("PO_No")
        jobs.Columns.Add("Qty")
        jobs.Rows.Add("PO1", "5")

        ' Clone copies the columns without rows; an export with no job returns False and writes no
        ' file, as the Single call below confirms.
        Assert.False(New EXPORT_PO().CreateExport_PO(folder, jobs.Clone()))
        Assert.True(New EXPORT_PO().CreateExport_PO(folder, jobs))
        Dim lines = IO.File.ReadAllLines(IO.Directory.GetFiles(folder).Single())
        ' A header of the column names then one row per job, both tab-separated.
        Assert.Equal({"PO_No" & vbTab & "Qty", "PO1" & vbTab & "5"}, lines)
    End Sub
    <Fact>
    Public Sub Manifest_Add_PutsItsOrdersOnTheTruck_WithNoTimesYet()
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem
        Part030Tests.FillLine(line, temp, 4)
        Dim order As New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex()}
        Dim so = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, order, New List(Of tb_SalesOrderItem) From {line}).SaveData()
        ' The order is put in the state the truck-load form lists: picked, process 10, waiting for
        ' a truck.
        Part030Tests.Scalar("UPDATE tb_SalesOrder SET Status = 2, Process_Id = 10, Status_Manifest = 1 WHERE SalesOrder_Index = '" & so & "'")
        Dim vehicle = Part030Tests.NewIndex()
        ' A vehicle able to carry 5000, used for the load share below.
        Part030Tests.Scalar("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, Weight_Vehicle, status_id) VALUES ('" & vehicle & "', 'V1', '70-1', 5000, 0)")

        ' As frmTransportLoadDoc fills them: the trip's and the drop's times are not known yet.
        Dim header As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert) With {
            .TransportManifest_Date = Now, .Status = 6, .Vehicle_Index = vehicle, .Time_OutToPickup = Nothing, .Time_ReturnTruckOutGate = Nothing}
        Dim item As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert) With {
            .TransportManifestItem_Index = Part030Tests.NewIndex(), .SalesOrder_Index = so, .Process_Id = 10, .Weight_Shipped = 1250, .Time_DeliveryToDestination = Nothing}
        Dim index = New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, header, New List(Of tb_TransportManifestItem) From {item}).SaveData()

        ' Saving the manifest moves the order's Status_Manifest from 1 to 6.
        Assert.Equal("6", Part030Tests.Scalar("SELECT Status_Manifest FROM tb_SalesOrder WHERE SalesOrder_Index = '" & so & "'"))
        ' The empty departure time comes back as an empty string, not a default date.
        Assert.Equal("", Part030Tests.Scalar("SELECT Time_OutToPickup FROM tb_TransportManifest WHERE TransportManifest_Index = '" & index & "'"))
        ' 1250 carried on a 5000 vehicle gives 1250 / 5000 × 100 = 25 percent.
        Assert.Equal("25", Part030Tests.Scalar("SELECT Weight_Percent FROM VIEW_TruckManifest WHERE Vehicle_Index = '" & vehicle & "'"))
    End Sub

    <Fact>
    Public Sub TransportOrderNumber_IsMadeFromItsDocumentTypesFormat()
        Dim docType = Part030Tests.NewIndex()
        Dim key = "K" & docType
        Dim db As New DBType_SQLServer
        ' The template fills [Format_Date] with yyMM and [Format_Running] with a four-digit
        ' running number.
        db.SetSQLString = "INSERT INTO ms_DocumentType (DocumentType_Index, Description, Process_Id, Format_Document, Format_Date, Format_Running, Sys_Key_Name) " &
                          "VALUES ('" & docType & "', 'Delivery', 25, 'DO[Format_Date][Format_Running]', 'yyMM', '0000', '" & key & "')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
        ' The counter for this document type starts at 41.
        db.SetSQLString = "INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value) VALUES ('" & key & "', '41')"
        db.EXEC_Command()

        ' For 5 March 2024 the date part is "2403" and the next running number 42 becomes "0042",
        ' giving DO24030042.
        Assert.Equal("DO24030042", New Sy_DocumentNumber().Auto_DocumentType_Number(docType, "", "2024-03-05"))
    End Sub

    ''' <summary>Runs action while the message boxes it opens over frm are closed as they come, or given
    ''' answer where one is given.</summary>
    Friend Shared Sub MessagesClosed(frm As Form, action As Action, Optional answer As DialogResult = DialogResult.None)
        ' A WinForms timer ticks through the message loop, and a modal box runs its own loop, so
        ' ticks still arrive while the box is open.
        Using closer As New Timer With {.Interval = 300}
            ' Any modal form other than frm is closed, or given the answer, which ends its modal
            ' loop and lets the action carry on.
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList.ForEach(
                Sub(f) If answer = DialogResult.None Then f.Close() Else f.DialogResult = answer)
            closer.Start()
            ' The action runs on the calling thread; disposing the timer at End Using stops the
            ' ticks once it returns.
            action()
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryOrderForm_FillsALineTypedOnItsNewRow()
        Dim sku = Part030Tests.NewIndex()
        ' A SKU priced 2 whose name should fill the new line.
        Part030Tests.Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Price1, status_id) VALUES ('" & sku & "', '" & sku & "', 'Item', 2, 0)")
        Using frm As New frmTOItem With {.objStatus = frmTOItem.enuOperation_Type.Create}
            Dim grd = CType(frm.Controls.Find("grdSOItem", True)(0), DataGridView)
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    ' The key goes into the new row's SKU cell, as typing it
                                    ' would.
                                    grd.CurrentCell = grd.Rows(0).Cells("Col_SKU_ID")
                                    grd.BeginEdit(True)
                                    grd.EditingControl.Text = sku
                                    grd.EndEdit()
                                    ' DoEvents lets the handlers queued by ending the edit run
                                    ' before the cells are read.
                                    Application.DoEvents()
                                End Sub)
            ' The description and the price, formatted with two decimals, come from the SKU.
            Assert.Equal("Item|2.00", grd.Rows(0).Cells("Col_Description").Value & "|" & grd.Rows(0).Cells("Col_Unit_Price").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryOrderForm_APackagePickedInALinesCombo_IsThePackagesIndex_ShownByItsName()
        Dim sku = Part030Tests.NewIndex()
        Dim box = Part030Tests.NewIndex()
        ' The SKU's own package (PCS) uses the SKU's key as its index, which keeps the test's keys
        ' few.
        Part030Tests.Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Price1, Package_Index, status_id) VALUES ('" & sku & "', '" & sku & "', 'Item', 2, '" & sku & "', 0)")
        Part030Tests.Scalar("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('" & sku & "', 'PCS', 'PCS', 0), ('" & box & "', 'BOX', 'BOX', 0)")
        ' PCS at ratio 1 and BOX at ratio 10 both belong to the SKU, so both appear in the line's
        ' package list.
        Part030Tests.Scalar("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & sku & "', '" & sku & "', '" & sku & "', 1, 0), ('" & box & "', '" & sku & "', '" & box & "', 10, 0)")
        Using frm As New frmTOItem With {.objStatus = frmTOItem.enuOperation_Type.Create}
            Dim grd = CType(frm.Controls.Find("grdSOItem", True)(0), DataGridView)
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    grd.CurrentCell = grd.Rows(0).Cells("Col_SKU_ID")
                                    grd.BeginEdit(True)
                                    grd.EditingControl.Text = sku
                                    grd.EndEdit()
                                    Application.DoEvents()
                                    grd.CurrentCell = grd.Rows(0).Cells("Col_UOM")
                                    grd.BeginEdit(True)
                                    Dim combo = CType(grd.EditingControl, ComboBox)
                                    ' The package is picked in the cell's combo by its shown name.
                                    combo.SelectedIndex = combo.FindStringExact("BOX")
                                    grd.EndEdit()
                                End Sub)
            ' The cell stores the package's index while showing its name.
            Assert.Equal(box, grd.Rows(0).Cells("Col_UOM").Value)
            Assert.Equal("BOX", grd.Rows(0).Cells("Col_UOM").FormattedValue)
        End Using
    End Sub

    ''' <summary>Saves a sales order numbered salesOrderNo with the given number of drops on a truck's manifest, none with a mileage yet.</summary>
    Private Shared Function OrderOnTheTruck(salesOrderNo As String, drops As Integer) As List(Of tb_TransportManifestItem)
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem
        Part030Tests.FillLine(line, temp, 4)
        Dim so = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = salesOrderNo}, New List(Of tb_SalesOrderItem) From {line}).SaveData()
        ' One manifest item per drop, all for the same order.
        Dim items = Enumerable.Range(0, drops).Select(Function(i) New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert) With {.TransportManifestItem_Index = Part030Tests.NewIndex(), .SalesOrder_Index = so, .Process_Id = 10}).ToList
        Call New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert) With {.TransportManifest_Date = Now, .Status = 6}, items).SaveData()
        ' Mileage is cleared to NULL and problems unticked, the state before any delivery is
        ' confirmed.
        Part030Tests.Scalar("UPDATE tb_TransportManifestItem SET Mile_AtDestination = NULL, chk_Problem = 0 WHERE SalesOrder_Index = '" & so & "'")
        Return items
    End Function

    <Fact>
    Public Sub DeliveryConfirmation_ADropWithNoMileageYet_IsSavedWithTheOthers()
        Dim no = Part030Tests.NewIndex()
        Dim items = OrderOnTheTruck(no, 2)
        Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
        ' Loads the delivery results for this order number into oTM.DataTable, which the
        ' confirmation grid is then bound to.
        oTM.getTransportManifest_DeliveryRrsult(" AND SalesOrder_No = '" & no & "'", "5", "")
        ' Only the first drop gets a mileage of 120; the second stays NULL.
        oTM.DataTable.Select("TransportManifestItem_Index = '" & items(0).TransportManifestItem_Index & "'")(0)("Mile_AtDestination") = 120
        Using frm As New frmTransportPOD
            frm.Show()
            CType(frm.Controls.Find("grdSoView_Check", True)(0), DataGridView).DataSource = oTM.DataTable
            MessagesClosed(frm, Sub() CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick())
        End Using
        Dim mileage = "SELECT Mile_AtDestination FROM tb_TransportManifestItem WHERE TransportManifestItem_Index = '"
        ' Both drops are saved: the first with 120, the one without a mileage with 0.
        Assert.Equal("120|0", Part030Tests.Scalar(mileage & items(0).TransportManifestItem_Index & "'") & "|" & Part030Tests.Scalar(mileage & items(1).TransportManifestItem_Index & "'"))
    End Sub

    ''' <summary>A fuel-price band (frmAddTransportFuelPrice) is refused where it shares a price with any saved band, not
    ''' only the first one read; a band being edited is not compared with itself.</summary>
    <Fact>
    Public Sub FuelPriceBand_SharingAPriceWithASavedBand_IsRefused_ButNotForItsOwnRow()
        Dim low = Part030Tests.NewIndex()
        ' Two active bands that meet: 7010 to 7020 and 7020.01 to 7030.
        Part030Tests.Scalar("INSERT INTO svms_TransportFuelPriceGap (TransportFuelPriceGap_Index, Price_Start, Price_End, status_id) VALUES ('" & low & "', 7010, 7020, 1), ('" & Part030Tests.NewIndex() & "', 7020.01, 7030, 1)")
        Using frm As New frmAddTransportFuelPrice
            ' True means refused: 7025–7035 overlaps the second band and 7012–7015 lies in the
            ' first, while 7030.01–7040 touches neither.
            Assert.Equal({True, True, False}, {frm.CheckMinMaxRange(7025, 7035), frm.CheckMinMaxRange(7012, 7015), frm.CheckMinMaxRange(7030.01, 7040)})
            ' SaveType 1 with the low band's key makes this an edit of that band.
            frm.SaveType = 1
            frm.TransportFuelPriceGap_Index = low
            ' 7010–7019 lies inside the band being edited only, so it is not refused.
            Assert.False(frm.CheckMinMaxRange(7010, 7019))
        End Using
    End Sub

    ''' <summary>The customer's fuel-rate entries (frmMainServiceTransportFuelPrice): a new entry is refused only where one
    ''' of the same job type and vehicle type (none for a volume-based one) is there already.</summary>
    <Fact>
    Public Sub FuelRateEntry_IsRefusedOnlyForTheSameJobTypeAndVehicleType()
        ' t serves as both the customer's key and the existing entry's key.
        Dim t = Part030Tests.NewIndex(), j1 = Part030Tests.NewIndex(), j2 = Part030Tests.NewIndex(), v1 = Part030Tests.NewIndex(), v2 = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO ms_Customer (Customer_Index, Customer_Id, Customer_Name, status_id) VALUES ('" & t & "', 'C1', 'Customer', 0)")
        Part030Tests.Scalar("INSERT INTO ms_TransportJobType (TransportJobType_Index, TransportJobType_Id, Description, status_id) VALUES ('" & j1 & "', 'J1', 'Job 1', 0), ('" & j2 & "', 'J2', 'Job 2', 0)")
        Part030Tests.Scalar("INSERT INTO ms_VehicleType (VehicleType_Index, VehicleType_ID, Description, status_id) VALUES ('" & v1 & "', 'V1', 'Truck 1', 0), ('" & v2 & "', 'V2', 'Truck 2', 0)")
        ' The existing entry is job 1 on vehicle 1, the combination the second attempt below
        ' repeats.
        Part030Tests.Scalar("INSERT INTO svar_TransportChargeFuel (TransportChargeFuel_Index, Customer_Index, TransportJobType_Index, VehicleType_Index, TransportChargeGroup_Id, status_id) VALUES ('" & t & "', '" & t & "', '" & j1 & "', '" & v1 & "', '2', 0)")
        Using frm As New frmMainServiceTransportFuelPrice
            Dim add = Sub(job As String, vehicle As String, cbm As Boolean)
                          ' The radio button picks between a per-trip entry and a volume-based one
                          ' before the setup button is pressed.
                          CType(frm.Controls.Find(If(cbm, "rdbTransportChargeCBM", "rdbTransportChargeTrip"), True)(0), RadioButton).Checked = True
                          CType(frm.Controls.Find("cboTransportJobType", True)(0), ComboBox).SelectedValue = job
                          CType(frm.Controls.Find("cboVehicleType", True)(0), ComboBox).SelectedValue = vehicle
                          CType(frm.Controls.Find("btnTransportFuelSetup", True)(0), Button).PerformClick()
                      End Sub
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    frm.Customer_Index = t
                                    frm.GetShowTransportFuelPrice()
                                    add(j2, v1, False) ' saved
                                    add(j1, v1, False) ' refused
                                    add(j1, v2, False) ' saved
                                    ' Job 1 on vehicle 1 is saved here because it is volume-based
                                    ' while the stored one is per trip.
                                    add(j1, v1, True)  ' saved
                                    ' Refused although the vehicle differs, since volume-based
                                    ' entries do not compare vehicle types.
                                    add(j1, v2, True)  ' refused
                                End Sub)
        End Using
        Dim saved = "SELECT COUNT(*) FROM svar_TransportChargeFuel WHERE Customer_Index = '" & t & "' AND TransportJobType_Index = "
        ' Job 2 ends with one entry, job 1 with three: the one inserted above plus the two saved
        ' through the screen.
        Assert.Equal({"1", "3"}, {Part030Tests.Scalar(saved & "'" & j2 & "'"), Part030Tests.Scalar(saved & "'" & j1 & "'")})
    End Sub

    ''' <summary>Saving a fuel-rate setup again (frmSetupTransportFuelPrice) while a cell holds text refuses the save and keeps
    ''' the rates stored before.</summary>
    <Fact>
    Public Sub FuelRateSetup_SavingAgainWithTextInACell_KeepsTheStoredRates()
        Dim t = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO ms_Province (Province_index, Province_Id, Province) VALUES ('" & t & "', 'P1', 'Province')")
        Part030Tests.Scalar("INSERT INTO svms_TransportFuelPriceGap (TransportFuelPriceGap_Index, Price_Start, Price_End, status_id) VALUES ('" & t & "', 9100, 9110, 1)")
        ' A stored rate of 2.5 for the new province and band, so there is something for the failed
        ' save to keep.
        Assert.True(New svar_TransportChargeFuel().InsertTransportFuelPrice_Item(t, 2.5, t, t))
        Try
            Using frm As New frmSetupTransportFuelPrice With {.SaveType = 1, .TransportChargeFuel_Index = t}
                MessagesClosed(frm, Sub()
                                        frm.Show()
                                        Dim grd = CType(frm.Controls.Find("grdTransportFuelPrice", True)(0), DataGridView)
                                        ' The grid's rate columns are named by band key, so the
                                        ' cell for this province and band is Cells(t); "2.5 baht"
                                        ' is not a number.
                                        grd.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Province_Index").Value) = t).Cells(t).Value = "2.5 baht"
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                    End Sub)
            End Using
        Finally
            ' The province is removed in Finally whether or not the form failed.
            Part030Tests.Scalar("DELETE FROM ms_Province WHERE Province_index = '" & t & "'") ' the province lists of other screens stay as they were
        End Try
        ' The stored rate keeps status_id 1 after the refused save.
        Assert.Equal("1", Part030Tests.Scalar("SELECT status_id FROM svar_TransportChargePerFuelPriceItem WHERE TransportChargeFuel_Index = '" & t & "'"))
    End Sub

    ''' <summary>Saving a new fuel-rate setup (frmSetupTransportFuelPrice) twice keeps one rate per cell.</summary>
    <Fact>
    Public Sub FuelRateSetup_SavedTwice_KeepsOneRatePerCell()
        Dim t = Part030Tests.NewIndex()
        Part030Tests.Scalar("INSERT INTO ms_Province (Province_index, Province_Id, Province) VALUES ('" & t & "', 'P1', 'Province')")
        Part030Tests.Scalar("INSERT INTO svms_TransportFuelPriceGap (TransportFuelPriceGap_Index, Price_Start, Price_End, status_id) VALUES ('" & t & "', 9200, 9210, 1)")
        Part030Tests.Scalar("INSERT INTO svms_Currency (Currency_Index, Currency_Id, Description, status_id) VALUES ('" & t & "', 'THB', 'Baht', 0)")
        Try
            Using frm As New frmSetupTransportFuelPrice With {.SaveType = 0, .TransportChargeFuel_Index = t}
                MessagesClosed(frm, Sub()
                                        frm.Show()
                                        Dim grd = CType(frm.Controls.Find("grdTransportFuelPrice", True)(0), DataGridView)
                                        ' The same value 3 is entered once and saved twice in a
                                        ' row.
                                        grd.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Province_Index").Value) = t).Cells(t).Value = "3"
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                    End Sub)
            End Using
        Finally
            Part030Tests.Scalar("DELETE FROM ms_Province WHERE Province_index = '" & t & "'") ' the province lists of other screens stay as they were
        End Try
        ' Only one active rate is left for the cell after the second save.
        Assert.Equal("1", Part030Tests.Scalar("SELECT COUNT(*) FROM svar_TransportChargePerFuelPriceItem WHERE TransportChargeFuel_Index = '" & t & "' AND status_id = 1"))
    End Sub

    ''' <summary>Ticking and then unticking "last tier" after a tier of 1 to 20 (service and payment rate setup) starts the
    ''' next tier at 21.</summary>
    <Fact>
    Public Sub DropTiers_UntickingTheLastTierBox_StartsTheNextTierPastThePreviousOne()
        ' Both forms share the drop-tier box and are checked with empty arguments.
        For Each frm As Form In {New frmServiceRateTransportSetup("", "", ""), New frmPaymentRateTransportSetup("", "", "", "")}
            Using frm
                MessagesClosed(frm, Sub() frm.Show())
                Dim grd = CType(frm.Controls.Find(If(TypeOf frm Is frmServiceRateTransportSetup, "grdTransportChargePerDrop", "grdTransportPaymentPerDrop"), True)(0), DataGridView)
                ' Rows.Add returns the new row's index, used to reach that row.
                Dim row = grd.Rows(grd.Rows.Add())
                row.Cells("col_QtyDropStart").Value = "1"
                row.Cells("col_QtyDropEnd").Value = "20"
                Dim last = CType(frm.Controls.Find("ChkDropLast", True)(0), CheckBox)
                last.Checked = True
                last.Checked = False
                ' After the tier 1 to 20, unticking "last tier" makes the next tier start at 20 +
                ' 1 = 21.
                Assert.Equal("21", frm.Controls.Find("txtFromDrop", True)(0).Text)
            End Using
        Next
    End Sub

    ''' <summary>The truck list (frmMainTransport) gives the share of the weight in use from the whole totals, also where
    ''' they run past 1,000.</summary>
    <Fact>
    Public Sub TruckList_ShareInUse_IsTakenFromTotalsOfAThousandAndMore()
        Dim vehicle = Part030Tests.NewIndex(), manifest = Part030Tests.NewIndex()
        ' A vehicle weighing 5000 with an open manifest carrying one item of 1250.
        Part030Tests.Scalar("INSERT INTO ms_Vehicle (Vehicle_Index, Vehicle_ID, Vehicle_No, Weight_Vehicle, status_id) VALUES ('" & vehicle & "', 'V1', '70-1', 5000, 0)")
        Part030Tests.Scalar("INSERT INTO tb_TransportManifest (TransportManifest_Index, Vehicle_Index, Status) VALUES ('" & manifest & "', '" & vehicle & "', 6)")
        Part030Tests.Scalar("INSERT INTO tb_TransportManifestItem (TransportManifestItem_Index, TransportManifest_Index, Weight_Shipped, Status) VALUES ('" & manifest & "', '" & manifest & "', 1250, 0)")
        Using frm As New frmMainTransport
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    ' The search box's Tag holds the chosen vehicle's key, not its
                                    ' text.
                                    frm.Controls.Find("txtSearch", True)(0).Tag = vehicle
                                    CType(frm.Controls.Find("btnSearch", True)(0), Button).PerformClick()
                                End Sub)
            ' 1250 / 5000 gives 25.00 percent, a share taken from totals above 1,000.
            Assert.Equal("25.00", frm.Controls.Find("txtWeight_Percent", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryOrderForm_ASkuWithNoPrice_IsFilledWithItsPackage_AndAFractionalPackRatioIsKept()
        Dim sku = Part030Tests.NewIndex()
        Dim box = Part030Tests.NewIndex()
        ' A SKU with no price column given, with its own package PCS.
        Part030Tests.Scalar("INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Package_Index, status_id) VALUES ('" & sku & "', '" & sku & "', 'No price', '" & sku & "', 0)")
        Part030Tests.Scalar("INSERT INTO ms_Package (Package_Index, Package_Id, Description, status_id) VALUES ('" & sku & "', 'PCS', 'PCS', 0), ('" & box & "', 'BOX', 'BOX', 0)")
        ' BOX here holds 2.5 of the base package, a fractional ratio.
        Part030Tests.Scalar("INSERT INTO ms_SKURatio (SKURatio_Index, Sku_Index, Package_Index, Ratio, status_id) VALUES ('" & sku & "', '" & sku & "', '" & sku & "', 1, 0), ('" & box & "', '" & sku & "', '" & box & "', 2.5, 0)")
        Using frm As New frmTOItem With {.objStatus = frmTOItem.enuOperation_Type.Create}
            Dim grd = CType(frm.Controls.Find("grdSOItem", True)(0), DataGridView)
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    grd.CurrentCell = grd.Rows(0).Cells("Col_SKU_ID")
                                    grd.BeginEdit(True)
                                    grd.EditingControl.Text = sku
                                    grd.EndEdit()
                                    Application.DoEvents()
                                End Sub)
            ' With no price the line shows 0, and its package cell is filled with the SKU's own
            ' package key.
            Assert.Equal("No price|0|" & sku, grd.Rows(0).Cells("Col_Description").Value & "|" & grd.Rows(0).Cells("Col_Unit_Price").Value & "|" & grd.Rows(0).Cells("Col_UOM").Value)
            ' A line's Total_Qty is its quantity times this ratio: 2 boxes of 2.5 make 5.
            Assert.Equal(2.5, CDbl(GetType(frmTOItem).GetMethod("getSKU_PackageRatio", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {sku, box})))
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryOrderForm_TheDistrictListHoldsOnlyTheShownProvincesDistricts()
        Dim north = Part030Tests.NewIndex()
        Dim south = Part030Tests.NewIndex()
        Dim west = Part030Tests.NewIndex()
        ' The provinces are listed by name, so North is the one shown when the screen opens.
        Part030Tests.Scalar("INSERT INTO ms_Province (Province_index, Province, Province_Id, status_id) VALUES ('" & north & "', '0031 North', 'N', 0), ('" & south & "', '0031 South', 'S', 0), ('" & west & "', '0031 West', 'W', 0)")
        Part030Tests.Scalar("INSERT INTO ms_District (District_Index, District, District_Id, Province_Index, status_id) VALUES ('" & north & "', 'North 1', 'N1', '" & north & "', 0), ('" & west & "', 'West 1', 'W1', '" & west & "', 0)")
        Using frm As New frmTOItem With {.objStatus = frmTOItem.enuOperation_Type.Create}
            Dim province = CType(frm.Controls.Find("cboProvince", True)(0), ComboBox)
            Dim district = CType(frm.Controls.Find("cboDistrict", True)(0), ComboBox)
            MessagesClosed(frm, Sub() frm.Show())
            Assert.Equal(north, province.SelectedValue)
            ' Only North's district is listed, not West's.
            Assert.Equal({north}, district.Items.Cast(Of DataRowView).Select(Function(r) r("District_Index").ToString))
            province.SelectedValue = west
            ' Choosing West selects West's only district.
            Assert.Equal(west, district.SelectedValue)
            ' South has no districts: West's must not stay to be saved with it.
            province.SelectedValue = south
            ' South has no districts, so the list is emptied rather than left with West's.
            Assert.Equal(0, district.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryOrderForm_AnOpenedOrder_ShowsItsThirdCopy_AndPrintWithNoReportSetShowsAMessage()
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem_TO
        Part030Tests.FillLine(line, temp, 3)
        ' Three document copies are saved with the order, to be shown when it is opened again.
        Dim order As New tb_SalesOrder_TO With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex(), .SalesOrder_Date = Now, .Process_Id = 25,
            .PODDoc_Copy1 = "copy 1", .PODDoc_Copy2 = "copy 2", .PODDoc_Copy3 = "copy 3"}
        Dim index = New TOTransaction(TOTransaction.enuOperation_Type.TO_Save, order, New List(Of tb_SalesOrderItem_TO) From {line}).SaveData()
        ' Modify mode with the saved key opens the existing order.
        Using frm As New frmTOItem With {.objStatus = frmTOItem.enuOperation_Type.Modify, .SalesOrder_Index = index, .Status = 1}
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    ' Print with no report set opens a message, which the timer
                                    ' closes.
                                    CType(frm.Controls.Find("btnPrint", True)(0), Button).PerformClick()
                                End Sub)
            ' The second and third copy boxes hold what was saved.
            Assert.Equal("copy 2|copy 3", frm.Controls.Find("txtPODDoc_Copy2", True)(0).Text & "|" & frm.Controls.Find("txtPODDoc_Copy3", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TruckLoadForm_OneReturnPickupOrder_TicksThePickupReturnBox()
        Dim temp = Part030Tests.NewIndex()
        Dim line As New tb_SalesOrderItem
        Part030Tests.FillLine(line, temp, 4)
        Dim so = New SOTransaction(SOTransaction.enuOperation_Type.ADDNEW, New tb_SalesOrder With {.SalesOrder_Index = temp, .SalesOrder_No = Part030Tests.NewIndex()}, New List(Of tb_SalesOrderItem) From {line}).SaveData()
        ' Process 27 is the return-pickup kind of order in this search.
        Part030Tests.Scalar("UPDATE tb_SalesOrder SET Status = 2, Process_Id = 27, Status_Manifest = 1 WHERE SalesOrder_Index = '" & so & "'")
        Using frm As New frmTransportLoadDoc(frmTransportLoadDoc.Manifest_Mode.ADD)
            Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
            ' The last argument True is the search mode the pickup-return check uses; the
            ' condition limits the result to this one order.
            oTM.getSO_Totruck(" AND SalesOrder_Index = '" & so & "' ", 0, "", True)
            frm.dataTable = oTM.DataTable
            MessagesClosed(frm, Sub() frm.Show())
            Assert.Equal(1, oTM.DataTable.Rows.Count)
            ' A list made of one return-pickup order ticks the pickup-return box when the form
            ' opens.
            Assert.True(CType(frm.Controls.Find("chkPickupReturnItem", True)(0), CheckBox).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TruckLoadForm_AnOpenManifestsDateKeepsItsDayAndTime_WhenSavedAgain()
        ' A date with a time of day, to show the time survives the round trip through the form.
        Dim tripDate = New Date(2026, 3, 25, 14, 30, 0)
        Dim header As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert) With {
            .TransportManifest_Date = tripDate, .Status = 6, .Vehicle_Index = Part030Tests.NewIndex()}
        Dim item As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert) With {
            .TransportManifestItem_Index = Part030Tests.NewIndex(), .SalesOrder_Index = Part030Tests.NewIndex(), .Process_Id = 10}
        Dim index = New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, header, New List(Of tb_TransportManifestItem) From {item}).SaveData()

        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' as frmMain sets it
        Try
            Using frm As New frmTransportLoadDoc(frmTransportLoadDoc.Manifest_Mode.ADD)
                Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
                oTM.getSO_Totruck(" AND 1 = 0 ", 0, "", False)
                frm.dataTable = oTM.DataTable
                MessagesClosed(frm, Sub()
                                        frm.Show()
                                        frm.TransportManifest_Index = index
                                        GetType(frmTransportLoadDoc).GetMethod("LoadVehicleTransportManifest", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {index})
                                        CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                    End Sub, DialogResult.Yes)
                ' The date picker shows the stored day and time after loading and saving.
                Assert.Equal(tripDate, CType(frm.Controls.Find("dtpTransportManifest_Date", True)(0), DateTimePicker).Value)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The stored date still equals the original day and time.
        Assert.Equal(tripDate, CDate(Part030Tests.Scalar("SELECT TransportManifest_Date FROM tb_TransportManifest WHERE TransportManifest_Index = '" & index & "'")))
    End Sub

    <Fact>
    Public Sub DeliveryConfirmation_AConfirmWithoutALookup_FirstOrAgain_LeavesTheListedOrdersAsTheyWere()
        Dim numbers As New List(Of String)
        For i = 1 To 2
            numbers.Add(Part030Tests.NewIndex())
            ' Two orders, each on its own manifest with one drop.
            OrderOnTheTruck(numbers.Last, 1)
        Next
        Using frm As New frmTransportPOD
            Dim search = frm.Controls.Find("txtSaleOrder_NoSeach", True)(0)
            Dim confirm = CType(frm.Controls.Find("btnConfrim", True)(0), Button)
            Dim grd = CType(frm.Controls.Find("grdSoView_Check", True)(0), DataGridView)
            MessagesClosed(frm, Sub()
                                    frm.Show()
                                    ' Confirm pressed before any order is looked up.
                                    confirm.PerformClick()
                                    For Each number In numbers
                                        search.Text = number
                                        ' Each order is looked up by number before confirm is
                                        ' pressed, which adds it to the grid.
                                        frm.LoadDataSalsOrder()
                                        confirm.PerformClick()
                                    Next
                                    ' The problem box ticked and confirm pressed again, with no order looked up.
                                    CType(frm.Controls.Find("chkProblam", True)(0), CheckBox).Checked = True
                                    confirm.PerformClick()
                                End Sub)
            Dim rows = CType(grd.DataSource, DataTable).Rows.Cast(Of DataRow)
            Assert.Equal(2, rows.Count)
            ' Both listed orders remain, and none has chk_Problem set.
            Assert.All(rows, Sub(r) Assert.False(CBool(r("chk_Problem"))))
        End Using
    End Sub
End Class
