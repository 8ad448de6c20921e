' Collects filter choices for an expired-price summary report and opens the report viewer with
' them. Load switches the form to Thai and fills the customer, warehouse, room and product-type
' combos from their master-data lookups. It leaves the warehouse, room and product-type combos
' disabled until their checkboxes are ticked. OK_Click passes the chosen combo texts as display
' parameters, plus a full SELECT built by Set_strSQL. Set_strSQL joins the WHERE text from
' BuildWhereStatement with an ORDER BY picked from cbSortBy and chkSortOrder.
Imports WMS_SM_Formula.W_Language
Imports GarteMex

Public Class frmExpiredPriceSummary

    Private Sub frmExpiredPriceSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language helper is used once to relabel this form's controls and is then released.
        Dim obj As New WMS_SM_Formula.W_Language(enmLanguage.Thai)
        obj.SwitchLanguage(Me)
        obj = Nothing

        ' Each Set_ routine binds its combo to a DataTable from a lookup object. A failure is
        ' shown in a message box, and loading carries on with the next routine.
        Set_WareHouse()
        Set_cbCustomers()
        Set_Room()
        Set_ProductType()

        'เหมือนกับ รายงาน Stock Age
        cbSortBy.SelectedIndex = 0
        ' These stay disabled until chkWarehouse or chkProducttype is checked. Their
        ' CheckedChanged handlers flip Enabled, and the same checkboxes decide whether
        ' BuildWhereStatement adds their filters.
        cbWarehouse.Enabled = False
        cbRoom.Enabled = False

        cboProducttype.Enabled = False
    End Sub
    Sub Set_ProductType()
        ' Empty search strings fetch the full list. The table is bound with Description shown and
        ' ProductType_Index as the value later read by BuildWhereStatement.
        Dim Obj As New ms_ProductType(ms_ProductType.enuOperation_Type.Browse_List_Data)
        Dim dt As New DataTable
        Try
            cboProducttype.Items.Clear()
            Obj.SearchData("", "")
            dt = Obj.DataTable
            ' With no rows the combo is left unbound, so its SelectedValue is Nothing and
            ' Convert.ToString turns it into an empty string in the filter.
            If dt.Rows.Count > 0 Then
                cboProducttype.DataSource = dt
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            Obj = Nothing
        End Try
    End Sub
    Sub Set_cbCustomers()
        Dim Obj2 As New ms_Customer(ms_Customer.enuOperation_Type.Browse_List_Data)
        Dim dt2 As New DataTable
        Try
            cbCustomer.Items.Clear()
            ' Customer_Name is shown, while Customer_Index is the value used in the customer
            ' filter that every query carries.
            Obj2.SearchData_Click("", "")
            dt2 = Obj2.DataTable
            If dt2.Rows.Count > 0 Then
                cbCustomer.DataSource = dt2
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
            ' This selects the first customer. With no rows the index is out of
            ' range, and the exception is caught and shown in a message box.
            cbCustomer.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt2 = Nothing
            Obj2 = Nothing
        End Try
    End Sub
    Sub Set_WareHouse()
        Dim Obj3 As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Browse_List_Data)
        Dim dt3 As New DataTable
        Try
            cbWarehouse.Items.Clear()
            ' Warehouse and room lists are loaded independently, and picking a warehouse does not
            ' narrow the room list. Both chosen indexes go into the WHERE text as separate
            ' conditions.
            Obj3.SearchData_Click("", "")
            dt3 = Obj3.DataTable
            If dt3.Rows.Count > 0 Then
                cbWarehouse.DataSource = dt3
                cbWarehouse.DisplayMember = "Description"
                cbWarehouse.ValueMember = "Warehouse_Index"
            Else
                cbWarehouse.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt3 = Nothing
            Obj3 = Nothing
        End Try
    End Sub


    Sub Set_Room()
        Dim Obj4 As New ms_Room(ms_Room.enuOperation_Type.Browse_List_Data)
        Dim dt4 As New DataTable
        Try
            cbRoom.Items.Clear()
            Obj4.SearchData_Click("", "")
            dt4 = Obj4.DataTable
            If dt4.Rows.Count > 0 Then
                cbRoom.DataSource = dt4
                cbRoom.DisplayMember = "Description"
                cbRoom.ValueMember = "Room_Index"
            Else
                cbRoom.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt4 = Nothing
            Obj4 = Nothing
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim FrmReportViewerMain As New frmReportViewerMain
        ' The viewer receives two kinds of input: readable texts for the report header and, in
        ' Document_Index, the complete SQL statement.
        FrmReportViewerMain.Report_Name = "rptExpiredPriceSummary"

        'cbCustomer
        FrmReportViewerMain.ParametercbCustomer = cbCustomer.Text

        'chkWarehouse, cbWarehouse, cbRoom,
        If chkWarehouse.Checked = False Then
            ' When the box is unchecked, fixed labels replace the combo texts. This matches
            ' BuildWhereStatement, which then adds no warehouse or room condition.
            FrmReportViewerMain.parameterWarehouse = "แสดงทุกคลัง"
            FrmReportViewerMain.paremeterRoom = "แสดงทุกห้อง"

        Else
            FrmReportViewerMain.parameterWarehouse = cbWarehouse.Text
            FrmReportViewerMain.paremeterRoom = cbRoom.Text
        End If

        'chkProducttype, cboProducttype
        If chkProducttype.Checked = False Then
            FrmReportViewerMain.parameterProductType = "แสดงทั้งหมด"
        Else
            FrmReportViewerMain.parameterProductType = cboProducttype.Text
        End If

        'txtEndDateExp
        FrmReportViewerMain.parameterAge = txtEndDateExp.Text

        ' The age text is passed to the header as typed, while the query uses its parsed integer.
        ' A non-numeric entry therefore shows as typed but filters as 0.
        FrmReportViewerMain.Document_Index = Set_strSQL()

        ' ShowDialog blocks until the viewer closes, and only then is the viewer disposed.
        FrmReportViewerMain.ShowDialog()
        FrmReportViewerMain.Dispose()

    End Sub

    Private Sub chkWarehouse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWarehouse.CheckedChanged
        If chkWarehouse.Checked = True Then
            cbWarehouse.Enabled = True
            cbRoom.Enabled = True
        Else
            cbWarehouse.Enabled = False
            cbRoom.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub

    'เหมือนกับ รายงาน Stock Age
    Private Function BuildWhereStatement() As String
        ' A blank or non-numeric entry leaves intEndDateExp at 0. For example, take customer C1,
        ' the warehouse box unchecked, product type P2 and entry "30". The result is " WHERE
        ' (Qty_Bal > 0)  AND (Customer_Index = 'C1')  AND (ProductType_Index = 'P2')  AND
        ' (AgeRemain <= '30') ".
        Dim strEndDateExp As String = txtEndDateExp.Text.Trim
        Dim intEndDateExp As Integer = 0
        Integer.TryParse(strEndDateExp, intEndDateExp)
        Dim strWhere As String
        Dim strWarehouse, strRoom, strProductType As String

        '///////////////////////////////Filter by Customer
        strWhere = " WHERE (Qty_Bal > 0) "
        ' The customer condition is added on every call, whatever the checkboxes say, and it
        ' follows the fixed Qty_Bal condition.
        strWarehouse = Convert.ToString(cbCustomer.SelectedValue)
        strWhere &= " AND (Customer_Index = '" & strWarehouse & "') "

        '///////////////////////////////Filter by Warehouse and Room(optional)
        If chkWarehouse.Checked = True Then
            strWarehouse = Convert.ToString(cbWarehouse.SelectedValue)
            strRoom = Convert.ToString(cbRoom.SelectedValue)
            strWhere &= " AND (Warehouse_Index = '" & strWarehouse & "') "
            strWhere &= " AND (Room_Index = '" & strRoom & "') "
        End If
        '///////////////////////////////Filter by ProductType(optional)
        If chkProducttype.Checked = True Then
            strProductType = Convert.ToString(cboProducttype.SelectedValue)
            strWhere &= " AND (ProductType_Index = '" & strProductType & "') "
        End If
        '//////////////////////////////Filter by AgeRemain
        strWhere &= " AND (AgeRemain <= '" & intEndDateExp.ToString() & "') "

        '-------------------------------------------------------------------------------------------------------

        Return strWhere
    End Function
    ''' <summary>
    ''' Returns the SELECT from VIEW_StockAgeSummary_ByTag with the WHERE and ORDER BY text
    ''' appended. For sort index 1 with chkSortOrder checked, the tail is " ORDER BY SKU_Name_th
    ''' DESC , SKU_ID ASC". An index outside 0 to 2 leaves strSortBy empty, so no ORDER BY is added.
    ''' </summary>
    Private Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strSelect As String = ""
        Dim strWhere As String = ""
        Dim strSortBy As String = ""
        Dim strDirection As String = ""

        strSQL = "SELECT * "
        strSQL &= "FROM VIEW_StockAgeSummary_ByTag "
        strSelect = strSQL

        'เหมือนกับ รายงาน Stock Age
        strWhere = BuildWhereStatement()
        '-------------------------------------------------------------------------------------------------------
        If chkSortOrder.Checked = False Then
            strDirection = " ASC "
        Else
            strDirection = " DESC "
        End If

        Select Case cbSortBy.SelectedIndex
            Case 0
                ' Index 0 sorts by SKU_ID alone in the chosen direction. Indexes 1 and 2 add
                ' SKU_ID ascending as a tie-breaker, whatever direction was chosen for the first
                ' key.
                strSortBy = " ORDER BY SKU_ID" & strDirection
            Case 1
                strSortBy = " ORDER BY SKU_Name_th" & strDirection & ", SKU_ID ASC"
            Case 2
                strSortBy = " ORDER BY Location_Alias" & strDirection & ", SKU_ID ASC"
        End Select
        strSQL = strSelect & strWhere & strSortBy
        Return strSQL
    End Function

End Class
