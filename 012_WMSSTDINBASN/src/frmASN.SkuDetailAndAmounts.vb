' Fills and recalculates an advance ship notice's item grid and its money totals. getSKU_Detail
' takes one row's SKU code, looks it up, and copies its description, package, type and per-unit
' weight, volume and price into that row. It then works out the row totals from ColQty and loads
' package data through getSKU_Package and getSKU_PackageCal. CalNetAmount works from the subtotal,
' discount, VAT and deposit boxes; those boxes' TextChanged handlers call it, and its own writes
' back to them raise those handlers again. The tab click loads the remaining-quantity or received
' view for AdvanceShipNotice_Index, and the grid's SKU button opens a product popup whose choice
' goes into col_Sku_Id.
Imports WMS_STD_Master
Imports WMS_STD_Master.frmProduct_Popup
Imports WMS_STD_Master_Datalayer

Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the details of one SKU into the given row of dgvASNItem, or shows a not-found message
    ''' and blanks the row's description, price, type and code. Exceptions are passed on to the
    ''' caller.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.Nothing)
        Dim dt As New DataTable
        Dim NewSKU_Index As String = ""
        Try
            ' The lookup fills objSKU.DataTable, and only its first row is used when several come
            ' back.
            objSKU.getSKU_Detail(Sku_Id)

            dt = objSKU.DataTable
            If dt.Rows.Count = 0 Then
                ' An empty code with no match leaves silently, so clearing the cell shows no
                ' not-found message.
                If Sku_Id = "" Then
                    Exit Sub
                End If
                W_Language.W_MSG_Information("ไม่พบรหัส SKU นี้ ในฐานข้อมูล กรุณาป้อนรหัส SKU ใหม่อีกครั้ง")
                dgvASNItem.Rows(RowIndex).Cells("ColDescription").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("colProductType").Value = ""
                NewSKU_Index = dgvASNItem.Rows(RowIndex).Cells("col_Sku_Index").Value
                dgvASNItem.Rows(RowIndex).Cells("col_Sku_Id").Value = ""
                Exit Sub
            ElseIf dt.Rows.Count > 0 Then
                ' col_Sku_Index is set first because NewSKU_Index is read back from this cell a
                ' few lines down.
                dgvASNItem.Rows(RowIndex).Cells("col_Sku_Index").Value = dt.Rows(0).Item("Sku_Index").ToString
                ' Written only when it differs: the write raises this grid's CellValueChanged again, which Mono does
                ' for an equal value too, and that handler calls back here.
                If CStr(dgvASNItem.Rows(RowIndex).Cells("col_Sku_Id").Value) <> dt.Rows(0).Item("Sku_ID").ToString Then dgvASNItem.Rows(RowIndex).Cells("col_Sku_Id").Value = dt.Rows(0).Item("Sku_ID").ToString
                dgvASNItem.Rows(RowIndex).Cells("ColDescription").Value = dt.Rows(0).Item("Str1").ToString
                dgvASNItem.Rows(RowIndex).Cells("cbo_Package_Index").Value = dt.Rows(0).Item("Package").ToString
                dgvASNItem.Rows(RowIndex).Cells("colProductType").Value = dt.Rows(0).Item("ProductType").ToString
                NewSKU_Index = dgvASNItem.Rows(RowIndex).Cells("col_Sku_Index").Value

                ' A SKU whose index is 0 gets a unit price of 1 instead of its Price1.
                If dt.Rows(0).Item("Sku_Index").ToString = 0 Then
                    dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = 1
                Else
                    dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = dt.Rows(0).Item("Price1").ToString
                End If
                Dim NetThis As Double
                ' Per-unit values are stored as formatted text: four decimals for weight and
                ' volume and two for price.
                dgvASNItem.Rows(RowIndex).Cells("col_Weight_Per_Unit").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dt.Rows(0).Item("UnitWeight"), GetType(Double))).ToString("#,##0.0000")
                dgvASNItem.Rows(RowIndex).Cells("col_Weight_Per_Unit").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dt.Rows(0).Item("UnitWeight"), GetType(Double))).ToString("#,##0.0000")
                dgvASNItem.Rows(RowIndex).Cells("col_Volume_Per_Unit").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dt.Rows(0).Item("Unit_Volume"), GetType(Double))).ToString("#,##0.0000")
                dgvASNItem.Rows(RowIndex).Cells("col_Price_Per_Unit").Value = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dt.Rows(0).Item("Price1"), GetType(Double))).ToString("#,##0.00")

                ' Each row total is ColQty times the per-unit value. For example, ColQty 3 and a
                ' weight per unit of 2.5 give "7.5000" in both ColWeight and Col_Netweight. A
                ' quantity of zero or below sets all four cells to zero.
                NetThis = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(RowIndex).Cells("ColQty").Value, GetType(Double))
                If NetThis > 0 Then
                    dgvASNItem.Rows(RowIndex).Cells("ColWeight").Value = (CDbl(NetThis * dgvASNItem.Rows(RowIndex).Cells("col_Weight_Per_Unit").Value)).ToString("#,##0.0000")
                    dgvASNItem.Rows(RowIndex).Cells("Col_Netweight").Value = (CDbl(NetThis * dgvASNItem.Rows(RowIndex).Cells("col_Weight_Per_Unit").Value)).ToString("#,##0.0000")
                    dgvASNItem.Rows(RowIndex).Cells("ColVolume").Value = (CDbl(NetThis * dgvASNItem.Rows(RowIndex).Cells("col_Volume_Per_Unit").Value)).ToString("#,##0.0000")
                    ' ColUnitPrice ends up holding the per-unit price, not multiplied by quantity,
                    ' and this replaces the Price1 or 1 written above.
                    dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = (CDbl(dgvASNItem.Rows(RowIndex).Cells("col_Price_Per_Unit").Value)).ToString("#,##0.00")
                Else
                    dgvASNItem.Rows(RowIndex).Cells("ColWeight").Value = (CDbl(0)).ToString("#,##0.0000")
                    dgvASNItem.Rows(RowIndex).Cells("Col_Netweight").Value = (CDbl(0)).ToString("#,##0.0000")
                    dgvASNItem.Rows(RowIndex).Cells("ColVolume").Value = (CDbl(0)).ToString("#,##0.0000")
                    dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = (CDbl(0)).ToString("#,##0.00")
                End If
            End If

            ' Package data are loaded only when a SKU index was read. If either loader returns
            ' False, message 500008 is shown and the second loader is not run.
            If Not NewSKU_Index = "" Then
                If Not getSKU_Package(NewSKU_Index, RowIndex) Then
                    W_Language.W_MSG_Information_ByIndex(500008)
                    Exit Sub
                End If

                If Not getSKU_PackageCal(NewSKU_Index, RowIndex) Then
                    W_Language.W_MSG_Information_ByIndex(500008)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objSKU = Nothing
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Net = subtotal − discount amount + VAT − deposit, with the VAT and discount percentages
    ''' taken of the subtotal. For example, a subtotal of 1000, a 10% discount with chkDiscount
    ''' checked, 7% VAT and a deposit of 50 give 1000 − 100 + 70 − 50 = "920.000". txtSubtotal must
    ''' hold a number, because CDbl throws otherwise and the exception is passed on.
    ''' </summary>
    Public Sub CalNetAmount()
        Try
            Dim DeAmu As Double = 0
            Dim DePerCent As Double = 0
            Dim VatPerCent As Double = 0
            Dim Deposit As Double = 0
            Dim SubTotal As Double = 0
            Dim Ship_Index As Integer = 0

            SubTotal = CDbl(txtSubtotal.Text)

            ' When checked, the discount amount is worked out from the percentage and written to
            ' txtDiscount_Amt, which raises that box's TextChanged and re-enters this method. When
            ' unchecked, the amount typed by the user is used instead.
            If chkDiscount.Checked = True Then
                If Not txtDiscount_Percent.Text = "" And Not txtDiscount_Percent.Text = "0" Then
                    DePerCent = Convert.ToDouble(txtDiscount_Percent.Text.ToString()) * SubTotal / 100
                    txtDiscount_Amt.Text = DePerCent
                End If
            Else
                If Not txtDiscount_Amt.Text = "" And Not txtDiscount_Amt.Text = "0" Then
                    DePerCent = Convert.ToDouble(txtDiscount_Amt.Text.ToString())
                End If
            End If

            If Not txtDiscount_Percent.Text = "" And Not txtDiscount_Percent.Text = "0" Then
                DePerCent = Convert.ToDouble(txtDiscount_Percent.Text.ToString()) * SubTotal / 100
            End If

            If Not txtVAT_Percent.Text = "" And Not txtVAT_Percent.Text = "0" Then
                VatPerCent = Convert.ToDouble(txtVAT_Percent.Text.ToString()) * SubTotal / 100
            End If

            If Not txtDeposit_Amt.Text = "" And Not txtDeposit_Amt.Text = "0" Then
                Deposit = Convert.ToDouble(txtDeposit_Amt.Text.ToString())
            End If

            txtVAT.Text = Format(VatPerCent, "#,##0.000")
            ' The net uses the text of txtDiscount_Amt, counting an empty box as zero, so it takes
            ' in both a computed and a typed discount.
            txtNet_Amt.Text = Format(SubTotal - If(txtDiscount_Amt.Text = "", 0, CDbl(txtDiscount_Amt.Text)) + VatPerCent - Deposit, "#,##0.000")
            ' These three writes reformat the inputs, for example "7" becomes "7.000". Each write
            ' raises its TextChanged handler, which re-enters this method unless the value is
            ' zero. An empty box is written as zero.
            txtDiscount_Percent.Text = Format(If(txtDiscount_Percent.Text = "", 0, CDbl(txtDiscount_Percent.Text.ToString())), "#,##0.000")
            txtDeposit_Amt.Text = Format(Deposit, "#,##0.000")
            txtVAT_Percent.Text = Format(If(txtVAT_Percent.Text = "", 0, CDbl(txtVAT_Percent.Text.ToString())), "#,##0.000")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Empty, non-numeric or zero text does not recalculate. The zero check is what ends the
    ''' re-entry when CalNetAmount writes "0.000" back, because that text compares equal to 0.
    ''' Errors are shown in a message, not passed on.
    ''' </summary>
    Private Sub txtDiscount_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Percent.TextChanged
        Try
            If txtDiscount_Percent.Text = "" Then Exit Sub
            If IsNumeric(txtDiscount_Percent.Text) = True Then
                If txtDiscount_Percent.Text = 0 Then Exit Sub
                CalNetAmount()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same rules as the discount-percent handler: empty, non-numeric or zero VAT text
    ''' is ignored.
    ''' </summary>
    Private Sub txtVAT_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVAT_Percent.TextChanged
        Try
            If txtVAT_Percent.Text = "" Then Exit Sub
            If IsNumeric(txtVAT_Percent.Text) = True Then
                If txtVAT_Percent.Text = 0 Then Exit Sub
                CalNetAmount()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same rules as the discount-percent handler for the deposit box.
    ''' </summary>
    Private Sub txtDeposit_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeposit_Amt.TextChanged
        Try
            If txtDeposit_Amt.Text = "" Then Exit Sub
            If IsNumeric(txtDeposit_Amt.Text) = True Then
                If txtDeposit_Amt.Text = 0 Then Exit Sub
                CalNetAmount()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking VAT disables the box and zeroes it. Writing "0" raises the box's handler, which
    ''' stops on zero, so the explicit call here is what recalculates the total.
    ''' </summary>
    Private Sub chkVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVAT.CheckedChanged
        Try
            If chkVAT.Checked = True Then
                txtVAT_Percent.Enabled = True
                CalNetAmount()
            Else
                txtVAT_Percent.Enabled = False
                txtVAT.Text = "0"
                txtVAT_Percent.Text = "0"
                CalNetAmount()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tab 1 shows the remaining item quantities and tab 2 the items already received; other tabs
    ''' load nothing. The index is kept as a String and compared with whole numbers.
    ''' </summary>
    Private Sub tbcPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcASN.Click
        Dim TabIndex As String = tbcASN.SelectedIndex

        If TabIndex = 1 Then
            ShowRemainPOItemQty(AdvanceShipNotice_Index)
        ElseIf TabIndex = 2 Then
            ShowASNItemAlreadyReceipt(AdvanceShipNotice_Index)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds grdPORemain from getASNOrderRemain. Clearing the grid first makes each new row sit
    ''' at index pK. Remaining is Qty − Received_Qty, so 10 and 4 give "6". The cell Tags keep the
    ''' SKU and package indexes behind the code and unit that are shown.
    ''' </summary>
    Public Sub ShowRemainPOItemQty(ByVal AdvanceShipNotice_Index As String)
        Try
            Dim cls As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
            Dim dtPO As New DataTable
            Dim pK As Integer

            cls.getASNOrderRemain(AdvanceShipNotice_Index)
            dtPO = cls.DataTable

            grdPORemain.Rows.Clear()

            For pK = 0 To dtPO.Rows.Count - 1
                With grdPORemain

                    grdPORemain.Rows.Add()

                    .Rows(pK).Cells("Col_POItem_Index_Pending").Value = dtPO.Rows(pK).Item("AdvanceShipNoticeItem_Index").ToString
                    .Rows(pK).Cells("Col_SKU_ID_Pending").Value = dtPO.Rows(pK).Item("Sku_Id").ToString
                    .Rows(pK).Cells("Col_SKU_ID_Pending").Tag = dtPO.Rows(pK).Item("Sku_Index").ToString
                    .Rows(pK).Cells("Col_Description_Pending").Value = dtPO.Rows(pK).Item("Sku_Des").ToString
                    .Rows(pK).Cells("Col_Product_Type_Pending").Value = dtPO.Rows(pK).Item("Producttype").ToString
                    .Rows(pK).Cells("Col_Qty_Remain").Value = (CDbl(dtPO.Rows(pK).Item("Qty").ToString) - CDbl(dtPO.Rows(pK).Item("Received_Qty").ToString)).ToString
                    .Rows(pK).Cells("Col_Qty_Pending").Value = CDbl(dtPO.Rows(pK).Item("Qty").ToString).ToString
                    .Rows(pK).Cells("Col_UOM_Pending").Value = dtPO.Rows(pK).Item("PackDes").ToString
                    .Rows(pK).Cells("Col_UOM_Pending").Tag = dtPO.Rows(pK).Item("Package_Index").ToString
                    ' The last received date is filled in only when the source value is not empty,
                    ' and it is shown as dd/MM/yyyy.
                    If Not dtPO.Rows(pK).Item("Last_Received_Date").ToString = "" Then .Rows(pK).Cells("Col_Last_Received_Date").Value = CDate(dtPO.Rows(pK).Item("Last_Received_Date")).ToString("dd/MM/yyyy")
                End With
            Next

            cls = Nothing
            dtPO = Nothing

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the exchange rate from the first currency row returned for the selected value, and
    ''' leaves the box unchanged when no row comes back.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim alCurrency As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Nothing)
        Dim dtCurrency As New DataTable
        Try

            alCurrency.GetAllCurrency(cboCurrency.SelectedValue)
            dtCurrency = alCurrency.DataTable

            If dtCurrency.Rows.Count > 0 Then
                txtExRate.Text = dtCurrency.Rows(0).Item("ExRate").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            alCurrency = Nothing
            dtCurrency = Nothing
        End Try
    End Sub

    Private Sub txtExRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reformats the rate with two decimals. CDbl throws on text that is not a number.
        txtExRate.Text = Format(CDbl(txtExRate.Text.ToString()), "#,##0.00")
    End Sub

    ''' <summary>
    ''' Unlike the other boxes, only the exact text "0" is skipped here. An empty box still
    ''' recalculates, and CalNetAmount counts it as zero.
    ''' </summary>
    Private Sub txtDiscount_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Amt.TextChanged
        Try
            If txtDiscount_Amt.Text = "0" Then Exit Sub
            CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkDiscount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiscount.CheckedChanged
        ' Only enables or disables the percentage box; the total is recalculated when the amounts
        ' change, not here.
        txtDiscount_Percent.Enabled = chkDiscount.Checked
    End Sub

    ''' <summary>
    ''' Records the clicked column's name in txtFilterData.Tag, and acts only on the cl_Btn_GetSku
    ''' button column.
    ''' </summary>
    Private Sub dgvASNItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellClick

        Try
            ' Clicks on the header row, whose index is -1, are ignored.
            If e.RowIndex <= -1 Then Exit Sub
            txtFilterData.Tag = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            Dim ColName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            Select Case ColName

                Case "cl_Btn_GetSku"

                    ' A SKU can be picked only after a customer is entered; otherwise message 8 is
                    ' shown.
                    If txtCustomer_Id.Text = "" Then
                        W_Language.W_MSG_Information_ByIndex(8)
                        Exit Sub
                    End If

                    ' A button cell tagged "NULL" does nothing, and a row with a received quantity
                    ' above zero keeps its SKU.
                    If dgvASNItem.Rows(e.RowIndex).Cells("cl_Btn_GetSku").Tag <> "NULL" Then
                        If dgvASNItem.Rows(e.RowIndex).Cells("col_ReciveQty").Value > 0 Then
                            Exit Sub
                        End If

                        ' The popup is filtered by supplier and customer index. A non-empty choice
                        ' is written into col_Sku_Id, which, as described above, leads back to
                        ' getSKU_Detail for this row.
                        Dim SKUForm As New WMS_STD_Master.frmProduct_Popup(frmProduct_Popup.enuOperation_Type.Nothing, _Supplier_Index)
                        SKUForm.Customer_Index = _Customer_Index
                        SKUForm.ShowDialog()

                        If Not SKUForm.Sku_ID = "" Then
                            dgvASNItem.Rows(e.RowIndex).Cells("col_Sku_Id").Value = SKUForm.Sku_ID
                        End If

                        SKUForm.Close()
                        SKUForm.Dispose()
                    Else
                        Exit Sub
                    End If

                Case Else
                    Exit Sub

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
