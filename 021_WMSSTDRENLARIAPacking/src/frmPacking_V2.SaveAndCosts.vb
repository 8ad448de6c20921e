' Saves a packing document from the form and works out its volume, total weight and BOM-based item
' quantities. On save, the header fields, up to three work-time rounds and each filled grid row
' are gathered into tb_Packing, tb_Packing_WorkTime and tb_PackingItem objects, then passed to
' PackingTransaction as an add or an update depending on SaveType. A returned index switches the
' form to edit mode and reloads the saved document. The calculate and BOM buttons both read the
' BOM of the SKU held in txtSku_Id.Tag and scale each BOM quantity by the product count, while the
' radio buttons keep counting and time mode apart, which decides the cost fields the save copies.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports System.Math
Partial Public Class frmPacking_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the header, builds the header, work-time and item objects, and persists them in
    ''' one PackingTransaction call, so nothing is written unless every check and conversion before
    ''' it succeeds.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The grid's last row is treated as the empty new-entry row throughout this file, so a
        ' count of one means no items were entered.
        If grdItem.Rows.Count - 1 = 0 Then
            W_Language.W_MSG_Information_ByIndex(2)
            Exit Sub
        End If
        ' Or evaluates both sides, and an unset Tag compares equal to an empty string in VB, so a
        ' customer or SKU that was typed but never picked (no Tag) is rejected as well.
        If txtCustomer_Id.Text = "" Or txtCustomer_Id.Tag = "" Then
            W_Language.W_MSG_Information_ByIndex(8)
            Exit Sub
        ElseIf txtSku_Id.Text = "" Or txtSku_Id.Tag = "" Then
            W_Language.W_MSG_Information_ByIndex(30)
            Exit Sub
        End If
        Dim tb_Packing As New tb_Packing
        Dim tb_PackingItem As New tb_PackingItem
        Dim tb_Packing_WorkTime As New tb_Packing_WorkTime
        Dim lst_tb_PackingItem As New List(Of tb_PackingItem) ' Add List Item
        Dim lst_tb_Packing_WorkTime As New List(Of tb_Packing_WorkTime)
        Dim Weight As Double
        Dim sumWeight As Double
        Dim i As Integer
        Dim R_First As Integer
        Dim qty As Integer
        Dim j As Integer


        Try
            ' Text boxes are assigned straight to numeric fields through implicit conversion; a
            ' non-numeric entry throws here and is shown by the handler at the end instead of
            ' saving.
            With tb_Packing
                .Packing_Index = _Packing_Index
                .Packing_No = txtPacking_No.Text ' ชื่อ field - ค่า
                .Packing_date = Format(dtpPacking_Date.Value, "yyyy/MM/dd")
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
                .MfgDate = DtpMfgDate.Value.ToString
                .ExpDate = DtpExpDate.Value.ToString
                .OrderIndex = ""
                .OrderItemIndex = ""
                ' All cost fields start at zero and Cost at False so that a document saved without
                ' a service rate carries no leftover cost values.
                .Cost = False
                .Type_Work = ""
                .Qty_Work = CType("0", Double)
                .Cost_Perwork = CType("0", Double)
                .Cost_Worktotal = CType("0", Double)
                .House_Peremployee_Total = CType("0", Double)
                .House_Total = CType("0", Double)
                .Employee_Total = CType("0", Integer)
                .Cost_Time_Total = CType("0", Double)

                ' Counting mode copies the per-work cost fields; the radio handlers below keep
                ' rbtNum and rbtTime from both being checked, so at most one of these two blocks
                ' runs.
                If rbtNum.Checked = True And chkServiceRate.Checked = True Then
                    .Cost = True
                    .Type_Work = txtTypeQuantity.Text
                    .Qty_Work = CType(txtNumQuantity.Text, Double)
                    .Cost_Perwork = CType(txtCostperwork.Text, Double)
                    .Cost_Worktotal = CType(txtCostworktotal.Text, Double)
                End If
                If rbtTime.Checked = True And chkServiceRate.Checked = True Then
                    .Cost = True
                    .House_Peremployee_Total = CType(txtTimetotal.Text, Double)
                    .House_Total = CType(txtNumEmtotal.Text, Double)
                    ' CType to Integer rounds a fractional entry with banker's rounding, for
                    ' example 2.5 becomes 2 and 3.5 becomes 4.
                    .Employee_Total = CType(txtHperEmtotal.Text, Integer)
                    .Cost_Time_Total = CType(txtCosttotal.Text, Double)
                End If
            End With


            R_First = 3
            ' These four parallel lists let index j pick the hours, employee count, hours per
            ' employee and cost boxes of round j+1 in the loop below.
            Dim _TimeWork As New List(Of TextBox)
            Dim _Numem As New List(Of TextBox)
            Dim _HperEm As New List(Of TextBox)
            Dim _CostTotal As New List(Of TextBox)

            _TimeWork.Add(txtTimework1)
            _TimeWork.Add(txtTimework2)
            _TimeWork.Add(txtTimework3)
            _Numem.Add(txtNumEm1)
            _Numem.Add(txtNumEm2)
            _Numem.Add(txtNumEm3)
            _HperEm.Add(txtHperEm1)
            _HperEm.Add(txtHperEm2)
            _HperEm.Add(txtHperEm3)
            _CostTotal.Add(txtCosttotal1)
            _CostTotal.Add(txtCosttotal2)
            _CostTotal.Add(txtCosttotal3)

            Dim oWorkTime_Doc As New tb_Packing_WorkTime

            Dim sTmp As New tb_Packing_WorkTime
            ' Reads the number from the instance created at the top of the method; Trim turns
            ' Nothing into an empty string, so an unset number draws a new PKW document number
            ' that is then stamped on every work-time row added below.
            If Trim(tb_Packing_WorkTime.Packing_WorkTime_No) = "" Then
                Dim oDoc As New Sy_DocumentNumber
                sTmp.Packing_WorkTime_No = oDoc.getAuto_DocumentNumber("PKW", "Packing_WorkTime_No", "tb_Packing_WorkTime")
                oDoc = Nothing
            End If

            '**************Packing Work Time Detail 
            qty = ListPW_Index.Count
            ' Three fixed rounds; a round is saved only when its hours box is not exactly "0".
            For j = 0 To 2
                With tb_Packing_WorkTime
                    If _TimeWork(j).Text = "0" Or _TimeWork(j).Text Is Nothing Then
                    Else
                        tb_Packing_WorkTime = New tb_Packing_WorkTime


                        ' Once the existing indexes are used up a new system index is drawn;
                        ' otherwise the entry at position j is reused while qty counts down, so an
                        ' edited document keeps its work-time keys.
                        If qty = 0 Then
                            Dim tb_AutoNumber As New Sy_AutoNumber
                            tb_Packing_WorkTime.Packing_WorkTime_Index = tb_AutoNumber.getSys_Value("Packing_WorkTime_Index")
                            tb_AutoNumber = Nothing
                        Else
                            qty = qty - 1
                            tb_Packing_WorkTime.Packing_WorkTime_Index = ListPW_Index(j).ToString
                        End If

                        ' And binds tighter than Or, so this reads as (counting mode with service
                        ' rate) or (no service rate); in either case the round is saved with all
                        ' four values zeroed, and the boxes on screen are reset to 0 too.
                        If rbtNum.Checked = True And chkServiceRate.Checked = True Or chkServiceRate.Checked = False Then
                            _TimeWork(j).Text = "0"
                            _Numem(j).Text = "0"
                            _HperEm(j).Text = "0"
                            _CostTotal(j).Text = "0"
                        End If
                        tb_Packing_WorkTime.Packing_WorkTime_No = sTmp.Packing_WorkTime_No
                        ' Rounds are numbered 1 to 3 from the loop position, not from how many
                        ' rounds were actually saved.
                        tb_Packing_WorkTime.Work_Round = j + 1
                        tb_Packing_WorkTime.Work_house = CType(_TimeWork(j).Text, Double)
                        tb_Packing_WorkTime.Employee_num = CType(_Numem(j).Text, Integer)
                        tb_Packing_WorkTime.House_perEmployee = CType(_HperEm(j).Text, Double)
                        tb_Packing_WorkTime.ServiceRate = CType(_CostTotal(j).Text, Double)
                        lst_tb_Packing_WorkTime.Add(tb_Packing_WorkTime)
                    End If

                End With

            Next


            i = 0
            Weight = 0
            sumWeight = 0


            ' Stops at Count - 2 to skip the new-entry row; rows without an SKU index are ignored.
            For i = 0 To grdItem.Rows.Count - 2
                With grdItem
                    ' A cell holding Nothing also equals "" under VB comparison, so empty SKU
                    ' cells fall into the skip branch.
                    If .Rows(i).Cells("ColSku_Index").Value = "" Then
                    Else
                        ' Despite their names, Weight holds the row quantity and sumWeight the
                        ' withdrawn quantity, each read as a Double with empty or null cells
                        ' handled by the helper.
                        Weight = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(i).Cells("ColQty").Value, GetType(Double))
                        sumWeight = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(i).Cells("col_Qty_WithDraw").Value, GetType(Double))

                        ' Rows with zero quantity are left out of the item list entirely.
                        If Weight <> 0 Then
                            ' A quantity below what was already withdrawn aborts the whole save
                            ' and moves focus to the offending cell; for example a quantity of 5
                            ' against 8 withdrawn stops here. Work-time boxes reset above stay
                            ' reset.
                            If Weight < sumWeight Then
                                W_Language.W_MSG_Error("กรุณาตรวจสอบจำนวนสินค้า")
                                grdItem.CurrentCell = .Rows(i).Cells("ColQty")
                                Exit Sub
                            End If

                            tb_PackingItem = New tb_PackingItem
                            ' An empty ColIndex marks a new row and gets a fresh system index; a
                            ' filled one keeps the stored key so an update touches the same item
                            ' row.
                            If .Rows(i).Cells("ColIndex").Value = "" Then
                                Dim tb_AutoNumber As New Sy_AutoNumber
                                tb_PackingItem.PackingItem_Index = tb_AutoNumber.getSys_Value("PackingItem_Index")
                                tb_AutoNumber = Nothing
                            Else
                                tb_PackingItem.PackingItem_Index = .Rows(i).Cells("ColIndex").Value.ToString
                            End If

                            If .Rows(i).Cells("ColSku_Index").Value Is Nothing Then
                            Else
                                tb_PackingItem.Sku_Index = .Rows(i).Cells("ColSku_Index").Value.ToString
                            End If
                            If .Rows(i).Cells("ColQty").Value Is Nothing Then
                            Else
                                tb_PackingItem.Qty = CType(.Rows(i).Cells("ColQty").Value.ToString, Double)
                            End If
                            If .Rows(i).Cells("ColUnit").Value Is Nothing Then
                            Else
                                tb_PackingItem.Package_Index = .Rows(i).Cells("ColUnit").Value.ToString
                            End If

                            ' Comment and item status fall back to empty strings when their cells
                            ' hold Nothing, so the item never carries a null for them.
                            If (.Rows(i).Cells("ColComment").Value Is Nothing) = False Then
                                tb_PackingItem.comment = .Rows(i).Cells("ColComment").Value.ToString
                            End If
                            If .Rows(i).Cells("ColComment").Value Is Nothing Then
                                tb_PackingItem.comment = ""
                            End If
                            If (.Rows(i).Cells("cbo_ItemStatus").Value Is Nothing) = False Then
                                tb_PackingItem.ItemStatus_Index = .Rows(i).Cells("cbo_ItemStatus").Value.ToString
                            End If
                            If .Rows(i).Cells("cbo_ItemStatus").Value Is Nothing Then
                                tb_PackingItem.ItemStatus_Index = ""
                            End If
                            lst_tb_PackingItem.Add(tb_PackingItem)
                        End If
                    End If
                End With
            Next
            ' SaveType picks insert or update; both branches hand over the same header and lists,
            ' and SaveData returns the document index, empty when nothing was saved.
            Select Case SaveType
                Case enuSave_Type.SaveNew
                    Dim oPackingTransaction As PackingTransaction
                    oPackingTransaction = New PackingTransaction(PackingTransaction.enuOperation_Type.ADDNEW, tb_Packing, lst_tb_PackingItem, lst_tb_Packing_WorkTime)
                    _Packing_Index = oPackingTransaction.SaveData
                    oPackingTransaction = Nothing
                Case enuSave_Type.SaveEdit
                    Dim oPackingTransaction As PackingTransaction
                    oPackingTransaction = New PackingTransaction(PackingTransaction.enuOperation_Type.UPDATE, tb_Packing, lst_tb_PackingItem, lst_tb_Packing_WorkTime)
                    _Packing_Index = oPackingTransaction.SaveData
                    oPackingTransaction = Nothing

            End Select

            ' After a successful save the form switches to edit mode and reloads header and detail
            ' from storage, so grid rows pick up their stored indexes and a second save updates
            ' rather than inserts.
            If _Packing_Index <> "" Then
                _Packing_Index = _Packing_Index
                SaveType = enuSave_Type.SaveEdit
                'GetData
                getPackingHeader(_Packing_Index)
                getPackingDetail(_Packing_Index)
                btnEdit.Enabled = True
                W_Language.W_MSG_Information_ByIndex(1)
            Else
                ' An empty index from SaveData is reported with the same message index used for an
                ' empty grid.
                W_Language.W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            ' Any conversion or data-layer exception raised above ends here, so the user sees the
            ' message and nothing further runs.
            W_Language.W_MSG_Error(ex.Message)
        Finally
            lst_tb_PackingItem = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form; any exception raised while closing is shown as a message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes total volume, total weight and grid quantities from the product count; all four
    ''' numeric inputs must be numeric or the method quietly does nothing.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Try
            If Not IsNumeric(txtNumproduct.Text) Then
                Exit Sub
            ElseIf Not IsNumeric(txtValumeX.Text) Then
                Exit Sub
            ElseIf Not IsNumeric(txtValumeY.Text) Then
                Exit Sub
            ElseIf Not IsNumeric(txtValumeZ.Text) Then
                Exit Sub
            End If
            Dim Num_Product As Double
            Dim Val_X As Double = 0
            Dim Val_Y As Double = 0
            Dim Val_Z As Double = 0
            Dim Sum_Val As Double
            Dim Sum_Weight As Double
            If IsNumeric(txtValumeX.Text) Then
                Val_X = CType(txtValumeX.Text, Double)
            End If
            If IsNumeric(txtValumeY.Text) Then
                Val_Y = CType(txtValumeY.Text, Double)
            End If
            If IsNumeric(txtValumeZ.Text) Then
                Val_Z = CType(txtValumeZ.Text, Double)
            End If
            ' Volume is X times Y times Z times the product count, or just X times Y times Z when
            ' the count is 0; for 10, 20, 5 and a count of 3 this gives 3000, shown as
            ' "3000.0000".
            If Val(txtNumproduct.Text) <> 0 Then
                Sum_Val = Val_X * Val_Y * Val_Z * Val(txtNumproduct.Text)
            Else
                Sum_Val = Val_X * Val_Y * Val_Z
            End If
            txtValume.Text = Format(CDbl(Sum_Val), "0.0000")

            Num_Product = CType(txtNumproduct.Text, Double)
            ' The weight box is converted implicitly, so a non-numeric weight throws after the
            ' volume has already been written; for a weight of 2.5 and a count of 3 the total is
            ' 7.5.
            Sum_Weight = txtWeight.Text
            Dim Total_W = Num_Product * Sum_Weight
            txtWeightTotal.Text = Total_W

            ' With only the new-entry row there are no item quantities to rescale.
            If grdItem.RowCount <= 1 Then
                Exit Sub
            End If
            Dim otb_Packing As New tb_Packing
            Dim dtt As New DataTable
            Dim tmpBom As String
            tmpBom = txtSku_Id.Tag
            ' The BOM is reloaded for the header SKU, and grid row i is rescaled from BOM row i,
            ' so rows must match the order and count the BOM button added; an extra grid row runs
            ' past the table and throws.
            otb_Packing.getPackingBomItem("", tmpBom)
            dtt = otb_Packing.DataTable

            For i = 0 To grdItem.Rows.Count - 2
                With grdItem.Rows(i)
                    ' Each quantity is the BOM quantity times the product count, for example 2 per
                    ' unit and a count of 5 gives 10.
                    .Cells("ColQty").Value = Val(dtt.Rows(i)("Qty").ToString) * Val(txtNumproduct.Text)
                End With
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the row under the current cell via CurrentCellAddress.Y and returns early when its SKU
    ''' cell is empty; any exception is rethrown to the caller rather than shown.
    ''' </summary>
    Private Sub Select_Status(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With grdItem
                If .Rows(.CurrentCellAddress.Y).Cells("ColSKU_Id").Value Is Nothing Then
                    Exit Sub
                End If
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enables the counting group, disables the time group and unchecks rbtTime, keeping the two
    ''' save branches exclusive.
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
    ''' Mirror of the counting handler: enables the time group, disables the counting group and
    ''' unchecks rbtNum.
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
    ''' Each KeyPress handler sets e.Handled to the result of CurrencyTextBox.CurrencyOnly for its
    ''' own box; a True result makes WinForms discard the typed character.
    ''' </summary>
    Private Sub txtNumproduct_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumproduct.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtNumproduct, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same filter for the X dimension, with errors shown as a message.
    ''' </summary>
    Private Sub txtValumeX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeX.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeX, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The handlers from here on repeat the same filter without their own error handling.
    ''' </summary>
    Private Sub txtValumeY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeY.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeY, e.KeyChar, True)
    End Sub

    Private Sub txtValumeZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeZ.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValumeZ, e.KeyChar, True)
    End Sub

    Private Sub txtValume_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValume.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtValume, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' Counting-mode inputs use the same character filter.
    ''' </summary>
    Private Sub txtNumQuantity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumQuantity.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtNumQuantity, e.KeyChar, True)
    End Sub

    Private Sub txtCostperwork_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostperwork.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCostperwork, e.KeyChar, True)
    End Sub

    Private Sub txtCostworktotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostworktotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtCostworktotal, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' Per-round work-time inputs use the same filter, each bound to its own box.
    ''' </summary>
    Private Sub txtTimework1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimework1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtTimework1, e.KeyChar, True)
    End Sub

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

    ''' <summary>
    ''' Time-mode total inputs use the same filter.
    ''' </summary>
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
    ''' Weight inputs use the same filter, which matters because btnCalculate converts txtWeight
    ''' directly.
    ''' </summary>
    Private Sub txtWeight_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtWeight, e.KeyChar, True)
    End Sub

    Private Sub txtWeightTotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightTotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(txtWeightTotal, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' Appends one grid row per BOM row of the header SKU, scaling each BOM quantity by the product
    ''' count.
    ''' </summary>
    Private Sub btnBom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBom.Click
        Try
            ' Only the SKU text is checked here, while the BOM is looked up by its Tag.
            If txtSku_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(30)
                Exit Sub
            End If
            Dim otb_Packing As New tb_Packing
            Dim dtt As New DataTable
            Dim tmpBom As String
            tmpBom = txtSku_Id.Tag
            otb_Packing.getPackingBomItem("", tmpBom)
            dtt = otb_Packing.DataTable

            Try

                Dim r As Integer
                Dim row As Integer
                ' Rows are appended after whatever the grid already holds, and detail numbers
                ' restart at 1 on each click.
                For r = 0 To dtt.Rows.Count - 1
                    With grdItem

                        grdItem.Rows.Add()
                        ' Rows.Add places the new row just above the new-entry row, so its index
                        ' is RowCount - 2.
                        row = grdItem.RowCount - 2
                        .Rows(row).Cells("ColDetailNo").Value = r + 1
                        .Rows(row).Cells("ColSKU_Id").Value = dtt.Rows(r)("Sku_Id").ToString
                        ' Val returns 0 for an empty or non-numeric count, which leaves the
                        ' quantity at 0; for a BOM quantity of 2 and a count of 5 it is 10.
                        .Rows(row).Cells("ColQty").Value = Val(dtt.Rows(r)("Qty").ToString) * Val(txtNumproduct.Text)
                        .Rows(row).Cells("cbo_ItemStatus").Value = dtt.Rows(r)("ItemStatus_Index").ToString
                        .Rows(row).Cells("ColComment").Value = dtt.Rows(r)("comment").ToString

                    End With
                Next
                ' Forces the grid to redraw so the appended rows appear at once.
                grdItem.Update()
                grdItem.Refresh()


            Catch ex As Exception
                ' Rethrows to the outer handler, which shows the message, while Finally still
                ' drops the table reference.
                Throw ex
            Finally
                dtt = Nothing
            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub


End Class
