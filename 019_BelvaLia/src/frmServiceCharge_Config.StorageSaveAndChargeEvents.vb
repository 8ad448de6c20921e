' Event handlers for the storage-charge and service-charge tabs of the service charge
' configuration form. The main path starts at btnSaveStorageCharge_Click. It validates the
' customer, group, over-storage units and rental mode, then turns each grdStorageFee row into an
' svar_StorageCharge. It replaces the stored storage and location charges for the customer and
' group, and reloads the grids. Save buttons that stay enabled act as an unsaved-changes flag:
' tbcServiceChargeConfig_SelectedIndexChanged reads them and either saves or reloads. Most
' destructive actions first pass the PopupEnterPassword gate when
' objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM is set.
Imports BelvaLia_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION
Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each failed check shows a message and returns before anything is deleted or written. Any
    ''' exception, such as a non-numeric grid cell assigned to a numeric property, is reported
    ''' through W_MSG_Error.
    ''' </summary>
    Private Sub btnSaveStorageCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveStorageCharge.Click
        Try
            If _Customer_Index = "" Then
                W_Language.W_MSG_Information_ByIndex(9)
                Exit Sub
            End If

            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If
            ' Package charging allows one grid row per service charge group. RowCount greater than
            ' 1 blocks the save.
            If radStorageCharge_Package.Checked Then
                If grdStorageFee.RowCount > 1 Then
                    W_Language.W_MSG_Information("การคิดเงิน " & radStorageCharge_Package.Text & Chr(13) & "สามารถคิดเงินได้หนึ่งรายการต่อ " & lblServiceChargeGroup.Text & "กรุณาลบรายการ")
                    Exit Sub
                End If
            End If
            ' A unit is required only when the over-storage rate is a positive number. A missing
            ' selection or the value "-11" counts as no unit chosen.
            If IsNumeric(txtRateOverStorageFee.Text) Then
                If txtRateOverStorageFee.Text > 0 Then
                    Dim Obj As Object
                    Obj = cboUnitOverStorageChargeFee.SelectedValue
                    If Obj = Nothing OrElse Obj = "-11" Then
                        W_Language.W_MSG_Information("กรุณาระบุหน่วย : " & GroupBox4.Text)
                        Exit Sub
                    End If
                End If
            End If
            Dim OverStorage_ As Object
            OverStorage_ = cboUnitOverStorageFee.SelectedValue
            ' Only an over-storage unit of "9" skips this check. Any other value requires both
            ' over-storage unit combos to hold the same value.
            If OverStorage_ = "9" Then

            Else
                If cboUnitOverStorageFee.SelectedValue <> cboUnitOverStorageChargeFee.SelectedValue Then
                    W_Language.W_MSG_Information("กรุณาระบุ : " & GroupBox4.Text & Chr(13) & " ให้เป็นหน่วยเดียวกัน ถ้า  Over Charge ไม่ใช่ Pallet.")
                    Exit Sub
                End If
            End If

            ' Rental mode flag saved into Str4 of every row: "0" means no rental, "1" means rental
            ' by location, "2" means rental by unit. The two checkboxes are mutually exclusive.
            Dim Sql_Str As String = "0"
            If chkRentalLocation.Checked = True And chkRentalUnit.Checked = True Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & GroupBox1.Text & "แบบใดแบบหนึ่ง")
                Exit Sub
            End If

            ' Both rental modes require the fixed rental charge to be numeric and not negative.
            If chkRentalLocation.Checked = True Then
                If IsNumeric(txtRentalFix_Storage_Charge.Text) Then
                    If txtRentalFix_Storage_Charge.Text < 0 Then
                        W_Language.W_MSG_Information("กรุณาระบุ : " & Label1.Text & " มากกว่า 0 ")
                        Exit Sub
                    End If
                Else
                    W_Language.W_MSG_Information("กรุณาระบุ : " & Label1.Text & " มากกว่า 0 ")
                    Exit Sub
                End If
                Sql_Str = "1"
            ElseIf chkRentalUnit.Checked = True Then
                If IsNumeric(txtRentalFix_Storage_Charge.Text) Then
                    If txtRentalFix_Storage_Charge.Text < 0 Then
                        W_Language.W_MSG_Information("กรุณาระบุ : " & Label1.Text & " มากกว่า 0 ")
                        Exit Sub
                    End If
                Else
                    W_Language.W_MSG_Information("กรุณาระบุ : " & Label1.Text & " มากกว่า 0 ")
                    Exit Sub
                End If
                ' In unit mode, a blank or non-numeric maximum-contractors value is replaced with
                ' 0 rather than rejected, so the later Flo3 assignment always gets a number.
                If Not IsNumeric(txtMaximumContractors_Unit.Text) Then
                    txtMaximumContractors_Unit.Text = 0
                End If
                If IsNumeric(txtMaximumContractors_Unit.Text) Then
                    If txtMaximumContractors_Unit.Text < 0 Then
                        W_Language.W_MSG_Information("กรุณาระบุ : " & Label13.Text & " มากกว่า 0 ")
                        Exit Sub
                    End If
                End If
                Sql_Str = "2"
            End If


            ' i and dt are declared here but not read later in this method.
            Dim i As Int32 = 0
            Dim dt As New DataTable
            Dim Obj_SeviceStorageCharge As New SeviceStorageCharge
            Dim List_ As New List(Of svar_StorageCharge)

            With grdStorageFee
                If .Rows.Count = 0 Then
                    W_Language.W_MSG_Information("กรุณาระบุ : " & grbStorageFree.Text)
                    Exit Sub
                End If

                Dim Obj_svar As svar_StorageCharge
                ' Each grid row becomes one svar_StorageCharge. Form-wide settings such as the
                ' over-storage units, rates, contractor unit and rental flag are copied into every
                ' row alongside the row's own tier values.
                For loop1 As Int32 = 0 To grdStorageFee.Rows.Count - 1
                    Obj_svar = New svar_StorageCharge
                    Obj_svar.ServiceCharge_Index = cboServiceCharge.SelectedValue
                    Obj_svar.StorageCharge_Index = ""
                    Obj_svar.StorageFee_Index = ""
                    Obj_svar.Customer_Index = _Customer_Index
                    Obj_svar.ProductType_Index = ""
                    Obj_svar.Currency_Index = cboCurrency.SelectedValue
                    Obj_svar.Description = ""

                    Obj_svar.StorageChargeGroup_Id = .Rows(loop1).Cells("col_StorageChargeGroup_Id").Value
                    Obj_svar.QtyStart = .Rows(loop1).Cells("ColNumBeginStorageFee").Value
                    ' An end quantity shown as "=>" marks an open-ended last tier and is stored as
                    ' QtyEnd 0. For example, tiers 0–100 and 101–"=>" are saved with QtyEnd 100
                    ' and 0.
                    If .Rows(loop1).Cells("ColNumEndStorageFee").Value.ToString = "=>" Then
                        Obj_svar.QtyEnd = 0

                    Else
                        Obj_svar.QtyEnd = .Rows(loop1).Cells("ColNumEndStorageFee").Value
                    End If

                    Obj_svar.QtyMax = 0
                    Obj_svar.Rate = .Rows(loop1).Cells("ColRateStorageFee").Value
                    Obj_svar.Minimumrate = .Rows(loop1).Cells("colMiniMumRateStorageFee").Value
                    Obj_svar.ServiceFee_Unit_Index = .Rows(loop1).Cells("ColUnitStorageFee").Tag
                    ' Description is set to the unit cell text here, overriding the empty string
                    ' assigned above. ServiceFee_Unit_Index comes from the same cell's Tag.
                    Obj_svar.Description = .Rows(loop1).Cells("ColUnitStorageFee").Value
                    Obj_svar.Str1 = cboUnitOverStorageFee.SelectedValue
                    Obj_svar.Str2 = .Rows(loop1).Cells("col_ServiceChargeGroupStorageFee").Tag
                    Obj_svar.Str3 = cboUnitContractors.SelectedValue
                    Obj_svar.Str4 = Sql_Str


                    Obj_svar.Str5 = cboUnitOverStorageChargeFee.SelectedValue
                    Obj_svar.Flo1 = txtOverFlowCharge_StorageFree.Text
                    Obj_svar.Flo2 = txtRateOverStorageFee.Text
                    Obj_svar.Flo3 = txtMaximumContractors_Unit.Text
                    Obj_svar.Flo4 = txtRentalFix_Storage_Charge.Text
                    Obj_svar.Flo5 = .Rows(loop1).Cells("col_StorageDay").Value
                    ' The storage-day divisor is never stored below 1. A row with col_StorageDay 0
                    ' or -2 is saved with Flo5 = 1.
                    If Obj_svar.Flo5 <= 0 Then
                        Obj_svar.Flo5 = 1
                    End If

                    Obj_svar.FreeDay = CDbl(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(loop1).Cells("col_FreeDay").Value, GetType(Double)))
                    ' With rdFee checked, Str6 takes the unit text, Str8 takes the radio caption,
                    ' and Str7 and Str9 are empty. Otherwise Str6–Str9 take the package unit and
                    ' SKU-type cell values and tags.
                    If rdFee.Checked Then
                        Obj_svar.Str6 = .Rows(loop1).Cells("ColUnitStorageFee").Value
                        Obj_svar.Str7 = ""
                        Obj_svar.Str8 = rdFee.Text
                        Obj_svar.Str9 = ""
                    Else
                        Obj_svar.Str6 = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(loop1).Cells("ColUnitStorageFee_Package").Value, GetType(String))
                        Obj_svar.Str7 = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(loop1).Cells("ColUnitStorageFee_Package").Tag, GetType(String))
                        Obj_svar.Str8 = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(loop1).Cells("colTypeSkuStorage").Value, GetType(String))
                        Obj_svar.Str9 = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(loop1).Cells("colTypeSkuStorage").Tag, GetType(String))
                    End If

                    List_.Add(Obj_svar)
                Next

            End With
            ' The delete must come before the save: together they replace every storage-charge row
            ' for this customer and group with the grid contents.
            Obj_SeviceStorageCharge.DELETE_STORAGECHARGE(_Customer_Index, cboServiceChargeGroup.SelectedValue)
            Obj_SeviceStorageCharge.SAVESTORAGECHARGE(List_)
            ' SaveTypeFee is a form field set after the storage rows are written.
            SaveTypeFee = 1
            Obj_SeviceStorageCharge.DELETE_LOCATIONCHARGE(_Customer_Index, cboServiceChargeGroup.SelectedValue, "")
            ' By this point the storage rows are already saved and the location rows deleted. An
            ' empty location grid under rental-by-location stops here with a message, so no
            ' location rows are written.
            If chkRentalLocation.Checked Then
                If grdLocation.Rows.Count = 0 Then
                    W_Language.W_MSG_Information("กรุณาระบุ : ตำแหน่ง")
                    Exit Sub
                End If
            End If
            Dim Obj_LocationCharge As New ms_LocationServiceCharge
            Dim List_Location As New List(Of ms_LocationServiceCharge)
            ' Each location grid row becomes one ms_LocationServiceCharge. Only Str1 and Flo1
            ' carry grid values; the other Str fields are empty and the other Flo fields are 0.
            For loop1 As Int32 = 0 To grdLocation.Rows.Count - 1
                Obj_LocationCharge = New ms_LocationServiceCharge
                Obj_LocationCharge.ServiceCharge_Index = cboServiceCharge.SelectedValue
                Obj_LocationCharge.ServiceChargeGroup_Index = grdLocation.Rows(loop1).Cells("col_Location_ServiceChargeGroup_Index").Value
                Obj_LocationCharge.Location_Index = grdLocation.Rows(loop1).Cells("Co_Location_Index").Value
                Obj_LocationCharge.Customer_Index = _Customer_Index
                Obj_LocationCharge.Str1 = grdLocation.Rows(loop1).Cells("cbo_Str1").Value
                Obj_LocationCharge.Str2 = ""
                Obj_LocationCharge.Str3 = ""
                Obj_LocationCharge.Str4 = ""
                Obj_LocationCharge.Str5 = ""
                Obj_LocationCharge.Flo1 = grdLocation.Rows(loop1).Cells("col_Flo1").Value
                Obj_LocationCharge.Flo2 = 0
                Obj_LocationCharge.Flo3 = 0
                Obj_LocationCharge.Flo4 = 0
                Obj_LocationCharge.Flo5 = 0
                List_Location.Add(Obj_LocationCharge)
            Next
            Obj_SeviceStorageCharge.SAVELOCATIONCHARGE(List_Location)
            W_Language.W_MSG_Information_ByIndex("1")
            ' Disabling the button marks the storage tab as saved. The tab-change handler prompts
            ' to save only while this button is enabled.
            btnSaveStorageCharge.Enabled = False
            Dim ServiceChargeGroup_StorageFee As String = ""
            If cboServiceChargeGroup.SelectedValue IsNot Nothing Then

                ServiceChargeGroup_StorageFee = cboServiceChargeGroup.SelectedValue
            End If
            ' The grids are reloaded from storage for the same group so they show what was
            ' actually written.
            getStorageFee(_Customer_Index, ServiceChargeGroup_StorageFee)
            LoadServiceCharge(_Customer_Index, ServiceChargeGroup_StorageFee)
            LoadServiceChargeFixAmount(_Customer_Index, ServiceChargeGroup_StorageFee)
            txtServiceCharge.Text = cboServiceCharge.Text
            LoadShowServiceCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reset the entry fields for a new tier, whether or not rows exist or the user confirms. Only
    ''' after confirmation are the grid rows and the stored storage charges for the customer and
    ''' group removed.
    ''' </summary>
    Private Sub btnClearRateStorageFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRateStorageFee.Click
        Try

            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM Then
                Dim popup As New PopupEnterPassword
                popup.ShowDialog()
                popup.Dispose()
                ' passwordistrue is read after the dialog has closed; a false result cancels the
                ' whole action.
                If popup.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            txtRateStorageFee.Text = "0"
            cboUnitStorageFee.Enabled = True
            CheckEndRate = False

            txtQtyBeginStorageFee.Visible = True
            txtQtyEndStorageFee.Visible = True
            txtQtyBeginStorageFee.Text = "0"
            txtQtyEndStorageFee.Text = "0"
            txtStorageDay.Text = "1"
            CheckRate = 0
            Max = 0
            ChkRateStorageFee.Checked = False
            cboUnitStorageFee.Enabled = True
            If grdStorageFee.Rows.Count = 0 Then
                Exit Sub
            End If
            ' The grid is cleared before the delete call. If the delete throws, the rows are
            ' already gone from the screen and the error is shown.
            If W_Language.W_MSG_Confirm_ByIndex(5) = DialogResult.Yes Then
                grdStorageFee.Rows.Clear()
                Dim Obj_StorageFee As New SeviceStorageCharge
                Obj_StorageFee.DELETE_STORAGECHARGE(_Customer_Index, cboServiceChargeGroup.SelectedValue)
                Obj_StorageFee = Nothing
                grdStorageFee.Refresh()
                grdStorageFee.Update()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub cboProductType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' The empty-customer check uses Customer_Index, while the reload passes
            ' _Customer_Index and the currently selected group.
            If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Customer_Index, GetType(String)) = "" Then
                Exit Sub
            Else
                getStorageFee(_Customer_Index, cboServiceChargeGroup.SelectedValue)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnClearLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLocation.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM Then
                Dim popup As New PopupEnterPassword
                popup.ShowDialog()
                popup.Dispose()
                If popup.passwordistrue = False Then
                    Exit Sub
                End If
            End If

            ' After confirmation, all stored location charges for the customer and group are
            ' deleted and the grid is unbound. CheckLocation runs even when there were no rows or
            ' the user declined.
            If grdLocation.RowCount > 0 Then
                If W_Language.W_MSG_Confirm("คุณต้องการลบรายการตำแหน่งทั้งหมดใช่หรือไม่ ?") = DialogResult.Yes Then
                    Dim Obj As New SeviceStorageCharge
                    Obj.DELETE_LOCATIONCHARGE(_Customer_Index, cboServiceChargeGroup.SelectedValue, "")
                    grdLocation.DataSource = Nothing
                End If
            End If
            CheckLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnServiceChargeGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceChargeGroup.Click
        Try
            If String.IsNullOrEmpty(_Customer_Index) Then
                W_Language.W_MSG_Information("Please Select : " & lblCustomer.Text)
                Exit Sub
            End If
            ' The current group is captured before the group dialog opens, so it can be selected
            ' again once getCboServiceChargeGroup refills the combo. An empty value leaves the new
            ' selection as it is.
            Dim ServiceChargeGroup_String As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(cboServiceChargeGroup.SelectedValue, GetType(String))
            Dim frm As New frmServiceChargeGroup_Main(_Customer_Index, cboServiceCharge.SelectedValue)
            frm.ShowDialog()
            getCboServiceChargeGroup()
            If ServiceChargeGroup_String <> "" Then
                cboServiceChargeGroup.SelectedValue = ServiceChargeGroup_String
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form. A form-level KeyDown sees keys typed into child controls only when
    ''' KeyPreview is true.
    ''' </summary>
    Private Sub frmConfigServiceRate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAddServiceCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddServiceCharge.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM Then
                Dim popup As New PopupEnterPassword
                popup.ShowDialog()
                popup.Dispose()
                If popup.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' After the service-charge editor closes, the service-charge combo and the service
            ' list are reloaded so new or changed entries appear.
            Dim ShowAction As New frmServiceCharge_Main
            ShowAction.Icon = Me.Icon
            ShowAction.ShowDialog()
            getCboServiceCharge()
            LoadShowServiceCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unbinding the product grid clears it on screen only; no stored data is deleted here.
    ''' </summary>
    Private Sub btnClearSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSku.Click
        If grdProduct.Rows.Count > 0 Then
            grdProduct.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Any change of the handling SKU type discards the product list, so products picked for the
    ''' previous type are not kept.
    ''' </summary>
    Private Sub cboSkuType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSkuType_Handling.SelectedIndexChanged
        Try
            If grdProduct.Rows.Count > 0 Then
                grdProduct.DataSource = Nothing
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub cboUnitStorageFee_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnitStorageFee.SelectedValueChanged
        Try
            ' Any non-Nothing unit resets the begin quantity to 0 and makes it read-only; the
            ' "1","9" branch and the Else branch act the same. A Nothing selection leaves the
            ' field as it was, and a checked ChkRateStorageFee forces read-only in every case.
            Select Case cboUnitStorageFee.SelectedValue
                Case Nothing
                Case "1", "9"
                    txtQtyBeginStorageFee.Text = "0"
                    txtQtyBeginStorageFee.ReadOnly = True
                Case Else
                    txtQtyBeginStorageFee.Text = "0"
                    txtQtyBeginStorageFee.ReadOnly = True
            End Select
            If ChkRateStorageFee.Checked Then
                txtQtyBeginStorageFee.ReadOnly = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM Then
                Dim popup As New PopupEnterPassword
                popup.ShowDialog()
                popup.Dispose()
                If popup.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' The service selected in grdShowService can be cancelled only when the grid has rows
            ' and its status is not "0". The user must also confirm, and the row must carry a
            ' default process id.
            If grdShowService.RowCount = 0 Then
                Exit Sub
            End If
            If grdShowService.CurrentRow.Cells("Col_Status").Value = "0" Then
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm("คุณต้องการยกเลิกค่าบริการ : " & grdShowService.CurrentRow.Cells("Col_Name").Value & " ใช่หรือไม่ ") = DialogResult.No Then
                Exit Sub
            End If
            Dim OBJ_SERVICECHARGE As New SeviceStorageCharge
            Dim Process As Object
            Process = grdShowService.CurrentRow.Cells("col_DEFAULT_Process_Id").Value
            If Process = Nothing Then
                Exit Sub
            Else
                ' Cancelling removes the service's storage and handling charges by its Col_Index.
                ' Location charges are deleted by customer only, with empty strings for the group
                ' and the third argument.
                OBJ_SERVICECHARGE.DELETE_STORAGECHARGE_ALL(_Customer_Index, grdShowService.CurrentRow.Cells("Col_Index").Value)
                OBJ_SERVICECHARGE.DELETE_LOCATIONCHARGE(_Customer_Index, "", "")
                OBJ_SERVICECHARGE.DELETE_HANDLINGCHARGE_ALL(_Customer_Index, grdShowService.CurrentRow.Cells("Col_Index").Value)
            End If
            CheckEndRate = False
            OBJ_SERVICECHARGE = Nothing
            LoadShowServiceCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the group reloads every charge view for the newly selected group through
    ''' LoadShowAllCharge.
    ''' </summary>
    Private Sub cboServiceChargeGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceChargeGroup.SelectedIndexChanged
        Try
            LoadShowAllCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub tbcServiceChargeConfig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcServiceChargeConfig.SelectedIndexChanged
        Try
            Dim CheckServiceChargeGroup As String = ""
            chkActiveGroup.Checked = False
            If cboServiceChargeGroup.SelectedValue IsNot Nothing Then
                CheckServiceChargeGroup = cboServiceChargeGroup.SelectedValue
                ' SelectedItem is cast to DataRowView, so the combo must be bound to DataView rows
                ' that include IsActiveGroup. Otherwise the cast throws and the error is shown.
                chkActiveGroup.Checked = CType(CType(cboServiceChargeGroup.SelectedItem, DataRowView)("IsActiveGroup"), Boolean)
            End If
            ' An enabled save button means unsaved edits on that tab. Yes saves through the click
            ' handler, and No reloads from storage, discarding the edits. The handling tab is
            ' processed before the storage tab.
            If btnSaveHandling.Enabled Then
                If W_Language.W_MSG_Confirm("คุณต้องการบันทึกข้อมูล " & Chr(13) & tbpHandlingCharge.Text & " ใช่หรือไม่ ?") = DialogResult.Yes Then
                    btnSaveHandling_Click(sender, e)
                Else
                    LoadServiceCharge(_Customer_Index, CheckServiceChargeGroup)
                End If
            End If


            If btnSaveStorageCharge.Enabled Then
                If W_Language.W_MSG_Confirm("คุณต้องการบันทึกข้อมูล " & Chr(13) & tbpStorageCharge.Text & " ใช่หรือไม่  ?") = DialogResult.Yes Then
                    ' Calling the save handler directly runs its full validation. If a check fails
                    ' it returns early, the button stays enabled, and the edits remain on screen.
                    btnSaveStorageCharge_Click(sender, e)
                Else
                    getStorageFee(_Customer_Index, CheckServiceChargeGroup)
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
