' Drives the ASN form's item grid, its lookup combo boxes and its money totals. Combo loaders copy
' a data-layer query's DataTable into a combo box, and popups fill text boxes or grid cells with
' the chosen code. Editing an item code checks for duplicates and looks the SKU up. Later cell
' edits ripple through the grid's CellValueChanged handler: unit price or quantity gives the row
' amount, the amount gives the subtotal, and the subtotal gives CalNetAmount. The discount, VAT
' and deposit boxes call CalNetAmount from their TextChanged handlers, and CalNetAmount's own
' writes to those boxes re-enter it.
Imports WMS_STD_Master

Partial Public Class frmASN_Old
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowDialog blocks until the popup is dismissed, then the chosen country's code goes to the
    ''' box's Text and its index to its Tag.
    ''' </summary>
    Private Sub btnSearch_Destination_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Country.Click
        Try
            Dim frm As New WMS_STD_Master.frmCountry_Popup

            ' POPUP
            frm.ShowDialog()

            ' SHOW VALUE
            txtDestination_Country.Text = frm.CountryId
            txtDestination_Country.Tag = frm.CountryIndex

            ' CLOSED POPUP
            frm.Close()

        Catch ex As Exception
            ' Errors are shown to the user rather than passed to the caller.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboDocumentType with the inbound document types for the given process id; the
    ''' data-layer object leaves its result in its DataTable property.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)

        '//STEP 1 : DECLARE VARIABLE
        Dim objCore As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Inbound)  ' Control SP.
        Dim dt As New DataTable ' ** Add-On

        Try


            '//STEP 2: BEGIN SEARCH PROCESS
            objCore.getDocumentType(Process_Id)
            dt = objCore.DataTable

            '//STEP 3: DISPLAY SEARCH DATA
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            ' Rethrows so the calling code decides how to report a failed load.
            Throw ex
        Finally
            '//STEP 4: RELEASE
            objCore = Nothing
            dt = Nothing ' ** Add-On
        End Try

    End Sub

    ''' <summary>
    ''' Fills cboPrint with the report names listed for the process id; SelectedValue is then the
    ''' Report_Name column.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)

        '//STEP 1 : DECLARE VARIABLE
        Dim objCore As New WMS_STD_Master.config_Report ' Control SP.
        Dim dt As New DataTable ' ** Add-On

        Try


            '//STEP 2: BEGIN SEARCH PROCESS
            objCore.GetListReportName(Process_Id)
            dt = objCore.DataTable

            '//STEP 3: DISPLAY SEARCH DATA
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            '//STEP 4: RELEASE
            objCore = Nothing
            dt = Nothing ' ** Add-On
        End Try

    End Sub

    ''' <summary>
    ''' Loads every currency into cboCurrency by searching with two empty criteria.
    ''' </summary>
    Private Sub getCurrency()
        Dim objCore As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Inbound)  ' Control SP.
        Dim dt As New DataTable

        Try

            objCore.SearchData_Click("", "")
            dt = objCore.DataTable


            cboCurrency.DisplayMember = "Description"
            cboCurrency.ValueMember = "Currency_Index"
            cboCurrency.DataSource = dt

        Catch ex As Exception
            Throw ex
        Finally

            objCore = Nothing
            dt = Nothing

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()


    End Sub
    ''' <summary>
    ''' Central recalculation handler; setting a cell's Value in code raises this event again, so
    ''' one edit can run several cases in turn.
    ''' </summary>
    Private Sub dgvASNItem_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellValueChanged
        Try

            Dim dgv As DataGridView
            ' When the DataGridClick flag is false the handler returns at once, so neither the
            ' item lookup nor any amount recalculation runs.
            If DataGridClick Then
                dgv = CType(sender, DataGridView)

                If dgv.Columns(e.ColumnIndex).Name = "ColItemCode" Then


                    ' Value.ToString throws if the cell has no value; the Catch below reports that
                    ' as an error.
                    Dim Sku_Id As String = dgvASNItem.Rows(e.RowIndex).Cells("ColItemCode").Value.ToString

                    ' Compares against every other row, skipping empty codes and rows whose code
                    ' cell has no value.
                    For c As Integer = 0 To dgvASNItem.Rows.Count - 1
                        If c <> e.RowIndex AndAlso Sku_Id <> "" AndAlso dgvASNItem.Rows(c).Cells("ColItemCode").Value IsNot Nothing AndAlso Sku_Id = dgvASNItem.Rows(c).Cells("ColItemCode").Value.ToString Then

                            W_Language.W_MSG_Information("ไม่สามารถป้อนข้อมูล SKU ซ้ำได้ : " & Sku_Id)
                            ' Blanking the cell raises this event again; the empty code matches no
                            ' row and is passed on to getSKU_Detail.
                            dgvASNItem.Rows(e.RowIndex).Cells("ColItemCode").Value = ""
                            Return
                        End If

                    Next
                    ' getSKU_Detail writes ColUnitPrice, which re-enters this handler under the
                    ' ColUnitPrice case and so updates the row amount and then the totals.
                    Call getSKU_Detail(Sku_Id, e.RowIndex)

                End If
            Else
                Return
            End If

            dgv = CType(sender, DataGridView)
            Dim Total_Amount As String = ""
            Dim strColName As String = dgv.Columns(e.ColumnIndex).Name
            Select Case strColName


                Case "ColQty"
                    'Calculate Amount
                    Dim TotalAmount As Double = 0
                    Dim Qty As String
                    Dim UnitPric As String
                    Dim Amount As String
                    ' Skipped when the grid holds a single row. Example: qty 3 and unit price 12.5
                    ' give "37.50" in ColAmount, which in turn runs the ColAmount case.
                    If dgv.Rows.Count - 1 <> 0 Then
                        Qty = dgv.Rows(e.RowIndex).Cells("ColQty").Value
                        UnitPric = dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value
                        Amount = Format(CDbl(Qty) * CDbl(UnitPric), "#,##0.00")

                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = Amount
                    End If


                Case "ColWeight"
                    Dim TotalAmount As Double = 0
                    Dim Weigth As Double
                    Dim Amount As Double
                    Dim UnitPric As Double
                    Dim QTY As Double
                    If dgv.Rows.Count - 1 <> 0 Then
                        ' Val reads text that is not a number as 0, so blank quantity, price or
                        ' weight count as zero.
                        QTY = Val(dgv.Rows(e.RowIndex).Cells("ColQty").Value.ToString)
                        UnitPric = Val(dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value.ToString)
                        Weigth = Val(dgv.Rows(e.RowIndex).Cells("ColWeight").Value.ToString)

                        ' Example: qty 3, unit price 12.5 and weight 2 give 3 × 12.5 − 2 = 35.5.
                        Amount = (QTY * UnitPric) - Weigth
                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = Amount
                    End If


                Case "ColAmount"
                    ' Adds up ColAmount over all rows. Example: amounts "37.50" and "35.5" give a
                    ' subtotal of "73.000", which CalNetAmount then reads back.
                    Dim sum As Double = 0
                    Dim i As Integer
                    'cal sum amount
                    For i = 0 To dgv.Rows.Count - 1
                        ' A cell with no number adds nothing, so the new-entry row adds nothing.
                        Dim obj As Object = dgv.Rows(i).Cells("ColAmount").Value
                        If IsNumeric(obj) = True Then
                            sum += CDbl(obj)
                        End If
                    Next

                    txtSubtotal.Text = Format(sum, "#,##0.000")

                    Call CalNetAmount()

                Case "ColUnitPrice"
                    Dim TotalAmount As Double = 0
                    Dim UnitPric As Double
                    Dim QTY As Double
                    Dim Amount As String
                    If dgv.Rows.Count - 1 <> 0 Then

                        UnitPric = dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value
                        ' An empty quantity counts as 0, so a price entered before the quantity
                        ' gives an amount of "0.00".
                        If dgv.Rows(e.RowIndex).Cells("ColQty").Value Is Nothing = True Then
                            QTY = 0
                        Else
                            QTY = dgv.Rows(e.RowIndex).Cells("ColQty").Value
                        End If
                        Amount = Format(UnitPric * QTY, "#,##0.00")
                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = Amount
                    End If

            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Looks a SKU up by code and fills the row's description, package, unit price and product type
    ''' from the first row returned, or clears them when nothing is found.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim objCore As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Inbound)
        Dim dt As New Data.DataTable
        Dim strYESNO As String = ""
        Try

            objCore.getSKU_Detail(Sku_Id)
            dt = objCore.DataTable

            If dt.Rows.Count > 0 Then

                ' The SKU index is kept in the item cell's Tag; an empty Tag is the not-found case
                ' tested further down.
                dgvASNItem.Rows(RowIndex).Cells("ColItemCode").Tag = dt.Rows(0)("Sku_Index").ToString
                dgvASNItem.Rows(RowIndex).Cells("ColDescription").Value = dt.Rows(0)("Str1").ToString
                dgvASNItem.Rows(RowIndex).Cells("Package_Index").Value = dt.Rows(0)("Package").ToString
                dgvASNItem.Rows(RowIndex).Cells("ColPackage").Value = dt.Rows(0)("Package_Index").ToString
                dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = dt.Rows(0)("Price1").ToString
                dgvASNItem.Rows(RowIndex).Cells("colProductType").Value = dt.Rows(0)("ProductType").ToString
                ' Holds the found SKU index, or the typed code when the lookup returned nothing;
                ' getSKU_Package receives whichever it is.
                strYESNO = dgvASNItem.Rows(RowIndex).Cells("ColItemCode").Tag


            Else
                dgvASNItem.Rows(RowIndex).Cells("ColDescription").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("ColPackage").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("ColUnitPrice").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("ColPackage").Tag = ""
                dgvASNItem.Rows(RowIndex).Cells("colProductType").Value = ""
                dgvASNItem.Rows(RowIndex).Cells("ColItemCode").Tag = ""
                strYESNO = dgvASNItem.Rows(RowIndex).Cells("ColItemCode").Value

            End If

            If strYESNO <> "" Then
                ' A False result from getSKU_Package shows message 500008 and leaves the row as it
                ' stands.
                If Not (getSKU_Package(strYESNO, RowIndex)) Then
                    W_Language.W_MSG_Information_ByIndex("500008")
                    Return
                End If
                If Not (dgvASNItem.Rows(RowIndex).Cells("ColItemCode").Tag = "") Then

                    dgvASNItem.Rows(RowIndex).Cells("ColPackage").Value = dgvASNItem.Rows(RowIndex).Cells("ColPackage").Value
                    dgvASNItem.Rows(RowIndex).Cells("Package_Index").Value = dgvASNItem.Rows(RowIndex).Cells("Package_Index").Value

                Else

                    dgvASNItem.Rows(RowIndex).Cells("ColPackage").Value = dgvASNItem.Rows(RowIndex).Cells("ColPackage").Tag
                    dgvASNItem.Rows(RowIndex).Cells("ColPackage").Tag = dgvASNItem.Rows(RowIndex).Cells("ColPackage").Tag


                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objCore = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Net = subtotal − discount amount + VAT − deposit. Example: subtotal 1,000.000, VAT 7,
    ''' discount amount 50 and deposit 100 give VAT 70.000 and net 1000 − 50 + 70 − 100 = 920.000.
    ''' </summary>
    Public Sub CalNetAmount()
        Try


            Dim Net_Amount As Double = 0
            Dim Discount_Amount As Double = 0
            Dim Vat_Amount As Double = 0
            Dim Deposit_Amount As Double = 0

            Dim subAmt As Double = 0
            Dim Count As Integer = 0

            ' txtSubtotal holds formatted text such as "1,000.000"; it is converted implicitly,
            ' and a value that cannot be converted raises an error that is rethrown.
            subAmt = txtSubtotal.Text

            ' In percent mode the amount box is rewritten from the percentage, e.g. 10% of 1,000
            ' gives 100. That write raises txtDiscount_Amt's TextChanged, which runs this method
            ' again.
            If chkDiscount.Checked = True Then

                If txtDiscount_Percent.Text <> "" And txtDiscount_Percent.Text <> "0" Then
                    Discount_Amount = Convert.ToDouble(txtDiscount_Percent.Text.ToString) * subAmt / 100
                    txtDiscount_Amt.Text = Discount_Amount

                End If

            Else
                If txtDiscount_Amt.Text <> "" And txtDiscount_Amt.Text <> "0" Then

                    Discount_Amount = Convert.ToDouble(txtDiscount_Amt.Text.ToString)
                End If

            End If

            If txtDiscount_Percent.Text <> "" And txtDiscount_Percent.Text <> "0" Then
                Discount_Amount = Convert.ToDouble(txtDiscount_Percent.Text.ToString) * subAmt / 100

            End If

            If txtVAT_Percent.Text <> "" And txtVAT_Percent.Text <> "0" Then
                Vat_Amount = Convert.ToDouble(txtVAT_Percent.Text.ToString) * subAmt / 100

            End If


            If txtDeposit_Amt.Text <> "" And txtDeposit_Amt.Text <> "0" Then
                Deposit_Amount = Convert.ToDouble(txtDeposit_Amt.Text.ToString)

            End If

            txtVAT.Text = Format(Vat_Amount, "#,##0.000")

            ' The discount taken off comes from the txtDiscount_Amt text itself, with an empty box
            ' counting as 0.
            txtNet_Amt.Text = Format(subAmt - If(txtDiscount_Amt.Text = "", 0.0, CDbl(txtDiscount_Amt.Text)) + Vat_Amount - Deposit_Amount, "#,##0.000")
            ' Each reformat raises that box's TextChanged, which calls CalNetAmount again. This
            ' stops once the text is already formatted, since "10" becomes "10.000" and then stays
            ' "10.000". Empty boxes are left as they are and not reformatted.
            If txtDiscount_Percent.Text <> "" Then txtDiscount_Percent.Text = Format(CDbl(txtDiscount_Percent.Text.ToString), "#,##0.000")
            If txtDeposit_Amt.Text <> "" Then txtDeposit_Amt.Text = Format(CDbl(txtDeposit_Amt.Text.ToString), "#,##0.000")
            If txtVAT_Percent.Text <> "" Then txtVAT_Percent.Text = Format(CDbl(txtVAT_Percent.Text.ToString), "#,##0.000")

        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' "0" and empty text skip the recalculation. chkVAT_CheckedChanged relies on this for the VAT
    ''' box and calls CalNetAmount itself after writing "0".
    ''' </summary>
    Private Sub txtDiscount_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Percent.TextChanged
        Try
            If txtDiscount_Percent.Text = "0" Or txtDiscount_Percent.Text = "" Then
                Return
            End If
            Call CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub txtVAT_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVAT_Percent.TextChanged
        Try
            If txtVAT_Percent.Text = "0" Or txtVAT_Percent.Text = "" Then
                Return
            End If
            Call CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtDeposit_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeposit_Amt.TextChanged
        Try
            If txtDeposit_Amt.Text = "0" Or txtDeposit_Amt.Text = "" Then
                Return
            End If
            Call CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking VAT disables the percent box and zeroes it, so the next CalNetAmount counts no
    ''' VAT.
    ''' </summary>
    Private Sub chkVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVAT.CheckedChanged
        Try


            If chkVAT.Checked Then
                txtVAT_Percent.Enabled = True
                Call CalNetAmount()

            Else
                txtVAT_Percent.Enabled = False
                txtVAT.Text = "0"
                txtVAT_Percent.Text = "0"
                Call CalNetAmount()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the selected tab index, but neither case runs any code.
    ''' </summary>
    Private Sub tbcPO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcASN.Click

        Dim Index As String = tbcASN.SelectedIndex
        Select Case Index
            Case 1


            Case 2


        End Select
    End Sub

    ''' <summary>
    ''' Puts the exchange rate of the selected currency into txtExRate, using the first matching
    ''' row; nothing changes when no row matches.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objCore As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Inbound)
        Dim dt As New DataTable

        Try

            ' BEGIN SEARCH PROCESS
            objCore.GetAllCurrency(cboCurrency.SelectedValue)
            dt = objCore.DataTable


            If dt.Rows.Count > 0 Then


                txtExRate.Text = dt.Rows(0)("ExRate").ToString


            End If

        Catch ex As Exception
            Throw ex
        Finally
            objCore = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub txtExRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rewrites the box with two decimals, which raises TextChanged once more; the second pass
        ' produces the same text. Text that cannot be converted raises an error.
        txtExRate.Text = Format(CDbl(txtExRate.Text.ToString), "#,##0.00")
    End Sub
    ''' <summary>
    ''' Unlike the other boxes, only "0" skips the recalculation; empty text still runs CalNetAmount
    ''' and counts as no discount.
    ''' </summary>
    Private Sub txtDiscount_Amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount_Amt.TextChanged
        Try
            If txtDiscount_Amt.Text = "0" Then
                Return
            End If

            Call CalNetAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only switches percent mode on or off; the net amount is not recalculated until one of the
    ''' amount boxes changes.
    ''' </summary>
    Private Sub chkDiscount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiscount.CheckedChanged
        txtDiscount_Percent.Enabled = chkDiscount.Checked
    End Sub

    Private Sub dgvASNItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellClick
        Try
            Dim ColName As String
            ' Header clicks have a row index of -1 and are ignored.
            If e.RowIndex <= -1 Then
                Return

            End If

            ColName = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            If ColName = "cl_Btn_GetSku" Then

                ' A Tag of "NULL" turns off the row's SKU picker button.
                If dgvASNItem.Rows(e.RowIndex).Cells("cl_Btn_GetSku").Tag <> "NULL" Then
                    ' The popup is built with the supplier index from txtSupplier_ID.Tag.
                    Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Inbound, txtSupplier_ID.Tag)
                    frm.ShowDialog()
                    If (frm.Sku_ID = "") = False Then
                        ' Writing the code raises CellValueChanged, which runs the duplicate check
                        ' and SKU lookup while DataGridClick is set.
                        dgvASNItem.Rows(e.RowIndex).Cells("ColItemCode").Value = frm.Sku_ID
                    End If

                    frm.Close()
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
