''' <summary>
''' Collects filter and sort choices for a stock aging report and opens a report viewer with them.
''' On load it fills the customer and product type combo boxes, selects the first sort option and
''' disables both combos until their check boxes are ticked. OK reads the aging cut-offs through
''' CheckStock_By_Order and builds Thai or English bucket labels. It then passes the viewer a SQL
''' query from Set_strSQL through the Document_Index property.
''' </summary>
Public Class frmStockAgingAnalysis

    Private Sub frmStockAgingAnalysis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim LC As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        LC = Nothing
        FromSetting()

    End Sub

    Private Sub FromSetting()
        Set_cbCustomers()
        Set_ProductType()
        cbSortBy.SelectedIndex = 0
        ' Both combos start disabled, and the CheckedChanged handlers enable each one only while
        ' its check box is ticked.
        cbCustomer.Enabled = False
        cbProductType.Enabled = False
    End Sub

    Sub Set_cbCustomers()
        Dim C As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Delivery_Note)
        Dim oDt As New DataTable
        Try
            cbCustomer.Items.Clear()
            C.SearchData_Click("", "")
            oDt = C.DataTable

            ' With an empty result the combo is left unbound and only redrawn.
            If oDt.Rows.Count > 0 Then
                ' Bind data to the ComboBox.
                cbCustomer.DataSource = oDt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            ' A lookup failure is shown to the user, and loading continues with the combo
            ' unfilled.
            MessageBox.Show(ex.Message)
        Finally
            oDt = Nothing
            C = Nothing
        End Try
    End Sub
    Sub Set_ProductType()
        Dim C As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Delivery_Note)
        Dim oDt As New DataTable
        Try
            cbProductType.Items.Clear()
            C.SearchData("", "")
            oDt = C.DataTable
            If oDt.Rows.Count > 0 Then
                ' Bind data to the ComboBox.
                cbProductType.DataSource = oDt
                ' The combo shows the Description text and yields ProductType_Index as its value,
                ' which the product type filter uses.
                cbProductType.DisplayMember = "Description"
                cbProductType.ValueMember = "ProductType_Index"
            Else
                cbProductType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDt = Nothing
            C = Nothing
        End Try
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub
    Private Sub chkProducttype_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked Then
            cbProductType.Enabled = True
        Else
            cbProductType.Enabled = False
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim chk As New CheckStock_By_Order
        Dim dt As New DataTable
        Dim frm As New frmReportViewerMain
        Dim strDayUnit As String

        'Get Interval
        chk.getLocation_Interval()
        ' The first row supplies three ascending day cut-offs, Interval1 to Interval3, that split
        ' stock into four age buckets.
        dt = chk.GetDataTable

        If rthai.Checked Then
            frm.Report_Name = "rptStockAgingAnalysis"
            strDayUnit = " วัน "
        Else
            frm.Report_Name = "rptStockAgingAnalysis_Eng"
            strDayUnit = " day(s) "
        End If

        ' With no interval row, the four label properties are never set.
        If dt.Rows.Count > 0 Then
            frm.Interval1 = "<= " & dt.Rows(0)("Interval1").ToString & strDayUnit
            ' For cut-offs 30, 60 and 90, the labels are "<= 30 day(s) ", "31 - 60 day(s) ", "61 -
            ' 90 day(s) " and "> 90 day(s) ".
            frm.Interval2 = (CType(dt.Rows(0)("Interval1").ToString, Integer) + 1) & " - " & dt.Rows(0)("Interval2").ToString & strDayUnit
            frm.Interval3 = (CType(dt.Rows(0)("Interval2").ToString, Integer) + 1) & " - " & dt.Rows(0)("Interval3").ToString & strDayUnit
            frm.Interval4 = "> " & dt.Rows(0)("Interval3").ToString & strDayUnit
        End If

        frm.PCusName = ""
        ' The customer name goes to the report for display only when the customer filter is on,
        ' and is blank otherwise.
        If chkCustomer.Checked Then frm.PCusName = cbCustomer.Text
        ' Document_Index carries the whole query text for the viewer to run.
        frm.Document_Index = Set_strSQL()
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Function Set_strSQL() As String

        Dim str As String = ""
        Dim strSQL_GroupName As String = ""
        Dim strWhere As String = ""
        Dim strSortType As String = ""
        Dim strViewName As String = ""

        ' The date basis and the lot check box together choose one of four views.
        If rdbOrderDate.Checked Then
            If chkUsePLot.Checked = False Then
                strViewName = "VIEW_StockAge_AnalysisByOrderDate"
            ElseIf chkUsePLot.Checked = True Then
                strViewName = "VIEW_StockAge_AnalysisByOrderDate_WithLot"
            End If
        Else
            If chkUsePLot.Checked = False Then
                strViewName = "VIEW_StockAge_AnalysisByMfgDate"
            ElseIf chkUsePLot.Checked = True Then
                strViewName = "VIEW_StockAge_AnalysisByMfgDate_WithLot"
            End If
        End If

        str = "SELECT * FROM " & strViewName
        ' Only rows with a positive balance are kept, and each optional filter is appended with
        ' AND.
        strWhere = " WHERE SumQty_Bal > 0 "

        ' Customer
        If chkCustomer.Checked Then
            ' Single quotes are doubled so the value stays inside the SQL string literal.
            strWhere &= " AND (Customer_index = '" & cbCustomer.SelectedValue.ToString.Replace("'", "''") & "')"
        End If

        ' ProductType
        If chkProducttype.Checked Then
            strWhere &= " AND (Product_Index IN (SELECT Product_Index FROM ms_Product WHERE ProductType_Index = '" & cbProductType.SelectedValue.ToString.Replace("'", "''") & "'))"
        End If

        If chkSortOrder.Checked = False Then
            strSortType = " ASC "
        Else
            strSortType = " DESC "
        End If

        ' Index 0 sorts by SKU, 1 by balance, 2 by average age, with SKU ascending as the
        ' tie-break. Any other index adds no ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strSQL_GroupName = " ORDER BY SKU_ID" & strSortType

            Case 1
                strSQL_GroupName = " ORDER BY SumQty_Bal" & strSortType & ", SKU_ID ASC"

            Case 2
                strSQL_GroupName = " ORDER BY AvgAge_Day" & strSortType & ", SKU_ID ASC"

        End Select

        ' For customer C1 and sort index 1 descending: "SELECT * FROM
        ' VIEW_StockAge_AnalysisByOrderDate WHERE SumQty_Bal > 0  AND (Customer_index = 'C1')
        ' ORDER BY SumQty_Bal DESC , SKU_ID ASC".
        str = str & strWhere & strSQL_GroupName
        Return str

    End Function
End Class
