' Collects filters for an order summary report and hands a report viewer a ready SQL query. On
' load the captions switch to Thai, then FromSetting fills the customer, supplier, status and
' document-type combo boxes, disables them and sets both dates to today. Each filter check box
' enables its own combo box. Set_strSQL reads only the checked filters, the date range and the
' sort choices to build the query. OK_Click chooses the Thai or English report layout and passes
' the query and date range to frmReportViewerMain, which is shown modally.
Imports System.Data.SqlClient
Imports GarteMex

Public Class frmOrderSummary

    Private Sub frmOrderSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Thai is fixed here no matter how rthai is set; that radio button only chooses the report
        ' layout in OK_Click.
        Dim W_Language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.eThai)
        W_Language.SwitchLanguage(Me)
        W_Language = Nothing
        FromSetting()
    End Sub

    ''' <summary>
    ''' The combos are disabled after they are filled, so they stay inactive until their check box
    ''' handler enables them. cbSortBy index 0 selects the Order_No ordering in Set_strSQL.
    ''' </summary>
    Sub FromSetting()
        Call Set_cbCustomers()
        Call Set_cbSuppliers()
        Call Set_ComboStatus()
        Call Set_ComboDocumentType()

        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cbSupplier.Enabled = False
        cbDocumentType.Enabled = False
        cbSortBy.SelectedIndex = 0
        dtStartDate.Value() = Date.Now
        dtEndDate.Value() = Date.Now
    End Sub

    ''' <summary>
    ''' Searches customers with blank criteria and binds the result, so the list shows Customer_Name
    ''' while SelectedValue yields Customer_Index for the Set_strSQL filter. When there are no rows
    ''' the combo is left unbound. Any exception is shown in a message box rather than stopping the
    ''' form load.
    ''' </summary>
    Sub Set_cbCustomers()
        Dim ms_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SearchData)
        Dim ms_CustomerDT As New DataTable

        Try
            cbCustomer.Items.Clear()

            ms_Customer.SearchData_Click("", "")

            ms_CustomerDT = ms_Customer.DataTable

            If ms_CustomerDT.Rows.Count > 0 Then
                cbCustomer.DataSource = ms_CustomerDT
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else : cbCustomer.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ms_CustomerDT = Nothing
            ms_Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as Set_cbCustomers, but the supplier master comes from GarteMex and
    ''' SelectedValue yields Supplier_Index.
    ''' </summary>
    Sub Set_cbSuppliers()
        Dim ms_Supplier As New GarteMex.ms_Supplier(GarteMex.ms_Supplier.enuOperation_Type.SearchData)
        Dim ms_SupplierDT As New DataTable

        Try
            cbSupplier.Items.Clear()

            ms_Supplier.SearchData_Click("", "")

            ms_SupplierDT = ms_Supplier.DataTable

            If ms_SupplierDT.Rows.Count > 0 Then
                cbSupplier.DataSource = ms_SupplierDT
                cbSupplier.DisplayMember = "Supplier_Name"
                cbSupplier.ValueMember = "Supplier_Index"
            Else : cbSupplier.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ms_SupplierDT = Nothing
            ms_Supplier = Nothing
        End Try
    End Sub

    Sub Set_ComboStatus()
        Dim DB_1 As New WMS_SM_Formula.SQLCommands
        Dim DBTAG_DT As New DataTable
        Dim strSQL_1 As String = ""

        'command สำหรับดึงที่กำหนด
        strSQL_1 = "SELECT Status, Description "
        strSQL_1 += "FROM  ms_ProcessStatus "
        ' Only statuses of process 1 are offered, with status 0 excluded, in the table's Seq
        ' order. The combo shows Description and returns Status.
        strSQL_1 += "WHERE (Process_Id = 1) AND (Status <> 0) "
        strSQL_1 += "ORDER BY Seq ASC"

        Try
            cbStatus.Items.Clear()

            DB_1.SQLComand(strSQL_1)
            DBTAG_DT = DB_1.DataTable

            If DBTAG_DT.Rows.Count > 0 Then
                cbStatus.DataSource = DBTAG_DT
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "Status"
            Else : cbStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DBTAG_DT = Nothing
            DB_1 = Nothing
        End Try
    End Sub

    Sub Set_ComboDocumentType()
        Dim DB_1 As New WMS_SM_Formula.SQLCommands
        Dim DBTAG_DT As New DataTable
        Dim strSQL_1 As String = ""

        'command สำหรับดึงที่กำหนด
        strSQL_1 = "SELECT DocumentType_Index, Description "
        strSQL_1 += "FROM  ms_DocumentType "
        ' Offers document types of process 1 whose Status_id is not -1, ordered by index.
        strSQL_1 += "WHERE (Process_Id = 1) AND (Status_id <> -1) "
        strSQL_1 += "ORDER BY DocumentType_Index ASC"

        Try
            cbDocumentType.Items.Clear()

            DB_1.SQLComand(strSQL_1)
            DBTAG_DT = DB_1.DataTable

            If DBTAG_DT.Rows.Count > 0 Then
                cbDocumentType.DataSource = DBTAG_DT
                cbDocumentType.DisplayMember = "Description"
                cbDocumentType.ValueMember = "DocumentType_Index"
            Else : cbDocumentType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DBTAG_DT = Nothing
            DB_1 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The WHERE clause always starts with Status &lt;&gt; -1 and the date range. One AND condition
    ''' is added for each checked filter, so unchecked filters add nothing and any combination of
    ''' filters still forms valid SQL.
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strFilterCriteria As String = ""
        Dim strOrderBy As String = ""
        Dim strAsc_Desc As String = ""
        Dim strDateCriteria As String = ""

        strSQL = "SELECT * FROM VIEW_OrderSummary "

        'ลูกค้า
        If chkCustomer.Checked = True Then
            ' When the list loaded no rows, SelectedValue is Nothing and no row matches.
            Dim strCustomerIndex As String = Convert.ToString(cbCustomer.SelectedValue)
            strFilterCriteria &= " AND (Customer_Index = '" & strCustomerIndex & "') "
        End If

        'ผู้ขาย
        If chkSupplier.Checked = True Then
            Dim strSupplierIndex As String = Convert.ToString(cbSupplier.SelectedValue)
            strFilterCriteria &= " AND (Supplier_Index = '" & strSupplierIndex & "') "

        End If

        'สถานะ
        If chkStatus.Checked = True Then
            strFilterCriteria &= " AND (Status = '" & Convert.ToString(cbStatus.SelectedValue) & "') "
        End If

        'ประเภทเอกสาร
        If chkDocumentType.Checked = True Then
            strFilterCriteria &= " AND (DocumentType_Index = '" & Convert.ToString(cbDocumentType.SelectedValue) & "') "
        End If


        Dim strStartDate, strEndDate As String

        ' The dates are formatted as MM/dd/yyyy with the invariant culture, so the query text does
        ' not depend on the user's regional settings.
        strStartDate = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
        ' The end date is moved one day forward and compared with <, so the whole end day is
        ' included. If day D is picked for both bounds, the query selects from D 00:00:00 up to,
        ' but not including, the next midnight.
        strEndDate = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"

        'ช่วงวันที่รายงาน
        strDateCriteria = " AND ((Order_date >= '" & strStartDate & "') " _
        & "AND (Order_date < '" & strEndDate & "'))"

        'เงื่อนไขทั้งหมดของ SQL
        strFilterCriteria = " WHERE  Status <> - 1 " & strDateCriteria & strFilterCriteria

        ' chkSortOrder only flips the direction of the first sort key; the tie-breaking keys stay
        ' ascending.
        If chkSortOrder.Checked = False Then
            strAsc_Desc = " ASC "
        Else
            strAsc_Desc = " DESC "
        End If


        'เรียงลำดับตาม
        Select Case cbSortBy.SelectedIndex
            ' Index 0 sorts by Order_No and then OrderItem_Index. Index 1 sorts by Order_Date,
            ' then Order_Index, then OrderItem_Index. Any other index leaves strOrderBy empty, so
            ' the query has no ORDER BY.
            Case 0
                strOrderBy = " ORDER BY Order_No" & strAsc_Desc & ", OrderItem_Index ASC"
            Case 1
                strOrderBy = " ORDER BY Order_Date" & strAsc_Desc & ", Order_Index ASC, OrderItem_Index ASC"
        End Select

        strSQL = strSQL & strFilterCriteria & strOrderBy
        Return strSQL
    End Function

    ''' <summary>
    ''' Closes the form without producing a report.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        System.GC.Collect()
        Close()
    End Sub

    ''' <summary>
    ''' Both branches differ only in the report name: rptOrderSummary when rthai is checked,
    ''' rptOrderSummary_Eng otherwise. The parameter dates are dd/MM/yyyy strings formatted with the
    ''' current culture, while the query carries its own invariant-format dates. Document_Index
    ''' receives the whole SQL text. The viewer is disposed once its modal dialog closes.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim ReportViewerMain As frmReportViewerMain

        If rthai.Checked = True Then
            ReportViewerMain = New frmReportViewerMain
            ReportViewerMain.Report_Name = "rptOrderSummary"
            ReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
            ReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
            ReportViewerMain.Document_Index = Set_strSQL()
            ReportViewerMain.ShowDialog()
            ReportViewerMain.Dispose()
        Else
            ReportViewerMain = New frmReportViewerMain
            ReportViewerMain.Report_Name = "rptOrderSummary_Eng"
            ReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
            ReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
            ReportViewerMain.Document_Index = Set_strSQL()
            ReportViewerMain.ShowDialog()
            ReportViewerMain.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the three below keep each combo's Enabled state equal to its check box,
    ''' which matches the filters Set_strSQL will apply.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else : cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cbStatus.Enabled = True
        Else : cbStatus.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cbDocumentType.Enabled = True
        Else : cbDocumentType.Enabled = False
        End If
    End Sub

    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged
        If chkSupplier.Checked = True Then
            cbSupplier.Enabled = True
        Else : cbSupplier.Enabled = False
        End If
    End Sub

    Private Sub gbSortBy_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbSortBy.Enter

    End Sub
End Class
