' Lets the user look up a customer's stock balances by location and pick rows to move, then hands
' the checked, validated rows back to the caller through WP_odtSelectedData. Load fills the item
' status, warehouse, room and product type combo boxes, and changing the warehouse reloads the
' rooms. A search builds a query on VIEW_LocationBalance from those filters, adds editable move
' columns to the result and binds it to grdInventory. Save takes the rows with chkSelect ticked,
' runs CheckData on each and copies them into a clone of the grid's table before closing. Save
' stays disabled until a search has run.
Imports GarteMex
Imports WMS_SM_Formula
Public Class frmMovement_Search
    ''' <summary>
    ''' Backing field for WP_Movement_Index; no other code in this form reads or writes it.
    ''' </summary>
    Private _Movement_Index As String
    Public Property WP_Movement_Index() As String
        Get
            Return _Movement_Index
        End Get
        Set(ByVal value As String)
            _Movement_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as an empty table, so a caller reading WP_odtSelectedData after the form closes
    ''' without saving gets zero rows rather than Nothing; btnSave_Click replaces it with a clone of
    ''' the grid table.
    ''' </summary>
    Private _odtSelectedData As New DataTable
    Public Property WP_odtSelectedData() As DataTable
        Get
            Return _odtSelectedData
        End Get
        Set(ByVal value As DataTable)
            _odtSelectedData = value
        End Set
    End Property

    ''' <summary>
    ''' Empty body, though Load still calls it first.
    ''' </summary>
    Private Sub getSKU_Description()

    End Sub
    ''' <summary>
    ''' Fills cboItemStatus from the status master, adds an extra "show all" row and preselects it.
    ''' </summary>
    Private Sub getItemStatus()
        Dim ldb_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Read)
        Dim ldt_ItemStatus As New DataTable
        Try
            ldb_ItemStatus.getItemStatus()
            ldt_ItemStatus = ldb_ItemStatus.DataTable

            'เพิ่มแสดงทุกรายการ
            Dim strItemStatus(2) As String
            strItemStatus(0) = "แสดงทุกรายการ" : strItemStatus(1) = "-11" : strItemStatus(2) = "แสดงทุกรายการ"
            ldt_ItemStatus.Rows.Add(strItemStatus)

            cboItemStatus.DisplayMember = "ItemStatus"
            cboItemStatus.ValueMember = "ItemStatus_Index"
            cboItemStatus.DataSource = ldt_ItemStatus

            ' Preselecting the sentinel means the first search adds no status filter, because
            ' getInventory_For_Movement skips the status condition when the value is "-11".
            cboItemStatus.SelectedValue = "-11"

        Catch ex As Exception
            Throw ex
        Finally
            ldb_ItemStatus = Nothing
            ldt_ItemStatus = Nothing
        End Try
    End Sub
    Private Sub getPalletType()

    End Sub

    ''' <summary>
    ''' Stores the chosen pallet type index in the Tag of the current row's pallet type cell and
    ''' defaults that row's pallet quantity to "1"; CurrentCellAddress.Y picks the row being edited.
    ''' </summary>
    Private Sub Select_PalletType(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            grdInventory.Rows(grdInventory.CurrentCellAddress.Y).Cells("Move_with_PalletType_Index").Tag = CType(sender, ComboBox).SelectedValue
            grdInventory.Rows(grdInventory.CurrentCellAddress.Y).Cells("Move_with_Pallet_Qty").Value = "1"
        End If

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; Convert.ToString turns Nothing into "".
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the balance query from the filters, runs it, then adds empty working columns that the
    ''' user fills in the grid and CheckData later reads or overwrites.
    ''' </summary>
    Private Sub getInventory_For_Movement()


        Dim lstrSQLText As String = ""
        Dim lstrCriteria As String = ""
        lstrSQLText &= "select * "
        lstrSQLText &= " from VIEW_LocationBalance "

        ' Customer, room, warehouse and a positive Qty_Bal are always required; product type, item
        ' status and the three date ranges are added only when their control is set.
        lstrCriteria = " Where "
        lstrCriteria &= " Customer_Index ='" & SqlText(txtCustomer_Id.Tag) & "' "

        ' "-11" is the "show all" row added by getProductType, so that choice leaves product type
        ' unfiltered.
        If cbProductType.SelectedValue <> "-11" Then
            lstrCriteria &= " And ProductType_Index ='" & SqlText(cbProductType.SelectedValue) & "' "
        End If

        If cboItemStatus.SelectedValue <> "-11" Then
            lstrCriteria &= " And ItemStatus_Index ='" & SqlText(cboItemStatus.SelectedValue) & "' "
        End If


        lstrCriteria &= " And Room_Index ='" & SqlText(cbRoom.SelectedValue) & "' "
        lstrCriteria &= " And Warehouse_Index ='" & SqlText(cbStore.SelectedValue) & "' "

        lstrCriteria &= " And Qty_Bal > 0"

        ' SetDateTime yields month-first text, and BETWEEN includes both ends of each range.
        If chbMdate.Checked = True Then
            lstrCriteria &= " And Mfg_Date between '" & SetDateTime(dtpFromDate_M) & "' and '" & SetDateTime(dtpToDate_M) & "'"
        End If

        If chbExDate.Checked = True Then
            lstrCriteria &= " And Exp_Date between '" & SetDateTime(dtpFromDate_Ex) & "' and '" & SetDateTime(dtpToDate_Ex) & "'"
        End If

        If chbExOrder.Checked = True Then
            lstrCriteria &= " And Order_Date between '" & SetDateTime(DateM) & "' and '" & SetDateTime(DateE) & "'"
        End If

        lstrSQLText &= lstrCriteria
        Dim lSQLCommands As New SQLCommands
        Dim ldtData As New DataTable
        lSQLCommands.SQLComand(lstrSQLText)
        ldtData = lSQLCommands.DataTable
        ' Columns added here come back DBNull for every row; CheckData treats an empty chkSomeQty
        ' as a full-balance move.
        With ldtData.Columns
            .Add(New DataColumn("chkSelect", GetType(Boolean)))
            .Add(New DataColumn("chkSomeQty", GetType(Boolean)))
            .Add("Move_Total_Qty")
            .Add("Move_Weight")
            .Add("Move_Volume")
            'เพิ่มส่วนของพาเลท
            .Add("Move_with_PalletType_Index") '-----PK
            .Add("Move_with_Pallet_Qty")
            .Add("clReference1")
            .Add("clReference2")

            .Add("MovementItemLocation_Index") '-----PK
            .Add("From_Location_Index")
            .Add("To_Location_Index")

        End With

        ' Load turns AutoGenerateColumns off, so only grid columns whose DataPropertyName matches
        ' a table column show data.
        grdInventory.DataSource = ldtData

        'โหลดเพิ่มข้อมูลของพาเลท
        Dim lcms_PalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.Read)
        With Move_with_PalletType_Index
            .DataPropertyName = "Move_with_PalletType_Index" '-----PK
            .DisplayMember = "Pallet_Name"
            .ValueMember = "PalletType_Index"
            lcms_PalletType.getPalletType()
            .DataSource = lcms_PalletType.DataTable
        End With

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Language switching runs before the lookups. getWarehouse must come before getRoom because
    ''' getRoom reads cbStore.SelectedValue.
    ''' </summary>
    Private Sub frmMovement_Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mLanguage As New W_Language(W_Language.enmLanguage.Thai)
        mLanguage.SwitchLanguage(Me)
        mLanguage.SW_Language_Column(Me, grdInventory)
        grdInventory.AutoGenerateColumns = False

        getSKU_Description()
        getItemStatus()
        getWarehouse()
        getRoom()
        getProductType()
        ' Disabled until btnSearch_Click, so btnSave_Click can take grdInventory.DataSource as the
        ' DataTable bound by a search.
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Gets month-first date text by switching the picker to the custom MM/dd/yyyy format, reading
    ''' Text and switching back; the picker is always left in Long format, whatever format it had
    ''' before.
    ''' </summary>
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "MM/dd/yyyy"
        Dim dt As String = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
        Return dt
    End Function

    ''' <summary>
    ''' Rebinds cbRoom to the rooms of the selected warehouse; it runs on Load and whenever cbStore
    ''' changes, so the room filter always belongs to the current warehouse.
    ''' </summary>
    Private Sub getRoom()
        Dim ldb_Room As New ms_Room(ms_Room.enuOperation_Type.Read)
        Dim ldt_Room As New DataTable
        Try
            ' Needs a selected warehouse: a Nothing SelectedValue cannot be turned into text here,
            ' and the exception goes to the caller.
            ldb_Room.SelectByWareHouse(cbStore.SelectedValue.ToString)
            ldt_Room = ldb_Room.DataTable

            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = ldt_Room

        Catch ex As Exception
            Throw ex
        Finally
            ldb_Room = Nothing
            ldt_Room = Nothing
        End Try
    End Sub

    Private Sub getWarehouse()
        Dim ldb_Warehouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Read)
        Dim ldt_Warehouse As New DataTable
        Try
            ' Called with two empty arguments; whatever rows come back become the cbStore list.
            ldb_Warehouse.SearchData_Click("", "")
            ldt_Warehouse = ldb_Warehouse.DataTable

            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = ldt_Warehouse
        Catch ex As Exception
            Throw ex
        Finally
            ldb_Warehouse = Nothing
            ldt_Warehouse = Nothing
        End Try
    End Sub
    Private Sub getProductType()
        Dim lcms_ProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.Read)
        Dim ldt_ProductType As New DataTable
        Try
            lcms_ProductType.SearchData_Click("", "")
            ldt_ProductType = lcms_ProductType.DataTable

            ' Only elements 4 to 6 are set and the rest stay Nothing; the row is filled by
            ' position, so SelectedValue = "-11" finds it only if the fifth column of the returned
            ' table is ProductType_Index.
            Dim strProtype(6) As String
            strProtype(4) = "-11" : strProtype(5) = " " : strProtype(6) = "แสดงทุกรายการ"
            ldt_ProductType.Rows.Add(strProtype)

            cbProductType.DisplayMember = "Description"
            cbProductType.ValueMember = "ProductType_Index"
            cbProductType.DataSource = ldt_ProductType
            cbProductType.SelectedValue = "-11"

        Catch ex As Exception
            Throw ex
        Finally
            lcms_ProductType = Nothing
            ldt_ProductType = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Attaches a key filter to the grid's text editor according to the column being edited:
    ''' decimals for quantity, weight and volume, integers for pallet quantity.
    ''' </summary>
    Private Sub grdInventory_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdInventory.EditingControlShowing
        Dim txtEditControl As TextBox
        Select Case CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            Case "Move_Total_Qty"

                txtEditControl = CType(e.Control, TextBox)
                AddHandler txtEditControl.KeyPress, AddressOf W_Function.editingcontrol_Decimal_Keypress
            Case "Move_Weight"
                txtEditControl = CType(e.Control, TextBox)
                AddHandler txtEditControl.KeyPress, AddressOf W_Function.editingcontrol_Decimal_Keypress
            Case "Move_Volume"
                txtEditControl = CType(e.Control, TextBox)
                AddHandler txtEditControl.KeyPress, AddressOf W_Function.editingcontrol_Decimal_Keypress

            Case "Move_with_Pallet_Qty"
                txtEditControl = CType(e.Control, TextBox)
                AddHandler txtEditControl.KeyPress, AddressOf W_Function.editingcontrol_INT_Keypress

            ' This column edits through a combo box, not a TextBox, so it gets no key filter.
            Case "Move_with_PalletType_Index"


        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ldt_Masters As New DataTable
        Dim ldr_rows As DataRow()
        ldt_Masters = grdInventory.DataSource
        ' Rows whose chkSelect is still DBNull don't match the filter, so only boxes actually
        ' ticked count.
        ldr_rows = ldt_Masters.Select("chkSelect = True")
        If ldr_rows.Length <= 0 Then
            MessageBox.Show("กรุณาเลือกรายการสินค้า ", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        WP_odtSelectedData = New DataTable
        ' Clone copies the schema, including the added move columns, but no rows.
        WP_odtSelectedData = ldt_Masters.Clone
        Try
            For Each drSelectedData As DataRow In ldr_rows
                ' Stops at the first row that fails. Rows already copied stay in
                ' WP_odtSelectedData, and the form stays open for correction.
                If CheckData(drSelectedData) = False Then Return
                ' ItemArray copies the row's values, including any CheckData just filled in, into
                ' a new row of the clone.
                WP_odtSelectedData.Rows.Add(drSelectedData.ItemArray)
            Next
            MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "บันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Validates one selected row and may fill in its move values. It returns False after showing a
    ''' warning, True when the row can be moved, and lets any exception go to btnSave_Click.
    ''' </summary>
    Private Function CheckData(ByVal podrSelectedData As DataRow) As Boolean
        'ตรวจสอบความถูกต้องของข้อมูล
        Dim lcms_Location As New ms_Location(ms_Location.enuOperation_Type.Read)

        Dim ltb_MovementItemLocation As New tb_MovementItemLocation
        Try
            'ตรวจสอบข้อมูลก่อนย้าย
            If podrSelectedData.Item("chkSomeQty").ToString = "" Then
                podrSelectedData.Item("Move_Total_Qty") = podrSelectedData.Item("Qty_Bal")
                podrSelectedData.Item("Move_Weight") = podrSelectedData.Item("Weight_Bal")
                podrSelectedData.Item("Move_Volume") = podrSelectedData.Item("Volume_Bal")
            Else
                ' Val reads the leading number and gives 0 for "", so a partial move with no
                ' quantity is rejected. With Qty_Bal 10, 0 fails here and 12 fails the next check,
                ' while 4 passes.
                If Val(podrSelectedData.Item("Move_Total_Qty").ToString) <= 0 Then
                    MessageBox.Show("กรณีย้ายสินค้าบางส่วน กรุณากรอกจำนวนสินค้า", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If Val(podrSelectedData.Item("Move_Total_Qty").ToString) > Val(podrSelectedData.Item("Qty_Bal").ToString) Then
                    MessageBox.Show("กรณีย้ายสินค้าบางส่วน จำนวนที่ย้ายมากกว่าสินค้าในคลัง", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' Weight and volume are only checked against their balances; an empty value reads
                ' as 0 and passes.
                If Val(podrSelectedData.Item("Move_Weight").ToString) > Val(podrSelectedData.Item("Weight_Bal").ToString) Then
                    MessageBox.Show("กรณีย้ายสินค้าบางส่วน น้ำหนักที่ย้ายมากกว่าสินค้าในคลัง", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If Val(podrSelectedData.Item("Move_Volume").ToString) > Val(podrSelectedData.Item("Volume_Bal").ToString) Then
                    MessageBox.Show("กรณีย้ายสินค้าบางส่วน ปริมาตรที่ย้ายมากกว่าสินค้าในคลัง", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            ' To_Location_Index holds the location alias typed in the grid: it is checked for
            ' existence, then for room for Move_Total_Qty, which is always filled by this point.
            If podrSelectedData.Item("To_Location_Index").ToString = "" Then
                MessageBox.Show("กรุณากรอกตำแหน่ง ", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                If lcms_Location.isExistLocation_ALias(podrSelectedData.Item("To_Location_Index").ToString) = False Then
                    MessageBox.Show("กรุณากรอกตำแหน่งใหม่ ไม่พบตำแหน่งที่ระบุ  " & podrSelectedData.Item("To_Location_Index").ToString & "", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    If lcms_Location.isOverFlow_Qty(podrSelectedData.Item("To_Location_Index").ToString, Val(podrSelectedData.Item("Move_Total_Qty").ToString)) = True Then
                        MessageBox.Show("กรุณากรอกตำแหน่งใหม่ จำนวนเกิน " & podrSelectedData.Item("To_Location_Index").ToString & "", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            End If

            Dim lstrFromLocation_Index As String = ""
            Dim lstrToLocation_Index As String = ""

            lstrFromLocation_Index = lcms_Location.getLocation_Index(podrSelectedData.Item("Location_Alias").ToString)
            lstrToLocation_Index = lcms_Location.getLocation_Index(podrSelectedData.Item("To_Location_Index").ToString)

            If podrSelectedData.Item("clReference1").ToString = "" Then

            End If
            If podrSelectedData.Item("clReference2").ToString = "" Then

            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            lcms_Location = Nothing
            ltb_MovementItemLocation = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the search and enables Save so that selected rows can be submitted.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If txtCustomer_Id.Text = "" Then
            MessageBox.Show("กรุณาระบุลูกค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        getInventory_For_Movement()
        btnSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the customer popup modally and reads Customer_Index once it closes; a non-empty index
    ''' is loaded through getCustomer, otherwise the customer fields are cleared.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim lfrmCustmer_Popup As New frmCustmer_Popup
        lfrmCustmer_Popup.ShowDialog()
        Dim lstrCustomer_Post_Index As String = ""
        lstrCustomer_Post_Index = lfrmCustmer_Popup.Customer_Index
        If lstrCustomer_Post_Index <> "" Then
            txtCustomer_Id.Tag = lstrCustomer_Post_Index
            getCustomer()
        Else
            txtCustomer_Id.Tag = ""
            txtCustomer_Id.Text = ""
            txtCustomer_Name.Text = ""
        End If
        ' Tag keeps an index only when both the id and the name were filled, so the search's
        ' Customer_Index filter never comes from a half-loaded customer.
        If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
            txtCustomer_Id.Tag = ""
        End If

        lfrmCustmer_Popup.Close()
    End Sub

    ''' <summary>
    ''' Looks the customer up by the index in Tag and copies the first match's index, id and name
    ''' into the text boxes; when nothing matches, all three are cleared.
    ''' </summary>
    Private Sub getCustomer()

        Dim lms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.Read)
        Dim ldt_Customer As New DataTable
        Try
            lms_Customer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            ldt_Customer = lms_Customer.DataTable
            If ldt_Customer.Rows.Count > 0 Then
                txtCustomer_Id.Tag = ldt_Customer.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = ldt_Customer.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = ldt_Customer.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            lms_Customer = Nothing
            ldt_Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the room list in step with the chosen warehouse.
    ''' </summary>
    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedIndexChanged
        getRoom()
    End Sub

    ''' <summary>
    ''' Enter in the customer name box runs the same query as btnSearch_Click; errors are shown
    ''' through W_Language.W_MSG_Error rather than leaving the event handler.
    ''' </summary>
    Private Sub txtCustomer_Name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomer_Name.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getInventory_For_Movement()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
End Class
