''' <summary>
''' Windows form that gathers a date range, optional customer, brand and SKU-range filters and a
''' sort choice for a monthly stock movement report, then opens a report viewer. On load it fills
''' the customer and brand lists from the master data layer and defaults the dates to the whole
''' current month. The filter checkboxes only switch their input controls on or off. OK builds
''' caption texts from the same controls and passes the SQL text from Set_strSQL to the viewer
''' through Document_Index.
''' </summary>
Public Class frmWELROTRA_Monthly

    Private Sub frmWELROTRA_Monthly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FromSetting()
    End Sub
    Sub FromSetting()
        Call Set_cbCustomers()
        Call Set_ms_Brand()

        cbCustomer.Enabled = False
        cbBrand.Enabled = False

        ' The culture is set before the dates are assigned because the day-first strings below are
        ' converted to Date using the current culture.
        System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")

        dtStartDate.Value = CStr(1) & "/" & CStr(Now.Month) & "/" & CStr(Now.Year)
        ' DaysInMonth returns the last day of the month, so in April the end date becomes 30/4 of
        ' the current year and the range covers the whole month.
        dtEndDate.Value = CStr(DateTime.DaysInMonth(Date.Now.Year, Date.Now.Month)) & "/" & CStr(Now.Month) & "/" & CStr(Now.Year)

        ' Index 0 maps to the SKU sort in Set_strSQL.
        cbSortBy.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Loads every customer and binds Customer_Name as the shown text and Customer_Index as the
    ''' value that Set_strSQL reads through SelectedValue.
    ''' </summary>
    Sub Set_cbCustomers()
        Dim objCustomer As WMS_STD_Master_Datalayer.ms_Customer
        objCustomer = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SearchAll)
        Dim dt As DataTable = New DataTable

        Try
            cbCustomer.Items.Clear()
            objCustomer.SearchData_Click("", "")
            dt = objCustomer.DataTable
            If dt.Rows.Count > 0 Then
                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
            ' With no rows the list stays empty, so selecting index 0 raises an exception, which
            ' the Catch shows in a message box.
            cbCustomer.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objCustomer = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as Set_cbCustomers, binding brand Description as text and Brand_Index as the
    ''' value used by the brand filter.
    ''' </summary>
    Sub Set_ms_Brand()
        Dim objBrand As WMS_STD_Master_Datalayer.ms_Brand
        objBrand = New WMS_STD_Master_Datalayer.ms_Brand(WMS_STD_Master_Datalayer.ms_Brand.enuOperation_Type.SearchAll)
        Dim dt As DataTable = New DataTable

        Try
            cbBrand.Items.Clear()
            objBrand.SearchData_Click("", "")
            dt = objBrand.DataTable
            If dt.Rows.Count > 0 Then
                cbBrand.DataSource = dt
                cbBrand.DisplayMember = "Description"
                cbBrand.ValueMember = "Brand_Index"
            Else
                cbBrand.Refresh()
            End If
            cbBrand.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objBrand = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' S1 sums inbound and outbound quantity, weight and volume per SKU, lot and expiry date for
    ''' rows dated inside the range. S2 sums the stored balances for the day before the start date
    ''' as the opening balance. The closing balance is opening + in - out, so an opening of 10 with
    ''' 5 in and 3 out gives 12. A group with no S2 row gets an opening of 0 and a closing of 2.
    ''' </summary>
    Function Set_strSQL() As String

        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Dim strORDER As String = ""
        Dim strASC_DSC As String = ""

        Dim str_StartDate As String = ""
        Dim str_EndDate As String = ""

        ' Dates are written month-first for the SQL literals, whatever day-first culture the form
        ' uses for display.
        str_StartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString
        str_EndDate = Format(dtEndDate.Value, "MM/dd/yyyy").ToString

        strSQL = "SELECT S1.*, "
        strSQL += "CASE WHEN S2.Qty_Bal_Begin IS NULL THEN 0 ELSE S2.Qty_Bal_Begin END AS Qty_Bal_Begin, "
        strSQL += "CASE WHEN S2.Weight_Bal_Begin IS NULL THEN 0 ELSE S2.Weight_Bal_Begin END AS Weight_Bal_Begin, "
        strSQL += "CASE WHEN S2.Volume_Bal_Begin IS NULL THEN 0 ELSE S2.Volume_Bal_Begin END AS Volume_Bal_Begin, "
        strSQL += "CASE WHEN S2.Qty_Bal_Begin IS NULL THEN (S1.Sum_QtyIn - S1.Sum_QtyOut) ELSE (S2.Qty_Bal_Begin + S1.Sum_QtyIn - S1.Sum_QtyOut) END As Sum_QtyBal, "
        strSQL += "CASE WHEN S2.Weight_Bal_Begin IS NULL THEN (S1.Sum_WeightIn - S1.Sum_WeightOut) ELSE (S2.Weight_Bal_Begin + S1.Sum_WeightIn - S1.Sum_WeightOut) END As Sum_WeightBal, "
        strSQL += "CASE WHEN S2.Volume_Bal_Begin IS NULL THEN (S1.Sum_VolumeIn - S1.Sum_VolumeOut) ELSE (S2.Volume_Bal_Begin + S1.Sum_VolumeIn - S1.Sum_VolumeOut) END As Sum_VolumeBal "
        strSQL += "FROM  "
        strSQL += "	(SELECT     DB.Sku_Index As Sku_Index, SUM(DB.Sum_QtyIn) AS Sum_QtyIn, SUM(DB.Sum_QtyOut) AS Sum_QtyOut, SUM(DB.Sum_VolumeIn) AS Sum_VolumeIn, SUM(DB.Sum_VolumeOut) AS Sum_VolumeOut, SUM(DB.Sum_WeightIn) AS Sum_WeightIn, SUM(DB.Sum_WeightOut) AS Sum_WeightOut, OI.PLot, OI.Exp_Date, "
        strSQL += "	Customer_Index, Customer_Id, Customer_Name, Sku_Id, Brand_Index, Brand_Id, Brand_Des, SKU_Name_th As Product_Name_th, ProductType_Index, ProductType_ID, Description, Package_sku "
        strSQL += "	FROM         VIEW_RPT_DailyBalance_AfterJoin DB, tb_OrderItem OI "
        strSQL += "	WHERE (DB.OrderItem_Index = OI.OrderItem_Index) AND (OI.Status <> -1)AND (DB.add_date BETWEEN '" & str_StartDate & "' AND '" & str_EndDate & "') "
        strSQL += "	GROUP BY DB.Sku_Index, OI.PLot, OI.Exp_Date, Customer_Index, Customer_Id, Customer_Name, Sku_Id, Brand_Index, Brand_Id, Brand_Des, SKU_Name_th, ProductType_Index, ProductType_ID,Description, Package_sku) As S1 "
        strSQL += "		LEFT OUTER JOIN "
        strSQL += "	(SELECT     DB.Sku_Index As Sku_Index, SUM(DB.Sum_QtyBal) AS Qty_Bal_Begin, SUM(DB.Sum_VolumeBal) AS Volume_Bal_Begin, SUM(DB.Sum_WeightBal) AS Weight_Bal_Begin, OI.PLot, OI.Exp_Date "
        strSQL += "	FROM         svar_DailyBalance DB, tb_OrderItem OI "
        ' DATEADD moves back one day from the start date, so only that previous day's balance rows
        ' feed the opening figures.
        strSQL += "	WHERE (DB.OrderItem_Index = OI.OrderItem_Index)  AND (OI.Status <> -1) AND (DB.add_date = DATEADD(day, -1, '" & str_StartDate & "')) "
        strSQL += "	GROUP BY DB.Sku_Index, OI.PLot, OI.Exp_Date) As S2 "
        ' The left join keeps every S1 group. Where SQL equality finds no match, including NULL
        ' lot or expiry values, the CASE expressions above fall back to 0.
        strSQL += "		ON (S1.Sku_Index = S2.Sku_Index) AND (S1.PLot = S2.PLot) AND (S1.Exp_Date = S2.Exp_Date) "

        'WHERE:
        strWHERE = ""
        ' Each chosen filter adds a condition ending in " AND ". An unchecked filter adds nothing.
        If chkCustomer.Checked = False Then
            strWHERE += ""
        Else
            Dim Customer_Index As String = cbCustomer.SelectedValue.ToString
            strWHERE += " (Customer_Index = '" & Customer_Index.Replace("'", "''") & "') AND "
        End If
        If chkBrand.Checked = False Then
            strWHERE += ""
        Else
            Dim Brand_Index As String = cbBrand.SelectedValue.ToString
            strWHERE += " (Brand_Index = '" & Brand_Index.Replace("'", "''") & "') AND "
        End If

        If chkSKU.Checked = False Then
            strWHERE += ""
        Else
            ' Either SKU bound may be left blank, which gives an open-ended range. The bounds
            ' compare Sku_ID as text.
            If txtStartSKU.Text.Trim.Length > 0 Then
                strWHERE += " (Sku_ID >= '" & txtStartSKU.Text.Trim.Replace("'", "''") & "') AND "
            End If
            If txtEndSKU.Text.Trim.Length > 0 Then
                strWHERE += " (Sku_ID <= '" & txtEndSKU.Text.Trim.Replace("'", "''") & "') AND "
            End If
        End If

        If strWHERE.ToString.Length > 0 Then
            ' Substring drops the leading space and the trailing "AND ". For example, " (A) AND "
            ' (9 chars) becomes "(A) ".
            strWHERE = " WHERE " + strWHERE.Substring(1, strWHERE.ToString.Length - 5)
        End If

        If chkSortOrder.Checked = False Then
            strASC_DSC = " ASC "
        Else
            strASC_DSC = " DESC "
        End If

        ' The ASC or DESC choice applies only to the first sort key, and the later keys stay
        ' ascending. An index other than 0 or 1 leaves strORDER empty, so no ORDER BY is added.
        Select Case cbSortBy.SelectedIndex
            Case 0 ' "รหัส SKU"
                strORDER = " ORDER BY S1.Sku_Id" & strASC_DSC & ", S1.PLot, S1.Exp_Date"
            Case 1 ' "ประเภทสินค้า"
                strORDER = " ORDER BY S1.Description" & strASC_DSC & ", S1.Sku_Id, S1.PLot, S1.Exp_Date"
        End Select

        strSQL += strWHERE + strORDER

        Return strSQL
    End Function
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        System.GC.Collect()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The four parameters are caption texts for the report header. The query itself travels in
    ''' Document_Index.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim rptObj As frmReportViewerMain = New frmReportViewerMain
        rptObj.Report_Name = "rptWELROTRA_Monthly_Report"
        ' Captions use day-first dates, unlike the month-first literals inside the SQL.
        rptObj.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy") & " - " & dtEndDate.Value.ToString("dd/MM/yyyy")

        If chkCustomer.Checked = True Then
            rptObj.ParameterRPT_2 = cbCustomer.Text
        Else
            rptObj.ParameterRPT_2 = "ALL Customer"
        End If
        If chkSKU.Checked = True Then
            rptObj.ParameterRPT_3 = txtStartSKU.Text.Trim & " - " & txtEndSKU.Text.Trim
        Else
            rptObj.ParameterRPT_3 = "ALL SKU"
        End If
        If chkBrand.Checked = True Then
            rptObj.ParameterRPT_4 = cbBrand.Text
        Else
            rptObj.ParameterRPT_4 = "ALL Brand"
        End If

        ' Set_strSQL reads the checkboxes directly, not whether the inputs are enabled.
        rptObj.Document_Index = Set_strSQL()
        rptObj.Show()
    End Sub

    ''' <summary>
    ''' Enabling follows the checkbox so that the combo box can only be used while its filter is
    ''' active.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub
    Private Sub chkBrand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBrand.CheckedChanged
        If chkBrand.Checked Then
            cbBrand.Enabled = True
        Else
            cbBrand.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both SKU bounds are enabled or disabled together. Text left in them is ignored by Set_strSQL
    ''' while the box is unchecked.
    ''' </summary>
    Private Sub chkSKU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If
    End Sub

End Class
