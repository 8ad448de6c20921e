' Saves an inbound or return order from this form in one pass. It first validates controls, grids
' and customer choice, and can check each row's storage location against its remaining quantity,
' weight and volume capacity. It then copies header controls into a tb_Order, each item grid row
' into a tb_OrderItem and each used pallet row into a tb_PalletType_History, and hands all three
' to OrderTransaction. The order index that SaveData returns then drives the follow-up steps:
' assigning locations to job orders, updating image rows, optionally recording disallowed customer
' lots, and reloading the header. Any failed check shows a message and leaves before anything is
' saved.
Imports WMS_SM_Formula
Imports GarteMex
Imports CaltaZo
Imports System.ComponentModel
Imports WMS_SM_VR_WareHouse

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs in a fixed order: validation, header build, item build, pallet build, save, then
    ''' post-save updates that need _order_index. Every early Exit Sub happens before
    ''' OrderTransaction.SaveData is called, so a rejected row saves nothing, although generated
    ''' item indexes may already have been written back into the grid.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _Order As New tb_Order
        Dim _OrderItem As New tb_OrderItem
        Dim _lsOrderItem As New List(Of tb_OrderItem)
        Dim _ItemStatus As New ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.READ)

        ' Counts item rows that carry a storage location, so the all-or-none location rule after
        ' the capacity loop can be checked.
        Dim _cnt As Integer = 0

        ' Holds one pallet history record per used pallet row; the list collects them for
        ' OrderTransaction.
        Dim _PalletType_History As New WMS_STD_Master_Datalayer.tb_PalletType_History
        Dim _lsPalletType_History As New List(Of WMS_STD_Master_Datalayer.tb_PalletType_History)

        Try

            ' SetValidate_Control checks the form's controls against the rules in
            ' _odtValidate_Control; a False result stops the save with nothing changed.
            If SetValidate_Control(_odtValidate_Control, "SetValidate") = False Then Exit Sub
            ' Each grid's column validation runs only when its rule table has been set, so a grid
            ' without rules is not checked at all.
            If _odtValidate_grdOrderItem Is Nothing = False Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderItem, grdOrderItem) = False Then Exit Sub
            End If

            If _odtValidate_grdPallet Is Nothing = False Then
                If SetValidate_DataGridColumn(_odtValidate_grdPallet, grdPallet) = False Then Exit Sub
            End If


            If _odtValidate_grdSerial Is Nothing = False Then
                If SetValidate_DataGridColumn(_odtValidate_grdSerial, grdSerial) = False Then Exit Sub
            End If

            If _odtValidate_grdOrderImage Is Nothing = False Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderImage, grdOrderImage) = False Then Exit Sub
            End If

            If _odtValidate_grdOrderTruckIn Is Nothing = False Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderTruckIn, grdOrderTruckIn) = False Then Exit Sub
            End If

            ' ReceiveType 2 is the return path, which reads its header from the separate return
            ' controls. There the customer must also be chosen in the return customer box, whose
            ' Tag holds the index.
            If ReceiveType = 2 Then
                ' สำหรับ OrderReturn ต้องเลือกลูกค้าด้วย
                If txtCusIDOrderReturn.Tag = "" Then
                    W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                    Exit Sub
                End If
            End If
            '  ฝ่ายตรวจสอบ ตรวจสอบชื่อลูกค้าว่าเต็มมั๊ย
            If _CustomerIndex = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            ' A count of 1 means the grid holds only its last, empty entry row. Every item loop
            ' below stops at Count - 2 for the same reason.
            If grdOrderItem.Rows.Count = 1 Then
                W_Language.W_MSG_Information("กรุณากรอกรายการสินค้า")
                Exit Sub
            End If
            ' Location capacity checks run only when _USE_PUTAWAY_BTNCONFIRM is False. The same
            ' flag gates the job-order location update after saving, so the capacity check and the
            ' location assignment stay in step.
            If _USE_PUTAWAY_BTNCONFIRM = False Then
                _cnt = 0
                ' Walks every item row except the last entry row. A missing SKU index on any row
                ' rejects the save.
                For i = 0 To grdOrderItem.Rows.Count - 2
                    If grdOrderItem.Rows(i).Cells("col_SKU_Index").Value Is Nothing Then
                        W_Language.W_MSG_Information("กรุณากรอกรายการสินค้าให้ครบ")
                        Exit Sub
                    End If
                    ' Checked after the Nothing test above, so ToString is never called on a null
                    ' cell value.
                    If grdOrderItem.Rows(i).Cells("col_SKU_Index").Value.ToString.Trim = "" Then
                        W_Language.W_MSG_Information("กรุณากรอกรายการสินค้าให้ครบ")
                        Exit Sub
                    End If


                    ' _LocationID is a form-level field. It is overwritten for each row here and
                    ' again in the item build and job-order loops, so its value after saving is
                    ' that of the last row visited.
                    _LocationID = grdOrderItem.Rows(i).Cells("Col_location").Value
                    ' A row with no location is skipped here. Whether blank rows are allowed is
                    ' decided by the count check after the loop.
                    If _LocationID Is Nothing = False And _LocationID <> "" Then

                        _cnt = _cnt + 1
                        Dim _ms_Location As New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.READ)
                        Dim DtatTable As New DataTable
                        Dim _CurrentQty As Double
                        Dim _CurrentVolume As Double
                        Dim _CurrentWeight As Double

                        ' Looks the location up by its alias. Single quotes are doubled so the
                        ' alias stays one SQL string literal, and the alias is trimmed before
                        ' matching.
                        _ms_Location.SearchData_Click("*", " AND Location_Alias = '" & _LocationID.Replace("'", "''").Trim & "'")
                        DtatTable = _ms_Location.GetDataTable
                        If DtatTable.Rows.Count > 0 Then

                            ' The stored totals are read as strings and converted to Double on
                            ' assignment, so a non-numeric value would raise an error that the
                            ' Catch reports.
                            _CurrentQty = DtatTable.Rows(0).Item("Current_Qty").ToString
                            _CurrentWeight = DtatTable.Rows(0).Item("Current_Weight").ToString
                            _CurrentVolume = DtatTable.Rows(0).Item("Current_Volume").ToString

                            ' Rejects the row if the location would overflow. For example, current
                            ' 40 plus a row quantity of 15 gives 55, which is more than a maximum
                            ' of 50, so the save stops. The raw col_Qty is compared here, not the
                            ' ratio-converted Total_Qty computed later.
                            If _CurrentQty + grdOrderItem.Rows(i).Cells("col_Qty").Value > DtatTable.Rows(0).Item("Max_Qty") Then
                                W_Language.W_MSG_Information("จำนวนในตำแหน่ง " & _LocationID & " มีไม่เพียงพอ")
                                Exit Sub
                            End If
                            ' The weight check adds the row's col_Net_Weight, which is the same
                            ' cell later stored in Flo1, to the location's current weight.
                            If _CurrentWeight + grdOrderItem.Rows(i).Cells("col_Net_Weight").Value > DtatTable.Rows(0).Item("Max_Weight") Then
                                W_Language.W_MSG_Information("น้ำหนักในตำแหน่ง " & _LocationID & " มีไม่เพียงพอ")
                                Exit Sub
                            End If
                            ' The volume check uses the row's col_Volume against Max_Volume in the
                            ' same way as quantity and weight.
                            If _CurrentVolume + grdOrderItem.Rows(i).Cells("col_Volume").Value > DtatTable.Rows(0).Item("Max_Volume") Then
                                W_Language.W_MSG_Information("ปริมาตรในตำแหน่ง " & _LocationID & " มีไม่เพียงพอ")
                                Exit Sub
                            End If

                        Else
                            ' An alias that matches no location stops the save and asks for a new
                            ' location.
                            W_Language.W_MSG_Information("ไม่พบตำแหน่งจัดเก็บ " & _LocationID & " !" & vbCrLf & "กรุณาป้อนตำแหน่งใหม่")
                            Exit Sub
                        End If
                    End If
                Next

                ' Locations are all or none. If any row has one, every item row must have one. For
                ' example, 3 item rows give Count 4; if only 2 rows have a location, _cnt is 2 but
                ' 3 is needed, so the save is rejected. If no row has a location, the check
                ' passes.
                If _cnt > 0 Then
                    If _cnt <> grdOrderItem.Rows.Count - 1 Then
                        W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งจัดเก็บให้ครบทุกรายการ")
                        Exit Sub
                    End If
                End If

            End If

            ' Order
            If ReceiveType = 2 Then
                ' Return header. Indexes come from the Tag of the lookup boxes, and a missing Tag
                ' becomes an empty string rather than Nothing.
                _Order.Order_Index = _order_index
                _Order.Order_Date = dtOrderReturn.Value
                _Order.Order_No = txtOrderReturn.Text
                _Order.Lot_No = txtLot.Text
                _Order.Customer_Index = txtCusIDOrderReturn.Tag.ToString
                _Order.Supplier_Index = ""
                If txtDeIdOrderReturn.Tag = Nothing Then
                    _Order.Department_Index = ""
                Else
                    _Order.Department_Index = txtDeIdOrderReturn.Tag.ToString
                End If

                If txtConIDOrderReturn.Tag = Nothing Then
                    _Order.Consignee_Index = ""
                Else
                    _Order.Consignee_Index = txtConIDOrderReturn.Tag.ToString
                End If

                _Order.Order_Time = txtOrderReturnTime.Text
                _Order.Ref_No1 = txtWithReturn.Text
                _Order.Ref_No2 = txtCheckOrder.Text
                _Order.Ref_No3 = txtWarehouse.Text
                _Order.Ref_No4 = txtSaleManager.Text
                _Order.Ref_No5 = ""

                _Order.Str1 = txtNotruck.Text
                _Order.Str2 = txtTypeCon.Text
                _Order.Str3 = txtSeal.Text
                _Order.Str4 = txtContine.Text
                _Order.Str5 = txtSaleName.Text
                _Order.DocumentType_Index = CType(cboDocOrderReturn.SelectedValue, String)
                _Order.Comment = txtRemarkReturn.Text
                _Order.Str8 = cboContact_NameReturn.Text
                _Order.PO_No = txtSaleOrderID.Text
                _Order.Invoice_No = txtInvoice.Text
                _Order.ASN_No = txtASN.Text
                ' The return path always stores Receive_Type 2, unlike the normal path, which
                ' derives it from a checkbox.
                _Order.Receive_Type = 2
                _Order.Checker_Name = txtChecker.Text
                _Order.ApprovedBy_Name = txtApprovede.Text
                ' เพิ่ม handling
                If cboHandling.SelectedValue Is Nothing = False Then
                    _Order.HandlingType_Index = cboHandling.SelectedValue.ToString
                Else
                    _Order.HandlingType_Index = ""
                End If
            Else
                ' Normal receive header. DocumentType_Index is set first because the automatic
                ' order number below is generated per document type.
                _Order.Order_Index = _order_index
                _Order.Order_Date = dtOrder.Value
                _Order.Order_No = txtOrder_No.Text
                _Order.DocumentType_Index = CType(cboDocumentType.SelectedValue, String)
                ' กรณีไม่ระบบ Order NO จะ Gen รหัส
                If txtOrder_No.Text = "" Then
                    Dim _where As String
                    Dim _Sy_DocumentNumber As Sy_DocumentNumber
                    ' With branch IDs in use, numbering is filtered by the current branch, with
                    ' quotes doubled to keep the filter literal intact. Otherwise the filter is
                    ' empty.
                    If _USE_BRANCH_ID = True Then
                        _where = " Branch_ID ='" & Replace(CStr(WV_Branch_ID), "'", "''") & "'"
                        _Sy_DocumentNumber = New Sy_DocumentNumber
                        _Order.Order_No = _Sy_DocumentNumber.Auto_DocumentType_Number(_Order.DocumentType_Index, _where, "")
                        txtOrder_No.Text = _Order.Order_No
                        _Sy_DocumentNumber = Nothing
                    Else
                        _where = ""
                        _Sy_DocumentNumber = New Sy_DocumentNumber
                        _Order.Order_No = _Sy_DocumentNumber.Auto_DocumentType_Number(_Order.DocumentType_Index, _where, "")
                        txtOrder_No.Text = _Order.Order_No
                        'กรณีไม่เลือกบริษัท
                        _Sy_DocumentNumber = Nothing
                    End If
                End If
                _Order.Lot_No = txtLot_No.Text
                _Order.Customer_Index = _CustomerIndex.ToString


                ' Supplier, department and consignee indexes come from the Tag of their lookup
                ' boxes; a missing Tag stores an empty string.
                If txtSupplier_Id.Tag = Nothing Then
                    _Order.Supplier_Index = ""
                Else
                    _Order.Supplier_Index = txtSupplier_Id.Tag.ToString
                End If

                If txtDepartment_Id.Tag = Nothing Then
                    _Order.Department_Index = ""
                Else
                    _Order.Department_Index = txtDepartment_Id.Tag.ToString
                End If

                If txtConsignee_ID.Tag = Nothing Then
                    _Order.Consignee_Index = ""
                Else
                    _Order.Consignee_Index = txtConsignee_ID.Tag.ToString
                End If

                _Order.Order_Date = dtOrder.Value
                _Order.Order_Time = txtTime.Text
                _Order.Ref_No1 = txtRef_No1.Text
                _Order.Ref_No2 = txtRef_No2.Text
                _Order.Ref_No3 = txtRef_No3.Text
                _Order.Ref_No4 = txtRef_No4.Text
                _Order.Ref_No5 = txtRef_No5.Text

                _Order.Str1 = txtStr1.Text
                _Order.Str2 = txtStr2.Text
                _Order.Str3 = txtStr3.Text
                _Order.Str4 = txtStr4.Text
                _Order.Str5 = txtStr5.Text
                _Order.DocumentType_Index = CType(cboDocumentType.SelectedValue, String)
                _Order.Comment = txtComment.Text
                _Order.Str8 = cboContact_Name.Text
                _Order.PO_No = txtPlanReceive.Text
                _Order.Invoice_No = txtInvoice_No.Text
                _Order.ASN_No = txtASN_No.Text
                ' CType of a Boolean to Integer gives -1 when checked and 0 when unchecked, so
                ' this path never stores the return value 2.
                _Order.Receive_Type = CType(chkReceiveType.Checked, Integer)
                If cboType.SelectedValue Is Nothing = False Then
                    _Order.HandlingType_Index = cboType.SelectedValue.ToString
                Else
                    _Order.HandlingType_Index = ""
                End If

            End If
            'ex 1
            _Order.Vassel_Name = txtVessel_Name.Text
            ' These transport fields run after either path. Checker_Name and ApprovedBy_Name set
            ' on the return path are therefore replaced here by txtChecker_Name and
            ' txtApprovede_By.
            _Order.Flight_No = txtFlight_No.Text
            _Order.Vehicle_No = ""
            _Order.Transport_by = txtTransport_by.Text
            _Order.Origin_Port_Id = txtOrigin_Port.Text
            _Order.Destination_Port_Id = txtDestination_Port.Text
            _Order.Origin_Country_Id = txtOrigin_Country.Text
            _Order.Destination_Country_Id = txtDestination_Country.Text
            _Order.Terminal_Id = txtTerminal.Text
            _Order.Departure_Date = dtpDeparture_Date.Value.Date
            _Order.Arrival_Date = dtpArrival_Date.Value.Date
            _Order.Checker_Name = txtChecker_Name.Text.ToString
            _Order.ApprovedBy_Name = txtApprovede_By.Text.ToString
            ' An empty package count stores 0. Any other text is converted implicitly, so
            ' non-numeric text raises an error that the Catch shows.
            If txtQtyPck.Text = "" Then
                _Order.Flo1 = 0
            Else
                _Order.Flo1 = txtQtyPck.Text

            End If

            ' Builds one tb_OrderItem per item row, in grid order. Later code depends on item i in
            ' the list matching grid row i.
            For _iRow As Integer = 0 To grdOrderItem.Rows.Count - 2
                With grdOrderItem
                    _OrderItem = New tb_OrderItem
                    ' A new row gets its index from the system counter, and the index is written
                    ' back into the grid cell, so saving again updates the same item instead of
                    ' numbering it again. OrderItem_Id keeps the last generated index.
                    If .Rows(_iRow).Cells("col_OrderItem_Index").Value = "" Then
                        Dim _Sy_AutoNum As New Sy_AutoNumber
                        .Rows(_iRow).Cells("col_OrderItem_Index").Value = _Sy_AutoNum.getSys_Value("OrderItem_Index")
                        _OrderItem.OrderItem_Index = .Rows(_iRow).Cells("col_OrderItem_Index").Value
                        OrderItem_Id = _OrderItem.OrderItem_Index
                        _Sy_AutoNum = Nothing
                    Else
                        _OrderItem.OrderItem_Index = .Rows(_iRow).Cells("col_OrderItem_Index").Value.ToString
                    End If
                    _OrderItem.Order_Index = _Order.Order_Index

                    If .Rows(_iRow).Cells("col_Plan_Qty").Value Is Nothing = False Then
                        _OrderItem.Plan_Qty = .Rows(_iRow).Cells("col_Plan_Qty").Value.ToString
                    End If
                    If .Rows(_iRow).Cells("col_SKU_Index").Value Is Nothing = False Then
                        _OrderItem.Sku_Index = .Rows(_iRow).Cells("col_SKU_Index").Value.ToString
                    End If
                    If .Rows(_iRow).Cells("Col_Consignee").Tag Is Nothing = False Then
                        _OrderItem.Consignee_Index = .Rows(_iRow).Cells("Col_Consignee").Tag.ToString
                    End If

                    If .Rows(_iRow).Cells("col_Coment").Value Is Nothing = False Then
                        _OrderItem.Comment = .Rows(_iRow).Cells("col_Coment").Value.ToString
                    End If

                    _OrderItem.Qty = .Rows(_iRow).Cells("col_Qty").Value
                    ' A zero quantity stops the whole save and selects the offending row. Items
                    ' built for earlier rows are discarded, but any indexes already written back
                    ' to the grid stay.
                    If _OrderItem.Qty = 0 Then
                        MessageBox.Show("กรุณากรอกจำนวนสินค้า", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        grdOrderItem.Rows(_iRow).Selected = True
                        Exit Sub
                    End If
                    If .Rows(_iRow).Cells("cbo_Receive_Package").Value Is Nothing = False Then
                        _OrderItem.Package_Index = .Rows(_iRow).Cells("cbo_Receive_Package").Value
                    End If

                    Dim _ms_Sku As New ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.READ)
                    ' The package ratio converts the entered quantity into base units. For
                    ' example, 5 packages with a ratio of 12 give a Total_Qty of 60.
                    _OrderItem.Ratio = _ms_Sku.getRatio(_OrderItem.Sku_Index, _OrderItem.Package_Index)
                    _ms_Sku = Nothing
                    _OrderItem.Total_Qty = _OrderItem.Qty * _OrderItem.Ratio


                    If .Rows(_iRow).Cells("col_Weight").Value Is Nothing = False Then
                        _OrderItem.Weight = .Rows(_iRow).Cells("col_Weight").Value
                    End If
                    If .Rows(_iRow).Cells("col_Net_Weight").Value Is Nothing = False Then
                        _OrderItem.Flo1 = .Rows(_iRow).Cells("col_Net_Weight").Value
                    End If
                    If .Rows(_iRow).Cells("col_Volume").Value Is Nothing = False Then
                        _OrderItem.Volume = .Rows(_iRow).Cells("col_Volume").Value
                    End If
                    If .Rows(_iRow).Cells("col_Pallet_No").Tag Is Nothing = False Then
                        _OrderItem.PalletType_Index = .Rows(_iRow).Cells("col_Pallet_No").Tag.ToString
                    End If
                    If .Rows(_iRow).Cells("col_Pallet_Qty").Value Is Nothing = False Then
                        _OrderItem.Pallet_Qty = .Rows(_iRow).Cells("col_Pallet_Qty").Value
                    End If
                    ' With no typed location the cell's Tag is used. Concatenating "" turns a
                    ' missing Tag into an empty string, so Str4 is never Nothing.
                    If grdOrderItem.Rows(_iRow).Cells("Col_location").Value Is Nothing = True Then
                        _OrderItem.Str4 = .Rows(_iRow).Cells("Col_location").Tag & ""
                    Else
                        _LocationID = .Rows(_iRow).Cells("Col_location").Value
                        _OrderItem.Str4 = .Rows(_iRow).Cells("Col_location").Value.ToString
                    End If
                    _OrderItem.ItemStatus_Index = .Rows(_iRow).Cells("cbo_ItemStatus").Value
                    ' The date flags and both date cells are read with ToString and no Nothing
                    ' check, so these cells must hold values. A missing or unparsable date raises
                    ' an error that the Catch reports.
                    Dim _boolcheck As String = .Rows(_iRow).Cells("chk_Mfg_Date").Value.ToString
                    _OrderItem.IsMfg_Date = Convert.ToBoolean(_boolcheck)
                    _boolcheck = .Rows(_iRow).Cells("chkExp_Date").Value.ToString
                    _OrderItem.IsExp_Date = Convert.ToBoolean(_boolcheck)
                    Dim _DataLine As String
                    _DataLine = .Rows(_iRow).Cells("Col_Mfg_Date").Value.ToString
                    _OrderItem.Mfg_Date = Convert.ToDateTime(_DataLine)
                    _DataLine = .Rows(_iRow).Cells("col_Exp_Date").Value.ToString
                    _OrderItem.Exp_date = Convert.ToDateTime(_DataLine)


                    ' Is_SN mirrors whether the quantity cell is read-only: True when it is
                    ' locked, False when it is editable.
                    If .Rows(_iRow).Cells("col_Qty").ReadOnly = False Then
                        _OrderItem.Is_SN = False
                    ElseIf .Rows(_iRow).Cells("col_Qty").ReadOnly = True Then
                        _OrderItem.Is_SN = True
                    Else
                        _OrderItem.Is_SN = False
                    End If

                    'Item Package 
                    If .Rows(_iRow).Cells("col_Width_PerPackage").Value Is Nothing = False Then
                        ' The per-package width, length and height are stored in Flo2, Flo3 and
                        ' Flo4, each converted with CDbl.
                        _OrderItem.Flo2 = CDbl(.Rows(_iRow).Cells("col_Width_PerPackage").Value.ToString)
                    End If
                    If .Rows(_iRow).Cells("col_Long_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Flo3 = CDbl(.Rows(_iRow).Cells("col_Long_PerPackage").Value.ToString)
                    End If
                    If .Rows(_iRow).Cells("col_Height_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Flo4 = CDbl(.Rows(_iRow).Cells("col_Height_PerPackage").Value.ToString)
                    End If
                    ' ปริมาตรน้ำหนักของแพกเกจ

                    If .Rows(_iRow).Cells("col_Qty_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Qty_Per_Pck = .Rows(_iRow).Cells("col_Qty_PerPackage").Value
                    End If
                    If .Rows(_iRow).Cells("col_Item_Qty").Value Is Nothing = False Then
                        _OrderItem.Item_Qty = .Rows(_iRow).Cells("col_Item_Qty").Value
                    End If
                    If .Rows(_iRow).Cells("col_Weight_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Weight_Per_Pck = .Rows(_iRow).Cells("col_Weight_PerPackage").Value
                    End If
                    If .Rows(_iRow).Cells("col_Volume_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Volume_Per_Pck = .Rows(_iRow).Cells("col_Volume_PerPackage").Value
                    End If
                    If .Rows(_iRow).Cells("col_ItemPrice").Value Is Nothing = False Then
                        _OrderItem.OrderItem_Price = .Rows(_iRow).Cells("col_ItemPrice").Value.ToString
                    End If
                    If .Rows(_iRow).Cells("col_ItemPrice_PerPackage").Value Is Nothing = False Then
                        _OrderItem.Price_Per_Pck = .Rows(_iRow).Cells("col_ItemPrice_PerPackage").Value.ToString
                    End If
                    If .Rows(_iRow).Cells("cbo_Package_ItemQty").Value Is Nothing = False Then
                        _OrderItem.Item_Package_Index = .Rows(_iRow).Cells("cbo_Package_ItemQty").Value.ToString
                    End If

                    ' Every item takes the header's lot number, so all rows of one order share a
                    ' lot.
                    _OrderItem.Lot_No = _Order.Lot_No
                    ' The meaning of the PO column depends on the plan type chosen in
                    ' cboPlanReceive. Values 9 and 7 store it as PO_No, 16 stores it as ASN_No,
                    ' and 103 or any other value stores nothing.
                    Select Case cboPlanReceive.SelectedValue
                        Case 9
                            If .Rows(_iRow).Cells("col_PO_Number").Value Is Nothing = False Then
                                _OrderItem.PO_No = .Rows(_iRow).Cells("col_PO_Number").Value.ToString
                            End If
                        Case 7

                            If .Rows(_iRow).Cells("col_PO_Number").Value Is Nothing = False Then
                                _OrderItem.PO_No = .Rows(_iRow).Cells("col_PO_Number").Value.ToString
                            End If
                        Case 16
                            If .Rows(_iRow).Cells("col_PO_Number").Value Is Nothing = False Then
                                _OrderItem.ASN_No = .Rows(_iRow).Cells("col_PO_Number").Value.ToString
                            End If
                        Case 103

                    End Select
                    If .Rows(_iRow).Cells("col_Plot").Value Is Nothing = False Then
                        _OrderItem.Plot = .Rows(_iRow).Cells("col_Plot").Value
                    End If
                    If .Rows(_iRow).Cells("col_Invoice").Value Is Nothing = False Then
                        _OrderItem.Invoice_No = .Rows(_iRow).Cells("col_Invoice").Value.ToString
                    End If
                    ' เพิ่ม column ช่อง Pallet No
                    If .Rows(_iRow).Cells("col_Pallet_No").Value Is Nothing = False Then
                        _OrderItem.Str5 = .Rows(_iRow).Cells("col_Pallet_No").Value.ToString
                    End If


                    ' เพิ่ม PO_Item
                    If .Rows(_iRow).Cells("ColumnPO_Item").Value Is Nothing = False Then
                        _OrderItem.Str7 = .Rows(_iRow).Cells("ColumnPO_Item").Value.ToString
                    End If

                    ' เพิ่มให้รับค่า model ที่ริ่ม
                    If .Rows(_iRow).Cells("col_Group_No").Value Is Nothing = False Then
                        _OrderItem.Str9 = .Rows(_iRow).Cells("col_Group_No").Value.ToString
                    End If

                    ' เพิ่ม part no
                    If .Rows(_iRow).Cells("ColumnPO_Item").Value Is Nothing = False Then
                        _OrderItem.Str10 = .Rows(_iRow).Cells("ColumnPO_Item").Value.ToString
                    End If

                    If .Rows(_iRow).Cells("col_Declaration_No").Value Is Nothing = False Then

                        _OrderItem.Declaration_No = .Rows(_iRow).Cells("col_Declaration_No").Value.ToString
                    End If

                    ' เพิ่ม เงื่อนไขการ set อ้างอิงรายการเบิก
                    If SetAUTO_REFERENCE() = 1 Then
                        If .Rows(_iRow).Cells("Col_Reference").Value = "" Then
                            MessageBox.Show("Reference", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            grdOrderItem.Rows(_iRow).Selected = True
                            Exit Sub
                        Else
                            _OrderItem.Str1 = .Rows(_iRow).Cells("Col_Reference").Value
                        End If
                        If .Rows(_iRow).Cells("col_Reference2").Value = "" Then
                            MessageBox.Show("Reference2", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            grdOrderItem.Rows(_iRow).Selected = True
                            Exit Sub

                        Else
                            _OrderItem.Str2 = .Rows(_iRow).Cells("col_Reference2").Value
                        End If
                        ' The item definition index comes from the cell's Tag, not its Value, and
                        ' is empty when no Tag is set. This is the same in both branches.
                        If .Rows(_iRow).Cells("col_ItemDefinition").Tag Is Nothing = False Then
                            _OrderItem.ItemDefinition_Index = .Rows(_iRow).Cells("col_ItemDefinition").Tag.ToString
                        Else
                            _OrderItem.ItemDefinition_Index = ""
                        End If

                    Else
                        If .Rows(_iRow).Cells("col_Reference").Value Is Nothing = False Then
                            _OrderItem.Str1 = .Rows(_iRow).Cells("col_Reference").Value
                        Else
                            _OrderItem.Str1 = ""
                        End If
                        If .Rows(_iRow).Cells("col_Reference2").Value Is Nothing = False Then
                            _OrderItem.Str2 = .Rows(_iRow).Cells("col_Reference2").Value
                        Else
                            _OrderItem.Str2 = ""
                        End If
                        If .Rows(_iRow).Cells("col_ItemDefinition").Tag Is Nothing = False Then
                            _OrderItem.ItemDefinition_Index = .Rows(_iRow).Cells("col_ItemDefinition").Tag.ToString
                        Else
                            _OrderItem.ItemDefinition_Index = ""
                        End If
                    End If


                    ' The grid row index is stored on the item so saved items can be matched back
                    ' to their rows.
                    _OrderItem.OrderItem_RowIndex = _iRow

                    If .Rows(_iRow).Cells("col_Serial_No").Value Is Nothing = False Then
                        _OrderItem.Serial_No = .Rows(_iRow).Cells("col_Serial_No").Value
                    End If
                    ' ถ้า SKU นั้น Plot_value ต้องกรอก Lot ผลิต
                    Dim _msSku As New ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.READ)
                    ' SKUs flagged by isPlot_Value need a production lot. Trim turns a Nothing
                    ' Plot into "", so an unset Plot is rejected as blank.
                    If _msSku.isPlot_Value(_OrderItem.Sku_Index) = True Then
                        If Trim(_OrderItem.Plot).ToString = "" Then
                            MessageBox.Show("กรุณากรอก Lot ผลิตด้วย", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            grdOrderItem.Rows(_iRow).Selected = True
                            Exit Sub
                        End If
                    End If
                    'ถ้าเป็น ReceiveType = 2 Plot ต้องบังคับให้กรอก
                    If ReceiveType = 2 Then
                        If .Rows(_iRow).Cells("col_Plot").Value = "" Then
                            MessageBox.Show("กรุณากรอก Lot ผลิตด้วย", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            grdOrderItem.Rows(_iRow).Selected = True
                            Exit Sub
                        Else
                            If .Rows(_iRow).Cells("col_Plot").Value Is Nothing = False Then
                                _OrderItem.Plot = .Rows(_iRow).Cells("col_Plot").Value
                            End If
                        End If
                    End If
                    'HandlingType_Index
                    If .Rows(_iRow).Cells("cbo_HandlingType").Value Is Nothing = False Then
                        _OrderItem.HandlingType_Index = .Rows(_iRow).Cells("cbo_HandlingType").Value.ToString
                    End If
                    'DocumentPlan_Index ,DocumentPlanItem_Index ,DocumentPlan_No
                    If .Rows(_iRow).Cells("col_DocumentPlan_Index").Value Is Nothing = False Then
                        _OrderItem.DocumentPlan_Index = .Rows(_iRow).Cells("col_DocumentPlan_Index").Value.ToString
                    Else
                        _OrderItem.DocumentPlan_Index = ""
                    End If

                    If .Rows(_iRow).Cells("col_DocumentPlanItem_Index").Value Is Nothing = False Then
                        _OrderItem.DocumentPlanItem_Index = .Rows(_iRow).Cells("col_DocumentPlanItem_Index").Value.ToString
                    Else
                        _OrderItem.DocumentPlanItem_Index = ""
                    End If

                    If .Rows(_iRow).Cells("col_DocumentPlan_No").Value Is Nothing = False Then
                        _OrderItem.DocumentPlan_No = .Rows(_iRow).Cells("col_DocumentPlan_No").Value.ToString
                    Else
                        _OrderItem.DocumentPlan_No = ""
                    End If

                    ' A missing plan process is stored as -9 instead of being left at its default.
                    If .Rows(_iRow).Cells("col_Plan_Process").Value Is Nothing = False Then
                        _OrderItem.Plan_Process = CInt(.Rows(_iRow).Cells("col_Plan_Process").Value.ToString)
                    Else
                        _OrderItem.Plan_Process = -9
                    End If

                    If .Rows(_iRow).Cells("col_str6").Value Is Nothing = False Then
                        _OrderItem.Str6 = .Rows(_iRow).Cells("col_str6").Value.ToString
                    End If
                    'tax..
                    If .Rows(_iRow).Cells("col_tax1").Value.ToString <> "" Then
                        _OrderItem.Tax1 = .Rows(_iRow).Cells("col_tax1").Value
                    End If
                    If .Rows(_iRow).Cells("col_tax2").Value.ToString <> "" Then
                        _OrderItem.Tax2 = .Rows(_iRow).Cells("col_tax2").Value
                    End If
                    If .Rows(_iRow).Cells("col_tax3").Value.ToString <> "" Then
                        _OrderItem.Tax3 = .Rows(_iRow).Cells("col_tax3").Value
                    End If
                    If .Rows(_iRow).Cells("col_tax4").Value.ToString <> "" Then
                        _OrderItem.Tax4 = .Rows(_iRow).Cells("col_tax4").Value
                    End If
                    If .Rows(_iRow).Cells("col_tax5").Value.ToString <> "" Then
                        _OrderItem.Tax5 = .Rows(_iRow).Cells("col_tax5").Value
                    End If

                    If .Rows(_iRow).Cells("col_HS_Code").Value Is Nothing = False Then
                        _OrderItem.HS_Code = .Rows(_iRow).Cells("col_HS_Code").Value
                    End If

                    If .Rows(_iRow).Cells("col_ItemDescription").Value Is Nothing = False Then
                        _OrderItem.ItemDescription = .Rows(_iRow).Cells("col_ItemDescription").Value
                    End If
                    'เลขที่รายการ
                    If .Rows(_iRow).Cells("col_Seq").Value Is Nothing = False Then
                        _OrderItem.Seq = .Rows(_iRow).Cells("col_Seq").Value
                    End If

                    _OrderItem.iRow_OrderItem_Index = _iRow
                End With
                ' The item is added only after all of its row checks have passed.
                _lsOrderItem.Add(_OrderItem)
            Next

            Dim _i_Palletcnt As Integer = 0
            ' Unlike the item loop, this loop visits every pallet grid row. Only rows with a
            ' non-zero col_UsePallet produce a history record.
            For _i_Palletcnt = 0 To grdPallet.Rows.Count - 1
                With grdPallet
                    If .Rows(_i_Palletcnt).Cells("col_UsePallet").Value <> 0 Then
                        _PalletType_History = New WMS_STD_Master_Datalayer.tb_PalletType_History
                        ' As with items, a blank history index is generated and written back into
                        ' the grid so a later save reuses it.
                        If .Rows(_i_Palletcnt).Cells("col_PalletType_History_Index").Value = "" Then
                            Dim _Sy_AutoNum As New Sy_AutoNumber
                            .Rows(_i_Palletcnt).Cells("col_PalletType_History_Index").Value = _Sy_AutoNum.getSys_Value("PalletType_History_Index ")
                            _PalletType_History.PalletType_History_Index = .Rows(_i_Palletcnt).Cells("col_PalletType_History_Index").Value
                            _Sy_AutoNum = Nothing
                        Else
                            _PalletType_History.PalletType_History_Index = .Rows(_i_Palletcnt).Cells("col_PalletType_History_Index").Value.ToString
                        End If
                        If .Rows(_i_Palletcnt).Cells("col_Palletindex").Value Is Nothing = False Then
                            _PalletType_History.PalletType_Index = .Rows(_i_Palletcnt).Cells("col_Palletindex").Value
                        End If

                        If .Rows(_i_Palletcnt).Cells("col_UsePallet").Value Is Nothing = False Then
                            ' Qty_In takes the pallets used on this receipt, and Qty_Bal takes the
                            ' pallet quantity column.
                            _PalletType_History.Qty_In = .Rows(_i_Palletcnt).Cells("col_UsePallet").Value
                        End If

                        If .Rows(_i_Palletcnt).Cells("col_Palletqty").Value Is Nothing = False Then
                            _PalletType_History.Qty_Bal = .Rows(_i_Palletcnt).Cells("col_Palletqty").Value
                        End If

                        _lsPalletType_History.Add(_PalletType_History)
                    End If
                End With
            Next

            ' objStatus decides whether OrderTransaction inserts or updates. Both return the order
            ' index, which is empty when saving fails. Any other status saves nothing and leaves
            ' _order_index as it was.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim _bo_OrderTransaction As New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, _Order, _lsOrderItem, _lsPalletType_History)
                    _order_index = _bo_OrderTransaction.SaveData
                    txtOrder_No.Text = _Order.Order_No
                    _bo_OrderTransaction = Nothing
                Case enuOperation_Type.UPDATE
                    Dim _bo_OrderTransaction As New OrderTransaction(OrderTransaction.enuOperation_Type.UPDATE, _Order, _lsOrderItem, _lsPalletType_History)
                    _order_index = _bo_OrderTransaction.SaveData
                    txtOrder_No.Text = _Order.Order_No
                    _bo_OrderTransaction = Nothing
            End Select

            '---- Update JobOrder
            If _USE_PUTAWAY_BTNCONFIRM = False Then
                Dim _IsUPdate As Boolean = False
                For i As Integer = 0 To grdOrderItem.Rows.Count - 2
                    '' Update Location_ID to Job Order 
                    _LocationID = grdOrderItem.Rows(i).Cells("Col_location").Value
                    ' OrderItem_Id is taken from the list at the same position as the grid row.
                    ' This works because exactly one item was added per row, in grid order.
                    OrderItem_Id = _lsOrderItem.Item(i).OrderItem_Index
                    If _LocationID Is Nothing = False And _LocationID <> "" Then
                        SetLocation_fromitemAll(i)
                        _IsUPdate = True
                    End If
                Next

                If _IsUPdate = True Then
                    Dim _JobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
                    _JobOrder.SaveData(_order_index)
                End If
            End If

            If _order_index <> "" Then _order_index = _order_index

            ' The save button is switched off only when SaveData returned an index. Delete and copy
            ' are switched off whether or not it did.
            If _order_index <> "" Then btnSave.Enabled = False
            btnDelete.Enabled = False
            btnCopy.Enabled = False

            '---------------------- tb_Order_Image---------------------------
            Dim _tb_Order_Image = New tb_Order_Image
            Dim o As Integer
            ' Each image row is updated with the saved order index and its comment. The single
            ' tb_Order_Image object is refilled for each row.
            For o = 0 To grdOrderImage.RowCount - 1
                With _tb_Order_Image
                    .Order_Index = _order_index
                    .Order_Image_Index = grdOrderImage.Rows(o).Cells("Col_Order_Image_Index").Value.ToString
                    .Comment = grdOrderImage.Rows(o).Cells("Col_Comment").Value.ToString
                    .Update()
                End With
            Next
            '---------------------------------updat tb_WithdrawCustomerLot--------------------------------

            If ReceiveType = 2 Then
                If USE_BLOCK_LOT = True Then
                    Select Case objStatus
                        Case enuOperation_Type.ADDNEW
                            If MessageBox.Show("คุณต้องการจะเพิ่ม รายการลงใน List Disallowed Lot หรือไม่", "ตรวจสอบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Select
                            Dim _WithdrawCustomerLot As New ms_Withdraw_Block_CustomerLot(WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot.enuOperation_Type.ADDNEW)

                            ' Writes one disallowed-lot record per item row, combining the header
                            ' customer, the row's SKU, Plot, reference and manufacture date, the
                            ' consignee and _SalesOrderIndex.
                            For _iRow As Integer = 0 To grdOrderItem.Rows.Count - 2
                                With _WithdrawCustomerLot
                                    Dim _Customer_Index As String
                                    Dim _Sku_Index As String
                                    Dim _Plot As String
                                    Dim _Desc As String
                                    Dim _Customer_ShippingIndex As String
                                    Dim _Mfg_Date As String
                                    _Customer_Index = _CustomerIndex
                                    .Customer_Index = _Customer_Index
                                    _Sku_Index = grdOrderItem.Rows(_iRow).Cells("col_SKU_Index").Value.ToString
                                    .Sku_Index = _Sku_Index
                                    _Plot = ""
                                    If grdOrderItem.Rows(_iRow).Cells("col_Plot").Value Is Nothing = False Then
                                        _Plot = grdOrderItem.Rows(_iRow).Cells("col_Plot").Value.ToString
                                    End If
                                    .PLot = _Plot


                                    .Order_Index = _order_index
                                    _Desc = ""
                                    If grdOrderItem.Rows(_iRow).Cells("col_Reference").Value Is Nothing = False Then
                                        _Desc = grdOrderItem.Rows(_iRow).Cells("col_Reference").Value.ToString
                                    End If
                                    .Description = _Desc
                                    _Customer_ShippingIndex = ""
                                    If txtConIDOrderReturn.Tag = Nothing Then
                                        _Customer_ShippingIndex = ""
                                    Else
                                        _Customer_ShippingIndex = txtConIDOrderReturn.Tag.ToString
                                    End If
                                    .Customer_Shipping_Index = _Customer_ShippingIndex
                                    .SalesOrder_Index = _SalesOrderIndex
                                    _Mfg_Date = ""
                                    If grdOrderItem.Rows(_iRow).Cells("Col_Mfg_Date").Value Is Nothing = False Then
                                        _Mfg_Date = grdOrderItem.Rows(_iRow).Cells("Col_Mfg_Date").Value.ToString
                                    End If
                                    ' An empty manufacture date makes CDate throw. That error goes
                                    ' to the Catch after the order itself has already been saved.
                                    .Mfg_Date = CDate(_Mfg_Date)
                                    _WithdrawCustomerLot.SaveData("", _Customer_Index, _Sku_Index, _Customer_ShippingIndex, _Plot, _order_index, _Desc, _SalesOrderIndex, CDate(_Mfg_Date))
                                End With
                            Next
                    End Select
                End If

            End If
            ' A non-empty index means success. Printing and clearing are enabled, the form
            ' switches to UPDATE so the next save updates this order, and the header is reloaded
            ' from the database.
            If _order_index <> "" Then

                W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
                _order_index = _order_index
                btnClear.Enabled = True
                btn_Print.Enabled = True
                cboPrint.Enabled = True
                btnPrintReport.Enabled = True
                objStatus = enuOperation_Type.UPDATE
                getOrderHeader(_order_index)
            Else
                ' An empty index shows the stored message at index 2 instead of the success
                ' message.
                W_Language.W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            ' Any error in validation, saving or the follow-up steps lands here and is shown to
            ' the user. The Finally block below disposes the objects again.
            _Order.Dispose()
            _OrderItem.Dispose()
            _lsOrderItem = Nothing

            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
            _Order.Dispose()
            _OrderItem.Dispose()
            _lsOrderItem = Nothing
        End Try


    End Sub
End Class
