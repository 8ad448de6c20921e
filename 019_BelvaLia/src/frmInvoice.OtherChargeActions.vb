' Manages the other-charge part of the invoice form, using the form's _Invoice_index,
' _Customer_Index and the DataTable bound to grdOtherCharge. Saving turns every grid row into a
' tb_InvoiceOtherCharge and sends the whole list in one InvOCTransaction INSERT. Deleting removes
' each selected row from the database first and then from the grid. A successful save or a
' confirmed adjustment reloads the grid through getInvoiceOtherCharge. The form also recalculates
' totals after charge edits, loads storage charges, and appends rows picked in the begin-document
' popup.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer
Imports WMS_STD_Formula

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Other Charge"

    ''' <summary>
    ''' The save result is compared without regard to letter case. On "OK" the show, save and delete
    ''' buttons are locked, edit and adjust are unlocked, and the grid is reloaded from the
    ''' database; any other text is shown as an error.
    ''' </summary>
    Private Sub btn_Save_OC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save_OC.Click
        Try
            Dim strResult As String = DoSaveOtherCharge()

            If strResult.ToUpper = "OK" Then
                W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อย")
                btn_show_OC.Enabled = False
                btn_Save_OC.Enabled = False
                btn_Del_OC.Enabled = False
                btn_Edit_OC.Enabled = True
                btnAdjustOtherCharge.Enabled = True
                Call getInvoiceOtherCharge(_Invoice_index)
            Else
                W_Language.W_MSG_Error(strResult.ToString)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Returns the transaction's result text. It returns "" for an empty grid, or the exception
    ''' message if any step fails.
    ''' </summary>
    Private Function DoSaveOtherCharge() As String
        Dim strResult As Object = ""
        Dim i As Integer = 0
        Dim objresult As Object

        objresult = ""
        Dim BillingCycleAmount As Double = 1

        Dim InvOC As New tb_InvoiceOtherCharge
        Dim ListInvOC As New List(Of tb_InvoiceOtherCharge)
        Try

            ' With no rows, nothing is sent to the database and the caller gets an empty string
            ' instead of "OK".
            If Me.grdOtherCharge.RowCount = 0 Then Return ""
            Dim dt As New DataTable
            ' AcceptChanges commits pending edits on the bound table before it is read. Rows
            ' marked as deleted are dropped from the table by this call.
            CType(Me.grdOtherCharge.DataSource, DataTable).AcceptChanges()
            dt = Me.grdOtherCharge.DataSource

            '--- Add new Head ---
            For Each drv As DataRow In dt.Rows
                InvOC = New tb_InvoiceOtherCharge
                ' A row without a key gets a new one from Sy_AutoNumber. The key is also written
                ' back into the grid row, so a later save of the same row reuses it instead of
                ' drawing another.
                If drv("InvoiceOtherCharge_Index").ToString() = "" Then
                    Dim n As New Sy_AutoNumber
                    drv("InvoiceOtherCharge_Index") = n.getSys_Value("InvoiceOtherCharge_Index")
                    InvOC.InvoiceOtherCharge_Index = drv("InvoiceOtherCharge_Index").ToString()
                    n = Nothing
                Else
                    InvOC.InvoiceOtherCharge_Index = drv("InvoiceOtherCharge_Index").ToString()
                End If
                InvOC.Invoice_Index = drv("Invoice_Index").ToString()
                InvOC.Invoice_No = drv("Invoice_No").ToString()
                ' CDate on an empty or invalid date text throws. The catch then returns the
                ' message, so SaveData is never reached and nothing is saved.
                InvOC.Invoice_Date = CDate(drv("Invoice_Date").ToString())
                InvOC.Customer_Index = drv("Customer_Index").ToString()
                InvOC.Customer_Name = drv("Customer_Name").ToString()
                InvOC.Customer_Shipping_Index = drv("Customer_Shipping_Index").ToString()
                InvOC.Company_Name = drv("Company_Name").ToString()
                InvOC.Remark = drv("Remark").ToString()
                InvOC.Status = CInt(drv("Status").ToString())

                InvOC.ServiceCharge_Desc = drv("ServiceCharge_Desc").ToString()
                InvOC.ServiceCharge_Index = drv("ServiceCharge_Index").ToString()
                InvOC.ServiceChargeGroup_Desc = drv("ServiceChargeGroup_Desc").ToString()
                InvOC.ServiceChargeGroup_Index = drv("ServiceChargeGroup_Index").ToString()
                InvOC.ServiceCharge_Type = drv("ServiceCharge_Type").ToString()
                InvOC.VehicleType_Desc = drv("VehicleType_Desc").ToString()
                InvOC.VehicleType_Index = drv("VehicleType_Index").ToString()
                InvOC.Type = drv("Type").ToString()
                InvOC.Type_Index = drv("Type_Index").ToString()
                InvOC.Type_Id = drv("Type_Id").ToString()
                InvOC.Type_desc = drv("Type_desc").ToString()
                InvOC.Start_Date = CDate(drv("Start_Date").ToString())
                InvOC.End_Date = CDate(drv("End_Date").ToString())
                InvOC.Container_Index = drv("Container_Index").ToString()
                InvOC.Container_desc = drv("Container_desc").ToString()
                ' Numeric columns are converted directly, so a DBNull cell throws and aborts the
                ' whole save in the same way.
                InvOC.UnitPrice = CDbl(drv("UnitPrice"))
                ' Qty is always stored as 0; the row's quantity goes into Total_Qty.
                InvOC.Qty = 0
                InvOC.Total_Qty = CInt(drv("Total_Qty"))
                InvOC.Weight = CDbl(drv("Weight"))
                InvOC.Volume = CDbl(drv("Volume"))
                InvOC.Amount = CDbl(drv("Amount"))
                InvOC.AmountItem = CDbl(drv("AmountItem"))
                InvOC.MinimumCharge = CDbl(drv("MinimumCharge"))
                InvOC.Charge_Value = CDbl(drv("Charge_Value"))
                InvOC.Pallet = CDbl(drv("Pallet"))
                InvOC.RT = CDbl(drv("RT"))
                InvOC.Description = drv("Description").ToString()
                InvOC.Transaction_Date = CDate(drv("Transaction_Date").ToString())
                InvOC.ServiceFee_Unit_Index = drv("ServiceFee_Unit_Index").ToString()
                '--- Change Value Header ---
                If IsNumeric(drv("Item_Seq").ToString()) Then
                    InvOC.Item_Seq = CInt(drv("Item_Seq").ToString())
                Else
                    InvOC.Item_Seq = i + 1
                End If

                ListInvOC.Add(InvOC)
                i += 1
            Next
            ' New and existing rows alike are sent under the INSERT operation. The transaction's
            ' Invoice_Index comes from the form field, not from the rows.
            Dim _OCT As New InvOCTransaction(InvOCTransaction.enuOperation_Type.INSERT, ListInvOC)
            _OCT.Invoice_Index = _Invoice_index
            ' The result is held in the form-level _strResult, not in the local strResult declared
            ' above.
            _strResult = _OCT.SaveData()
            _OCT = Nothing
            Return _strResult
        Catch ex As Exception
            Return ex.Message.ToString
            Exit Function
        Finally
            ListInvOC = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Only edits to the charge value or amount columns trigger a recalculation, and
    ''' CalAmountAllAndChargeValueAll works on the whole bound table.
    ''' </summary>
    Private Sub grdOtherCharge_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOtherCharge.CellEndEdit
        Try
            Dim col_Name As String = DirectCast(sender, DataGridView).CurrentCell.OwningColumn.Name
            Dim dt As DataTable

            If col_Name = "col_Charge_Value_2" OrElse col_Name = "Col_Amount" Then
                dt = grdOtherCharge.DataSource
                CalAmountAllAndChargeValueAll(dt)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the storage grid's data with the service charges of the current invoice.
    ''' </summary>
    Private Sub btn_Show_Storage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Show_Storage.Click
        Try
            Dim issueItem As New tb_InvoiceItem
            Dim dt_issue_H As DataTable
            dt_issue_H = issueItem.getServiceCharge_Invoice(_Invoice_index)
            grdStorageCharge.DataSource = dt_issue_H
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Each selected row is deleted by its InvoiceOtherCharge key after one confirmation.
    ''' </summary>
    Private Sub btn_Del_OC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del_OC.Click
        Try

            If grdOtherCharge.Rows.Count > 0 Then
                Dim count As Integer = grdOtherCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If count > 0 Then
                    '--- ตรวจสอบการลบ ---'
                    If W_Language.W_MSG_Confirm("ท่านต้องการลบรายการตามที่เลือก ใช่หรือไม่ ") = DialogResult.No Then
                        Exit Sub
                    End If
                    ' Walking SelectedRows from the last entry down to 0 keeps i valid while each
                    ' removal shrinks that collection.
                    For i As Integer = count - 1 To 0 Step -1
                        Dim index As Integer = grdOtherCharge.SelectedRows(i).Index

                        Dim InvOCIndex As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOtherCharge.Rows(index).Cells("Col_InvoiceOtherCharge_Index").Value, GetType(String))
                        Dim _OCT As New InvOCTransaction(InvOCTransaction.enuOperation_Type.DELETE)
                        ' The database delete runs before the grid row is removed. If it throws,
                        ' the loop stops, and the remaining selected rows stay in both the grid
                        ' and the database.
                        _OCT.DeleteItem(InvOCIndex)

                        ' RemoveAt uses the grid row index taken from SelectedRows, not the loop
                        ' counter.
                        grdOtherCharge.Rows.RemoveAt(index)
                    Next
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Nothing happens on an empty grid. The dialog gets the customer, the invoice and the grid's
    ''' bound table, and the grid is reloaded from the database only when the dialog reports
    ''' boolConfirm.
    ''' </summary>
    Private Sub btnAdjustOtherCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustOtherCharge.Click
        Try
            If Me.grdOtherCharge.RowCount = 0 Then Exit Sub

            Dim frm As New frmInvoice_AdjustOtherCharge
            frm.Customer_Index = _Customer_Index
            frm.Invoice_Index = _Invoice_index
            frm.DtOtherCharge = CType(grdOtherCharge.DataSource, DataTable)

            frm.ShowDialog()
            If frm.boolConfirm = True Then
                Call getInvoiceOtherCharge(_Invoice_index)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' The popup opens only when both customer id and name are filled. A returned DataTable is
    ''' appended through AddNewRowDataSource, and closing the popup without one leaves the grid
    ''' unchanged.
    ''' </summary>
    Private Sub btnbeginDoucument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbeginDoucument.Click
        Try
            If txtCustomer_Id.Text.Trim <> "" And txtCustomer_Name.Text.Trim <> "" Then
                Dim frmSearch As New frmInvoiceBegin_Popup
                frmSearch.Customer_Index = _Customer_Index
                frmSearch.ShowDialog()
                If frmSearch.DataTable Is Nothing Then
                    Exit Sub
                Else
                    AddNewRowDataSource(frmSearch.DataTable)
                End If
            Else
                ' When the customer is missing, the stock message chosen by index 8 is shown
                ' instead.
                W_Language.W_MSG_Information_ByIndex(8)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
End Class
