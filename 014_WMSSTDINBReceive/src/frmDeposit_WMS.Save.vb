' Validates and saves an inbound receiving order from the deposit form, and is run by the Save
' button. The header fields and each line of the item grid are copied into one order object and a
' list of item objects, checking stock-location capacity, quantities, required references and plan
' quantities along the way. The used pallet rows are gathered into a pallet-history list, and all
' three are passed to an order transaction that inserts or updates according to objStatus. After
' the transaction returns an order index, putaway locations and image comments are written against
' that index. The form then switches to update mode and reloads the header.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports WMS_STD_Formula.WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master.WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_Receive_Datalayer
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_INB_Report
Imports WMS_STD_CONFIGURATION.ClsINI
Imports WMS_STD_VRWareHouse


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any failed check shows a message and leaves with Exit Sub before anything is written, so
    ''' nothing is saved until every grid row has passed. The order transaction runs only after all
    ''' item and pallet objects are built.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' This stays True and serves as the Case value that marks a line as serial-numbered when
        ' its quantity cell is read-only.
        Dim blnHasSerialNo As Boolean = True
        ' This is the zero starting point for the location counter and the lower bound it is
        ' compared against.
        Const MIN_VAL As Integer = 0

        ' The header object is filled field by field below and disposed in Finally, whether the
        ' save succeeds or fails.
        Dim objOrder As New WMS_STD_INB_Receive_Datalayer.tb_Order
        ' This variable is replaced with a new instance for each grid row, so each entry added to
        ' oltOrderItem is a separate object.
        Dim objOrderItem As New WMS_STD_INB_Receive_Datalayer.tb_OrderItem
        ' This list keeps the items in grid order, one per data row. The location pass after
        ' saving depends on that order, because it reads oltOrderItem(i) for grid row i.
        Dim oltOrderItem As New List(Of WMS_STD_INB_Receive_Datalayer.tb_OrderItem)
        Dim products As DataGridView
        Dim objSKU As WMS_STD_Master_Datalayer.ms_SKU
        Dim objItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus
        Dim iRow_Detail As Integer = 0

        ' This variable gets a new instance for each pallet row that is in use, and the instances
        ' are collected in objPalletType_List.
        Dim objPalletType As New WMS_STD_Master_Datalayer.tb_PalletType_History
        Dim objPalletType_List As New List(Of WMS_STD_Master_Datalayer.tb_PalletType_History)
        Dim objOrderImage As WMS_STD_INB_Receive_Datalayer.tb_Order_Image

        Try

            ' The control validation runs first. Each grid has its own column validation, which
            ' runs only when that grid's validation table exists, and the first failure stops the
            ' save.
            If SetValidate_Control(_odtValidate_Control, "SetValidate") = False Then Exit Sub
            If _odtValidate_grdOrderItem IsNot Nothing Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderItem, grdOrderItem) = False Then Exit Sub
            End If
            If _odtValidate_grdPallet IsNot Nothing Then
                If SetValidate_DataGridColumn(_odtValidate_grdPallet, grdPallet) = False Then Exit Sub
            End If
            If _odtValidate_grdSerial IsNot Nothing Then
                If SetValidate_DataGridColumn(_odtValidate_grdSerial, grdSerial) = False Then Exit Sub
            End If
            If _odtValidate_grdOrderImage IsNot Nothing Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderImage, grdOrderImage) = False Then Exit Sub
            End If
            If _odtValidate_grdOrderTruckIn IsNot Nothing Then
                If SetValidate_DataGridColumn(_odtValidate_grdOrderTruckIn, grdOrderTruckIn) = False Then Exit Sub
            End If
            ' An order can't be saved until a customer has been chosen.
            If _Customer_Index = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            ' The loops below treat the last grid row as the empty new-entry row and stop at Count
            ' - 2. A count of 1 therefore means no item lines have been entered.
            If grdOrderItem.Rows.Count = 1 Then
                W_Language.W_MSG_Information("กรุณากรอกรายการสินค้า")
                Exit Sub
            End If

            ' When putaway isn't confirmed by a separate button, the locations typed on the lines
            ' are checked against capacity here and applied after saving.
            If _USE_PUTAWAY_BTNCONFIRM = False Then
                ' This counts the lines that have a location, and the count is compared with the
                ' number of data rows after the loop.
                Dim bln_LocationNomal As Integer = MIN_VAL
                For i1 As Integer = 0 To grdOrderItem.Rows.Count - 2

                    ' A line with a missing or blank SKU stops the save. Both a null value and a
                    ' value that trims to empty are rejected.
                    If grdOrderItem.Rows(i1).Cells("col_SKU_Index").Value Is Nothing Then
                        W_Language.W_MSG_Information("กรุณากรอกรายการสินค้าให้ครบ")
                        Exit Sub
                    End If

                    If grdOrderItem.Rows(i1).Cells("col_SKU_Index").Value.ToString.Trim = "" Then
                        W_Language.W_MSG_Information("กรุณากรอกรายการสินค้าให้ครบ")
                        Exit Sub
                    End If

                    ' The form-level _LocationID is overwritten for each line, so after the loop
                    ' it holds the last line's value.
                    _LocationID = grdOrderItem.Rows(i1).Cells("Col_location").Value 'อนาคต : ถ้ามีการป้อนค่าที่ row ถัดไปแต่ auto รับค่าเก่ามาให้ต้องประกาศตัวแปร row ด้วย

                    ' In Visual Basic, comparing a Nothing string with "" counts as equal, so
                    ' lines with no location are skipped here and add nothing to the counter.
                    If Not _LocationID Is Nothing And _LocationID <> "" Then

                        bln_LocationNomal += 1

                        Dim objLocation As New WMS_STD_Master_Datalayer.ms_Location
                        Dim dt As New DataTable
                        Dim Pre_Qty, Pre_Weight, Pre_Volume As Double
                        ' Single quotes in the alias are doubled before it goes into the SQL
                        ' condition, so the alias stays one string literal.
                        objLocation.SearchData_Click("*", " AND Location_Alias = '" + _LocationID.Replace("'", "''").Trim + "'")
                        dt = objLocation.GetDataTable

                        ' The first matching location row supplies the current quantity, weight
                        ' and volume. The line's amounts are added to them and checked against
                        ' that location's maximums.
                        If dt.Rows.Count > 0 Then
                            Pre_Qty = dt.Rows(0).Item("Current_Qty").ToString
                            Pre_Weight = dt.Rows(0).Item("Current_Weight").ToString
                            Pre_Volume = dt.Rows(0).Item("Current_Volume").ToString

                            ' The checks run in order and the first one that fails stops the save.
                            ' For example, with Current_Qty 80, a line Qty of 30 and Max_Qty 100,
                            ' the total is 110, which is more than 100, so the quantity message is
                            ' shown. Weight uses the net-weight column.
                            If Pre_Qty + CDbl(grdOrderItem.Rows(i1).Cells("col_Qty").Value) > dt.Rows(0).Item("Max_Qty") Then
                                W_Language.W_MSG_Information("จำนวนในตำแหน่ง " + _LocationID + " มีไม่เพียงพอ")
                                Exit Sub
                            ElseIf Pre_Weight + CDbl(grdOrderItem.Rows(i1).Cells("col_Net_Weight").Value) > dt.Rows(0).Item("Max_Weight") Then
                                W_Language.W_MSG_Information("น้ำหนักในตำแหน่ง " + _LocationID + " มีไม่เพียงพอ")
                                Exit Sub

                            ElseIf Pre_Volume + CDbl(grdOrderItem.Rows(i1).Cells("col_Volume").Value) > dt.Rows(0).Item("Max_Volume") Then
                                W_Language.W_MSG_Information("ปริมาตรในตำแหน่ง " + _LocationID + " มีไม่เพียงพอ")
                                Exit Sub

                            End If

                        Else
                            ' A location alias that isn't found stops the save, and the message
                            ' asks for a different location.
                            W_Language.W_MSG_Information("ไม่พบตำแหน่งจัดเก็บ " + _LocationID + " !" _
                                              & Chr(13) & Chr(10) & "กรุณาป้อนตำแหน่งใหม่")
                            Exit Sub
                        End If

                    End If
                Next
                ' Locations are all-or-nothing. If any line has one, every line must. For example,
                ' a grid with 4 rows holds 3 data rows; if 2 of them have locations, 2 <> 3 and
                ' the save stops. If no line has a location, the check is skipped.
                If bln_LocationNomal > MIN_VAL Then
                    If bln_LocationNomal <> (grdOrderItem.Rows.Count - 1) Then
                        W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งจัดเก็บให้ครบทุกรายการ")
                        Exit Sub
                    End If
                End If
            End If

            ' On a first insert, _order_index holds whatever the form set before saving. The index
            ' that comes back from SaveData replaces it afterwards.
            objOrder.Order_Index = _order_index
            objOrder.Order_Date = dtOrder.Value
            objOrder.Order_No = txtOrder_No.Text

            objOrder.DocumentType_Index = cboDocumentType.SelectedValue 'Keep DocumentTypeIndex 


            ' A blank order number is generated from the document type and order date. With branch
            ' IDs enabled, numbering is limited to the current branch. The new number is shown in
            ' the text box straight away.
            If txtOrder_No.Text = "" Then
                If _USE_BRANCH_ID = True Then
                    Dim strCondition As String = " Branch_ID ='" & W_Module.WV_Branch_ID & "'"
                    Dim dtcls_DocNum As New Sy_DocumentNumber
                    objOrder.Order_No = dtcls_DocNum.Auto_DocumentType_Number(objOrder.DocumentType_Index, strCondition, objOrder.Order_Date)
                    txtOrder_No.Text = objOrder.Order_No
                    dtcls_DocNum = Nothing
                Else
                    Dim strCondition As String = ""
                    Dim dtcls_DocNum As New Sy_DocumentNumber
                    objOrder.Order_No = dtcls_DocNum.Auto_DocumentType_Number(objOrder.DocumentType_Index, strCondition, objOrder.Order_Date)
                    txtOrder_No.Text = objOrder.Order_No
                    dtcls_DocNum = Nothing
                End If
            End If

            objOrder.Lot_No = txtLot_No.Text
            objOrder.Customer_Index = _Customer_Index.ToString
            ' An empty tag on the supplier, department or consignee lookup is saved as an empty
            ' index string, not as null.
            If txtSupplier_Id.Tag = Nothing Then
                objOrder.Supplier_Index = ""
            Else
                objOrder.Supplier_Index = txtSupplier_Id.Tag.ToString
            End If

            If txtDepartment_Id.Tag = Nothing Then
                objOrder.Department_Index = ""
            Else
                objOrder.Department_Index = txtDepartment_Id.Tag.ToString
            End If

            If txtConsignee_ID.Tag = Nothing Then
                objOrder.Consignee_Index = ""
            Else
                objOrder.Consignee_Index = txtConsignee_ID.Tag.ToString
            End If


            objOrder.Order_Date = dtOrder.Value
            objOrder.Order_Time = txtTime.Text
            objOrder.Ref_No1 = txtRef_No1.Text
            objOrder.Ref_No2 = txtRef_No2.Text
            objOrder.Ref_No3 = txtRef_No3.Text
            objOrder.Ref_No4 = txtRef_No4.Text
            objOrder.Ref_No5 = txtRef_No5.Text
            objOrder.Str1 = txtStr1.Text
            objOrder.Str3 = txtStr3.Text
            objOrder.Str4 = txtStr4.Text
            objOrder.Str5 = txtStr5.Text


            objOrder.DocumentType_Index = cboDocumentType.SelectedValue
            objOrder.Comment = txtComment.Text
            objOrder.Str8 = cboContact_Name.Text
            objOrder.PO_No = txtPlanReceive.Text
            objOrder.Invoice_No = txtInvoice_No.Text
            objOrder.ASN_No = txtASN_No.Text

            'add code 2012-02-10
            If cboType.SelectedValue IsNot Nothing Then
                ' A missing handling-type selection is saved as an empty string. The IIf calls
                ' below treat the Str2 and Str9 combo values the same way.
                objOrder.HandlingType_Index = cboType.SelectedValue
            Else
                objOrder.HandlingType_Index = ""
            End If
            objOrder.Str2 = IIf(txtStr2.SelectedValue Is Nothing, "", txtStr2.SelectedValue)
            objOrder.Str9 = IIf(txtStr9.SelectedValue Is Nothing, "", txtStr9.SelectedValue)

            objOrder.Vassel_Name = txtVessel_Name.Text
            objOrder.Flight_No = txtFlight_No.Text
            ' The vehicle number is always saved empty from this form.
            objOrder.Vehicle_No = ""
            objOrder.Transport_by = txtTransport_by.Text
            objOrder.Origin_Port_Id = txtOrigin_Port.Text
            objOrder.Destination_Port_Id = txtDestination_Port.Text
            objOrder.Origin_Country_Id = txtOrigin_Country.Text
            objOrder.Destination_Country_Id = txtDestination_Country.Text
            objOrder.Terminal_Id = txtTerminal.Text
            ' Only the date part of the departure and arrival pickers is kept.
            objOrder.Departure_Date = dtpDeparture_Date.Value.Date
            objOrder.Arrival_Date = dtpArrival_Date.Value.Date

            objOrder.Checker_Name = txtChecker_Name.Text.ToString
            objOrder.ApprovedBy_Name = txtApprovede_By.Text.ToString

            ' A blank package quantity is saved as 0. Any other text is converted to a number, and
            ' text that can't be converted raises an exception that the Catch block reports.
            If txtQtyPck.Text = "" Then
                objOrder.Flo1 = 0.0
            Else
                objOrder.Flo1 = txtQtyPck.Text
            End If


            ' This table has one row for each line linked to a plan item. It is used to add up
            ' received quantities for each plan item across the lines read so far.
            Dim dtOrderItemCheck As New DataTable
            With dtOrderItemCheck.Columns
                .Add("DocumentPlanItem_Index", GetType(System.String))
                .Add("PlanQty", GetType(System.Double))
                .Add("Qty", GetType(System.Double))
            End With
            ' Each data row becomes one order item. Every row in this range is either added to
            ' oltOrderItem or ends the save, so list position i always matches grid row i.
            For i As Integer = 0 To grdOrderItem.Rows.Count - 2
                products = grdOrderItem
                objOrderItem = New WMS_STD_INB_Receive_Datalayer.tb_OrderItem

                ' A line without an item index gets a new one from the system counter. The index
                ' is written back into the grid cell, so a later save of the same form reuses it
                ' instead of making another.
                If products.Rows(i).Cells("col_OrderItem_Index").Value = "" Then
                    Dim objNumber As New WMS_STD_Formula.Sy_AutoNumber
                    products.Rows(i).Cells("col_OrderItem_Index").Value = objNumber.getSys_Value("OrderItem_Index")
                    objOrderItem.OrderItem_Index = products.Rows(i).Cells("col_OrderItem_Index").Value
                    OrderItem_Id = objOrderItem.OrderItem_Index
                    objNumber = Nothing
                Else
                    objOrderItem.OrderItem_Index = products.Rows(i).Cells("col_OrderItem_Index").Value.ToString
                End If

                objOrderItem.Order_Index = objOrder.Order_Index
                If Not products.Rows(i).Cells("col_Plan_Qty").Value Is Nothing Then
                    objOrderItem.Plan_Qty = products.Rows(i).Cells("col_Plan_Qty").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_SKU_Index").Value Is Nothing Then
                    objOrderItem.Sku_Index = products.Rows(i).Cells("col_SKU_Index").Value.ToString
                End If

                If Not products.Rows(i).Cells("Col_Consignee").Tag Is Nothing Then
                    objOrderItem.Consignee_Index = products.Rows(i).Cells("Col_Consignee").Tag.ToString
                End If

                If Not products.Rows(i).Cells("col_Coment").Value Is Nothing Then
                    objOrderItem.Comment = products.Rows(i).Cells("col_Coment").Value.ToString
                End If

                ' A quantity of zero stops the save, and the offending row is selected so the user
                ' can see which line needs a quantity.
                objOrderItem.Qty = products.Rows(i).Cells("col_Qty").Value
                If objOrderItem.Qty = 0 Then
                    MessageBox.Show("กรุณากรอกจำนวนสินค้า", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    grdOrderItem.Rows(i).Selected = True
                    Exit Sub
                End If

                If Not products.Rows(i).Cells("cbo_Receive_Package").Value Is Nothing Then
                    objOrderItem.Package_Index = products.Rows(i).Cells("cbo_Receive_Package").Value
                End If

                objSKU = New WMS_STD_Master_Datalayer.ms_SKU
                ' The ratio comes from the SKU and the receive package. The total quantity is in
                ' base units. For example, 5 packages with a ratio of 12 give a Total_Qty of 60.
                objOrderItem.Ratio = objSKU.getRatio(objOrderItem.Sku_Index, objOrderItem.Package_Index)
                objSKU = Nothing

                objOrderItem.Total_Qty = objOrderItem.Qty * objOrderItem.Ratio
                If Not products.Rows(i).Cells("col_Weight").Value Is Nothing Then
                    objOrderItem.Weight = products.Rows(i).Cells("col_Weight").Value
                End If

                'add code 2012-02-14
                If Not products.Rows(i).Cells("col_Net_Weight").Value Is Nothing Then
                    objOrderItem.Flo1 = products.Rows(i).Cells("col_Net_Weight").Value
                End If

                If Not products.Rows(i).Cells("col_Volume").Value Is Nothing Then
                    objOrderItem.Volume = products.Rows(i).Cells("col_Volume").Value
                End If

                If Not products.Rows(i).Cells("col_Pallet_No").Tag Is Nothing Then
                    objOrderItem.PalletType_Index = products.Rows(i).Cells("col_Pallet_No").Tag.ToString
                End If

                If Not products.Rows(i).Cells("col_Pallet_Qty").Value Is Nothing Then
                    ' The pallet quantity goes through Double before being rounded to Integer.
                    ' CInt rounds to the nearest value and breaks ties to even, so 2.6 becomes 3
                    ' and 2.5 becomes 2.
                    objOrderItem.Pallet_Qty = CInt(CDbl(products.Rows(i).Cells("col_Pallet_Qty").Value))
                End If


                'add 2011-03-25
                If grdOrderItem.Rows(i).Cells("Col_location").Value Is Nothing Then

                Else
                    ' The line's location is stored in the item's Str4. This also updates
                    ' _LocationID to this row's value.
                    _LocationID = products.Rows(i).Cells("Col_location").Value
                    objOrderItem.Str4 = products.Rows(i).Cells("Col_location").Value.ToString
                End If

                ' The flag and date cells below are read with ToString and no null check. An empty
                ' cell raises an exception, and the Catch block reports it instead of saving.
                objOrderItem.ItemStatus_Index = products.Rows(i).Cells("cbo_ItemStatus").Value

                Dim blnGetMfg_Date As String = products.Rows(i).Cells("chk_Mfg_Date").Value.ToString
                objOrderItem.IsMfg_Date = Convert.ToBoolean(blnGetMfg_Date)

                Dim blnGetExp_Date As String = products.Rows(i).Cells("chkExp_Date").Value.ToString
                objOrderItem.IsExp_Date = Convert.ToBoolean(blnGetExp_Date)


                Dim dtGetMfg_Date As String = products.Rows(i).Cells("Col_Mfg_Date").Value.ToString
                objOrderItem.Mfg_Date = Convert.ToDateTime(dtGetMfg_Date)

                Dim dtGetExp_Date As String = products.Rows(i).Cells("col_Exp_Date").Value.ToString
                objOrderItem.Exp_date = Convert.ToDateTime(dtGetExp_Date)

                ' A read-only quantity cell marks a serial-numbered line, whose quantity follows
                ' its serial numbers. An editable cell means the line isn't serial-numbered.
                Select Case products.Rows(i).Cells("col_Qty").ReadOnly
                    Case False 'ถ้าเป็น Serial No จะไม่สามารถแก้ไข จะปรับจำนวน serial ตามจำนวน Qty
                        objOrderItem.Is_SN = False
                    Case blnHasSerialNo
                        objOrderItem.Is_SN = True
                    Case Else
                        objOrderItem.Is_SN = False
                End Select

                'add code 2012-02-27 

                If Not products.Rows(i).Cells("col_Width_PerPackage").Value Is Nothing Then
                    objOrderItem.Flo2 = products.Rows(i).Cells("col_Width_PerPackage").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Long_PerPackage").Value Is Nothing Then
                    objOrderItem.Flo3 = products.Rows(i).Cells("col_Long_PerPackage").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Height_PerPackage").Value Is Nothing Then
                    objOrderItem.Flo4 = products.Rows(i).Cells("col_Height_PerPackage").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Qty_PerPackage").Value Is Nothing Then
                    objOrderItem.Qty_Per_Pck = products.Rows(i).Cells("col_Qty_PerPackage").Value
                End If

                If Not products.Rows(i).Cells("col_Item_Qty").Value Is Nothing Then
                    objOrderItem.Item_Qty = products.Rows(i).Cells("col_Item_Qty").Value
                End If

                If Not products.Rows(i).Cells("col_Weight_PerPackage").Value Is Nothing Then
                    objOrderItem.Weight_Per_Pck = products.Rows(i).Cells("col_Weight_PerPackage").Value
                End If

                If Not products.Rows(i).Cells("col_Volume_PerPackage").Value Is Nothing Then
                    objOrderItem.Volume_Per_Pck = products.Rows(i).Cells("col_Volume_PerPackage").Value
                End If

                If Not products.Rows(i).Cells("col_ItemPrice").Value Is Nothing Then
                    objOrderItem.OrderItem_Price = products.Rows(i).Cells("col_ItemPrice").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_ItemPrice_PerPackage").Value Is Nothing Then
                    objOrderItem.Price_Per_Pck = products.Rows(i).Cells("col_ItemPrice_PerPackage").Value.ToString
                End If

                If Not products.Rows(i).Cells("cbo_Package_ItemQty").Value Is Nothing Then
                    objOrderItem.Item_Package_Index = products.Rows(i).Cells("cbo_Package_ItemQty").Value.ToString
                End If


                ' Every item takes its lot number from the header, not from the grid.
                objOrderItem.Lot_No = objOrder.Lot_No

                ''add new code 2011-12-20
                Select Case cboPlanReceive.SelectedValue
                    Case 9 'Purchase Order
                        If Not products.Rows(i).Cells("col_PO_Number").Value Is Nothing Then
                            objOrderItem.PO_No = products.Rows(i).Cells("col_PO_Number").Value.ToString
                        End If
                    Case 7 'Sale Return
                        If Not products.Rows(i).Cells("col_PO_Number").Value Is Nothing Then
                            objOrderItem.PO_No = products.Rows(i).Cells("col_PO_Number").Value.ToString
                        End If
                    Case 16 'Advance Ship Note
                        If Not products.Rows(i).Cells("col_PO_Number").Value Is Nothing Then
                            objOrderItem.ASN_No = products.Rows(i).Cells("col_PO_Number").Value.ToString
                        End If
                    Case 103
                End Select

                If Not products.Rows(i).Cells("col_Plot").Value Is Nothing Then
                    objOrderItem.Plot = products.Rows(i).Cells("col_Plot").Value
                End If

                If Not products.Rows(i).Cells("col_Invoice").Value Is Nothing Then
                    objOrderItem.Invoice_No = products.Rows(i).Cells("col_Invoice").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Pallet_No").Value Is Nothing Then
                    objOrderItem.Str5 = products.Rows(i).Cells("col_Pallet_No").Value.ToString
                End If

                ' The PO item column is copied into both Str7 and Str10.
                If Not products.Rows(i).Cells("ColumnPO_Item").Value Is Nothing Then
                    objOrderItem.Str7 = products.Rows(i).Cells("ColumnPO_Item").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Group_No").Value Is Nothing Then
                    objOrderItem.Str9 = products.Rows(i).Cells("col_Group_No").Value.ToString
                End If

                If Not products.Rows(i).Cells("ColumnPO_Item").Value Is Nothing Then
                    objOrderItem.Str10 = products.Rows(i).Cells("ColumnPO_Item").Value.ToString
                End If

                If Not products.Rows(i).Cells("col_Declaration_No").Value Is Nothing Then
                    objOrderItem.Declaration_No = products.Rows(i).Cells("col_Declaration_No").Value.ToString
                End If


                'add code 2012-02-22
                If SetAUTO_REFERENCE() = 1 Then
                    If products.Rows(i).Cells("Col_Reference").Value = "" Then
                        MessageBox.Show("Reference", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        grdOrderItem.Rows(i).Selected = True
                        Exit Sub
                    Else
                        objOrderItem.Str1 = products.Rows(i).Cells("Col_Reference").Value
                    End If
                    If products.Rows(i).Cells("col_Reference2").Value = "" Then
                        MessageBox.Show("Reference2", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        grdOrderItem.Rows(i).Selected = True
                        Exit Sub
                    Else
                        objOrderItem.Str2 = products.Rows(i).Cells("col_Reference2").Value
                    End If

                    If Not products.Rows(i).Cells("col_ItemDefinition").Tag Is Nothing Then
                        objOrderItem.ItemDefinition_Index = products.Rows(i).Cells("col_ItemDefinition").Tag.ToString
                    Else
                        objOrderItem.ItemDefinition_Index = ""
                    End If

                Else
                    If Not products.Rows(i).Cells("col_Reference").Value Is Nothing Then
                        objOrderItem.Str1 = products.Rows(i).Cells("col_Reference").Value
                    Else
                        objOrderItem.Str1 = ""
                    End If

                    If Not products.Rows(i).Cells("col_Reference2").Value Is Nothing Then
                        objOrderItem.Str2 = products.Rows(i).Cells("col_Reference2").Value
                    Else
                        objOrderItem.Str2 = ""
                    End If

                    If Not products.Rows(i).Cells("col_ItemDefinition").Tag Is Nothing Then
                        objOrderItem.ItemDefinition_Index = products.Rows(i).Cells("col_ItemDefinition").Tag.ToString
                    Else
                        objOrderItem.ItemDefinition_Index = ""
                    End If
                End If


                ' The row position is saved twice, here and as iRow_OrderItem_Index before the
                ' item is added to the list, which ties each saved item back to its grid row.
                objOrderItem.OrderItem_RowIndex = i


                If Not products.Rows(i).Cells("col_Serial_No").Value Is Nothing Then
                    objOrderItem.Serial_No = products.Rows(i).Cells("col_Serial_No").Value
                End If

                'Add code 2011-04-20
                Dim objSKU_Plot As New WMS_STD_Master_Datalayer.ms_SKU
                ' If the SKU is flagged as needing a production lot, a blank Plot stops the save.
                If objSKU_Plot.isPlot_Value(objOrderItem.Sku_Index) = True Then
                    If Trim(objOrderItem.Plot).ToString = "" Then
                        MessageBox.Show("กรุณากรอก Lot ผลิตด้วย", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        grdOrderItem.Rows(i).Selected = True
                        Exit Sub
                    End If
                End If
                If Not products.Rows(i).Cells("cbo_HandlingType").Value Is Nothing Then
                    objOrderItem.HandlingType_Index = products.Rows(i).Cells("cbo_HandlingType").Value.ToString
                End If

                ' Missing plan links are saved as empty strings, and a missing plan process is
                ' saved as -9. An empty DocumentPlanItem_Index also keeps the line out of the
                ' plan-quantity check below.
                If Not products.Rows(i).Cells("col_DocumentPlan_Index").Value Is Nothing Then
                    objOrderItem.DocumentPlan_Index = products.Rows(i).Cells("col_DocumentPlan_Index").Value.ToString
                Else
                    objOrderItem.DocumentPlan_Index = ""
                End If

                If Not products.Rows(i).Cells("col_DocumentPlanItem_Index").Value Is Nothing Then
                    objOrderItem.DocumentPlanItem_Index = products.Rows(i).Cells("col_DocumentPlanItem_Index").Value.ToString
                Else
                    objOrderItem.DocumentPlanItem_Index = ""
                End If

                If Not products.Rows(i).Cells("col_DocumentPlan_No").Value Is Nothing Then
                    objOrderItem.DocumentPlan_No = products.Rows(i).Cells("col_DocumentPlan_No").Value.ToString
                Else
                    objOrderItem.DocumentPlan_No = ""
                End If

                If Not products.Rows(i).Cells("col_Plan_Process").Value Is Nothing Then
                    objOrderItem.Plan_Process = products.Rows(i).Cells("col_Plan_Process").Value.ToString
                Else
                    objOrderItem.Plan_Process = -9
                End If

                If Not products.Rows(i).Cells("col_str6").Value Is Nothing Then
                    objOrderItem.Str6 = products.Rows(i).Cells("col_str6").Value.ToString
                End If

                'add 20111208
                If products.Rows(i).Cells("col_tax1").Value.ToString <> "" Then
                    objOrderItem.Tax1 = products.Rows(i).Cells("col_tax1").Value
                End If
                If products.Rows(i).Cells("col_tax2").Value.ToString <> "" Then
                    objOrderItem.Tax2 = products.Rows(i).Cells("col_tax2").Value
                End If
                If products.Rows(i).Cells("col_tax3").Value.ToString <> "" Then
                    objOrderItem.Tax3 = products.Rows(i).Cells("col_tax3").Value
                End If
                If products.Rows(i).Cells("col_tax4").Value.ToString <> "" Then
                    objOrderItem.Tax4 = products.Rows(i).Cells("col_tax4").Value
                End If
                If products.Rows(i).Cells("col_tax5").Value.ToString <> "" Then
                    objOrderItem.Tax5 = products.Rows(i).Cells("col_tax5").Value
                End If

                If Not products.Rows(i).Cells("col_HS_Code").Value Is Nothing Then
                    objOrderItem.HS_Code = products.Rows(i).Cells("col_HS_Code").Value
                End If

                If Not products.Rows(i).Cells("col_ItemDescription").Value Is Nothing Then
                    objOrderItem.ItemDescription = products.Rows(i).Cells("col_ItemDescription").Value
                End If

                If Not products.Rows(i).Cells("col_Seq").Value Is Nothing Then
                    objOrderItem.Seq = products.Rows(i).Cells("col_Seq").Value
                End If

                'add check if qty over plan qty else no more product
                Dim dbQty As Double = 0
                ' The table keeps the rows of all lines read so far, so SUM(Qty) adds up every
                ' line that references the same plan item and compares the total with Plan_Qty.
                If Not String.IsNullOrEmpty(objOrderItem.DocumentPlanItem_Index) Then
                    Dim drow As DataRow
                    drow = dtOrderItemCheck.NewRow
                    drow("Qty") = objOrderItem.Qty
                    drow("PlanQty") = objOrderItem.Plan_Qty
                    drow("DocumentPlanItem_Index") = objOrderItem.DocumentPlanItem_Index
                    dtOrderItemCheck.Rows.Add(drow)

                    ' The sum covers the current row and every earlier row for the same plan item,
                    ' and it is compared with this row's Plan_Qty. For example, two lines for one
                    ' plan item with Plan_Qty 10 and quantities 6 and 5 give 6 and then 11, so the
                    ' second line stops the save.
                    dbQty = dtOrderItemCheck.Compute("SUM(Qty)", "DocumentPlanItem_Index='" & objOrderItem.DocumentPlanItem_Index & "'")
                    If dbQty > objOrderItem.Plan_Qty Then
                        W_Language.W_MSG_Information("ไม่สามารถรับสินค้าเกินจำนวนค้างรับได้")
                        Exit Sub
                    End If
                End If

                ' The item is added only after every check on the line has passed.
                objOrderItem.iRow_OrderItem_Index = i
                oltOrderItem.Add(objOrderItem)

            Next

            ' Unlike the item grid, every pallet row is read here. Rows whose use count is zero or
            ' empty are left out of the pallet history.
            For i As Integer = 0 To grdPallet.Rows.Count - 1
                If grdPallet.Rows(i).Cells("col_UsePallet").Value <> 0 Then
                    products = grdPallet
                    objPalletType = New WMS_STD_Master_Datalayer.tb_PalletType_History

                    ' As with order items, a blank history index is filled from the system counter
                    ' and written back into the grid cell so a later save reuses it.
                    If products.Rows(i).Cells("col_PalletType_History_Index").Value = "" Then
                        Dim objNumber As New WMS_STD_Formula.Sy_AutoNumber
                        products.Rows(i).Cells("col_PalletType_History_Index").Value = objNumber.getSys_Value("PalletType_History_Index ")
                        objPalletType.PalletType_History_Index = products.Rows(i).Cells("col_PalletType_History_Index").Value
                        objNumber = Nothing
                    Else
                        objPalletType.PalletType_History_Index = products.Rows(i).Cells("col_PalletType_History_Index").Value.ToString
                    End If


                    If Not products.Rows(i).Cells("col_Palletindex").Value Is Nothing Then
                        objPalletType.PalletType_Index = products.Rows(i).Cells("col_Palletindex").Value
                    End If

                    If Not products.Rows(i).Cells("col_UsePallet").Value Is Nothing Then
                        ' The used count becomes Qty_In and the pallet quantity cell becomes
                        ' Qty_Bal.
                        objPalletType.Qty_In = products.Rows(i).Cells("col_UsePallet").Value
                    End If

                    If Not products.Rows(i).Cells("col_Palletqty").Value Is Nothing Then
                        objPalletType.Qty_Bal = products.Rows(i).Cells("col_Palletqty").Value
                    End If
                    products = Nothing
                    objPalletType_List.Add(objPalletType)
                End If

            Next

            'Save Master
            Select Case objStatus
                Case enuOperation_Type.INSERT
                    Dim dtcls_Order As New WMS_STD_INB_Receive_Datalayer.OrderTransaction(WMS_STD_INB_Receive_Datalayer.OrderTransaction.enuOperation_Type.INSERT,
                                                                        objOrder, oltOrderItem, objPalletType_List)
                    _order_index = dtcls_Order.SaveData
                    txtOrder_No.Text = objOrder.Order_No

                    dtcls_Order = Nothing

                Case enuOperation_Type.UPDATE

                    Dim dtcls_Order As New WMS_STD_INB_Receive_Datalayer.OrderTransaction(WMS_STD_INB_Receive_Datalayer.OrderTransaction.enuOperation_Type.UPDATE,
                                                                        objOrder, oltOrderItem, objPalletType_List)
                    _order_index = dtcls_Order.SaveData
                    txtOrder_No.Text = objOrder.Order_No
                    dtcls_Order = Nothing

            End Select
            'Add code 20130124
            If _USE_PUTAWAY_BTNCONFIRM = False Then
                Dim bln_IsSetAUTO_Location As Boolean = False
                For i As Integer = 0 To grdOrderItem.Rows.Count - 2

                    _LocationID = grdOrderItem.Rows(i).Cells("Col_location").Value 'อนาคต : ถ้ามีการป้อนค่าที่ row ถัดไปแต่ auto รับค่าเก่ามาให้ต้องประกาศตัวแปร row ด้วย
                    OrderItem_Id = oltOrderItem(i).OrderItem_Index
                    If Not _LocationID Is Nothing And _LocationID <> "" Then
                        SetLocation_fromitemAll(i)
                        bln_IsSetAUTO_Location = True
                    End If

                Next
                ' The order-level location update runs once, and only when at least one line had a
                ' location.
                If bln_IsSetAUTO_Location = True Then
                    Dim dtcls_JobOrderTransaction As New JobOrderTransaction(WMS_STD_INB_Receive_Datalayer.JobOrderTransaction.enuOperation_Type.UPDATE_ITEM_LOCATION_ALL_BY_Order_index)
                    dtcls_JobOrderTransaction.SaveData(_order_index)
                End If
            End If

            If _order_index <> "" Then
                _order_index = _order_index
            End If

            ' The save button is disabled only when the save produced an index; delete and copy
            ' are disabled either way. Only a successful save re-enables Clear and printing.
            If _order_index <> "" Then btnSave.Enabled = False
            btnDelete.Enabled = False
            btnCopy.Enabled = False

            ' One image object is reused for every image row. Each row's index and comment are
            ' written against the saved order index through Update, one row at a time.
            objOrderImage = New WMS_STD_INB_Receive_Datalayer.tb_Order_Image
            For i1 As Integer = 0 To (grdOrderImage.RowCount - 1)
                With objOrderImage
                    .Order_Index = _order_index
                    ' These cells are read with ToString, so an empty cell raises an exception,
                    ' and the Catch block reports it.
                    .Order_Image_Index = grdOrderImage.Rows(i1).Cells("Col_Order_Image_Index").Value.ToString
                    .Comment = grdOrderImage.Rows(i1).Cells("Col_Comment").Value.ToString
                    .Update()
                End With
            Next
            objOrderImage = Nothing


            ' After a successful save the form switches to update mode, so the next Save updates
            ' this order. The header is then reloaded from the saved index, and Clear and printing
            ' are enabled.
            If _order_index <> "" Then
                W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
                _order_index = _order_index
                btnClear.Enabled = True
                cboPrint.Enabled = True
                btnPrintReport.Enabled = True
                objStatus = enuOperation_Type.UPDATE
                getOrderHeader(_order_index)
            Else
                ' An empty order index means the transaction gave no result. The standard message
                ' with index 2 is shown and the form stays as it is.
                W_Language.W_MSG_Information_ByIndex(2)
                Exit Sub
            End If

        Catch ex As Exception
            ' On an exception the objects are released and the exception's message is shown.
            ' Nothing after the point of failure runs.
            objOrder.Dispose()
            objOrderItem.Dispose()
            oltOrderItem = Nothing
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally   ''สั่งให้ทำ เสมอ

            ' Finally runs on every path, including the Exit Sub returns from the validation
            ' checks, so the header and the last item object are always disposed.
            objOrder.Dispose()
            objOrderItem.Dispose()
            oltOrderItem = Nothing

        End Try

    End Sub

End Class
