' Collects filter choices for a stock transfer summary report and turns them into one SQL query
' for the report viewer. On load it fills each lookup combo box from its master data, disables
' every filter control, and then lets each checkbox enable only its own controls. When OK is
' pressed, Set_strSQL reads the ticked filters and builds a SELECT over VIEW_RPT_TransferSummary
' with WHERE and ORDER BY clauses. That SQL text goes to frmReportViewerMain through
' Document_Index, together with the two dates formatted for display. Room combos depend on store
' combos: each room list is loaded from the selected value of its store combo, so stores must be
' filled first.
Imports WMS_SM_Formula
Imports GarteMex

Public Class frmTransferSummary

#Region "Evtent Control"
    ''' <summary>
    ''' The language switch runs before FromSetting, so captions are set before the combos are
    ''' filled and the filters are reset.
    ''' </summary>
    Private Sub frmTranferReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New W_Language(W_Language.enmLanguage.Thai)
        obj.SwitchLanguage(Me)
        obj = Nothing

        FromSetting()
    End Sub
    ''' <summary>
    ''' The call order matters: Set_cbFromRoom and Set_cbToRoom read cboFromStore and cboToStore
    ''' SelectedValue, so they must run after the store combos are bound. If a store table comes
    ''' back empty, SelectedValue is Nothing, ToString throws, and the room loader shows the message
    ''' in its Catch. Every filter control then starts disabled until its checkbox is ticked.
    ''' </summary>
    Public Sub FromSetting()
        Set_cbCustomers()
        Set_ComboStatus()
        Set_cbFromItemStatus()
        Set_cbToItemStatus()
        Set_cbFromStore()
        Set_cbToStore()
        Set_cbFromRoom()
        Set_cbToRoom()
        Set_cbDocumentType()

        cbCustomer.Enabled = False
        cboFromItemStatus.Enabled = False
        cboToItemStatus.Enabled = False
        cboFromStore.Enabled = False
        cboFromRoom.Enabled = False
        cboToStore.Enabled = False
        cboToRoom.Enabled = False
        cboStatus.Enabled = False
        cboDocumentType.Enabled = False
        cboSearchBy1.Enabled = False

        'ตำแหน่งต้นทาง/ปลายทาง
        txtFromLocation.Enabled = False
        txtToLocation.Enabled = False

        ' With both pickers on today, Set_strSQL covers today from 00:00:00 up to, but not
        ' including, tomorrow 00:00:00.
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
        ' Index 0 sorts by TransferStatus_No in Set_strSQL; index 1 sorts by TransferStatus_Date.
        cbSortBy.SelectedIndex = 0 'เลขที่ใบโอนสินค้า

    End Sub


#Region "Combobox"
    ''' <summary>
    ''' Fills cbCustomer from the customer search result, with Customer_Index as the value
    ''' Set_strSQL filters on. Items.Clear runs here only once, at load, before any DataSource is
    ''' bound. On zero rows the combo stays empty and is only refreshed.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim obj_Customers As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            'ค้นหาข้อมูลจากตาราง Customer
            cbCustomer.Items.Clear()
            obj_Customers.SearchData_Click("", "")

            dt = obj_Customers.DataTable

            If dt.Rows.Count > 0 Then
                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj_Customers = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboStatus to ms_ProcessStatus rows of process 5 with Status above zero. ValueMember
    ''' Status is the number later compared with the view's Status column.
    ''' </summary>
    Public Sub Set_ComboStatus()
        Dim obj As New SQLCommands
        Dim dt As New DataTable
        Dim StrSQL As String = ""

        StrSQL = " SELECT     *"
        StrSQL &= " FROM  ms_ProcessStatus"
        StrSQL &= " WHERE (Process_Id = '5') AND (Status > 0)"

        Try
            cboStatus.Items.Clear()
            obj.SQLComand(StrSQL)

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboStatus.DataSource = dt
                cboStatus.DisplayMember = "Description"
                cboStatus.ValueMember = "Status"
            Else
                cboStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The from and to item status combos each get their own lookup and DataTable. If both were
    ''' bound to one table they would share a currency position, and picking a value in one would
    ''' move the other.
    ''' </summary>
    Public Sub Set_cbFromItemStatus()
        Dim obj As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            cboFromItemStatus.Items.Clear()
            obj.SearchData_Click("", "")

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboFromItemStatus.DataSource = dt
                cboFromItemStatus.DisplayMember = "Description"
                cboFromItemStatus.ValueMember = "ItemStatus_Index"
            Else
                cboFromItemStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Separate query for the same reason as Set_cbFromItemStatus, so the two selections stay
    ''' independent.
    ''' </summary>
    Public Sub Set_cbToItemStatus()
        Dim obj As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            cboToItemStatus.Items.Clear()
            obj.SearchData_Click("", "")

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboToItemStatus.DataSource = dt
                cboToItemStatus.DisplayMember = "Description"
                cboToItemStatus.ValueMember = "ItemStatus_Index"
            Else
                cboToItemStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource here, so the list binds once with
    ''' its columns already chosen. A separate table from Set_cbToStore keeps the two store
    ''' selections independent.
    ''' </summary>
    Public Sub Set_cbFromStore()
        'แสดงรายการของคลัง (ms_Warehouse)
        Dim obj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            cboFromStore.Items.Clear()
            obj.SearchData_Click("", "")

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboFromStore.DisplayMember = "Description"
                cboFromStore.ValueMember = "Warehouse_Index"
                cboFromStore.DataSource = dt
            Else
                cboFromStore.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Set_cbFromStore for the destination side. Set_cbToRoom reads this combo's
    ''' SelectedValue, so it must be bound first.
    ''' </summary>
    Public Sub Set_cbToStore()
        'แสดงรายการของคลัง (ms_Warehouse)
        Dim obj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            cboToStore.Items.Clear()
            obj.SearchData_Click("", "")

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboToStore.DisplayMember = "Description"
                cboToStore.ValueMember = "Warehouse_Index"
                cboToStore.DataSource = dt
            Else
                cboToStore.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the rooms of the warehouse selected in cboFromStore. There is no Items.Clear;
    ''' assigning a new DataSource replaces the list. It runs once at load and again whenever the
    ''' user commits a different from-store.
    ''' </summary>
    Public Sub Set_cbFromRoom()
        'แสดงรายจำนวน "ห้อง" ของคลัง 
        Dim obj As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            obj.SelectByWareHouse(cboFromStore.SelectedValue.ToString)
            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboFromRoom.DisplayMember = "Description"
                cboFromRoom.ValueMember = "Room_Index"
                cboFromRoom.DataSource = dt
            Else
                ' When the chosen warehouse has no rooms, the room list from the previous
                ' warehouse stays bound.
                cboFromRoom.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Destination counterpart of Set_cbFromRoom, keyed on cboToStore.SelectedValue.
    ''' </summary>
    Public Sub Set_cbToRoom()
        'แสดงรายจำนวน "ห้อง" ของคลัง 
        Dim obj As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            obj.SelectByWareHouse(cboToStore.SelectedValue.ToString)
            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboToRoom.DisplayMember = "Description"
                cboToRoom.ValueMember = "Room_Index"
                cboToRoom.DataSource = dt
            Else
                cboToRoom.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            obj = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user selection, not when DataSource is assigned in
    ''' code. Rooms therefore reload only when the user changes the store.
    ''' </summary>
    Private Sub cboFromStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromStore.SelectionChangeCommitted
        Set_cbFromRoom()
    End Sub

    Private Sub cboToStore_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToStore.SelectionChangeCommitted
        Set_cbToRoom()
    End Sub

    ''' <summary>
    ''' Lists document types of process 5, leaving out Status_id -1, in index order. The selected
    ''' DocumentType_Index is used as a filter in Set_strSQL.
    ''' </summary>
    Public Sub Set_cbDocumentType()
        Dim obj As New SQLCommands
        Dim dt As New DataTable
        Dim StrSQL As String = ""

        StrSQL = "SELECT DocumentType_Index, Description "
        StrSQL &= "FROM  ms_DocumentType "
        StrSQL &= "WHERE (Process_Id = 5) AND (Status_id <> -1) "
        StrSQL &= "ORDER BY DocumentType_Index ASC"

        Try
            cboDocumentType.Items.Clear()
            obj.SQLComand(StrSQL)

            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                cboDocumentType.DataSource = dt
                cboDocumentType.DisplayMember = "Description"
                cboDocumentType.ValueMember = "DocumentType_Index"
            Else
                cboDocumentType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

#End Region

#Region "Botton"


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The viewer gets the dates as dd/MM/yyyy for display, while the SQL itself uses MM/dd/yyyy.
    ''' Set_strSQL runs before the empty search key check because it already shows the warning; here
    ''' the viewer is then disposed without being shown. A key of only spaces counts as empty
    ''' because of Trim.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim rpt As New frmReportViewerMain

        rpt.Report_Name = "rptTransferSummary"

        rpt.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        rpt.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        rpt.Document_Index = Set_strSQL()
        If chbSearchBy1.Checked AndAlso txtSearchKey1.Text.Trim = "" Then
            rpt.Dispose()
            Exit Sub
        End If

        rpt.ShowDialog()
        rpt.Dispose()
    End Sub
#End Region

#Region "Checked"
    ''' <summary>
    ''' These handlers change only Enabled. Set_strSQL decides whether a filter applies from the
    ''' checkbox, not from the control's Enabled state.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkFromItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromItemStatus.CheckedChanged
        If chkFromItemStatus.Checked = True Then
            cboFromItemStatus.Enabled = True
        Else
            cboFromItemStatus.Enabled = False
        End If
    End Sub

    Private Sub chkToItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToItemStatus.CheckedChanged
        If chkToItemStatus.Checked = True Then
            cboToItemStatus.Enabled = True
        Else
            cboToItemStatus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The store checkbox also toggles the room combo, because Set_strSQL always filters on
    ''' warehouse and room together.
    ''' </summary>
    Private Sub chkFromStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromStore.CheckedChanged
        If chkFromStore.Checked = True Then
            cboFromStore.Enabled = True
            cboFromRoom.Enabled = True
        Else
            cboFromStore.Enabled = False
            cboFromRoom.Enabled = False
        End If
    End Sub

    Private Sub chkToStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToStore.CheckedChanged
        If chkToStore.Checked = True Then
            cboToStore.Enabled = True
            cboToRoom.Enabled = True
        Else
            cboToStore.Enabled = False
            cboToRoom.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cboStatus.Enabled = True
        Else
            cboStatus.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If
    End Sub

    Private Sub chbSearchBy1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSearchBy1.CheckedChanged
        If chbSearchBy1.Checked = True Then
            cboSearchBy1.Enabled = True
            txtSearchKey1.Enabled = True
        Else
            cboSearchBy1.Enabled = False
            txtSearchKey1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unticking also clears the text. Assigning Checked = False when it is already False does not
    ''' raise CheckedChanged again, so there is no recursion.
    ''' </summary>
    Private Sub chkFromLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromLocation.CheckedChanged
        If chkFromLocation.Checked = True Then
            txtFromLocation.Enabled = True
        Else
            chkFromLocation.Checked = False
            txtFromLocation.Enabled = False
            txtFromLocation.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Same clearing behaviour for the destination location.
    ''' </summary>
    Private Sub chkToLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToLocation.CheckedChanged
        If chkToLocation.Checked = True Then
            txtToLocation.Enabled = True
        Else
            chkToLocation.Checked = False
            txtToLocation.Enabled = False
            txtToLocation.Clear()
        End If
    End Sub
#End Region

#End Region

#Region "Set SQL"
    ''' <summary>
    ''' Builds the complete report query. The date range and Status &lt;&gt; -1 are always applied.
    ''' Each ticked checkbox adds one AND condition, the search box adds at most one, and the ORDER
    ''' BY comes from cbSortBy and chkSortOrder.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim result As DialogResult
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Dim strSearch As String = ""
        Dim strSortOrder As String = ""
        Dim strSortBy As String = ""

        Dim strBeDate As String
        Dim strEnDate As String

        Dim strCID As String
        Dim strFIS As String
        Dim strTIS As String

        strSQL = "SELECT * FROM VIEW_RPT_TransferSummary "

        'เงื่อนไข -ช่วงวันที่
        strBeDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString() & " 00:00:00"
        ' One day is added to the end date and compared with <, so the whole end day is included.
        ' Example: if both pickers show day D, rows from D 00:00:00 up to but excluding D+1
        ' 00:00:00 match. Dates are written month first.
        strEnDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString() & "  00:00:00"
        ' Rows with Status -1 are always left out, even when the transfer status filter is off.
        strCriteria = " WHERE Status <> -1 and ((TransferStatus_Date >=  '" & strBeDate & "') AND( TransferStatus_Date <'" & strEnDate & "'))"


        '--------------------------------------------------------------------------------------
        'Search Criteria
        '--------------------------------------------------------------------------------------

        'ลูกค้า
        If chkCustomer.Checked = True Then
            strCID = cbCustomer.SelectedValue.ToString
            strCriteria &= " AND (Customer_Index = '" & strCID & "') "
        End If

        'สถานะสินค้าต้นทาง-ปลายทาง
        strFIS = CStr(cboFromItemStatus.SelectedValue)
        strTIS = CStr(cboToItemStatus.SelectedValue)
        'ต้นทาง
        If chkFromItemStatus.Checked = True Then
            strCriteria &= " AND (ItemStatus_IndexOld = '" & strFIS & "') "
        End If
        'ปลายทาง
        If chkToItemStatus.Checked = True Then
            strCriteria &= " AND (ItemStatus_IndexNew = '" & strTIS & "') "
        End If

        'คลังต้นทาง-ปลายทาง old , new , from to
        If chkFromStore.Checked = True Then
            ' A from-store filter requires a match on both warehouse and room. The & operator
            ' turns the SelectedValue objects into text.
            strCriteria &= " AND (Warehouse_IndexOld ='" & cboFromStore.SelectedValue & "' AND RoomOld ='" & cboFromRoom.SelectedValue & "') "
        End If

        If chkToStore.Checked = True Then
            strCriteria &= " AND (Warehouse_IndexNew ='" & cboToStore.SelectedValue & "' AND RoomNew ='" & cboToRoom.SelectedValue & "') "
        End If

        'Location
        If chkFromLocation.Checked = True Then
            ' A ticked location box with blank text adds no condition. Apostrophes are doubled so
            ' that the text stays inside the SQL quotes.
            If txtFromLocation.Text.Trim <> "" Then
                strCriteria &= " AND (LocationOld = '" & txtFromLocation.Text.Trim.Replace("'", "''") & "') "
            End If
        End If

        If chkToLocation.Checked = True Then
            If txtToLocation.Text.Trim <> "" Then
                strCriteria &= " AND (LocationNew = '" & txtToLocation.Text.Trim.Replace("'", "''") & "') "
            End If
        End If
        'สถานะการโอน
        If chkStatus.Checked = True Then
            strCriteria &= " AND (Status = '" & cboStatus.SelectedValue.ToString & "') "
        End If

        'ประเภทการโอน
        If chkDocumentType.Checked = True Then
            strCriteria &= " AND (DocumentType_Index = '" & cboDocumentType.SelectedValue & "') "
        End If

        'ค้นหา SKU
        If chbSearchBy1.Checked = True Then
            strSearch = txtSearchKey1.Text.Trim

            ' For an empty key, the warning is shown and no search condition is added; the query
            ' is still returned, and OK_Click discards it.
            If strSearch = "" Then
                result = MessageBox.Show("กรุณากรอกข้อมูลลงในช่องว่าง", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If result = DialogResult.OK Then
                    txtSearchKey1.Focus()
                End If
            Else
                'ตรวจสอบอักษร ' เพื่อแทนที่ด้วย ''
                If InStr(strSearch, "'") Then
                    Dim tmp As String = strSearch

                    tmp = tmp.Replace("'", "''")

                    ' Index 0 is an exact SKU match; indexes 1 to 5 are prefix matches. Example:
                    ' ABC gives like 'ABC%'. Any other index adds nothing.
                    Select Case cboSearchBy1.SelectedIndex
                        Case 0 'SKU
                            strCriteria &= " AND (Sku_Id = '" & tmp & "') "

                        Case 1 'ชื่อสินค้า (ไทย)
                            strCriteria &= " AND (Product_Name_th like '" & tmp & "%') "

                        Case 2 'ชื่อสินค้า (อังกฤษ)
                            strCriteria &= " AND (Product_Name_en like '" & tmp & "%') "

                        Case 3 'เลขที่การผลิต (Lot/Batch)
                            strCriteria &= " AND (PLot like '" & tmp & "%') "

                        Case 4 'เลขที่เอกสารอ้างอิง
                            strCriteria &= " AND (ref1 like '" & tmp & "%') "

                        Case 5 'เลขที่เอกสารอ้างอิง2
                            strCriteria &= " AND (ref2 like '" & tmp & "%') "
                    End Select

                Else
                    ' Same mapping as above, applied to text without apostrophes, so the key is
                    ' inserted unchanged.
                    Select Case cboSearchBy1.SelectedIndex
                        Case 0 'SKU
                            strCriteria &= " AND (Sku_Id = '" & strSearch & "') "

                        Case 1 'ชื่อสินค้า (ไทย)
                            strCriteria &= " AND (Product_Name_th like '" & strSearch & "%') "

                        Case 2 'ชื่อสินค้า (อังกฤษ)
                            strCriteria &= " AND (Product_Name_en like '" & strSearch & "%') "

                        Case 3 'เลขที่การผลิต (Lot/Batch)
                            strCriteria &= " AND (PLot like '" & strSearch & "%') "

                        Case 4 'เลขที่เอกสารอ้างอิง
                            strCriteria &= " AND (ref1 like '" & strSearch & "%') "

                        Case 5 'เลขที่เอกสารอ้างอิง2
                            strCriteria &= " AND (ref2 like '" & strSearch & "%') "
                    End Select
                End If
            End If
        End If

        '--------------------------------------------------------------------------------------
        'Sort
        '--------------------------------------------------------------------------------------
        If chkSortOrder.Checked = False Then
            'จากน้อยไปมาก
            strSortOrder = " ASC "
        Else
            'จากมากไปน้อย 
            strSortOrder = " DESC "
        End If

        ' The second and third keys fix the order of rows that share a transfer number or date. If
        ' the index is neither 0 nor 1, the query has no ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0 'เอกสาร
                strSortBy = " ORDER BY TransferStatus_No" & strSortOrder & ", TransferStatusLocation_Index ASC"

            Case 1 'วันที่
                strSortBy = " ORDER BY TransferStatus_Date" & strSortOrder & ", TransferStatus_No ASC, TransferStatusLocation_Index ASC"
        End Select

        'Join Where and Sort
        strSQL &= strCriteria & strSortBy

        ' The caller assigns this text to the viewer's Document_Index.
        Return strSQL
    End Function
#End Region

End Class
