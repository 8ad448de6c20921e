' Saves a production order from the form's header fields and item grid, and computes its volume,
' total weight and BOM-based item quantities. btnSave_Click checks the grid, customer and SKU,
' copies the controls into a tb_ProductionOrder and a list of tb_ProductionOrderItem, then passes
' both to ProductionOrderTransaction in AddNew or Update mode according to SaveType. A successful
' save returns the order index, which is kept in _ProductionOrder_Index and switches SaveType to
' Update, so later saves update that same order. The BOM lookup, getPackingBomItem keyed by the
' SKU textbox Tag, feeds btnBom_Click, which appends item rows, and btnCalculate_Click, which
' rescales the existing rows by the product count. The rest of the code filters keystrokes in the
' numeric textboxes, toggles the quantity-based and time-based cost group boxes, and fills the
' plant and production line combos.
Imports WMS_STD_RENLARIA_ProductionOrder.CheckControl
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction
Imports GenCode128
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports BarcodeNETWindows
Imports System.Drawing.Drawing2D
Imports BarcodeNETCore


Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the header and item objects, rejects the save if any item quantity is below its
    ''' withdrawn quantity, and persists everything in one ProductionOrderTransaction call. On
    ''' success the form reloads from the stored data and stays in Update mode.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _ProductionOrder As New tb_ProductionOrder
        Dim _ProductionOrderItem As New tb_ProductionOrderItem
        Dim _ListProductionOrderItem As New List(Of tb_ProductionOrderItem)
        ' The grid's last row is treated as the new-entry row, so a count of 1 means no item rows
        ' have been entered.
        If grdItemPRO.Rows.Count - 1 = 0 Then
            W_Language.W_MSG_Information_ByIndex(2)
            Exit Sub
        ElseIf txtCustomer_Id.Text = "" Or txtCustomer_Id.Tag = "" Then
            W_Language.W_MSG_Information_ByIndex(8)
            Exit Sub
        ElseIf txtSku_Id.Text = "" Or txtSku_Id.Tag = "" Then
            W_Language.W_MSG_Information_ByIndex(30)
            Exit Sub
        End If
        Try
            With _ProductionOrder
                .ProductionOrder_Index = _ProductionOrder_Index
                .ProductionOrder_No = txtProductionOrder_No.Text
                ' The invariant culture fixes the stored format, giving for example "2024/03/05"
                ' whatever the machine's regional calendar is.
                .ProductionOrder_date = CDate(dtpPacking_Date.Value).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
                .Str1 = txtTime.Text
                .Customer_Index = txtCustomer_Id.Tag
                .Ref_No1 = txtDocref1.Text
                .Ref_No2 = txtDocref2.Text
                .comment = txtComment.Text
                .Sku_Index = txtSku_Id.Tag
                .Qty_Product = txtNumproduct.Text
                .Weight = txtWeight.Text
                .Weight_Sum = txtWeightTotal.Text
                .VolumeX = txtValumeX.Text
                .VolumeY = txtValumeY.Text
                .VolumeZ = txtValumeZ.Text
                .Volume = txtValume.Text
                .Bom_Index = ""
                .ProductValue = txtTotalValue.Text
                ' Plant, line, machinery and shift are read with no Nothing check, so an empty
                ' selection raises an exception that the Catch below reports, and nothing is
                ' saved. GetPlant and GetLine insert a top row so those two combos normally have a
                ' value.
                .Plant_Index = cboPlant.SelectedValue.ToString
                .ProductionLine_Index = cboLine.SelectedValue.ToString
                .Machinery_Index = cboMachinery.SelectedValue.ToString
                .Shift_Index = cboShift.SelectedValue.ToString

                ' These four combos may have no selection. In that case an empty string is stored
                ' instead of calling ToString on Nothing.
                If cboPackage.SelectedValue Is Nothing Then
                    .Package_Index = ""
                Else
                    .Package_Index = cboPackage.SelectedValue.ToString
                End If

                If cboDocumentType.SelectedValue Is Nothing Then
                    .DocumentType_Index = ""
                Else
                    .DocumentType_Index = cboDocumentType.SelectedValue.ToString
                End If

                If cboItemStatus.SelectedValue Is Nothing Then
                    .ItemStatus_Index = ""
                Else
                    .ItemStatus_Index = cboItemStatus.SelectedValue.ToString
                End If

                If cboCurrency.SelectedValue Is Nothing Then
                    .CurrencyIndex = ""
                Else
                    .CurrencyIndex = cboCurrency.SelectedValue.ToString
                End If

                .Plot = txtLot.Text
                ' Unlike ProductionOrder_date, both dates use DateTime.ToString with the current
                ' culture's default format.
                .MfgDate = DtpMfgDate.Value.ToString
                .ExpDate = DtpExpDate.Value.ToString

                ' Cost fields start as empty or "0". They are overwritten only when the
                ' service-rate box is checked, so an order saved without it carries zeros.
                .OrderIndex = ""
                .OrderItemIndex = ""
                .Cost = False
                .Type_Work = ""
                .Qty_Work = "0"
                .Cost_Perwork = "0"
                .Cost_Worktotal = "0"
                .House_Peremployee_Total = "0"
                .House_Total = "0"
                .Employee_Total = "0"
                .Cost_Time_Total = "0"

                ' Quantity-based costing copies the work-type, work count and per-work and total
                ' cost boxes. The radio handlers below uncheck the other option, so at most one of
                ' these two blocks fills values.
                If rbtNum.Checked = True And chkServiceRate.Checked = True Then
                    .Cost = True
                    .Type_Work = txtTypeQuantity.Text
                    .Qty_Work = txtNumQuantity.Text
                    .Cost_Perwork = txtCostperwork.Text
                    .Cost_Worktotal = txtCostworktotal.Text
                End If
                ' Time-based costing copies the summary totals: hours per employee, total time,
                ' employee count and total cost.
                If rbtTime.Checked = True And chkServiceRate.Checked = True Then
                    .Cost = True
                    .House_Peremployee_Total = txtHperEmtotal.Text
                    .House_Total = txtTimetotal.Text
                    .Employee_Total = txtNumEmtotal.Text
                    .Cost_Time_Total = txtCosttotal.Text
                End If
            End With
            Dim tChkCombo As Integer = 3
            Dim tListTimework As New List(Of TextBox)
            Dim tListNumEm As New List(Of TextBox)
            Dim tListHperEm As New List(Of TextBox)
            Dim tListCosttotal As New List(Of TextBox)

            tListTimework.Add(txtTimework1)
            tListTimework.Add(txtTimework2)
            tListTimework.Add(txtTimework3)

            tListNumEm.Add(txtNumEm1)
            tListNumEm.Add(txtNumEm2)
            tListNumEm.Add(txtNumEm3)

            tListHperEm.Add(txtHperEm1)
            tListHperEm.Add(txtHperEm2)
            tListHperEm.Add(txtHperEm3)

            tListCosttotal.Add(txtCosttotal1)
            tListCosttotal.Add(txtCosttotal2)
            tListCosttotal.Add(txtCosttotal3)

            Dim digit As Integer = 0
            Dim digitDetail As Double = 0
            Dim digitDetailWithDraw As Double = 0

            ' Walks every row except the trailing new-entry row. With 4 rows, digit runs from 0 to
            ' 2.
            For digit = 0 To grdItemPRO.Rows.Count - 2
                ' In VB a Nothing cell value compares equal to "", so rows with no SKU index set,
                ' or an empty one, are skipped and not saved.
                If grdItemPRO.Rows(digit).Cells("ColSku_Index").Value = "" Then
                Else
                    ' Planned and withdrawn quantities are read through the ValidateValueType
                    ' helper and then converted to Double for the comparison below.
                    digitDetail = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdItemPRO.Rows(digit).Cells("ColQty").Value, GetType(Double)))
                    digitDetailWithDraw = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdItemPRO.Rows(digit).Cells("col_Qty_WithDraw").Value, GetType(Double)))
                    ' Rows with a planned quantity of 0 are left out of the saved item list.
                    If digitDetail = 0 Then
                    Else
                        ' A planned quantity below what has already been withdrawn aborts the
                        ' whole save. For example, Qty 5 with 8 withdrawn shows the error, moves
                        ' the cursor to that row's Qty cell and saves nothing, including the
                        ' header.
                        If digitDetail < digitDetailWithDraw Then
                            W_Language.W_MSG_Error("กรุณาตรวจสอบจำนวนสินค้า")
                            Me.grdItemPRO.CurrentCell = Me.grdItemPRO.Rows(digit).Cells("ColQty")
                            Exit Sub
                        End If
                        _ProductionOrderItem = New tb_ProductionOrderItem
                        ' An empty or Nothing ColIndex marks a row that has not been stored yet,
                        ' so it gets a new key from Sy_AutoNumber. Stored rows keep their existing
                        ' index.
                        If grdItemPRO.Rows(digit).Cells("ColIndex").Value = "" Then
                            Dim _autoNumber As New Sy_AutoNumber
                            _ProductionOrderItem.ProductionOrderItem_Index = _autoNumber.getSys_Value("ProductionOrderItem_Index")
                            _autoNumber = Nothing
                        Else
                            _ProductionOrderItem.ProductionOrderItem_Index = grdItemPRO.Rows(digit).Cells("ColIndex").Value.ToString
                        End If
                        If grdItemPRO.Rows(digit).Cells("ColSku_Index").Value IsNot Nothing Then
                            _ProductionOrderItem.Sku_Index = grdItemPRO.Rows(digit).Cells("ColSku_Index").Value.ToString
                        End If
                        If grdItemPRO.Rows(digit).Cells("ColQty").Value IsNot Nothing Then
                            _ProductionOrderItem.Qty = grdItemPRO.Rows(digit).Cells("ColQty").Value.ToString
                        End If
                        If grdItemPRO.Rows(digit).Cells("ColUnit").Value IsNot Nothing Then
                            _ProductionOrderItem.Package_Index = grdItemPRO.Rows(digit).Cells("ColUnit").Value.ToString
                        End If
                        If grdItemPRO.Rows(digit).Cells("ColComment").Value IsNot Nothing Then
                            _ProductionOrderItem.comment = grdItemPRO.Rows(digit).Cells("ColComment").Value.ToString
                        End If

                        ' Comment and item status default to "" when the cell is Nothing, so these
                        ' fields are always set on each item.
                        If grdItemPRO.Rows(digit).Cells("ColComment").Value Is Nothing Then
                            _ProductionOrderItem.comment = ""
                        End If
                        If grdItemPRO.Rows(digit).Cells("cbo_ItemStatus").Value IsNot Nothing Then
                            _ProductionOrderItem.ItemStatus_Index = grdItemPRO.Rows(digit).Cells("cbo_ItemStatus").Value.ToString
                        End If

                        If grdItemPRO.Rows(digit).Cells("cbo_ItemStatus").Value Is Nothing Then
                            _ProductionOrderItem.ItemStatus_Index = ""
                        End If
                        _ListProductionOrderItem.Add(_ProductionOrderItem)
                    End If
                End If
            Next

            ' AddNew and Update build the same transaction from the same header and item list.
            ' Only the operation type differs, and SaveData returns the order index.
            Select Case SaveType
                Case enuOperation_Type.AddNew
                    Dim _TransactionProduct As New ProductionOrderTransaction(enuOperation_Type.AddNew, _ProductionOrder, _ListProductionOrderItem)
                    _ProductionOrder_Index = _TransactionProduct.SaveData
                    _TransactionProduct = Nothing

                Case enuOperation_Type.Update
                    Dim _TransactionProduct As New ProductionOrderTransaction(enuOperation_Type.Update, _ProductionOrder, _ListProductionOrderItem)
                    _ProductionOrder_Index = _TransactionProduct.SaveData
                    _TransactionProduct = Nothing

            End Select
            ' A non-empty index means the save succeeded. Switching SaveType to Update makes the
            ' next click update this order instead of inserting a duplicate. The header and detail
            ' are then reloaded from storage so the grid shows the stored indexes.
            If _ProductionOrder_Index <> "" Then
                _ProductionOrder_Index = _ProductionOrder_Index
                SaveType = enuOperation_Type.Update
                getProductionOrderHeader(_ProductionOrder_Index)
                getProductionOrderDetail(_ProductionOrder_Index)
                btnEdit.Enabled = True
                W_Language.W_MSG_Information_ByIndex(1)
                Exit Sub
            Else
                ' An empty index from SaveData is reported with message index 2, the same message
                ' used above for an empty grid.
                W_Language.W_MSG_Information_ByIndex(2)
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            _ListProductionOrderItem = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without saving.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Volume = X × Y × Z × product count, formatted to four decimals. For example, 10, 20, 5 and a
    ''' count of 3 give "3000.0000". When the count is 0, the single-unit volume "1000.0000" is
    ''' shown instead.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Try
            ' A non-numeric count or dimension leaves all results unchanged, since the handler
            ' exits before any calculation.
            If Not IsNumeric(txtNumproduct.Text) Then : Exit Sub
            End If
            If Not IsNumeric(txtValumeX.Text) Then : Exit Sub
            End If
            If Not IsNumeric(txtValumeY.Text) Then : Exit Sub
            End If
            If Not IsNumeric(txtValumeZ.Text) Then : Exit Sub
            End If

            Dim _LencmVal As Double = 0
            Dim _WidthcmVal As Double = 0
            Dim _HeightcmVal As Double = 0
            Dim _TotalAll As Double = 0
            If IsNumeric(txtValumeX.Text) = True Then : _LencmVal = CType(txtValumeX.Text, Double)
            End If
            If IsNumeric(txtValumeY.Text) = True Then : _WidthcmVal = CType(txtValumeY.Text, Double)
            End If
            If IsNumeric(txtValumeZ.Text) = True Then : _HeightcmVal = CType(txtValumeZ.Text, Double)
            End If

            If Val(txtNumproduct.Text) <> Val(0.0) Then
                _TotalAll = _LencmVal * _WidthcmVal * _HeightcmVal * Val(txtNumproduct.Text)
            Else
                _TotalAll = _LencmVal * _WidthcmVal * _HeightcmVal
            End If

            Me.txtValume.Text = Format(_TotalAll, "0.0000")

            Dim Product As Double
            Dim Weight As Double
            Dim TotalWeight As Double

            ' CDbl is used here, not Val, so a non-numeric weight throws. The Catch shows the
            ' error after the volume has already been updated, and the grid quantities are not
            ' recalculated.
            Product = CDbl(txtNumproduct.Text)
            Weight = CDbl(txtWeight.Text)
            TotalWeight = Product * Weight

            txtWeightTotal.Text = TotalWeight


            ' Without at least one item row besides the new-entry row, there is nothing to
            ' rescale.
            If Not grdItemPRO.RowCount > 1 Then : Exit Sub
            End If

            Dim tPOData As New tb_ProductionOrder
            Dim tDtBomData As New DataTable()
            Dim BomIndex As String

            ' The SKU Tag is the key passed to getPackingBomItem, the same lookup btnBom_Click
            ' uses to build the rows.
            BomIndex = txtSku_Id.Tag
            tPOData.getPackingBomItem("", BomIndex)
            tDtBomData = tPOData.DataTable

            ' Pairs grid row i with BOM row i by position and stops at the shorter of the two.
            ' Each row's quantity becomes BOM Qty × product count, so a BOM Qty of 2 with a count
            ' of 5 gives 10. Extra grid rows keep their old quantity.
            For i As Integer = 0 To Math.Min(grdItemPRO.Rows.Count - 2, tDtBomData.Rows.Count - 1)
                With grdItemPRO.Rows(i)
                    .Cells("ColQty").Value = (Val(tDtBomData.Rows(i)("Qty").ToString) * Val(txtNumproduct.Text))
                End With
            Next

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub Select_Status(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If grdItemPRO.Rows(grdItemPRO.CurrentCellAddress.Y).Cells("ColSKU_Id").Value Is Nothing Then
                Exit Sub
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Choosing quantity-based costing enables the work group box and disables the time group box.
    ''' Clearing rbtTime keeps only one costing mode active for btnSave_Click.
    ''' </summary>
    Private Sub rbtNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNum.CheckedChanged
        Try
            If rbtNum.Checked = True Then
                gbWork.Enabled = True
                gbInOut.Enabled = False
                rbtTime.Checked = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors rbtNum_CheckedChanged: time-based costing enables the time group box and
    ''' disables the work box.
    ''' </summary>
    Private Sub rbtTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtTime.CheckedChanged
        Try
            If rbtTime.Checked = True Then
                gbWork.Enabled = False
                gbInOut.Enabled = True
                rbtNum.Checked = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each KeyPress handler here passes the key to CurrencyTextBox.CurrencyOnly. Setting e.Handled
    ''' to its result drops any keystroke the helper rejects before it reaches the textbox.
    ''' </summary>
    Private Sub txtNumproduct_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumproduct.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtNumproduct, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtValumeX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeX.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeX, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtValumeY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeY.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeY, e.KeyChar, True)
    End Sub

    Private Sub txtValumeZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeZ.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeZ, e.KeyChar, True)
    End Sub

    Private Sub txtValume_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValume.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValume, e.KeyChar, True)

    End Sub

    Private Sub txtNumQuantity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumQuantity.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtNumQuantity, e.KeyChar, True)

    End Sub


    Private Sub txtCostperwork_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostperwork.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCostperwork, e.KeyChar, True)

    End Sub


    Private Sub txtCostworktotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostworktotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCostworktotal, e.KeyChar, True)

    End Sub

    Private Sub txtTimework1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimework1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtTimework1, e.KeyChar, True)

    End Sub


    ''' <summary>
    ''' The numbered time-work, employee-count, hours-per-employee and cost boxes feed the
    ''' time-based costing area. Only the total boxes are copied into the saved header.
    ''' </summary>
    Private Sub txtCosttotal2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal2.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCosttotal2, e.KeyChar, True)


    End Sub

    Private Sub txtTimework3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimework3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtTimework3, e.KeyChar, True)


    End Sub

    Private Sub txtNumEm3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEm3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtNumEm3, e.KeyChar, True)


    End Sub


    Private Sub txtHperEm3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEm3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtHperEm3, e.KeyChar, True)

    End Sub

    Private Sub txtCosttotal3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCosttotal3, e.KeyChar, True)

    End Sub

    Private Sub txtTimetotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimetotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtTimetotal, e.KeyChar, True)

    End Sub

    Private Sub txtNumEmtotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEmtotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtNumEmtotal, e.KeyChar, True)

    End Sub

    Private Sub txtHperEmtotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEmtotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtHperEmtotal, e.KeyChar, True)

    End Sub

    Private Sub txtCosttotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCosttotal, e.KeyChar, True)

    End Sub

    Private Sub txtNumEm1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEm1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtNumEm1, e.KeyChar, True)


    End Sub

    Private Sub txtHperEm1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEm1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtHperEm1, e.KeyChar, True)

    End Sub

    Private Sub txtCosttotal1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCosttotal1, e.KeyChar, True)

    End Sub

    ''' <summary>
    ''' Keeping the weight box numeric matters because btnCalculate_Click converts it with CDbl.
    ''' </summary>
    Private Sub txtWeight_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtWeight, e.KeyChar, True)

    End Sub

    Private Sub txtWeightTotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightTotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtWeightTotal, e.KeyChar, True)

    End Sub

    ''' <summary>
    ''' Appends one grid row per BOM item of the selected SKU, scaling each BOM quantity by the
    ''' product count. Rows are added after any existing ones, not in place of them, so a second
    ''' click adds the BOM lines again.
    ''' </summary>
    Private Sub btnBom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBom.Click
        Dim _dtBomData As tb_ProductionOrder
        Dim _dt As DataTable
        Dim _Sku_Id As String
        Dim index1 As Integer
        Try
            If txtSku_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(30)
                Exit Sub
            End If

            _dtBomData = New tb_ProductionOrder
            _dt = New DataTable

            ' The BOM is looked up by the SKU Tag, not the visible Id text that was checked above.
            _Sku_Id = txtSku_Id.Tag
            _dtBomData.getPackingBomItem("", _Sku_Id)
            _dt = _dtBomData.DataTable
            Try
                For i As Integer = 0 To _dt.Rows.Count - 1 Step 1
                    With grdItemPRO
                        .Rows.Add()
                        ' After Rows.Add the new-entry row is last, so the row just added sits at
                        ' RowCount - 2. For example, an otherwise empty grid goes from 1 row to 2,
                        ' and the data row is index 0.
                        index1 = .RowCount - 2

                        .Rows(index1).Cells("ColDetailNo").Value = i + 1
                        .Rows(index1).Cells("ColSKU_Id").Value = _dt.Rows(i)("Sku_Id").ToString
                        ' Val returns 0 for an empty product count, so the quantities come out as
                        ' 0 until the count is entered. btnCalculate_Click can rescale them later.
                        .Rows(index1).Cells("ColQty").Value = (Val(_dt.Rows(i)("Qty").ToString) * Val(txtNumproduct.Text))
                        .Rows(index1).Cells("cbo_ItemStatus").Value = _dt.Rows(i)("ItemStatus_Index").ToString
                        .Rows(index1).Cells("ColComment").Value = _dt.Rows(i)("comment").ToString

                    End With
                Next

                grdItemPRO.Update()
                grdItemPRO.Refresh()
            Catch ex As Exception
                ' Errors from filling the rows are rethrown to the outer Catch, which shows the
                ' message. The Finally still releases the table first.
                Throw ex
            Finally
                _dt = Nothing
            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads all plants into cboPlant with an extra first row whose index is "-11". The combo
    ''' therefore always has a selectable value, which btnSave_Click depends on because it reads
    ''' SelectedValue without a Nothing check.
    ''' </summary>
    Private Sub GetPlant()
        Try
            Dim _ms_Plant As New WMS_STD_Master_Datalayer.ms_Plant(WMS_STD_Master_Datalayer.ms_Plant.enuOperation_Type.Construct)
            Dim _dt As New DataTable
            Dim dr As DataRow
            _ms_Plant.SearchData_Click()
            _dt = _ms_Plant.GetDataTable
            dr = _dt.NewRow
            dr("Plant_Index") = "-11"
            dr("Description") = "ไม่ระบุ"
            _dt.Rows.InsertAt(dr, 0)

            ' ValueMember and DisplayMember are set before DataSource, so the combo binds with the
            ' intended columns from the start.
            With Me.cboPlant
                .ValueMember = "Plant_Index"
                .DisplayMember = "Description"
                .DataSource = _dt
            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as GetPlant: all production lines from getAllProductionLine("") plus a leading
    ''' row with index "-11", bound to cboLine.
    ''' </summary>
    Private Sub GetLine()
        Try
            Dim _ms_ProductionLine As New WMS_STD_Master_Datalayer.ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.Construct)
            Dim _dt As New DataTable
            Dim dr As DataRow
            _ms_ProductionLine.getAllProductionLine("")
            _dt = _ms_ProductionLine.GetDataTable
            dr = _dt.NewRow
            dr("ProductionLine_Index") = "-11"
            dr("Description") = "ไม่ระบุ"
            _dt.Rows.InsertAt(dr, 0)

            With Me.cboLine
                .ValueMember = "ProductionLine_Index"
                .DisplayMember = "Description"
                .DataSource = _dt
            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
