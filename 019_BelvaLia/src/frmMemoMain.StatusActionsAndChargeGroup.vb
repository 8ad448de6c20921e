' Backs the memo editing form's status actions (confirm, cancel, reset) and its charge entry:
' picking a service charge group, choosing a handling rate, pricing a line and rebuilding or
' extending the memo detail grid. Each status change goes through MemoTransaction.UDATE_STATUS,
' and the form-level _Status is updated only when that call returns True, followed by ManageButtom
' to refresh the buttons. Grid changes end by renumbering Col_Seq from 1, and edits end by calling
' sumAmount. The selected customer in _Cus_Index and the selected service charge both scope the
' group and rate lookups, so they must be set before those handlers run.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Partial Public Class frmMemoMain
    Inherits System.Windows.Forms.Form

#Region " Constant & Variable "
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        NULL = 5
    End Enum

#End Region

#Region " Method "


    ''' <summary>
    ''' Computes the line amount as unit price times charge value times hours, and treats a blank,
    ''' non-numeric, zero or negative hour as 1 because Val returns 0 for text it cannot read. For
    ''' example, price 12.5 and charge value 4 give 50 with no hours and 100 with hours 2. If either
    ''' input is not numeric, nothing changes. If either is zero or negative, the old amount stays
    ''' but quantity still copies the charge value.
    ''' </summary>
    Private Sub CalculatePrice()
        Try
            Dim sum As Double = 0
            If Not (IsNumeric(txtUnitPrice.Text) And IsNumeric(txtCharge_Value.Text)) Then Exit Sub
            If CDbl(txtUnitPrice.Text) > 0 And CDbl(txtCharge_Value.Text) > 0 Then
                txtAmount.Text = (CDbl(txtUnitPrice.Text) * CDbl(txtCharge_Value.Text)) * IIf(Val(txtHour.Text) <= 0, 1, CDbl(Val(txtHour.Text)))
            End If
            txtQty.Text = txtCharge_Value.Text
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " Event "
 
    
#End Region


  

    ''' <summary>
    ''' Recomputes Col_Amount as rate times charge value only when one of those two columns was
    ''' edited, then re-totals. An empty cell makes CDbl fail, and the message box shows that error
    ''' instead of an amount.
    ''' </summary>
    Private Sub dgvMemoDetail_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMemoDetail.CellEndEdit
        Try
            Dim columnIndex As String
            columnIndex = Me.dgvMemoDetail.CurrentCell.ColumnIndex

            Select Case columnIndex
                Case Me.dgvMemoDetail.Columns.Item("Col_RatePerItem").Index, Me.dgvMemoDetail.Columns.Item("col_Charge_Value").Index
                    dgvMemoDetail.CurrentRow.Cells("Col_Amount").Value = CDbl(dgvMemoDetail.CurrentRow.Cells("Col_RatePerItem").Value) * CDbl(dgvMemoDetail.CurrentRow.Cells("col_Charge_Value").Value)
            End Select
            If dgvMemoDetail.Rows.Count > 0 Then sumAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A customer must be chosen first because the group dialog and the group list are both scoped
    ''' to _Cus_Index and the selected service charge.
    ''' </summary>
    Private Sub btnServiceChargeGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnServiceChargeGroup.Click
        Try
            If String.IsNullOrEmpty(_Cus_Index) Then
                W_Language.W_MSG_Information("Please Select : " & lblCustomer.Text)
                Exit Sub
            End If
            Dim SCG As String
            ' The current group is kept before the dialog opens because reloading the combo's
            ' DataSource below resets its selection.
            SCG = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(cboServiceChargeGroup.SelectedValue, GetType(String))
            Dim frm As New frmServiceChargeGroup_Main(_Cus_Index, cboServiceCharge.SelectedValue)
            frm.ShowDialog()
            frm.Dispose()

            getCboServiceChargeGroup()
            ' The old group is restored only if one was chosen. If that group was deleted in the
            ' dialog, it is no longer in the reloaded list.
            If SCG <> "" Then cboServiceChargeGroup.SelectedValue = SCG

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the groups for the current customer and service charge into the combo, showing
    ''' Description and storing ServiceChargeGroup_Index. Errors go back to the caller, which
    ''' reports them.
    ''' </summary>
    Sub getCboServiceChargeGroup()
        Try
            Dim svar As New svar_ServiceChargeGroup
            svar.SearchData_Click(_Cus_Index, cboServiceCharge.SelectedValue, "")
            With cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = svar.DataTable
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Escape closes the form, which runs the save prompt in FormClosing. Ctrl+Shift+C opens the
    ''' billing memo settings only when the USE_WINDOWNS_CONFIG key is enabled.
    ''' </summary>
    Private Sub frmMemoMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
         
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim c As New WMS_STD_Formula.config_CustomSetting
                If c.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim FConfig As New WMS_STD_CONFIGURATION.frmConfigBillingMemo
                    FConfig.ShowDialog()
                    FConfig.Dispose()
                    Dim lang As New W_Language
                    ' After the settings dialog, labels and grid column headers are reapplied so
                    ' that any language change shows without reopening the form.
                    lang.SwitchLanguage(Me, enuFormName.FORM_BILLINGMEMO_MAIN)
                    lang.SW_Language_Column(Me, Me.dgvMemoDetail, enuFormName.FORM_BILLINGMEMO_MAIN)
                    lang = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns on the editing actions and turns off Edit itself, so the memo stays in edit mode until
    ''' other code changes the buttons.
    ''' </summary>
    Private Sub btnEdit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            btnSVChargeOther.Enabled = True
            btnDelete.Enabled = True
            btnSave.Enabled = True
          
            btnReload.Enabled = True
            btnOtherChargeConfig.Enabled = True
            btnEdit.Enabled = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ' บันทาทข้อมูลอัติโนมัติ เมื่อปิดหน้าจอโดยงไม่บันทัด
    Private Sub frmMemoMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only while Save is enabled. Answering Yes cancels the close and
            ' saves, so the form stays open. Answering No lets it close without saving.
            If btnSave.Enabled Then
                If MessageBox.Show("คุณต้องการบันทึกข้อมูลใช่หรือไม่ ", "ยืนยันการบันทึกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True
                    btnSave_Click(sender, New System.EventArgs)
                End If
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnConfrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfrim.Click

        Dim objMemo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)

        Try
            If W_Language.W_MSG_Confirm("ท่านต้องการยืนยันเอกสารเลขที่ " & txtMemoID.Text & " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                If objMemo.UDATE_STATUS(_Memo_Index, 3) = True Then
                    W_Language.W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว")
                    ' A confirmed memo has status 3, the status the invoice picks memos by. _Status
                    ' changes only after the database update reports success.
                    _Status = 3
                    ManageButtom()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยืนยันรายการได้ ระบบทำงานผิดพลาด")
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim objMemo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)

        Try
            If W_Language.W_MSG_Confirm("ท่านต้องการยกเอกสารเลขที่ " & txtMemoID.Text & " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                ' The password prompt is only required when the memo is in the UPDATE status
                ' value. Other statuses go straight to the cancel update, and closing the password
                ' box without a correct entry aborts the cancel.
                If _Status = MemoTransaction.enuOperation_Type.UPDATE Then
                    Dim frm As New WMS_STD_Master.PopupEnterPassword
                    frm.ShowDialog()
                    Dim passwordOk As Boolean = frm.passwordistrue
                    frm.Dispose()
                    If Not passwordOk Then
                        Return
                    End If
                End If

                If objMemo.UDATE_STATUS(_Memo_Index, MemoTransaction.enuOperation_Type.CANCEL) = True Then
                    W_Language.W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    _Status = MemoTransaction.enuOperation_Type.CANCEL
                    ManageButtom()
                    ' The form closes only after a successful cancel. On failure it stays open
                    ' with the status unchanged.
                    Me.Close()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                End If

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the memo detail from scratch. Existing memo rows for this document plan and process
    ''' are deleted, then regenerated automatically and bound to the grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        Try
            If MessageBox.Show("คุณต้องการลบรายการเก่า Auto รายการใหม่ ใช่หรือไม่", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Dim objMemo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)
                objMemo.deleteHaveMemo(_DocumentPlan_Index, _Process_ID)
                objMemo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.PLAN_MEMO, _DocumentPlan_Index, _Process_ID, "")
                Me.dgvMemoDetail.DataSource = objMemo.DataTable

                ' The header text fields Str1 to Str6 are taken from the first regenerated row.
                ' With no rows, the fields keep their old text.
                If objMemo.DataTable.Rows.Count > 0 Then
                    Dim dr As DataRow
                    dr = objMemo.DataTable.Rows(0)
                    txtStr1.Text = dr("Str1").ToString
                    txtStr2.Text = dr("Str2").ToString
                    txtStr3.Text = dr("Str3").ToString
                    txtStr4.Text = dr("Str4").ToString
                    txtStr5.Text = dr("Str5").ToString
                    txtStr6.Text = dr("Str6").ToString
                End If
              
                ' Sequence numbers are assigned from 1 before saving so that the saved rows carry
                ' the new order. For example, three rows get 1, 2 and 3.
                For i As Integer = 1 To Me.dgvMemoDetail.Rows.Count
                    Me.dgvMemoDetail.Rows(i - 1).Cells("Col_Seq").Value = i
                Next
                btnSave_Click(sender, e)
                sumAmount()

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A customer ID is required because the manual charge picker is filtered by customer and
    ''' document type.
    ''' </summary>
    Private Sub btnOtherChargeConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherChargeConfig.Click

        Try
            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(9)
                Exit Sub
            End If
            Dim frmMemoCharge As New frmMemoChargeManual(_DocumenType_Index)
            frmMemoCharge.Customer_Index = Cus_Index
            frmMemoCharge.ShowDialog()

            If frmMemoCharge.boolConfirm Then
                ' For each picked handling, a memo line is generated for that handling index and
                ' merged into the grid's table. AcceptChanges runs before and after each merge, so
                ' the merged rows are marked unchanged rather than added.
                For Each dr As DataRow In frmMemoCharge.drArrReturnData
                    Dim dt As New DataTable
                    CType(Me.dgvMemoDetail.DataSource, DataTable).AcceptChanges()
                    dt = DirectCast(Me.dgvMemoDetail.DataSource, DataTable)

                    Dim objMemo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)
                    objMemo.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.PLAN_MEMO, _DocumentPlan_Index, _Process_ID, dr("Handling_Index").ToString)
                    dt.Merge(objMemo.DataTable)
                    dt.AcceptChanges()

                Next

                For i As Integer = 1 To Me.dgvMemoDetail.Rows.Count
                    Me.dgvMemoDetail.Rows(i - 1).Cells("Col_Seq").Value = i
                Next
            End If
            ' The picker is disposed whether or not the user confirmed, but only after its
            ' returned rows have been read.
            frmMemoCharge.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Lists the active handling rates for the chosen group and the current customer, with the
    ''' cheapest first. Quotes in both indexes are doubled before they go into the filter text.
    ''' </summary>
    Private Sub cboServiceChargeGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServiceChargeGroup.SelectionChangeCommitted
        Try
            Dim Handling_Index As String
            Handling_Index = ""
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                Handling_Index = ""
            End If
            Handling_Index = Me.cboServiceChargeGroup.SelectedValue
            Dim sql As String
            sql = ""
            Dim svar As New svar_Handling, dt As New DataTable

            sql &= " and ServiceChargeGroup_index ='" & Replace(Handling_Index, "'", "''") & "'"
            sql &= " and Customer_index ='" & Replace(_Cus_Index, "'", "''") & "' and IsActive = 1"
            sql &= " Order By Rate asc "  
            svar.getServiceHandling(sql)
            dt = svar.DataTable
            Me.grdServiceCharge.DataSource = dt
            ' With no rates the picker stays hidden. With exactly one rate, that rate is applied
            ' at once with quantity 1; for example, a rate of 150 shows as 150.000. With several
            ' rates, the panel opens so the user can double-click one.
            If dt.Rows.Count = 0 Then
                Me.pnlCharge_ServiceChargeGroup.Visible = False
            ElseIf dt.Rows.Count = 1 Then
                Me.pnlCharge_ServiceChargeGroup.Visible = False
                txtCharge_Value.Text = "1"
                txtQty.Text = "1"
                txtUnitPrice.Text = FormatNumber(CDbl(dt.Rows(0).Item("Rate")), 3)
                txtDes.Text = CStr(dt.Rows(0).Item("Description").ToString)
            Else
                Me.pnlCharge_ServiceChargeGroup.Visible = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the double-clicked rate the same way as the single-rate case above. Header clicks
    ''' have a row index of -1 and are ignored.
    ''' </summary>
    Private Sub grdServiceCharge_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdServiceCharge.CellDoubleClick
        Try
            If Me.grdServiceCharge.RowCount = 0 Then Exit Sub
            If e.RowIndex <= -1 Then Exit Sub
            Me.pnlCharge_ServiceChargeGroup.Visible = False
            txtCharge_Value.Text = "1"
            txtQty.Text = "1"
            txtUnitPrice.Text = FormatNumber(CDbl(Me.grdServiceCharge.Rows(e.RowIndex).Cells("ColRate").Value), 3)
            txtDes.Text = CStr(Me.grdServiceCharge.Rows(e.RowIndex).Cells("Description").Value)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnClosepnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosepnl.Click
        Me.pnlCharge_ServiceChargeGroup.Visible = False
    End Sub

    ''' <summary>
    ''' Pricing reruns on every keystroke in the hours box, so the amount follows partial input as
    ''' it is typed.
    ''' </summary>
    Private Sub txtHour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHour.TextChanged
        Try
            CalculatePrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub CmdResetStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdResetStatus.Click
        Dim objMemo As New MemoTransaction(MemoTransaction.enuOperation_Type.UPDATE)

        Try
            If W_Language.W_MSG_Confirm("ท่านต้องการ Reset สถานะเอกสาร " & txtMemoID.Text & " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                ' Password protection and the reset both apply only to the UPDATE status value,
                ' which is moved back to the SEARCH value. Any other status gets a cannot-reset
                ' message and no database call.
                If _Status = MemoTransaction.enuOperation_Type.UPDATE Then
                    Dim frm As New WMS_STD_Master.PopupEnterPassword
                    frm.ShowDialog()
                    Dim passwordOk As Boolean = frm.passwordistrue
                    frm.Dispose()
                    If Not passwordOk Then
                        Return
                    End If
                End If

                Select Case _Status
                    Case MemoTransaction.enuOperation_Type.UPDATE
                        If objMemo.UDATE_STATUS(_Memo_Index, MemoTransaction.enuOperation_Type.SEARCH) = True Then
                            W_Language.W_MSG_Information("Reset สถานะเอกสารเรียบร้อยแล้ว")
                            _Status = MemoTransaction.enuOperation_Type.SEARCH
                            ManageButtom()
                        Else
                            W_Language.W_MSG_Information("ไม่สามารถ Reset สถานะเอกสารได้ ระบบทำงานผิดพลาด")
                        End If
                    Case Else
                        W_Language.W_MSG_Information("ไม่สามารถ Reset สถานะเอกสารได้")

                End Select
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
End Class
