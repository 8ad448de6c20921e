' Maintains one customer's handling charges and storage locations on the service charge form. A
' duplicate check compares the chosen charge with rows already in the service charge grid and with
' stored records from the data layer, using the key of whichever basis is checked: unit, truck,
' container or document reference. Saving turns every grid row into a handling record, deletes the
' customer's stored handling charges for the selected group, then writes the list and reloads the
' grids. Adding locations merges rows picked in a popup into the location grid, skipping ones
' already present and stamping each with the current storage fee settings. Other handlers delete
' single rows, optionally behind a password popup, and route a double-clicked service to its tab.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True and shows one message when the selected charge already exists, either in the
    ''' bound grid table or in stored data for _Customer_Index. Each checked basis tests the grid
    ''' first, then the data layer, and exits at the first duplicate found.
    ''' </summary>
    Private Function chkDuplicateChargeType() As Boolean
        Try
            Dim DTtemp As New BelvaLia_Datalayer.svar_Handling(BelvaLia_Datalayer.svar_Handling.enuOperation_Type.SEARCH)
            Dim strFilter As String = ""

            ' Every value is quoted as text in a DataTable.Select filter. For example, service
            ' charge 5, group 7 and document type 3 give ServiceCharge_Index='5' AND
            ' ServiceChargeGroup_Index='7' AND DocumentType_Index='3'.
            strFilter = "     ServiceCharge_Index='" & cboServiceCharge.SelectedValue & "' "
            strFilter &= "     AND ServiceChargeGroup_Index='" & cboServiceChargeGroup.SelectedValue & "' "
            strFilter &= "     AND DocumentType_Index='" & CboDocumentType.SelectedValue & "' "

            Dim Dtu() As DataRow
            Dim Dtv() As DataRow
            Dim Dtw() As DataRow
            Dim Dty() As DataRow
            ' The result starts False, and the checks below can only set it to True.
            chkDuplicateChargeType = False
            ' For the unit basis, the grid filter has no unit column, so any grid row with the
            ' same service, group and document type counts as a duplicate. The unit fee is passed
            ' only to the stored check.
            If rdUnit.Checked = True Then
                If grdServiceCharge.RowCount > 0 Then
                    ' Commits pending edits on the bound table before it is filtered.
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()

                    Dtu = CType(grdServiceCharge.DataSource, DataTable).Select(strFilter)
                    If Dtu.Length > 0 Then
                        chkDuplicateChargeType = True
                    End If
                End If

                ' The kind string UNIT, TRUCK, CONT or DOC tells the data layer which key the
                ' fourth argument holds. A stored match alone is enough to mark a duplicate.
                If DTtemp.CheckDuplicate_Handling(_Customer_Index, "UNIT", CType(CboDocumentType.SelectedValue, String), cboUnitFee.SelectedValue, cboServiceCharge.SelectedValue, cboServiceChargeGroup.SelectedValue) = True Then
                    chkDuplicateChargeType = True
                End If
                ' Exiting here keeps later bases from showing a second message.
                If chkDuplicateChargeType = True Then
                    W_Language.W_MSG_Information("การคิดเงินแบบ : " & rdUnit.Text & " ซ้ำ")
                    Exit Function
                End If
            End If
            If rdTruck.Checked = True Then
                If grdServiceCharge.RowCount > 0 Then
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                    ' The truck key is added only when the grid has rows. Each later block appends
                    ' to the same strFilter, so its filter keeps any conditions already added.
                    strFilter &= " AND VehicleType_Index='" & cboTruckType.SelectedValue & "' "
                    Dtv = CType(grdServiceCharge.DataSource, DataTable).Select(strFilter)
                    If Dtv.Length > 0 Then
                        chkDuplicateChargeType = True
                    End If
                End If

                If DTtemp.CheckDuplicate_Handling(_Customer_Index, "TRUCK", CType(CboDocumentType.SelectedValue, String), cboTruckType.SelectedValue, cboServiceCharge.SelectedValue, cboServiceChargeGroup.SelectedValue) = True Then
                    chkDuplicateChargeType = True
                End If
                If chkDuplicateChargeType = True Then
                    W_Language.W_MSG_Information("การคิดเงินแบบ  : " & rdTruck.Text & " ซ้ำ")
                    Exit Function
                End If
            End If
            If rdCtnr.Checked = True Then
                If grdServiceCharge.RowCount > 0 Then
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                    ' The container size selection is added as Container_Index.
                    strFilter &= " AND Container_Index='" & cboCtnrSize.SelectedValue & "' "
                    Dtw = CType(grdServiceCharge.DataSource, DataTable).Select(strFilter)
                    If Dtw.Length > 0 Then
                        chkDuplicateChargeType = True
                    End If
                End If

                If DTtemp.CheckDuplicate_Handling(_Customer_Index, "CONT", CType(CboDocumentType.SelectedValue, String), cboCtnrSize.SelectedValue, cboServiceCharge.SelectedValue, cboServiceChargeGroup.SelectedValue) = True Then
                    chkDuplicateChargeType = True
                End If
                If chkDuplicateChargeType = True Then
                    W_Language.W_MSG_Information("การคิดเงินแบบ  : " & rdCtnr.Text & " ซ้ำ")
                    Exit Function
                End If
            End If
            If rdDocRef.Checked = True Then
                If grdServiceCharge.RowCount > 0 Then
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                    ' The selected document reference is added as DocumentRef.
                    strFilter &= " AND DocumentRef='" & cboDocumentRef.SelectedValue & "' "

                    Dty = CType(grdServiceCharge.DataSource, DataTable).Select(strFilter)
                    If Dty.Length > 0 Then
                        chkDuplicateChargeType = True
                    End If
                End If

                If DTtemp.CheckDuplicate_Handling(_Customer_Index, "DOC", CType(CboDocumentType.SelectedValue, String), cboDocumentRef.SelectedValue, cboServiceCharge.SelectedValue, cboServiceChargeGroup.SelectedValue) = True Then
                    chkDuplicateChargeType = True
                End If
                If chkDuplicateChargeType = True Then
                    W_Language.W_MSG_Information("การคิดเงินแบบ  : " & rdDocRef.Text & " ซ้ำ")
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' Rethrows so the calling handler's catch shows the error.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Replaces the stored handling charges of the selected group with exactly the rows now in
    ''' grdServiceCharge, then reloads the lists and disables saving.
    ''' </summary>
    Private Sub btnSaveHandling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHandling.Click
        Try

            ' A group is required because the delete below removes charges by customer and group.
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If

            Dim v As New BelvaLia_Datalayer.svar_Handling
            Dim ls As New List(Of BelvaLia_Datalayer.svar_Handling)
            ' Without a customer there is nothing to save to, so the handler returns without a
            ' message.
            If _Customer_Index = "" Then
                Exit Sub
            End If

            ' An empty grid stops here with message 6, so a save never deletes a group's charges
            ' without writing replacements.
            If grdServiceCharge.Rows.Count = 0 Then
                W_Language.W_MSG_Information_ByIndex(6)
                Exit Sub
            End If

            If grdServiceCharge.Rows.Count > 0 Then
                CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                Dim dt As New DataTable
                ' dt becomes the grid's bound table itself; the new DataTable created above is
                ' discarded.
                dt = grdServiceCharge.DataSource

                ' Each row becomes a new record. Handling_Index and StorageFee_Index are left
                ' blank, Str1 takes UnitType, Description takes UnitName, and the spare Str and
                ' Flo fields are cleared.
                For Each dr As DataRow In dt.Rows
                    v = New BelvaLia_Datalayer.svar_Handling

                    v.Handling_Index = ""
                    v.StorageFee_Index = ""
                    v.ServiceCharge_Index = dr("ServiceCharge_Index").ToString
                    v.Customer_Index = _Customer_Index
                    v.DocumentType_Index = dr("DocumentType_Index").ToString
                    v.ServiceFee_Unit_Index = dr("ServiceFee_Unit_Index").ToString
                    ' Process_Id, Rate, Minimumrate and the Is flags are assigned without
                    ' ToString, so VB converts them to the field types. A value that cannot
                    ' convert raises here, inside the loop and before any delete runs.
                    v.Process_id = dr("Process_Id") ' Description ใน grid คือ process 
                    v.Rate = dr("Rate")
                    v.Minimumrate = dr("Minimumrate")
                    v.Description = dr("UnitName").ToString
                    v.Container_Index = dr("Container_Index").ToString
                    v.VehicleType_Index = dr("VehicleType_Index").ToString
                    v.DocumentRef = dr("DocumentRef").ToString
                    v.Currency_Index = dr("Currency_Index").ToString
                    v.Str1 = dr("UnitType").ToString
                    v.Str2 = ""
                    v.Str3 = ""
                    v.Str4 = ""
                    v.Str5 = ""
                    v.Flo1 = 0
                    v.Flo2 = 0
                    v.Flo3 = 0
                    v.Flo4 = 0
                    v.Flo5 = 0
                    v.ProductType_Index = dr("ProductType_Index").ToString
                    v.HandlingType_Index = ""
                    v.ServiceGroup_Id = 0
                    v.Type = dr("Type").ToString
                    v.Type_Index = dr("Type_Index").ToString
                    v.ServiceChargeGroup_Index = dr("ServiceChargeGroup_Index").ToString
                    v.IsAuto = dr("IsAuto")
                    v.IsActive = dr("IsActive")
                    v.IsOverflow = dr("IsOverflow")
                    v.IsFraction = dr("IsFraction")
                    v.IsHandlingType = dr("IsHandlingType")
                    v.HandlingType_Index = dr("HandlingType_Index").ToString
                    ls.Add(v)


                Next

                Dim db As New BelvaLia_Datalayer.SeviceStorageCharge
                ' The delete runs before the save, so the group's stored charges end up as the
                ' list built above and nothing else.
                db.DELETE_HANDLINGGROUPCHARGE(_Customer_Index, CStr(cboServiceChargeGroup.SelectedValue))
                db.SAVEHANDLINGCHARGE(ls)

                ' Both save flags are set to 1 only after the write succeeds.
                SaveType = 1
                SaveTypeSku = 1
                W_Language.W_MSG_Information_ByIndex("1")

                Dim strServiceChargeGroup_Index As String = ""
                If cboServiceChargeGroup.SelectedValue IsNot Nothing Then
                    strServiceChargeGroup_Index = CStr(cboServiceChargeGroup.SelectedValue)
                End If
                ' Reloads from stored data so the grids show what was written rather than the
                ' edited rows.
                LoadServiceCharge(_Customer_Index, strServiceChargeGroup_Index) 'load ค่าบริการที่คิดเงิน
                LoadShowServiceCharge() 'load ค่าบริการที่เลือกและตรงตามเงื่อนไข
                btnSaveHandling.Enabled = False

                ' The product grid is cleared after a save.
                grdProduct.DataSource = Nothing
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the location popup and appends the picked locations, minus those already in
    ''' grdLocation, stamped with the current storage fee unit, overflow charge and group.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If

            ' The dialog is modal, so f.DTtemp is read only after the user closes it.
            Dim f As New frmLocation_Popup
            f.ShowDialog()


            Dim Dtemp As New System.Data.DataTable
            Dtemp = f.DTtemp 'dt ของ location ที่เลือกมาจาก popup

            ' No selection returns before any storage field is reset.
            If Dtemp Is Nothing Then
                Exit Sub
            End If
            If Dtemp.Rows.Count = 0 Then
                Exit Sub
            End If

            ' From here on, the storage fields are reset even if every picked location turns out
            ' to be in the grid already.
            chkRentalUnit.Checked = False
            ' The overflow charge is kept before these fields are reset, so Flo1 on every added
            ' row holds the entered value.
            Dim strOverFlowCharge As String = txtOverFlowCharge_StorageFree.Text
            txtOverFlowCharge_StorageFree.Text = 0
            txtRateOverStorageFee.Text = 0
            txtMaximumContractors_Unit.Text = 0

            Dim Dthandling As New System.Data.DataTable
            Dthandling = grdLocation.DataSource
            Dim dtMerge As New System.Data.DataTable
            ' Clone copies only the schema, so dtMerge starts empty with the popup's columns.
            dtMerge = Dtemp.Clone

            ' Deduplicates on Location_index against the grid table, or takes every row when the
            ' grid has no table. For example, a popup with L1 and L2 and a grid holding L2 adds
            ' only L1.
            For Each dr As DataRow In Dtemp.Rows
                If Dthandling Is Nothing Then
                    dtMerge.Rows.Add(dr.ItemArray)
                Else

                    Dim Row() As DataRow
                    Row = Dthandling.Select("Location_index='" & dr("Location_index") & "'")

                    If Row.Length > 0 Then
                    Else
                        dtMerge.Rows.Add(dr.ItemArray)
                    End If
                End If
            Next

            If dtMerge Is Nothing Then
                Exit Sub
            End If

            ' All picked locations were already present, so nothing is added and the save button
            ' is left as it was.
            If dtMerge.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Missing columns are added so the stamping below can write to them.
            With dtMerge.Columns
                If .Contains("ServiceFee_Unit_Index") = False Then .Add(New System.Data.DataColumn("ServiceFee_Unit_Index", GetType(System.String)))
                If .Contains("Flo1") = False Then .Add(New System.Data.DataColumn("Flo1", GetType(System.Double)))
                If .Contains("ServiceChargeGroup_Index") = False Then .Add(New System.Data.DataColumn("ServiceChargeGroup_Index", GetType(System.String)))
                If .Contains("ServiceChargeGroup_desc") = False Then .Add(New System.Data.DataColumn("ServiceChargeGroup_desc", GetType(System.String)))
            End With


            For Each dr As DataRow In dtMerge.Rows
                dr("ServiceFee_Unit_Index") = cboUnitStorageFee.SelectedValue
                ' Flo1 is a Double column fed with text. Text that does not convert raises, and
                ' the catch below shows the error.
                dr("Flo1") = strOverFlowCharge 'เศษเกิน
                dr("ServiceChargeGroup_Index") = cboServiceChargeGroup.SelectedValue
                dr("ServiceChargeGroup_desc") = cboServiceChargeGroup.Text
            Next
            ' Marks the new rows Unchanged before they are bound or merged.
            dtMerge.AcceptChanges()

            ' The first batch binds dtMerge itself. Later batches are merged into the table
            ' already bound to the grid.
            If grdLocation.RowCount = 0 Then
                grdLocation.DataSource = dtMerge
            Else
                Dim dt As New DataTable
                dt = grdLocation.DataSource
                dt.Merge(dtMerge)
            End If

            btnSaveStorageCharge.Enabled = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stored fixed-amount charge of the current grdFixAmount row after an optional
    ''' password check and a confirmation, then reloads that list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelFixamount.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim Frm As New PopupEnterPassword
                Frm.ShowDialog()
                Frm.Dispose()
                ' passwordistrue is read from the closed popup, and only a True result lets the
                ' delete go on.
                If Frm.passwordistrue = False Then Exit Sub
            End If
            If grdFixAmount.Rows.Count = 0 Then
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex("5") = System.Windows.Forms.DialogResult.Yes Then
                Dim db As New BelvaLia_Datalayer.SeviceStorageCharge
                ' The Handling index is read from the current row's ColHandling_Index cell.
                db.DELETE_HANDLINGCHARGE_BY_Handling_index(grdFixAmount.Rows(grdFixAmount.CurrentRow.Index).Cells("ColHandling_Index").Value)
                btnAddFixamount.Enabled = True
                btnDelFixamount.Enabled = True

                Me.txtFixAmountRate.Text = ""
                Me.txtRemark.Text = ""
                ' Clears the rate and remark inputs and sets SaveTypeFix to 0.
                SaveTypeFix = 0

                ' The grid is not edited locally; reloading for the customer and group makes the
                ' deleted row disappear.
                LoadServiceChargeFixAmount(_Customer_Index, cboServiceChargeGroup.SelectedValue)
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current service charge row from stored data and then from the grid, after the
    ''' same optional password check and a confirmation.
    ''' </summary>
    Private Sub btnClearUnload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUnload.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim Frm As New PopupEnterPassword
                Frm.ShowDialog()
                Frm.Dispose()
                If Frm.passwordistrue = False Then Exit Sub
            End If

            If grdServiceCharge.Rows.Count > 0 Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Dim db As New BelvaLia_Datalayer.SeviceStorageCharge
                Dim handlingindex As String
                ' The helper turns the cell value into a String before it is passed to the delete.
                handlingindex = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdServiceCharge.CurrentRow.Cells("col_Handling_Index").Value, GetType(String))
                db.DELETE_HANDLINGCHARGE_BY_Handling_index(handlingindex)
                ' The row is removed from the grid only after the stored delete returns, so a
                ' failing delete leaves the row on screen.
                grdServiceCharge.Rows.RemoveAt(grdServiceCharge.CurrentRow.Index)
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current product row from the grid only; nothing is deleted in stored data here.
    ''' </summary>
    Private Sub btnDelSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelSku.Click
        If grdProduct.Rows.Count > 0 Then
            grdProduct.Rows.RemoveAt(grdProduct.CurrentRow.Index)
        End If

    End Sub

    ''' <summary>
    ''' Opens the tab that edits the double-clicked service and selects that service there.
    ''' </summary>
    Private Sub grdShowService_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdShowService.CellDoubleClick
        Try
            Dim proceess As Object = grdShowService.Rows(e.RowIndex).Cells("col_DEFAULT_Process_Id").Value
            ' Process 21 opens the storage tab and 22 the billing tab. Any other process is also
            ' written to cboProcess before the handling tab opens.
            If proceess = "21" Then
                tbcServiceChargeConfig.SelectTab(tbpStorageCharge)
            ElseIf proceess = "22" Then
                tbcServiceChargeConfig.SelectTab(tbpBillingCharge)
            Else
                cboProcess.SelectedValue = CInt(grdShowService.Rows(e.RowIndex).Cells("col_DEFAULT_Process_Id").Value)
                tbcServiceChargeConfig.SelectTab(tbpHandlingCharge)
            End If

            ' In every case the service is selected, its group list is rebuilt, and all charges
            ' are reloaded.
            cboServiceCharge.SelectedValue = grdShowService.Rows(e.RowIndex).Cells("Col_Index").Value
            getCboServiceChargeGroup()
            LoadShowAllCharge()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
