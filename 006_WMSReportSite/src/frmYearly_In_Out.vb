''' <summary>
''' Collects filter choices for a yearly in/out report and opens a report viewer with a SQL query
''' built from them. On load, the customer and SKU combo boxes are filled from master data. Each
''' gets an extra row with index -11, which is selected by default, and both boxes start disabled.
''' OK builds the query through Set_strSQL and passes it to frmReportViewerMain along with the
''' report name. A customer or SKU filter is applied only when its check box is ticked and its
''' selection is not the -11 row.
''' </summary>
Public Class frmYearly_In_Out
    Private Sub frmYearly_In_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FromSetting()
    End Sub
    Public Sub FromSetting()
        Set_cbCustomers()
        Set_ms_SKU()

        ' The boxes stay disabled until their check boxes are ticked, and Set_strSQL ignores an
        ' unticked filter whatever is selected.
        cboCustomer.Enabled = False
        cbSKU.Enabled = False
    End Sub

    Public Sub Set_cbCustomers()
        Dim ObjCustomers As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Input_Define_with_Master)
        Dim dt As New DataTable

        Try
            cboCustomer.Items.Clear()
            ObjCustomers.SearchData_Click("", "")
            dt = ObjCustomers.DataTable
            dt.Rows.Add(New String() {-11, 0, 0, "แสดงทุกรายการ", Nothing})

            If dt.Rows.Count > 0 Then
                cboCustomer.DataSource = dt
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
            cboCustomer.SelectedIndex = (cboCustomer.Items.Count - 1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ObjCustomers = Nothing
        End Try
    End Sub
    Public Sub Set_ms_SKU()
        Dim objDefine As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Input_Define_with_Master)
        Dim dt As New DataTable

        Try
            cbSKU.Items.Clear()
            objDefine.SearchData_Click("", "")
            dt = objDefine.DataTable

            ' The SKU table takes a three-value row, unlike the five-value customer row, so this
            ' array must match the SKU table's own columns.
            dt.Rows.Add(New String() {-11, "แสดงทุกรายการ", Nothing})

            If dt.Rows.Count > 0 Then
                cbSKU.DataSource = dt
                cbSKU.DisplayMember = "Sku_Id"
                cbSKU.ValueMember = "Sku_Index"
            Else
                cbSKU.Refresh()
            End If
            cbSKU.SelectedIndex = (cbSKU.Items.Count - 1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objDefine = Nothing
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked = True Then
            cbSKU.Enabled = True
        Else
            cbSKU.Enabled = False
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmViewer As New frmReportViewerMain
        frmViewer.Report_Name = "rptYearlyInOut"

        Dim MonthDate As New DateTime
        Dim strMonth As String
        MonthDate = CDate("1/1/1991")

        For i As Integer = 1 To 12
            strMonth = MonthDate.ToString("MMM")
            MonthDate = MonthDate.AddMonths(1)
        Next
        ' Document_Index carries the full SQL text to the viewer, not an index.
        frmViewer.Document_Index = Set_strSQL()
        frmViewer.Show()
    End Sub
    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strCustomer As String = ""
        Dim strSKU As String = ""
        Dim strYear As String = ""

        ' The left join keeps every temp_value row even when the view has no data for that month.
        ' Converting temp_ID to int makes the ordering numeric, so 10 sorts after 9 rather than
        ' after 1.
        strSQL += "SELECT convert(int,temp_ID) as tempID,* FROM temp_value LEFT JOIN ("
        strSQL += " SELECT *  "
        strSQL += " FROM  VIEW_RPT_YearlyInOut  "
        ' Convert.ToString turns a Nothing SelectedValue into an empty string instead of throwing.
        ' Doubling single quotes keeps the value inside the SQL literal.
        If chkCustomer.Checked = False OrElse Convert.ToString(cboCustomer.SelectedValue) = "-11" Then
            strCustomer = ""
        Else
            Dim customer As String = cboCustomer.SelectedValue.ToString
            strCustomer = " And  Customer_Index = '" & customer.Replace("'", "''") & "' "
        End If

        If chkSKU.Checked = False OrElse Convert.ToString(cbSKU.SelectedValue) = "-11" Then
            strSKU = ""
        Else
            Dim sku As String = cbSKU.SelectedValue.ToString
            strSKU = " And SKU_Index = '" & sku.Replace("'", "''") & "' "
        End If
        ' The year condition is always present, so the optional clauses can each begin with And.
        ' For example, customer 5 gives " WHERE  SelectYear = '<yyyy>' And  Customer_Index = '5'
        ' ".
        strYear = " SelectYear = '" + DateYear.Value.ToString("yyyy") + "'"

        strWhere = " WHERE " & strYear & strCustomer & strSKU


        strSQL += strWhere
        strSQL += ") AS A ON temp_ID = A.SelectMonth Order BY tempID ASC"

        Return strSQL
    End Function
End Class
