' Collects a date range, optional customer, product type and SKU bounds and a sort choice for a
' product delivery report, then opens a report viewer with a SQL query built from them. On load
' the two combo boxes are filled from the ms_Customer and ms_ProductType lookups, the filter
' inputs are disabled and the dates default to the current month. Each filter checkbox enables its
' input, and the same checkbox later decides whether that filter joins the WHERE clause. OK_Click
' passes the report name, three captions and the query from Set_strSQL to frmReportViewerMain.
Imports GarteMex

Public Class frmProductDeliveryReport

    Private Sub frmProductDeliveryReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ตั้งค่าเริ่มต้นของ Form
        FromSetting()
    End Sub

    Sub FromSetting()

        Set_cbCustomers()
        Set_ms_ProductType()
        ' ตั้งค่าเริ่มต้นของ Control
        cbCustomer.Enabled = False
        cboProductType.Enabled = False
        txtStartSKU.Enabled = False
        txtEndSKU.Enabled = False
        ' The date strings below are converted to Date using the current culture, so en-GB makes
        ' them parse day first.
        Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        ' The first day of the current month, written day/month/year to match the en-GB culture
        ' set above.
        dtStartDate.Value = 1 & "/" & Now.Month & "/" & Now.Year
        ' DaysInMonth gives the month's last day, so a 30-day month yields 30/month/year and the
        ' default range covers the whole month.
        dtEndDate.Value = System.DateTime.DaysInMonth(Date.Now.Year, Date.Now.Month) & "/" & Now.Month & "/" & Now.Year
        ' Index 0 selects sorting by SKU in Set_strSQL.
        cbSortBy.SelectedIndex = 0
    End Sub

    Sub Set_ms_ProductType()
        ' สร้าง Object
        Dim data As New ms_ProductType(ms_ProductType.enuOperation_Type.Normal)
        Dim dt As New DataTable

        Try

            ' ล้าง Combo Box เดิมออก
            cboProductType.Items.Clear()

            ' ค้นหาข้อมูล
            data.SearchData_Click("", "")

            dt = data.DataTable
            If dt.Rows.Count > 0 Then
                ' Once bound, SelectedValue returns the row's ProductType_Index, which Set_strSQL
                ' puts into the query.
                cboProductType.DataSource = dt
                cboProductType.DisplayMember = "Description"
                cboProductType.ValueMember = "ProductType_Index"
            Else
                cboProductType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            data = Nothing
        End Try
    End Sub

    Sub Set_cbCustomers()
        ' สร้าง Object
        Dim data As New ms_Customer(ms_Customer.enuOperation_Type.Normal)
        Dim dt As New DataTable

        Try

            ' ล้าง Combo Box เดิมออก
            cbCustomer.Items.Clear()

            ' ค้นหาข้อมูล
            data.SearchData_Click("", "")

            dt = data.DataTable
            If dt.Rows.Count > 0 Then
                ' Binding makes SelectedValue return Customer_Index while Text shows
                ' Customer_Name.
                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If

            cbCustomer.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            data = Nothing
        End Try
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged

        ' The combo's Enabled state always mirrors the checkbox.
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If

    End Sub

    Private Sub chkProductType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged
        If chkProductType.Checked = True Then
            cboProductType.Enabled = True
        Else
            cboProductType.Enabled = False
        End If
    End Sub

    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged

        ' Both SKU bounds are enabled or disabled together.
        If chkSKU.Checked = True Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim pfrmReportViewer As New frmReportViewerMain

        ' ReportName 
        pfrmReportViewer.Report_Name = "rptProductDeliveryReport"
        ' ParameterRPT_1
        pfrmReportViewer.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy") & " - " & dtEndDate.Value.ToString("dd/MM/yyyy")
        ' ParameterRPT_2
        If chkCustomer.Checked = True Then
            ' The caption uses the displayed name, while the query filters on the bound index
            ' value.
            pfrmReportViewer.ParameterRPT_2 = cbCustomer.Text
        Else
            pfrmReportViewer.ParameterRPT_2 = "ALL Customer"
        End If
        ' ParameterRPT_3
        If chkProductType.Checked = True Then
            pfrmReportViewer.ParameterRPT_3 = cboProductType.Text
        Else
            pfrmReportViewer.ParameterRPT_3 = "ALL ProductType"
        End If
        'SQL
        pfrmReportViewer.Document_Index = Set_strSQL()
        ' Show is non-modal, so this form stays open and can launch further reports.
        pfrmReportViewer.Show()
    End Sub

    ''' <summary>
    ''' Builds the report query. The date range is always applied, the customer, product type and SKU
    ''' bounds only when their boxes are ticked, and one ORDER BY is added last.
    ''' </summary>
    Function Set_strSQL() As String
        ' สร้างตัวแปร
        Dim strFields, strWhereClause, strEndSQL_ORDER_BY, strSortBy As String
        Dim strCustomer, strProductType, strStartSKU_ID, strEndSKU_ID As String
        Dim strStartDate, strEndDate As String

        ' ตั้งค่าตัวแปรเริ่มต้น
        strFields = ""
        strWhereClause = ""
        strEndSQL_ORDER_BY = ""
        strSortBy = ""

        ' The time suffixes widen the range to whole days, so records at any time on the end date
        ' fall inside BETWEEN.
        strStartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        strEndDate = Format(dtEndDate.Value, "MM/dd/yyyy").ToString & "  23:59:59"

        strFields += "SELECT * "
        strFields += "FROM VIEW_ProductDeliveryReport "

        strWhereClause = " WHERE Withdraw_Date BETWEEN '" & strStartDate & "' AND '" & strEndDate & "'"

        ' ลูกค้า
        If chkCustomer.Checked Then
            ' Convert.ToString turns a missing selection into an empty string instead of failing.
            strCustomer = Convert.ToString(cbCustomer.SelectedValue)
            strWhereClause += " AND (Customer_Index = '" & strCustomer & "')  "
        End If

        ' ประเภทสินค้า
        If chkProductType.Checked Then
            ' SelectedValue is ProductType_Index, set as ValueMember when the list was loaded.
            strProductType = Convert.ToString(cboProductType.SelectedValue)
            strWhereClause += " AND (ProductType_Index = '" & strProductType & "')  "
        End If


        ' รหัส SKU 
        If chkSKU.Checked Then
            ' A blank bound is skipped, so giving only a start or only an end SKU leaves the range
            ' open on the other side.
            If txtStartSKU.Text.Trim.Length > 0 Then
                ' Each single quote is doubled so it stays inside the SQL string literal. The
                ' comparison is on text, so SKUs order character by character.
                strWhereClause += " AND (Sku_ID >= '" & txtStartSKU.Text.Trim.Replace("'", "''") & "')  "
            End If
            If txtEndSKU.Text.Trim.Length > 0 Then
                strWhereClause += " AND (Sku_ID <= '" & txtEndSKU.Text.Trim.Replace("'", "''") & "')  "
            End If
        End If

        ' เรียงลำดับแบบ ASC หรือ DESC
        If chkSortOrder.Checked = False Then
            strEndSQL_ORDER_BY = " ASC "
        Else
            strEndSQL_ORDER_BY = " DESC "
        End If

        ' เรียงลำดับตาม
        Select Case cbSortBy.SelectedIndex

            Case 0 ' SKU.
                strSortBy = " ORDER BY Sku_Id" & strEndSQL_ORDER_BY
            Case 1 ' ประเภทสินค้า
                strSortBy = " ORDER BY Description" & strEndSQL_ORDER_BY

        End Select

        ' The parts are joined in the order SELECT, WHERE, ORDER BY.
        strFields = strFields & strWhereClause & strSortBy

        Return (strFields)

    End Function
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Closes the form without opening the viewer.
        Me.Close()
    End Sub

End Class
