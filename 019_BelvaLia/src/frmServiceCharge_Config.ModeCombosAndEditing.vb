' Links the charge-mode combo boxes to their radio buttons, keeps the location row counter
' current, and handles editing, clearing and deleting of storage and handling charges. Each edit,
' clear and delete handler first passes the same gate: when the invoice config requires it, a
' password popup must succeed before anything changes. Clearing and deleting call
' SeviceStorageCharge to remove records on the server, then reload or trim the affected grid.
' LoadShowAllCharge refreshes storage fee, service charge and fixed-amount data for the current
' customer and selected group. Pressing F8 in certain grid columns copies the value from the row
' above.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    Private Sub cboTruckType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTruckType.SelectedIndexChanged
        Try
            Dim _value As Object = cboTruckType.SelectedValue
            ' The double negative means the radio is checked only when a value is selected and it
            ' is neither "0010000000000" nor "-11". Those two codes and Nothing fall into the
            ' empty branch and leave the radios as they are.
            If Not (Not _value = "0010000000000" AndAlso Not _value = "-11" AndAlso Not _value = Nothing) Then
            Else
                rdTruck.Checked = True
            End If
        Catch ex As Exception
            ' Errors are shown to the user here rather than passed up, so a failed selection never
            ' stops the form.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cboCtnrSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCtnrSize.SelectedIndexChanged
        Try
            Dim _value As Object = cboCtnrSize.SelectedValue
            ' Same rule as the truck type combo, selecting the container radio instead.
            If Not (Not _value = "0010000000000" AndAlso Not _value = "-11" AndAlso Not _value = Nothing) Then
            Else
                rdCtnr.Checked = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cboUnitFee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnitFee.SelectedIndexChanged
        Try
            Dim _value As Object = cboUnitFee.SelectedValue
            ' Same rule again, selecting the unit fee radio.
            If Not (Not _value = "0010000000000" AndAlso Not _value = "-11" AndAlso Not _value = Nothing) Then
            Else
                rdUnit.Checked = True
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cboDocumentRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDocumentRef.SelectedIndexChanged
        Try
            Dim _value As Object = cboDocumentRef.SelectedValue
            ' Same rule again, selecting the document reference radio.
            If Not (Not _value = "0010000000000" AndAlso Not _value = "-11" AndAlso Not _value = Nothing) Then
            Else
                rdDocRef.Checked = True
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdLocation_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdLocation.RowsAdded
        ' Tag holds the label's fixed prefix, and the current RowCount is appended to it. For
        ' example, a Tag of "Rows: " with 3 rows gives "Rows: 3".
        lbCountRows.Text = lbCountRows.Tag & grdLocation.RowCount
    End Sub
    Private Sub grdLocation_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdLocation.RowsRemoved
        ' The count is rebuilt from RowCount rather than decremented, so removing several rows at
        ' once still shows the right total.
        lbCountRows.Text = lbCountRows.Tag & grdLocation.RowCount
    End Sub

    Private Sub btnClearHandling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearHandling.Click
        Try
            ' If the password popup does not confirm, the handler exits before touching any data.
            ' The same gate opens the other edit and delete handlers.
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objenterpass As New WMS_STD_Master.PopupEnterPassword
                objenterpass.ShowDialog()
                objenterpass.Dispose()
                If objenterpass.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' An empty grid does nothing at all, not even the confirmation prompt.
            If grdServiceCharge.Rows.Count > 0 Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.No Then Exit Sub
                Dim _server As New SeviceStorageCharge
                ' AcceptChanges drops rows marked Deleted from the bound table. Reading a field of
                ' a deleted DataRow throws, so the loop below would fail without this step.
                DirectCast(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                Dim _dtDeleteHandling As New DataTable
                ' The new DataTable is replaced by the grid's bound table, so the loop reads
                ' exactly the rows the grid shows.
                _dtDeleteHandling = grdServiceCharge.DataSource
                Dim _objSvarHandling As New svar_Handling
                Dim _arrl_Delete As New List(Of svar_Handling)
                ' One svar_Handling carrying only Handling_Index is built per row, and the whole
                ' list goes to the server in one call. For example, 3 grid rows give a list of 3
                ' and a single delete request.
                For Each row As DataRow In _dtDeleteHandling.Rows
                    _objSvarHandling = New svar_Handling
                    _objSvarHandling.Handling_Index = row.Item("Handling_Index").ToString
                    _arrl_Delete.Add(_objSvarHandling)
                Next
                _server.DELETE_HANDLINGCHARGE_BY_Handling_Collection(_arrl_Delete)
                ' If no group is selected, the group index stays empty, and the reload runs with
                ' an empty group so the grid reflects the deletion.
                Dim strServiceChargeGroup As String = ""
                If Not cboServiceChargeGroup.SelectedValue Is Nothing Then
                    strServiceChargeGroup = cboServiceChargeGroup.SelectedValue
                End If
                LoadServiceCharge(_Customer_Index, strServiceChargeGroup)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnEditStorageCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditStorageCharge.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objenterpass As New WMS_STD_Master.PopupEnterPassword
                objenterpass.ShowDialog()
                objenterpass.Dispose()
                If objenterpass.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' Edit only unlocks Save and the unit combo; nothing is written until Save is pressed.
            btnSaveStorageCharge.Enabled = True
            cboUnitStorageFee.Enabled = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnEditHandling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHandling.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objenterpass As New WMS_STD_Master.PopupEnterPassword
                objenterpass.ShowDialog()
                objenterpass.Dispose()
                If objenterpass.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' Only the Save button is unlocked; the handling grid itself is not changed here.
            btnSaveHandling.Enabled = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Syncs the active-group checkbox, then loads the three charge sets in a fixed order, then
    ''' mirrors the combo texts into the text boxes. Errors are rethrown to the caller instead of
    ''' shown, unlike the click handlers.
    ''' </summary>
    Private Sub LoadShowAllCharge()
        Try
            Dim _ServiceChargeGroup_Index As String = ""
            If Not cboServiceChargeGroup.SelectedValue Is Nothing Then
                _ServiceChargeGroup_Index = cboServiceChargeGroup.SelectedValue
                If DirectCast(cboServiceChargeGroup.DataSource, DataTable).Rows.Count > 0 Then
                    ' The group's row is found by filtering the combo's own DataTable on the
                    ' selected index. Only the first match sets chkActiveGroup; with no match the
                    ' checkbox keeps its old state.
                    Dim rowSelectedCus() As DataRow = DirectCast(cboServiceChargeGroup.DataSource, DataTable).Select("ServiceChargeGroup_Index='" & _ServiceChargeGroup_Index & "'")
                    If rowSelectedCus.Length > 0 Then
                        chkActiveGroup.Checked = CBool(rowSelectedCus(0)("IsActiveGroup"))
                    End If
                End If
            End If

            ' All three loads use the same customer and group index. When no group is selected,
            ' that index is the empty string.
            getStorageFee(_Customer_Index, _ServiceChargeGroup_Index)
            LoadServiceCharge(_Customer_Index, _ServiceChargeGroup_Index)
            LoadServiceChargeFixAmount(_Customer_Index, _ServiceChargeGroup_Index)
            txtServiceCharge.Text = cboServiceCharge.Text
            txtServiceChargeGroup.Text = cboServiceChargeGroup.Text
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnDeleteStorageCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteStorageCharge.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objenterpass As New WMS_STD_Master.PopupEnterPassword
                objenterpass.ShowDialog()
                objenterpass.Dispose()
                If objenterpass.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' When rdFee is checked, deletion is refused with an information message, and the user
            ' has to clear the list instead.
            If rdFee.Checked = True Then
                W_Language.W_MSG_Information("ไม่สามารถลบรายการได้ กรุณาล้างรายการ")
                Exit Sub
            End If
            If grdStorageFee.Rows.Count > 0 Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.No Then Exit Sub
                Dim _server As New SeviceStorageCharge
                ' The hidden index cell of the current row goes through the ValidateValueType
                ' helper before it is sent to the server.
                Dim ColIndexStorageFee As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdStorageFee.CurrentRow.Cells("ColIndexStorageFee").Value, GetType(String))
                _server.DELETE_STORAGECHARGEITEM(ColIndexStorageFee)
                ' The grid row is removed only after the server call returns. If
                ' DELETE_STORAGECHARGEITEM throws, the catch shows the error and the row stays
                ' visible.
                grdStorageFee.Rows.RemoveAt(grdStorageFee.CurrentRow.Index)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboUnitOverStorageFee_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnitOverStorageFee.SelectionChangeCommitted
        Try
            Dim _value As Object = cboUnitOverStorageFee.SelectedValue

            ' Only the value "9" lets the charge unit be chosen separately. Any other value copies
            ' the same unit into the charge combo and locks it.
            If _value = "9" Then
                cboUnitOverStorageChargeFee.Enabled = True

            Else
                cboUnitOverStorageChargeFee.SelectedValue = cboUnitOverStorageFee.SelectedValue
                cboUnitOverStorageChargeFee.Enabled = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub chkRentalLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRentalLocation.CheckedChanged
    End Sub

    Private Sub grdStorageFee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdStorageFee.KeyDown
        Try
            ' Escape returns before CurrentCell is read, so other keys are the only ones that
            ' reach the column check.
            If e.KeyCode = Keys.Escape Then Exit Sub
            Dim str As String = DirectCast(sender, System.Windows.Forms.DataGridView).CurrentCell.OwningColumn.Name
            Select Case DirectCast(sender, System.Windows.Forms.DataGridView).CurrentCell.OwningColumn.Name
                ' F8 copies the value down from the row above in these columns. For example,
                ' pressing F8 on row index 4 in col_StorageDay takes row 3's value. Row 0 has no
                ' row above, so it exits. Other columns and keys are ignored.
                Case "ColRateStorageFee", "col_StorageDay", "Flo1"
                    If e.KeyCode = Keys.F8 Then
                        If grdStorageFee.CurrentRow.Index <= 0 Then Exit Sub
                        If grdStorageFee.CurrentRow.Index > 0 Then
                            grdStorageFee.Rows(grdStorageFee.CurrentRow.Index).Cells(str).Value = grdStorageFee.Rows(grdStorageFee.CurrentRow.Index - 1).Cells(str).Value
                        End If
                    End If
                Case Else
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdServiceCharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdServiceCharge.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Exit Sub
            Dim str As String = DirectCast(sender, System.Windows.Forms.DataGridView).CurrentCell.OwningColumn.Name
            Select Case DirectCast(sender, System.Windows.Forms.DataGridView).CurrentCell.OwningColumn.Name
                ' Same F8 copy-down as the storage fee grid, limited to the rate and minimum-rate
                ' columns.
                Case "ColRate", "ColMinimumrate"
                    If e.KeyCode = Keys.F8 Then
                        If grdServiceCharge.CurrentRow.Index <= 0 Then Exit Sub
                        If grdServiceCharge.CurrentRow.Index > 0 Then
                            grdServiceCharge.Rows(grdServiceCharge.CurrentRow.Index).Cells(str).Value = grdServiceCharge.Rows(grdServiceCharge.CurrentRow.Index - 1).Cells(str).Value
                        End If
                    End If
                Case Else
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
