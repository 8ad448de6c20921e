' Drives the production-order and pallet-slip Windows Forms directly. Each test builds a form on
' its own STA thread through OnSta, fills controls found by name, and fires private event handlers
' by reflection. It then reads back control text, grid cells, closed dialogs or database rows.
' Database tests seed rows through Part030Tests.Scalar and wrap form work in
' Part031Tests.MessagesClosed. config_CustomSetting rows they add are deleted in Finally blocks so
' later tests start without them.
Imports WMS_STD_RENLARIA_ProductionOrder

''' <summary>
''' Part 023 (production orders and pallet slips): entering the unit count on frmProductionOrder
''' works out the order's volume and weight; entering the pallet count on frmPallet_Slip_OneByOne
''' gives the last pallet number of the range and the slip's total quantity.
''' </summary>
<Collection("Database")>
Public Class Part023Tests

    ''' <summary>The forms show their errors in a message box: run them where a stop can't hold the tests.</summary>
    Private Shared Sub OnSta(work As Action)
        ' The worker's exception is held here and rethrown on the test thread after Join. An
        ' exception left on the worker thread would never reach the test's result.
        Dim failure As Exception = Nothing
        Dim running As New Threading.Thread(
            Sub()
                Try
                    work()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        ' Windows Forms controls need a single-threaded apartment, and the apartment state must be
        ' set before Start. IsBackground lets the process exit even if a stuck form keeps the
        ' thread alive.
        running.SetApartmentState(Threading.ApartmentState.STA)
        running.Start()
        ' Join waits up to 60000 ms, one minute; False means the work is still blocked.
        Assert.True(running.Join(60000), "the form stopped (an error message?)")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Fills the slip's boxes and leaves the pallet-count box, as the user does.</summary>
    Private Shared Function LeavePalletCount(values As Dictionary(Of String, String)) As Dictionary(Of String, String)
        ' Filled on the worker thread and returned only after OnSta has joined, so the caller
        ' reads it once the form is disposed.
        Dim shown As New Dictionary(Of String, String)
        OnSta(Sub()
                  Using frm As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
                      For Each pair In values
                          ' Controls.Find with True searches nested containers too, and (0) takes
                          ' the first match. A name that is not found throws
                          ' IndexOutOfRangeException.
                          frm.Controls.Find(pair.Key, True)(0).Text = pair.Value
                      Next
                      ' The leave handler is private, so reflection calls it with the form as
                      ' sender, as if focus had left the pallet-count box.
                      GetType(frmPallet_Slip_OneByOne).GetMethod("txtTotalPallet_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                          .Invoke(frm, {frm, EventArgs.Empty})
                      For Each name In {"txtPalletNoE", "txtTotalQty2"}
                          shown(name) = frm.Controls.Find(name, True)(0).Text
                      Next
                  End Using
              End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub ProductionOrder_UnitCount_WorksOutVolumeAndWeight()
        Dim volume = "", weight = ""
        OnSta(Sub()
                  Using frm As New frmProductionOrder
                      ' Each entry is a name/text string pair. The totals are read right after, so
                      ' the test relies on the form recomputing them as the boxes' text changes.
                      For Each pair In {({"txtValumeX", "10"}), ({"txtValumeY", "20"}), ({"txtValumeZ", "5"}), ({"txtWeight", "2.5"}), ({"txtNumproduct", "3"})}
                          frm.Controls.Find(pair(0), True)(0).Text = pair(1)
                      Next
                      volume = frm.Controls.Find("txtValume", True)(0).Text
                      weight = frm.Controls.Find("txtWeightTotal", True)(0).Text
                  End Using
              End Sub)

        ' One unit is 10 × 20 × 5 = 1000 and three units give 3000, shown with four decimals.
        ' Weight is 2.5 × 3 = 7.5, compared as a number so its formatting does not matter.
        Assert.Equal("3000.0000", volume)
        Assert.Equal(7.5, CDbl(weight))
    End Sub

    <Fact>
    Public Sub PalletCount_GivesTheRangesLastPallet_AndTheTotalQty()
        Dim shown = LeavePalletCount(New Dictionary(Of String, String) From {
            {"txtSKU_ID", "SKU1"}, {"txtPalletNoS", "5"}, {"txtQtyPerPallet", "1250"}, {"txtTotalPallet", "3"}})

        ' Starting at pallet 5, three pallets are 5, 6 and 7, so the last is 7 padded to four
        ' digits. The total is 1250 × 3 = 3750, shown with a thousands separator.
        Assert.Equal("0007", shown("txtPalletNoE"))
        Assert.Equal("3,750", shown("txtTotalQty2"))
    End Sub

    <Fact>
    Public Sub PalletCount_WithoutASku_LeavesTheRangeAndTotalAsTheyWere()
        ' With a SKU, the same entries would give 0007 and 40 × 3 = 120. The preset 0009 and 80
        ' surviving shows a blank SKU (a single space) leaves both boxes untouched.
        Dim shown = LeavePalletCount(New Dictionary(Of String, String) From {
            {"txtSKU_ID", " "}, {"txtPalletNoS", "5"}, {"txtQtyPerPallet", "40"}, {"txtPalletNoE", "0009"}, {"txtTotalQty2", "80"}, {"txtTotalPallet", "3"}})

        Assert.Equal("0009", shown("txtPalletNoE"))
        Assert.Equal("80", shown("txtTotalQty2"))
    End Sub

    ''' <summary>
    ''' Casts the first control of that name anywhere in the form to T; a control of another type
    ''' throws InvalidCastException.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Calls a private handler by name with the form as sender and empty event args, standing in
    ''' for a click.
    ''' </summary>
    Private Shared Sub Click(frm As Form, handler As String)
        frm.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
    End Sub

    ''' <summary>Typing a code that is not in the product master into an order's item row blanks the product,
    ''' but the row stays the same order item.</summary>
    <Fact>
    Public Sub ProductionOrder_AnUnknownCodeTypedIntoAnItemRow_KeepsTheRowsItemIndex()
        Dim kept = ""
        OnSta(Sub()
                  Using frm As New frmProductionOrder With {.SaveType = 0}
                      Dim grid = Find(Of DataGridView)(frm, "grdItemPRO")
                      Part031Tests.MessagesClosed(frm, Sub()
                                                           frm.Show()
                                                           grid.Rows.Add()
                                                           ' ColIndex is filled before the unknown code is
                                                           ' typed, so the test can tell whether the lookup
                                                           ' clears it.
                                                           grid.Rows(0).Cells("ColIndex").Value = "T023ITEM1"
                                                           grid.Rows(0).Cells("ColSKU_Id").Value = "T023-NO-SUCH-SKU"
                                                       End Sub)
                      ' VB's & turns a Nothing cell into an empty string, so a blanked
                      ' ColSku_Index yields "T023ITEM1|".
                      kept = grid.Rows(0).Cells("ColIndex").Value & "|" & grid.Rows(0).Cells("ColSku_Index").Value
                  End Using
              End Sub)

        Assert.Equal("T023ITEM1|", kept)
    End Sub

    ''' <summary>After a search the list's buttons follow the order in the first row, not the row clicked
    ''' before the search: a confirmed order cannot be confirmed again.</summary>
    <Fact>
    Public Sub ProductionOrderList_AfterASearch_ButtonsFollowTheFirstRowsOrder()
        ' The two orders are seeded with different status values, so each search lands on an order
        ' with its own button state.
        Part030Tests.Scalar("INSERT INTO tb_ProductionOrder (ProductionOrder_Index, ProductionOrder_No, status) VALUES ('T023V1', 'PO-T023-V1', 1), ('T023V2', 'PO-T023-V2', 2)")
        Dim confirm As New List(Of Boolean)
        OnSta(Sub()
                  Using frm As New frmProductionOrderView
                      Part031Tests.MessagesClosed(frm, Sub()
                                                           frm.Show()
                                                           Find(Of RadioButton)(frm, "rdbDO_No").Checked = True
                                                           Find(Of TextBox)(frm, "txtKeySearch").Text = "PO-T023-V1"
                                                           Click(frm, "btnSearch_Click")
                                                           ' Simulates a left click on column 1, row 0 of the
                                                           ' result for the V1 search; Confirm is recorded
                                                           ' right after.
                                                           frm.GetType().GetMethod("grdOrderItem_CellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                                               .Invoke(frm, {frm, New DataGridViewCellMouseEventArgs(1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                                                           confirm.Add(Find(Of Button)(frm, "btnConfirm").Enabled)
                                                           ' The second search is not followed by a click. The
                                                           ' button state read after MessagesClosed must
                                                           ' therefore come from the new first row, V2, not
                                                           ' from the V1 row clicked earlier.
                                                           Find(Of TextBox)(frm, "txtKeySearch").Text = "PO-T023-V2"
                                                           Click(frm, "btnSearch_Click")
                                                       End Sub)
                      confirm.Add(Find(Of Button)(frm, "btnConfirm").Enabled)
                  End Using
              End Sub)

        Assert.Equal({True, False}, confirm.ToArray)
    End Sub

    ''' <summary>An order line whose quantity, weight and volume are empty still gives a tag, carrying zeros.</summary>
    <Fact>
    Public Sub PalletTag_FromALineWithEmptyQtyWeightAndVolume_CarriesZeros()
        ' Columns added without a type are string columns. Rows.Add fills only the first four,
        ' leaving Qty, Weight, Volume and the rest as DBNull.
        Dim line As New DataTable
        For Each column In {"Order_No", "ProductionOrder_No", "ProductionOrder_Date", "Customer_Index", "Supplier_Index", "Sku_Index", "PLot", "ItemStatus_Index",
                            "Package_Index", "PalletType_Index", "str1", "str2", "Qty", "Qty_Product", "Weight", "Volume"}
            line.Columns.Add(column)
        Next
        line.Rows.Add("PO-T023", "PO-T023", "2024-03-15", "T023C")
        Dim shown As New List(Of String)
        OnSta(Sub()
                  Using main As New frmPallet_Slip_Main
                      ' The main form builds its tag with Normal_Insert; quantity, weight and
                      ' volume all come from the empty cells and are expected as 0.
                      Dim tag = main.SetTagItem(line.Rows(0), New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.Normal_Insert))
                      shown.Add(tag.Qty & "|" & tag.Weight & "|" & tag.Volume)
                  End Using
                  Using one As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
                      ' The one-by-one form gets 10 per pallet and ADDNEW, and only its weight and
                      ' volume are checked.
                      Find(Of TextBox)(one, "txtQtyPerPallet").Text = "10"
                      Dim tag = one.SetTagItem(line.Rows(0), New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.ADDNEW))
                      shown.Add(tag.Weight & "|" & tag.Volume)
                  End Using
              End Sub)

        Assert.Equal({"0|0|0", "0|0"}, shown.ToArray)
    End Sub

    ''' <summary>A pallet sticker's template row for the weight fills its label with the tag's weight, e.g. 1234.5
    ''' as "1,234.50 KGS.".</summary>
    <Fact>
    Public Sub PalletSticker_ThePositiveWeight_FillsTheTemplatesWeightLabel()
        ' The template row ties label T023WeightLabel on T023W.btw to the Weight field with no
        ' second field; the tag row carries 1234.5 as that weight.
        Part030Tests.Scalar("INSERT INTO config_TagBarcode (TEMPLATE_Name, IsUse, Lable_Name, Field_Name1, Field_Name2) VALUES ('T023W.btw', 1, 'T023WeightLabel', 'Weight', '')")
        Part030Tests.Scalar("INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No, Weight) VALUES ('T023W', 'T023W-TAG', 1234.5)")
        ' DEFAULT_VIEW_TAGBARCODE names tb_ProductionOrderTAG for the sticker lookup; the Finally
        ' removes it again.
        Part030Tests.Scalar("INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('DEFAULT_VIEW_TAGBARCODE', 'tb_ProductionOrderTAG')")
        Dim label As New BarTender.FormatClass
        Try
            OnSta(Sub()
                      Using main As New frmPallet_Slip_Main
                          ' The private btFormat field is set to the test's FormatClass, so what
                          ' setTagBarcode writes can be read back after the form is gone.
                          GetType(frmPallet_Slip_Main).GetField("btFormat", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, label)
                          GetType(frmPallet_Slip_Main).GetMethod("setTagBarcode", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {"T023W-TAG", "T023W.btw"})
                      End Using
                  End Sub)
        Finally
            Part030Tests.Scalar("DELETE FROM config_CustomSetting WHERE Config_Key = 'DEFAULT_VIEW_TAGBARCODE'")
        End Try
        ' The label's private _values dictionary holds each written value keyed by label name.
        Dim values = CType(GetType(BarTender.FormatClass).GetField("_values", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(label), Dictionary(Of String, String))
        ' Building the expectation with the same format string keeps it matching the running
        ' culture's separators.
        Assert.Equal(CDbl(1234.5).ToString("##,##0.00") & " KGS.", values("T023WeightLabel"))
    End Sub

    ''' <summary>Printing the stickers of the ticked pallet tags shows the sticker report in the report viewer.</summary>
    <Fact>
    Public Sub PalletTags_StickerPrint_ShowsTheReportInTheViewer()
        Part030Tests.Scalar("INSERT INTO config_Report (Report_Name, DataSet_Name, DataTable_Name, View_Name, Report_Path, Process_Id, IsVisible) " &
                            "VALUES ('TagStickerPrintOut', 'dsTag', 'tb_ProductionOrderTAG', 'tb_ProductionOrderTAG', 'rptTagSticker.rpt', 7, 0)")
        Part030Tests.Scalar("INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No) VALUES ('T023S1', 'T023S1-TAG'), ('T023S2', 'T023S2-TAG')")
        ' The barcode images are read back from the program's folder; Mono's image saving does not turn the code's "\" into "/".
        Dim images = {"T023S1-TAG", "T023S2-TAG", "PO-T023S"}.Select(Function(name) IO.Path.Combine(Application.StartupPath, name & ".bmp")).ToList
        ' One-byte files are enough for the images to exist; they are deleted after OnSta returns.
        images.ForEach(Sub(image) IO.File.WriteAllBytes(image, {0}))
        Dim shown As New List(Of String)
        OnSta(Sub()
                  ' The timer belongs to this STA thread, so its ticks run on the message loop
                  ' that keeps pumping while the viewer is shown modally.
                  Using main As New frmPallet_Slip_Main, closer As New Timer With {.Interval = 300}
                      Dim grid = Find(Of DataGridView)(main, "grdProductionOrderTAG")
                      For Each tag In {"T023S1", "T023S2"}
                          Dim row = grid.Rows(grid.Rows.Add())
                          row.Cells("chkSelect").Value = True
                          row.Cells("col_TAG_Index").Value = tag
                          row.Cells("col_TAG_NO").Value = tag & "-TAG"
                          row.Cells("col_Order_No").Value = "PO-T023S"
                      Next
                      AddHandler closer.Tick, Sub()
                                                  ' Each tick records and closes every modal form
                                                  ' other than main, which lets the print call return.
                                                  ' ToList copies the list first because closing
                                                  ' changes OpenForms.
                                                  For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot main AndAlso o.Modal).ToList
                                                      shown.Add(f.GetType.Name)
                                                      f.Close()
                                                  Next
                                              End Sub
                      closer.Start()
                      Click(main, "btnPrint_StickerTag_Click")
                  End Using
              End Sub)
        images.ForEach(AddressOf IO.File.Delete)
        ' Exactly one modal form, the report viewer, is expected to have opened.
        Assert.Equal({"frmReportViewerMain"}, shown.ToArray)
    End Sub

    ''' <summary>The sticker button prints each ticked pallet tag and marks it printed; an unticked tag stays as it was.</summary>
    <Fact>
    Public Sub PalletTags_PrintSticker_MarksTheTickedTagsPrinted()
        ' Three tags start with Print_Status 0; only P1 and P3 are ticked in the grid's data.
        Part030Tests.Scalar("INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No, Print_Status) VALUES ('T023P1', 'T023P1-TAG', 0), ('T023P2', 'T023P2-TAG', 0), ('T023P3', 'T023P3-TAG', 0)")
        Dim tags As New DataTable
        tags.Columns.Add("chkSelect", GetType(Boolean))
        For Each column In {"ProductionOrderTAG_Index", "ProductionOrderTAG_No", "Print_Status"}
            tags.Columns.Add(column)
        Next
        For Each tag In {({"T023P1", "True"}), ({"T023P2", "False"}), ({"T023P3", "True"})}
            ' CBool fills the Boolean chkSelect column from "True"/"False"; the other columns take
            ' text.
            tags.Rows.Add(CBool(tag(1)), tag(0), tag(0) & "-TAG", "0")
        Next
        Part030Tests.Scalar("INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('ITEM_BARCODE_TEMPLATE', '/SKU_Barcode.btw')") ' the test host's base folder has no closing /
        Try
            OnSta(Sub()
                      Using main As New frmPallet_Slip_Main
                          Dim grid = Find(Of DataGridView)(main, "grdProductionOrderTAG")
                          ' With AutoGenerateColumns off, binding the DataTable adds no columns,
                          ' so only the grid's existing columns are used.
                          grid.AutoGenerateColumns = False
                          grid.DataSource = tags
                          Part031Tests.MessagesClosed(main, Sub() Click(main, "btnPrintSticker_Click"))
                      End Using
                  End Sub)
        Finally
            Part030Tests.Scalar("DELETE FROM config_CustomSetting WHERE Config_Key = 'ITEM_BARCODE_TEMPLATE'")
        End Try
        ' Each tag's status is read back separately and joined in order: "1|0|1" means ticked P1
        ' and P3 were marked printed and unticked P2 kept 0.
        Assert.Equal("1|0|1", String.Join("|", {"T023P1", "T023P2", "T023P3"}.Select(Function(tag) Part030Tests.Scalar("SELECT Print_Status FROM tb_ProductionOrderTAG WHERE ProductionOrderTAG_Index = '" & tag & "'"))))
    End Sub

End Class
