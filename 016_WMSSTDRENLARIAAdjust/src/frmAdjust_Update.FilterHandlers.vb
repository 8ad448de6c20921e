' Event handlers for an adjustment form: they pick a customer or SKU through popup forms, fill the
' warehouse, room and product-type combo boxes, print a report for the current adjustment and tick
' the grid's "chkSelect" cells. The handlers share the fields _Customer_Index and _Adjust_Index,
' which other parts of the class also use. The room list depends on the warehouse chosen, so
' getRoom reads cbStore and needs a warehouse selected first. The two tick boxes chkSelectAll and
' chk1 clear each other when checked. Option Strict Off lets SelectedValue be compared with the
' number -11 and lets numbers be assigned to Text.
Option Strict Off
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_Master.W_Language
Imports WMS_STD_RENLARIA_Report
Partial Public Class frmAdjust_Update
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ADD is an alias with the same underlying value as ADDNEW, so the two compare equal.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
        ADD = ADDNEW
    End Enum

    Private Sub grdAdjustItem_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdAdjustItem.EditingControlShowing

    End Sub
    ''' <summary>
    ''' Prints the fixed report id "ADJ_PrintOut" for the current adjustment. Single quotes in
    ''' _Adjust_Index are doubled so the value stays inside the quoted literal of the filter
    ''' condition.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs)
        Dim rptConfig As New WMS_STD_Master.config_Report
        Try
            Dim frmadd As New frmReportViewerMain_Adjust
            ''--พิมพ์ใบตัวอย่าง 01 Condittion1 =ที่เลือก
            frmadd.CrystalReportViewer1.ReportSource = rptConfig.GetReportInfo("ADJ_PrintOut", "And Adjust_Index ='" & Replace(_Adjust_Index, "'", "''") & "'")
            frmadd.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' An empty index from the popup clears the customer fields. After a lookup, the index is
    ''' cleared again if either the id or the name text box is still empty, so it is kept only when
    ''' both are filled.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(sender As Object, e As EventArgs) Handles btnSeachCustomer.Click
        Dim objForm As frmCustmer_Popup

        Try
            objForm = New frmCustmer_Popup
            objForm.ShowDialog()
            Dim strID As String = ""
            strID = objForm.Customer_Index
            If strID <> "" Then
                _Customer_Index = strID
                Call getCustomer()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
                _Customer_Index = ""
            End If
            objForm.Close()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the customer by _Customer_Index and copies the first returned row into the field
    ''' and text boxes. With no row, all three are blanked. Errors are rethrown to the calling
    ''' handler, which shows them.
    ''' </summary>
    Private Sub getCustomer()
        Dim ctlObj As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            Call ctlObj.getPopup_Customer("Customer_Index", _Customer_Index.ToString)

            With ctlObj
                dt = .DataTable
                If dt.Rows.Count > 0 Then
                    _Customer_Index = dt.Rows(0).Item("Customer_Index").ToString
                    txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                    txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
                Else
                    _Customer_Index = ""
                    txtCustomer_Id.Text = ""
                    txtCustomer_Name.Text = ""
                End If
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ctlObj = Nothing
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Loads the rooms of the warehouse selected in cbStore. If SelectedValue is Nothing, the
    ''' ToString call throws.
    ''' </summary>
    Private Sub getRoom()
        Dim ctlObj As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            Call ctlObj.SelectByWareHouse(cbStore.SelectedValue.ToString)
            dt = ctlObj.DataTable
            ' Adds a "-11" entry so the list has a show-all row. The array positions must match
            ' the column order of the returned table: the index goes first and the display text
            ' fifth.
            dt.Rows.Add(New String() {"-11", Nothing, Nothing, Nothing, "แสดงทุกรายการ"})

            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = dt
            ' Selects the "-11" row by default, so a reload always starts at show-all.
            cbRoom.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex

        Finally
            ctlObj = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub getWarehouse()
        Dim ctlObj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ctlObj.SearchData_Click("", "")
            dt = ctlObj.DataTable
            ' This table takes a three-value row, with the index first and the description third.
            dt.Rows.Add(New String() {"-11", 0, "แสดงทุกรายการ"})
            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = dt
            cbStore.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex
        Finally
            ctlObj = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub getProductType()
        Dim ctlObj As New ms_ProductType(ms_ProductType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ctlObj.SearchData_Click("", "")
            dt = ctlObj.DataTable
            ' Here the row has seven values, with the index at the fifth position and the
            ' description at the seventh.
            dt.Rows.Add(New String() {Nothing, Nothing, Nothing, Nothing, "-11", " ", "แสดงทุกรายการ"})
            cbProductType.DisplayMember = "Description"
            cbProductType.ValueMember = "ProductType_Index"
            cbProductType.DataSource = dt
            cbProductType.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex
        Finally
            ctlObj = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub cbRoom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbRoom.SelectedIndexChanged, cbLock.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The report id comes from cbPrint. A missing selection throws on ToString and is caught by
    ''' the outer handler. Report errors are caught by the inner block and shown in a plain message
    ''' box.
    ''' </summary>
    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim rptConfig As New WMS_STD_Master.config_Report
            Dim rptID As String
            rptID = cbPrint.SelectedValue.ToString
            Try
                Dim frmadd As New frmReportViewerMain_Adjust
                ''--พิมพ์ใบตัวอย่าง 01 Condittion1 =ที่เลือก
                frmadd.CrystalReportViewer1.ReportSource = rptConfig.GetReportInfo(rptID, "And Adjust_Index ='" & Replace(_Adjust_Index, "'", "''") & "'")
                frmadd.ShowDialog()
                frmadd.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
            End Try

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer = 0
        Try
            ' chk1 is cleared before the loop. If chk1 was checked, clearing it runs
            ' chk1_CheckedChanged, which unticks every row. The loop then ticks them all, so this
            ' order matters.
            If chkSelectAll.Checked = True Then
                chk1.Checked = False
            End If

            For i = 0 To grdAdjustItem.Rows.Count - 1
                grdAdjustItem.Rows(i).Cells("chkSelect").Value = chkSelectAll.Checked

            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSeachSku_Click(sender As Object, e As EventArgs) Handles btnSeachSku.Click
        Try
            ' The popup receives the current customer index, so it can work with that customer's
            ' context.
            Dim objForm As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, _Customer_Index)
            objForm.Customer_Index = _Customer_Index
            objForm.ShowDialog()
            objForm.Close()
            If objForm.Sku_Index <> "" Or objForm.Sku_Index IsNot Nothing Then
                txtSKU_ID.Tag = objForm.Sku_Index
                txtSKU_ID.Text = objForm.Sku_ID
                txtSku_Name.Text = objForm.Sku_Des_eng
            Else
                txtSKU_ID.Tag = ""
                txtSKU_ID.Text = ""
                txtSku_Name.Text = ""
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtFromRow_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFromRow.KeyPress
        Try
            ' Lets through digit characters, including any Unicode numeric character Char.IsNumber
            ' accepts, and backspace (ChrW(8)). Every other key is swallowed.
            If Char.IsNumber(e.KeyChar) = True Or e.KeyChar = ChrW(8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub txtToRow_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtToRow.KeyPress
        Try
            If Char.IsNumber(e.KeyChar) = True Or e.KeyChar = ChrW(8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub cbStore_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbStore.SelectionChangeCommitted
        Try
            ' Choosing the warehouse show-all row only moves cbRoom to its own "-11" row and does
            ' not reload the rooms. Any other warehouse reloads the room list through getRoom.
            If cbStore.SelectedValue = -11 Then
                cbRoom.SelectedValue = "-11"
            Else
                getRoom()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnADD_Search_Click(sender As Object, e As EventArgs) Handles btnADD_Search.Click
        Try
            ' A customer must be chosen before inventory is added, checked through the id text
            ' box.
            If txtCustomer_Id.Text = "" Then
                MessageBox.Show("กรุณาเลือกลูกค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Call AddInventory_For_Adjust()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks a 1-based, inclusive range of grid rows given by txtChkStart and txtChkEnd. Unticking
    ''' chk1 clears every row.
    ''' </summary>
    Private Sub chk1_CheckedChanged(sender As Object, e As EventArgs) Handles chk1.CheckedChanged
        Dim rowIndex As Integer
        Dim endRow As Integer
        Dim start As Integer
        Dim i As Integer
        Try
            ' Clearing chkSelectAll runs its handler if it was checked, which unticks all rows
            ' before the range is applied.
            If chk1.Checked = True Then
                chkSelectAll.Checked = False
            ElseIf chk1.Checked = False Then
                For i = 0 To grdAdjustItem.Rows.Count - 1
                    grdAdjustItem.Rows(i).Cells("chkSelect").Value = False
                Next
                Exit Sub
            End If

            If txtChkStart.Text = "" Then
                txtChkStart.Text = 0
                MsgBox("ใส่ข้อมูลที่เป็นตัวเลข")
                txtChkStart.Focus()
                ' Setting Checked to False runs this handler again through its unchecked branch,
                ' which clears every row.
                chk1.Checked = False
                Exit Sub
            End If


            If Not IsNumeric(txtChkStart.Text) Or (txtChkEnd.Text <> "" AndAlso Not IsNumeric(txtChkEnd.Text)) Then
                txtChkStart.Text = 0
                MsgBox("ใส่ข้อมูลที่เป็นตัวเลข")
                txtChkStart.Focus()
                chk1.Checked = False
                Exit Sub
            End If

            ' A start of 0 is treated as 1, so the first row is included.
            If CInt(txtChkStart.Text) = 0 Then
                txtChkStart.Text = 1
            End If

            ' The values are converted to 0-based indexes. For example, start 3 and end 5 on a
            ' 10-row grid ticks indexes 2 to 4. An empty end runs to the last row. An end of 20 is
            ' clamped to index 9.
            start = CInt(txtChkStart.Text) - 1
            endRow = grdAdjustItem.Rows.Count - 1
            If txtChkEnd.Text <> "" Then
                endRow = CInt(txtChkEnd.Text) - 1
                If endRow > grdAdjustItem.Rows.Count - 1 Then endRow = grdAdjustItem.Rows.Count - 1
            End If

            For rowIndex = start To endRow
                grdAdjustItem.Rows(rowIndex).Cells("chkSelect").Value = chk1.Checked
            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdAdjustItem_ColumnHeaderCellChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles grdAdjustItem.ColumnHeaderCellChanged


    End Sub

    ''' <summary>
    ''' Every click on a column header calls Insert_RowSeq.
    ''' </summary>
    Private Sub grdAdjustItem_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdAdjustItem.ColumnHeaderMouseClick
        Call Insert_RowSeq()
    End Sub


End Class
