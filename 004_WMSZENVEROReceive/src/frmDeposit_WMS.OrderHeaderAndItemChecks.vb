' Loads a receiving order's header into the deposit form and validates and fills in the order-item
' grid. getOrderHeader copies one header row into the text boxes and stores the customer, supplier
' and department keys, then calls getCustomer, getSupplier and getDepartment to turn those keys
' into displayed ids and names. The grid helpers work on one row of grdOrderItem at a time: they
' flag repeated item rows, derive manufacture and expiry dates, and attach a per-row package list.
' They share the _CustomerIndex field and the Tag values of txtSupplier_Id and txtDepartment_Id.
Imports CaltaZo
Imports WMS_SM_Formula
Imports GarteMex

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the approver name read from the order header's ApprovedBy_Name column.
    ''' </summary>
    Friend WithEvents txtApprovede_By As System.Windows.Forms.TextBox
    Friend WithEvents txtChecker_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Item-grid columns whose cells CheckInputItem, CalcualateDate_In_Gridview and getSKU_Package
    ''' read or replace by name.
    ''' </summary>
    Friend WithEvents col_SKU_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Receive_Package As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' Looks up the customer whose key is in _CustomerIndex and shows its id and name. When nothing
    ''' matches, the key and both text boxes are cleared, so an unknown key leaves an empty customer
    ''' rather than stale text.
    ''' </summary>
    Private Sub getCustomer()
        Dim O_Customer As New ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)
        Dim dtHeader As New DataTable

        Try
            O_Customer.getPopup_Customer("Customer_Index", _CustomerIndex.ToString)
            dtHeader = O_Customer.DataTable

            If dtHeader.Rows.Count > 0 Then
                ' The key is rewritten from the returned row, so _CustomerIndex always matches
                ' what the boxes display.
                _CustomerIndex = dtHeader.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtHeader.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtHeader.Rows(0).Item("Customer_Name").ToString
            Else
                _CustomerIndex = "" : txtCustomer_Id.Text = "" : txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            O_Customer = Nothing
            dtHeader = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Resolves the supplier key kept in txtSupplier_Id.Tag into its id and name. With no Tag it
    ''' returns at once; an empty-string Tag still runs the lookup, and no match clears the Tag and
    ''' both boxes.
    ''' </summary>
    Private Sub getSupplier()
        If txtSupplier_Id.Tag Is Nothing Then Exit Sub
        Dim O_Supplier As New ms_Supplier(GarteMex.ms_Supplier.enuOperation_Type.SEARCH)
        Dim dtHeader As New DataTable

        Try
            O_Supplier.getPopup_Supplier("Supplier_Index", txtSupplier_Id.Tag.ToString)
            dtHeader = O_Supplier.DataTable

            If dtHeader.Rows.Count > 0 Then
                txtSupplier_Id.Tag = dtHeader.Rows(0).Item("Supplier_Index").ToString

                txtSupplier_Id.Text = dtHeader.Rows(0).Item("Supplier_Id").ToString
                txtSupplier_Name.Text = dtHeader.Rows(0).Item("Supplier_Name").ToString
            Else
                txtSupplier_Id.Tag = ""
                txtSupplier_Id.Text = "" : txtSupplier_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            O_Supplier = Nothing
            dtHeader = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as getSupplier, using txtDepartment_Id.Tag as the key. The department name
    ''' comes from the Description column, not a Name column.
    ''' </summary>
    Private Sub getDepartment()
        If txtDepartment_Id.Tag Is Nothing Then Exit Sub
        Dim o_Department As New ms_Department(WMS_STD_Master_Datalayer.ms_Department.enuOperation_Type.SEARCH)
        Dim dtHeader As New DataTable

        Try
            o_Department.getPopup_Department("Department_Index", txtDepartment_Id.Tag.ToString)
            dtHeader = o_Department.DataTable

            If dtHeader.Rows.Count > 0 Then
                txtDepartment_Id.Tag = dtHeader.Rows(0).Item("Department_Index").ToString
                txtDepartment_Id.Text = dtHeader.Rows(0).Item("Department_Id").ToString
                txtDepartment_Name.Text = dtHeader.Rows(0).Item("Description").ToString
            Else
                txtDepartment_Id.Tag = ""
                txtDepartment_Id.Text = "" : txtDepartment_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            o_Department = Nothing
            dtHeader = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills the header controls from the stored order, then resolves the customer, supplier and
    ''' department display fields. The customer boxes are made read-only first.
    ''' </summary>
    Private Sub getOrderHeader(ByVal Order_Index As String)

        txtCustomer_Id.ReadOnly = True
        txtCustomer_Name.ReadOnly = True

        Dim O_OrderTransaction As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim dtHeader As New DataTable

        Try
            O_OrderTransaction.getOrderHeader(_order_index)
            dtHeader = O_OrderTransaction.DataTable

            If dtHeader.Rows.Count > 0 Then
                txtOrder_No.Text = dtHeader.Rows(0).Item("Order_No").ToString
                dtOrder.Value = dtHeader.Rows(0).Item("Order_Date").ToShortDateString

                cboDocumentType.SelectedValue = dtHeader.Rows(0).Item("DocumentType_Index").ToString

                ' The keys stored here and in the two Tags below are what getCustomer, getSupplier
                ' and getDepartment read at the end, so these assignments must run before those
                ' calls.
                _CustomerIndex = dtHeader.Rows(0).Item("Customer_Index").ToString
                txtConsignee_ID.Tag = dtHeader.Rows(0).Item("Consignee_Index").ToString
                txtConsignee_ID.Text = dtHeader.Rows(0).Item("Consignee_Id").ToString

                txtConsignee_Name.Text = dtHeader.Rows(0).Item("Company_Name").ToString
                ' The customer's contacts are loaded before cboContact_Name is set from Str8
                ' further down.
                getCustomerContact(_CustomerIndex)

                txtSupplier_Id.Tag = dtHeader.Rows(0).Item("Supplier_Index").ToString
                txtDepartment_Id.Tag = dtHeader.Rows(0).Item("Department_Index").ToString

                txtLot_No.Text = dtHeader.Rows(0).Item("Lot_No").ToString
                txtTime.Text = dtHeader.Rows(0).Item("Order_Time").ToString

                txtRef_No1.Text = dtHeader.Rows(0).Item("Ref_No1").ToString
                txtRef_No2.Text = dtHeader.Rows(0).Item("Ref_No2").ToString
                txtRef_No3.Text = dtHeader.Rows(0).Item("Ref_No3").ToString
                txtRef_No4.Text = dtHeader.Rows(0).Item("Ref_No4").ToString
                txtRef_No5.Text = dtHeader.Rows(0).Item("Ref_No5").ToString

                txtComment.Text = dtHeader.Rows(0).Item("Comment").ToString

                txtStr1.Text = dtHeader.Rows(0).Item("Str1").ToString
                txtStr2.Text = dtHeader.Rows(0).Item("Str2").ToString
                txtStr3.Text = dtHeader.Rows(0).Item("Str3").ToString
                txtStr4.Text = dtHeader.Rows(0).Item("Str4").ToString
                txtStr5.Text = dtHeader.Rows(0).Item("Str5").ToString
                cboContact_Name.ValueMember = dtHeader.Rows(0).Item("Str8").ToString
                cboContact_Name.Text = dtHeader.Rows(0).Item("Str8").ToString

                txtPlanReceive.Text = dtHeader.Rows(0).Item("PO_No").ToString
                txtInvoice_No.Text = dtHeader.Rows(0).Item("Invoice_No").ToString
                txtASN_No.Text = dtHeader.Rows(0).Item("ASN_No").ToString
                txtChecker_Name.Text = dtHeader.Rows(0).Item("Checker_Name").ToString
                txtApprovede_By.Text = dtHeader.Rows(0).Item("ApprovedBy_Name").ToString
                txtQtyPck.Text = dtHeader.Rows(0).Item("Flo1").ToString
                txtVessel_Name.Text = dtHeader.Rows(0).Item("Vassel_Name").ToString
                txtFlight_No.Text = dtHeader.Rows(0).Item("Flight_No").ToString
                txtTransport_by.Text = dtHeader.Rows(0).Item("Transport_by").ToString

                txtOrigin_Port.Text = dtHeader.Rows(0).Item("Origin_Port_Id").ToString
                txtDestination_Port.Text = dtHeader.Rows(0).Item("Destination_Port_Id").ToString
                txtOrigin_Country.Text = dtHeader.Rows(0).Item("Origin_Country_Id").ToString
                txtDestination_Country.Text = dtHeader.Rows(0).Item("Destination_Country_Id").ToString
                txtTerminal.Text = dtHeader.Rows(0).Item("Terminal_Id").ToString

                ' Blank dates are skipped, so each date picker keeps whatever value it already
                ' held instead of failing on an empty conversion.
                If dtHeader.Rows(0).Item("Departure_Date").ToString <> "" Then dtpDeparture_Date.Value = dtHeader.Rows(0).Item("Departure_Date").ToShortDateString
                If dtHeader.Rows(0).Item("Arrival_Date").ToString <> "" Then dtpArrival_Date.Value = dtHeader.Rows(0).Item("Arrival_Date").ToShortDateString

                txtChecker_Name.Text = dtHeader.Rows(0).Item("Checker_Name").ToString
                txtApprovede_By.Text = dtHeader.Rows(0).Item("ApprovedBy_Name").ToString

                ' A header with no handling type falls back to the first entry in cboType.
                If dtHeader.Rows(0).Item("HandlingType_Index").ToString = "" Then
                    cboType.SelectedIndex = 0
                Else
                    cboType.SelectedValue = dtHeader.Rows(0).Item("HandlingType_Index").ToString
                End If
            End If

            ' These lookups run even when no header row was found; they then use whatever keys the
            ' fields already held.
            getCustomer()
            getSupplier()
            getDepartment()

        Catch ex As Exception
            Throw ex
        Finally
            O_OrderTransaction = Nothing
            dtHeader = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Checks the item grid for a row whose SKU, lot and status equal those of the row just after
    ''' it. On the first such pair it shows a warning and returns the joined key; otherwise it
    ''' returns an empty string. The last grid row is never read.
    ''' </summary>
    Private Function CheckInputItem() As String
        Dim cnt As Integer = 0
        Dim strRow_Current As String
        Dim strRow_Next As String

        For i = 0 To grdOrderItem.Rows.Count - 2
            cnt = i + 1
            ' With 5 grid rows (indices 0 to 4), i runs from 0 to 3. The loop exits when cnt is 4,
            ' so the pairs compared are (0,1), (1,2) and (2,3), and row 4 is left out.
            If cnt > grdOrderItem.Rows.Count - 2 Then Exit For

            strRow_Current = ""
            Dim sku_index As String = ""
            Dim Plot As String = ""
            Dim StatusIndex As String = "" : strRow_Next = ""

            Dim sku_index_next As String = ""
            Dim Plot_next As String = ""
            Dim StatusIndex_next As String = ""

            With grdOrderItem
                ' Empty cells stay as "" instead of throwing on Nothing.ToString. As a result, two
                ' rows that are both blank in a column still count as equal in that column.
                If Not .Rows(i).Cells("cbo_ItemStatus").Value Is Nothing Then
                    StatusIndex = .Rows(i).Cells("cbo_ItemStatus").Value.ToString
                End If
                If Not .Rows(i).Cells("col_SKU_Index").Value Is Nothing Then
                    sku_index = .Rows(i).Cells("col_SKU_Index").Value.ToString
                End If
                If Not .Rows(i).Cells("col_Plot").Value Is Nothing Then
                    Plot = .Rows(i).Cells("col_Plot").Value.ToString
                End If

                If Not .Rows(cnt).Cells("cbo_ItemStatus").Value Is Nothing Then
                    StatusIndex_next = .Rows(cnt).Cells("cbo_ItemStatus").Value.ToString
                End If
                If Not .Rows(cnt).Cells("col_SKU_Index").Value Is Nothing Then
                    sku_index_next = .Rows(cnt).Cells("col_SKU_Index").Value.ToString
                End If
                If Not .Rows(cnt).Cells("col_Plot").Value Is Nothing Then
                    Plot_next = .Rows(cnt).Cells("col_Plot").Value.ToString
                End If


            End With

            ' The three values are joined with no separator into a single comparison key per row.
            strRow_Current = sku_index & Plot & StatusIndex : strRow_Next = sku_index_next & Plot_next & StatusIndex_next
            If strRow_Current = strRow_Next Then
                MessageBox.Show("รายการสินค้าที่รับเข้าซ้ำกัน กรุณาตรวจสอบข้อมูลอีกครั้ง ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return strRow_Next
            End If
        Next : Return ""
    End Function

    ''' <summary>
    ''' Fills in the missing date for row iRow from the row's two check flags. If only the
    ''' manufacture flag is set, expiry is derived from the manufacture date. If only the expiry
    ''' flag is set, manufacture is derived from expiry. If neither is set, manufacture becomes the
    ''' order date and expiry is derived from the order date. If both are set, nothing changes.
    ''' </summary>
    Private Sub CalcualateDate_In_Gridview(ByVal iRow As Integer)
        Dim O_CalculateDate As New WMS_STD_Master_Datalayer.CalculateDate
        Dim Ed As Date
        Dim Md As Date

        Dim Sku As String : Dim Sd As Boolean : Dim Ld As Boolean
        Try
            With grdOrderItem
                ' The guard checks the grid's current row, not iRow.
                If grdOrderItem.CurrentRow.Index <= -1 Then Exit Sub
                ' A Nothing cell value compares equal to "" in Visual Basic, so a row with no SKU
                ' also exits here.
                Sku = .Rows(iRow).Cells("col_SKU_Index").Value : If Sku = "" Then Exit Sub

                Sd = Convert.ToBoolean(.Rows(iRow).Cells("chk_Mfg_Date").Value)
                Ld = Convert.ToBoolean(.Rows(iRow).Cells("chkExp_Date").Value)

                ' An empty manufacture cell leaves Md at its default Date value, and that value is
                ' then passed to the expiry calculation.
                If Not .Rows(iRow).Cells("col_Mfg_Date").Value Is Nothing Then
                    Md = Convert.ToDateTime(.Rows(iRow).Cells("col_Mfg_Date").Value.ToString)
                End If

                If Sd = True And Ld = False Then
                    Dim NewEd As Date = O_CalculateDate.getExpDate_With_MfgDate(Sku, Md)
                    ' Dates are written back as dd/MM/yyyy strings. Each branch exits right after
                    ' writing, so only one rule applies per call.
                    .Rows(iRow).Cells("col_Exp_date").Value = Format(NewEd, "dd/MM/yyyy").ToString : Exit Sub
                End If

                ' The expiry cell is read only after the manufacture-only case has returned, since
                ' that case overwrites it.
                If Not .Rows(iRow).Cells("col_Exp_Date").Value Is Nothing Then
                    Ed = Convert.ToDateTime(.Rows(iRow).Cells("col_Exp_Date").Value.ToString)
                End If

                If Sd = False And Ld = True Then
                    Dim NewMd As Date = O_CalculateDate.getMfgDate_With_ExpDate(Sku, Ed)
                    .Rows(iRow).Cells("col_Mfg_Date").Value = Format(NewMd, "dd/MM/yyyy").ToString : Exit Sub
                End If

                If Sd = False And Ld = False Then
                    .Rows(iRow).Cells("col_Mfg_Date").Value = Format(dtOrder.Value, "dd/MM/yyyy").ToString

                    Dim NewEd As Date = O_CalculateDate.getExpDate_With_OrderDate(Sku, dtOrder.Value)
                    .Rows(iRow).Cells("col_Exp_Date").Value = Format(NewEd, "dd/MM/yyyy").ToString : Exit Sub
                End If
            End With

        Catch ex As Exception
            Throw ex
        Finally
            O_CalculateDate = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Builds a package combo cell for one grid row from the SKU's packages and puts it in that
    ''' row's cbo_Receive_Package cell. Each row can therefore offer a different list. The function
    ''' returns 1 when the cell was set, and -1 when no packages were found or an error occurred; an
    ''' error is shown to the user rather than rethrown.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal Package_Index As String, ByVal RowIndex As Integer) As Integer
        Try
            Dim O_ms_Sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
            Dim DtSKU_Package As New DataTable

            ' An empty Package_Index uses the SKU-only query; otherwise the receive-package query
            ' is given both keys.
            If Package_Index = "" Then
                O_ms_Sku.getSKU_Package(Sku_Index) : DtSKU_Package = O_ms_Sku.DataTable
            Else
                O_ms_Sku.getSKU_PackageReceive(Sku_Index, Package_Index) : DtSKU_Package = O_ms_Sku.DataTable
            End If

            If DtSKU_Package.Rows.Count > 0 Then
                Dim cb As New DataGridViewComboBoxCell
                ' The cell lists the Package column and stores Package_Index as its value.
                cb.DisplayMember = "Package" : cb.ValueMember = "Package_Index" : cb.DataSource = DtSKU_Package
                W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_Receive_Package", cb) : Return 1
            End If
            Return -1
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message) : Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the USE_DEFAULT_LOCATION_SKU setting has a row with Config_Value equal to
    ''' 1. Returns False when no such row exists; errors are rethrown.
    ''' </summary>
    Private Function USE_DEFAULT_LOCATION_SKU() As Boolean
        Dim O_config As New WMS_SM_Formula.config_CustomSetting
        Dim DT_config As New DataTable

        Try

            ' The second argument is an extra SQL condition appended to the lookup, so only rows
            ' that turn the setting on are returned.
            O_config.GetConfig_Value("USE_DEFAULT_LOCATION_SKU", " AND Config_Value = 1 ")

            DT_config = O_config.DataTable
            Dim i As Integer = 0
            If DT_config.Rows.Count > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            Throw ex
        Finally
            DT_config = Nothing
            O_config = Nothing
        End Try
    End Function


End Class
