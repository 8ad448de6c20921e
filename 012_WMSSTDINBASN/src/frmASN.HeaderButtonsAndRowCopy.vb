' Handles the header lookup buttons, the document actions and item-row copying for the ASN form.
' Each lookup button opens a modal popup and reads the chosen index back once ShowDialog returns.
' It stores that index in a private field and fills the ID and name text boxes, or clears all
' three when nothing was chosen. Confirm, close and cancel each run their checks through
' AdvanceShipNoticeTransaction or tb_AdvanceShipNotice, ask the user to confirm, then act and
' reload the header with getASNHeader. Row copy appends a grid row, copies the current row into it
' and renumbers the col_SeqNo column through AutoSort and SetRunningNo.
Imports System.ComponentModel
Imports WMS_STD_Master
Imports WMS_STD_Master.CurrencyTextBox

Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_Master_Datalayer
Imports System.Windows.Forms

Partial Public Class frmASN
    Inherits System.Windows.Forms.Form




    'กดปุ่ม ค้นหาลูกค้าผู้รับ ......................................................................................
    Private Sub btnSearchCustomerShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomerShipping.Click
        Try
            Dim aConfig As New WMS_STD_Formula.config_CustomSetting
            ' The customer check applies only when the USE_CUSTOMER_CUSTOMERSHIPPING setting is
            ' on. Otherwise the consignee popup opens even with no customer chosen, and it
            ' receives that empty Customer_Index.
            If aConfig.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING") = True Then

                ' In VB a Nothing string compares equal to "", so the first test already covers
                ' Nothing. Or evaluates both sides.
                If _Customer_Index = "" Or _Customer_Index Is Nothing Then
                    W_Language.W_MSG_Information_ByIndex("8")
                    Exit Sub
                End If
            End If

            Dim frmConsignee As New frmConsignee_Popup
            frmConsignee.Customer_Index = _Customer_Index
            frmConsignee.ShowDialog()

            Dim aname As String = ""
            ' The popup's Consignee_Index is read after the dialog returns. An empty value clears
            ' the index and both text boxes instead of keeping the previous consignee.
            aname = frmConsignee.Consignee_Index
            If aname <> "" Then
                _Customer_Shipping_Index = aname
                Me.txtCustomerShipping_ID.Text = frmConsignee.Consignee_ID
                Me.txtCustomerShipping_Name.Text = frmConsignee.Consignee_Name
            Else
                _Customer_Shipping_Index = ""
                Me.txtCustomerShipping_ID.Text = ""
                Me.txtCustomerShipping_Name.Text = ""
            End If
            frmConsignee.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    'กดปุ่ม ค้นหาแผนก ......................................................................................
    Private Sub btnSearchDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDepartment.Click
        Try
            ' Unlike the consignee button, this guard tests the customer ID text box rather than
            ' _Customer_Index, and no config setting controls it.
            If txtCustomer_ID.Text = "" Then
                W_Language.W_MSG_Information_ByIndex("8")
                Exit Sub
            End If
            Dim frmDepartmt As New frmDepartment_Popup
            frmDepartmt.ShowDialog()

            Dim aname As String = ""
            aname = frmDepartmt.Department_index

            If aname <> "" Then
                _Department_Index = aname
                ' Only the index comes from the popup. getDepartment reloads the ID and
                ' description from the database using that index.
                getDepartment()
            Else
                _Department_Index = ""
                Me.txtDepartment_ID.Text = ""
                Me.txtDepartment_Name.Text = ""
            End If
            frmDepartmt.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up the department whose Department_Index equals _Department_Index and fills the index,
    ''' ID and name from the first returned row. With no rows, all three are cleared. Errors are
    ''' rethrown, so the calling click handler shows them.
    ''' </summary>
    Private Sub getDepartment()
        Dim aMsDepartment As New ms_Department(ms_Department.enuOperation_Type.GetPopUp_Department)
        Dim aDt As New DataTable
        Try
            aMsDepartment.getPopup_Department("Department_Index", _Department_Index)
            aDt = aMsDepartment.DataTable

            If aDt.Rows.Count > 0 Then

                _Department_Index = aDt.Rows(0)("Department_Index").ToString
                txtDepartment_ID.Text = aDt.Rows(0)("Department_Id").ToString
                txtDepartment_Name.Text = aDt.Rows(0)("Description").ToString
            Else
                _Department_Index = ""
                txtDepartment_ID.Text = ""
                txtDepartment_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            aMsDepartment = Nothing
            aDt = Nothing
        End Try
    End Sub


    'กดปุ่ม ค้นหาสถานที่ส่งของ ..................................................................................................................................
    Private Sub btnSearchCustomerShippingLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomer_Receive_Location.Click
        Try
            If txtCustomer_ID.Text = "" Then
                W_Language.W_MSG_Information_ByIndex("8")
                Exit Sub
            End If
            Dim frmCustomer_Receive_Location As New frmCustomer_Receive_Location_PopUp
            frmCustomer_Receive_Location.Customer_Index = _Customer_Index
            ' The current location index is handed to the popup before it opens. The value read
            ' back afterwards replaces it, and an empty result clears the location fields.
            frmCustomer_Receive_Location.Customer_Receive_Location_Index = _Customer_Receive_Location_Index
            frmCustomer_Receive_Location.ShowDialog()

            Dim aname As String = ""
            aname = frmCustomer_Receive_Location.Customer_Receive_Location_Index
            If aname = "" Then
                _Customer_Receive_Location_Index = ""
                Me.txtCustomer_Receive_Location_ID.Text = ""
                Me.txtCustomer_Receive_Location_Name.Text = ""
            Else
                _Customer_Receive_Location_Index = aname
                txtCustomer_Receive_Location_ID.Text = frmCustomer_Receive_Location.Customer_Receive_Location_Id
                txtCustomer_Receive_Location_Name.Text = frmCustomer_Receive_Location.Receive_Location_Name
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Dim aAsnT As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.Update, Nothing, Nothing)

        Try
            'call class จากชั้นข้อมูล
            Dim aAsn As New tb_AdvanceShipNotice
            Dim aDT_AsnItem As New DataTable

            ' Confirm is refused when the ASN has no item rows stored in the database. Grid rows
            ' that were never saved do not count here.
            aAsn.GetASN_Detail(_AdvanceShipNotice_Index)
            aDT_AsnItem = aAsn.DataTable
            If aDT_AsnItem.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่สามารถยืนยันรายการได้ ไม่พบรายการสินค้า")
                Exit Sub
            End If

            If W_Language.W_MSG_Confirm("ท่านต้องการยืนยันใบแจ้งรับสินค้าเลขที่ " + txtASN_No.Text + " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                ' After a successful Confirm, the header is reloaded and Save is disabled, which
                ' also stops FormClosing from offering a save.
                If aAsnT.Confirm(_AdvanceShipNotice_Index) Then
                    W_Language.W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว")
                    'โชว์ข้อมูลขึ้นหน้าจอ
                    getASNHeader(_AdvanceShipNotice_Index)
                    btnSave.Enabled = False
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยืนยันรายการได้ ระบบทำงานผิดพลาด")

                End If
                aAsnT = Nothing
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnSendOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendOrder.Click
        Try
            ' Opens the receive form in add-new mode with this ASN as its plan document, passing
            ' its process type, number and index. This form closes as soon as that dialog returns,
            ' whatever the outcome there.
            Dim frmDeposit_WMS As New WMS_STD_INB_Receive.frmDeposit_WMS(WMS_STD_INB_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW)
            frmDeposit_WMS.Plan_Process = WMS_STD_INB_Receive.frmDeposit_WMS.Receive_Process_Enum.ASN
            frmDeposit_WMS.DocumentPlan_No = _AdvanceShipNotice_No
            frmDeposit_WMS.DocumentPlan_Index = _AdvanceShipNotice_Index
            frmDeposit_WMS.Icon = Me.Icon
            frmDeposit_WMS.ShowDialog()

            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the DEFAULT_Location config value into Location_Alias and returns it. If the config
    ''' has no row, the field keeps its earlier value and that value is returned. With no declared
    ''' return type, the function returns Object.
    ''' </summary>
    Public Function GetDEFAULT_LOCATION()
        Dim aConfig As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try

            aConfig.GetConfig_Value("DEFAULT_Location", "")
            dt = aConfig.DataTable
            If dt.Rows.Count > 0 Then
                Location_Alias = dt.Rows(0)("Config_Value").ToString()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            aConfig = Nothing
        End Try
        Return Location_Alias
    End Function

    ''' <summary>
    ''' Fills grdAsnAlreadyReceipt with the orders already received against the ASN, filtered by the
    ''' status selected in cboDocumentStatus. The grid is cleared and then gets one added row per
    ''' table row, so grid row i always pairs with table row i.
    ''' </summary>
    Public Sub ShowASNItemAlreadyReceipt(ByVal AdvanceShipNotice_Index As String)
        Try
            Dim aAsnItem As New tb_AdvanceShipNotice
            Dim aDt As New DataTable
            aAsnItem.getASNOrder_AlreadyReceipt(AdvanceShipNotice_Index, cboDocumentStatus.SelectedValue)
            aDt = aAsnItem.DataTable

            grdAsnAlreadyReceipt.Rows.Clear()
            For i As Integer = 0 To aDt.Rows.Count - 1
                With Me.grdAsnAlreadyReceipt
                    .Rows.Add()
                    .Rows(i).Cells("Col_OrderNo").Value = aDt.Rows(i)("Order_No").ToString
                    ' CDate throws on a DBNull Order_Date, and the exception passes to the caller.
                    ' Dates are shown as day/month/year.
                    .Rows(i).Cells("Col_OrderDate").Value = CDate(aDt.Rows(i)("Order_Date")).ToString("dd/MM/yyyy")
                    .Rows(i).Cells("Col_SkuId").Value = aDt.Rows(i)("Sku_Id").ToString()
                    ' The SKU description comes from the result's Str1 field.
                    .Rows(i).Cells("Col_SkuDes").Value = aDt.Rows(i)("Str1").ToString()
                    .Rows(i).Cells("Col_Qty").Value = aDt.Rows(i)("Total_Qty").ToString

                    .Rows(i).Cells("Col_AsnIndex").Value = aDt.Rows(i)("DocumentPlan_Index").ToString
                    .Rows(i).Cells("Col_AsnItemIndex").Value = aDt.Rows(i)("DocumentPlanItem_Index").ToString
                    .Rows(i).Cells("Col_OrderIndex").Value = aDt.Rows(i)("Order_Index").ToString
                    .Rows(i).Cells("Col_Package").Value = aDt.Rows(i)("Package").ToString

                    .Rows(i).Cells("col_Status_Desc").Value = aDt.Rows(i)("Status_Desc").ToString
                    .Rows(i).Cells("col_PONoHeader").Value = aDt.Rows(i)("Ref_No1").ToString

                    .Rows(i).Cells("col_INVNoDetail").Value = aDt.Rows(i)("Invoice_No").ToString


                End With


            Next
            aAsnItem = Nothing
            aDt = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Sub btnAsnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsnPrint.Click
        Try
            ' With no report selected, SelectedValue is Nothing and ToString throws; the handler
            ' below shows the error.
            Dim Report_Name As String = cboAsnPrint.SelectedValue.ToString()
            Dim frmASN_SPrint As New frmASN_SelectItemPrint

            frmASN_SPrint.Report_Name = Report_Name
            frmASN_SPrint.ProcessID = "1"
            frmASN_SPrint.Document_NO = Me.txtASN_No.Text
            frmASN_SPrint.Document_Index = _AdvanceShipNotice_Index

            frmASN_SPrint.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim aAsnT As AdvanceShipNoticeTransaction
        Dim aHeader As tb_AdvanceShipNotice

        Try
            ' This code, like SetRunningNo and RowCopy_ASN, treats the last grid row as the empty
            ' new-entry row. A count of 1 or less therefore means no items, and the button then
            ' does nothing, without any message.
            If Me.dgvASNItem.Rows.Count <= 1 Then
                Exit Sub
            End If

            aHeader = New tb_AdvanceShipNotice
            ' Closing stops here when CheckPartialReceive returns False.
            If aHeader.CheckPartialReceive(AdvanceShipNotice_Index) = False Then
                W_Language.W_MSG_Information("ยังไม่มีการรับสินค้าไม่สามารถปิดใบแจ้งรับสินค้าล่วงหน้าได้ ")
                Exit Sub
            End If

            aAsnT = New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.Delete, Nothing, Nothing)
            ' A True result from CheckClose_ASN also blocks the close, before the confirmation
            ' prompt is shown.
            If aAsnT.CheckClose_ASN(_AdvanceShipNotice_Index) Then
                W_Language.W_MSG_Information("ไม่สามารถปิดเอกสารนี้ได้ รับยังไม่เสร็จสิ้น")
                Exit Sub
            End If

            If W_Language.W_MSG_Confirm("ท่านต้องการปิดใบแจ้งรับสินค้าล่วงหน้าเลขที่ " + txtASN_No.Text + " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                Dim aclass As New Asn_Cutoff
                ' Asn_Cutoff updates the document, and the header is then reloaded so the form
                ' shows its new state.
                aclass.UpdateASN_Cutoff(_AdvanceShipNotice_Index)
                getASNHeader(_AdvanceShipNotice_Index)
                W_Language.W_MSG_Information("ปิดรายการเรียบร้อยแล้ว")
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            ' Copying needs at least one row besides the new-entry row; RowCopy_ASN copies the
            ' grid's current row.
            If dgvASNItem.Rows.Count > 1 Then
                RowCopy_ASN(dgvASNItem)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Numbers every row except the last, starting at 1. For example, with RowCount 4 the loop runs
    ''' a = 0..2 and writes 1, 2 and 3. With RowCount 1 it writes nothing.
    ''' </summary>
    Private Sub SetRunningNo(ByVal grd As DataGridView)
        For a As Integer = 0 To grd.RowCount - 2
            grd.Rows(a).Cells("col_SeqNo").Value = (a + 1)
        Next
    End Sub


    ''' <summary>
    ''' Returns 1 after a copy. When the current row has no SKU index, it exits early and returns
    ''' the default 0. Counter is -9 while the copy runs and is set back to 0 on every exit,
    ''' including errors.
    ''' </summary>
    Public Function RowCopy_ASN(ByVal grd As DataGridView) As Integer
        Dim ColCount As Integer
        Dim aRow As Integer
        Try

            With grd
                ' CurrentRow is Nothing when no cell is current, so .Index throws and
                ' btnCopy_Click shows the error.
                aRow = (.CurrentRow.Index)
                ColCount = 0
                Counter = -9

                ' Rows without a SKU are never copied. The second test catches values whose text
                ' is empty, such as DBNull.
                If .Rows(aRow).Cells("col_Sku_Index").Value = Nothing Then Counter = 0 : Exit Function
                If .Rows(aRow).Cells("col_Sku_Index").Value.ToString = "" Then Counter = 0 : Exit Function

                ' Rows.Add inserts above the new-entry row, so the added row sits at Rows.Count -
                ' 2, the index used for every write below. For example, rows 0 and 1 plus the
                ' entry row give a count of 3. After Add the count is 4, and the copy lands at
                ' index 2.
                .Rows.Add()
                Dim aSku_Index As String = CType(.Rows(aRow).Cells("col_Sku_Index").Value, String)
                ' These package calls for the new row run before the cell values are copied, so
                ' any cell they set is then overwritten by the source row's value.
                getSKU_Package(aSku_Index, (.Rows.Count - 2))
                getSKU_PackageCal(aSku_Index, (.Rows.Count - 2))

                ' Every column except col_SeqNo is copied; SetRunningNo fills that column instead.
                ' Each cell's ColumnIndex equals ColCount here.
                For ColCount = 0 To .Columns.Count - 1
                    Select Case .Rows(.Rows.Count - 2).Cells(ColCount).ColumnIndex
                        Case .Columns("col_SeqNo").Index
                        Case Else
                            'ไม่ใช่คอลลัม .. Copy ได้เลย
                            .Rows(.Rows.Count - 2).Cells(ColCount).Value = .Rows(aRow).Cells(ColCount).Value
                    End Select
                Next

                ' Tags are copied for all columns, col_SeqNo included.
                For ColCount = 0 To .Columns.Count - 1
                    .Rows(.Rows.Count - 2).Cells(ColCount).Tag = .Rows(aRow).Cells(ColCount).Tag
                Next
                ' After copying, ColUnitPrice is set to 1 and ColIndex is emptied, so the new row
                ' does not carry the source row's ColIndex.
                .Rows(.Rows.Count - 2).Cells("ColUnitPrice").Value = 1
                .Rows(.Rows.Count - 2).Cells("ColIndex").Value = ""
                Counter = 0
                ' AutoSort works on dgvASNItem, not on the grd parameter.
                AutoSort(dgvASNItem)

                Return 1
            End With

        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Commits the cell being edited and then rewrites the sequence numbers. No rows are reordered.
    ''' </summary>
    Private Sub AutoSort(ByVal grd As DataGridView)
        Try
            grd.CommitEdit(DataGridViewDataErrorContexts.Commit)
            SetRunningNo(grd)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Sets every column of dgvASNItem to programmatic sorting, so clicking a header does not
    ''' reorder rows by itself.
    ''' </summary>
    Private Sub setSortColumn()
        Dim aCol As New DataGridViewColumn
        Try
            For Each aCol In dgvASNItem.Columns
                aCol.SortMode = DataGridViewColumnSortMode.Programmatic
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Sub frmASN_Update_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The save prompt appears only while Save is enabled. Yes cancels the close and runs
            ' btnSave_Click, so the form stays open and must be closed again. No lets the form
            ' close without saving.
            If Me.btnSave.Enabled = True Then
                If MessageBox.Show("คุณต้องการบันทึกข้อมูลใช่หรือไม่ ", _
                        "ยืนยันการบันทึกข้อมูล", MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then

                    e.Cancel = True
                    btnSave_Click(sender, New System.EventArgs)
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Turns the editing buttons on and turns confirm, close, send and edit off. Nothing in this
    ''' file turns them back on except the Save change after Confirm.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try

            Me.btnSave.Enabled = True
            Me.btnDelete.Enabled = True
            Me.BtnInsert.Enabled = True
            Me.btnCopy.Enabled = True

            Me.btnConfirm.Enabled = False
            Me.btnSubmit.Enabled = False
            Me.btnSendOrder.Enabled = False
            Me.btnEdit.Enabled = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' กรณีกดปุ่มยกเลิกจำเป็นต้องเช็ค สถานะเอกสารว่าเราจะยกเลิกสถานะเอกสารจากสถานะใด
    ''' สถานะ 3 ต้องใส่พาสเวิร์ดก่อน
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try

            Dim aAsnT As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.Delete, Nothing, Nothing)

            ' A True result from CheckDelete_ASN blocks the cancel before any password or
            ' confirmation prompt.
            If aAsnT.CheckDelete_ASN(_AdvanceShipNotice_Index) Then
                W_Language.W_MSG_Information("ไม่สามารถยกเลิกเอกสารนี้ได้ มีการรับสินค้า")
                Exit Sub
            End If

            Dim aStr As String
            aStr = status

            ' Only status "3" needs the password popup, and cancelling goes on only when its
            ' passwordistrue is True.
            If aStr = "3" Then
                Dim frmPsw = New PopupEnterPassword()
                frmPsw.ShowDialog()
                If frmPsw.passwordistrue = False Then
                    Exit Sub
                End If
            End If

            ' A second transaction object, in Update mode, performs the Cancel; the Delete-mode
            ' object was used only for the check.
            aAsnT = New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.Update, Nothing, Nothing)

            If W_Language.W_MSG_Confirm("คุณต้องการยกเลิกรายการเลขที่เอกสาร " + txtASN_No.Text + " ใช่หรือไม่ ") = System.Windows.Forms.DialogResult.Yes Then
                If aAsnT.Cancel(_AdvanceShipNotice_Index) Then
                    W_Language.W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    ' Closing after a successful cancel still passes through FormClosing, which
                    ' offers a save if Save is enabled.
                    Me.Close()
                Else
                    W_Language.W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                End If
                aAsnT = Nothing
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboDocumentStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDocumentStatus.SelectedIndexChanged
        Try
            ' Changing the status filter reloads the already-received grid for the same ASN.
            ShowASNItemAlreadyReceipt(AdvanceShipNotice_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub dgvASNItem_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles dgvASNItem.RowsAdded
        Try
            ' Every row added to dgvASNItem renumbers the whole grid. The Rows.Add in RowCopy_ASN
            ' fires this before the copied values are in place, and AutoSort renumbers again
            ' afterwards.
            SetRunningNo(dgvASNItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With no Handles clause, this runs only for controls whose KeyPress is attached to it with
    ''' AddHandler. Setting e.Handled to CurrencyOnly's result drops the key whenever that returns
    ''' True.
    ''' </summary>
    Public Sub keypressed(ByVal o As Object, ByVal e As KeyPressEventArgs)
        e.Handled = CurrencyOnly(o, e.KeyChar, True)
    End Sub


End Class
