' Collects filters for a report of SKUs with no qualifying receipt in a period, builds a SQL query
' string from them and opens a report viewer with it. On load, the customer, product type and item
' status lists are filled from master-data search classes and bound to combo boxes. Each combo
' stays disabled until its matching checkbox is ticked. OK_Click sets the report name and caption
' parameters for the chosen language, then passes the viewer the text from Set_strSQL. Both
' methods read the same checkbox and combo state, so each criterion's caption and filter come from
' one selection.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master

Public Class frmNoReceivingItemSummary

    Private Sub frmNoReceivingItemSummary_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Me.LoadCustomers()
            Me.LoadProductType()
            Me.LoadItemStatus()
            ' The loaders must run first. Setting SelectedIndex to 0 on a combo with no bound rows
            ' throws, and the Catch below reports it, so the remaining lines do not run.
            Me.cboMonthNoMove.SelectedIndex = 0
            Me.cbSortBy.SelectedIndex = 0
            Me.cboCustomer.SelectedIndex = 0
            Me.cboProducttype.SelectedIndex = 0
            Me.cbItemStatus.SelectedIndex = 0

            ' Combos start disabled. While a combo's checkbox is unchecked, OK_Click shows an
            ' all-values caption and Set_strSQL adds no filter for that criterion.
            Me.cboCustomer.Enabled = False
            Me.cboProducttype.Enabled = False
            Me.cbItemStatus.Enabled = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "Load Customers"
    Private Sub LoadCustomers()
        ' SearchData_Click with two empty arguments fills cls.DataTable. Its Customer_Index column
        ' becomes the value that Set_strSQL filters on.
        Dim cls As New ms_Customer(ms_Customer.enuOperation_Type.Constructor_SearchData_Click)
        Dim Dt As New DataTable
        Try
            cls.SearchData_Click("", "")
            'Get data to datatable
            Dt = cls.DataTable
            If Dt.Rows.Count > 0 Then
                'bind data to combobox
                Me.cboCustomer.DisplayMember = "Customer_Name"
                Me.cboCustomer.ValueMember = "Customer_Index"
                Me.cboCustomer.DataSource = Dt
            Else
                ' With no rows nothing is bound, and Refresh only repaints the control.
                Me.cboCustomer.Refresh()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message)
        Finally
            Dt = Nothing
            cls = Nothing
        End Try
    End Sub
#End Region

    Public Sub LoadProductType()
        Dim cls As New ms_ProductType(ms_ProductType.enuOperation_Type.Constructor_SearchData_Click)
        Dim Dt As New DataTable
        Try
            ' Clears any unbound items before the table is bound.
            Me.cboProducttype.Items.Clear()
            ' Unlike the other two loaders, this one calls SearchData rather than SearchData_Click
            ' to fill cls.DataTable.
            cls.SearchData("", "")
            'Get data to datatable
            Dt = cls.DataTable
            If Dt.Rows.Count > 0 Then
                'bind data to combobox
                Me.cboProducttype.DataSource = Dt
                Me.cboProducttype.DisplayMember = "Description"
                Me.cboProducttype.ValueMember = "ProductType_Index"
            Else
                Me.cboProducttype.Refresh()
            End If
            ' Selects the last entry, or -1 (no selection) when the list is empty. The form's Load
            ' handler later resets it to the first entry.
            cboProducttype.SelectedIndex = cboProducttype.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            cls = Nothing
        End Try
    End Sub

    Public Sub LoadItemStatus()
        Dim cls As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Constructor_SearchData_Click)
        Dim Dt As New DataTable
        Try
            Me.cbItemStatus.Items.Clear()
            cls.SearchData_Click("", "")
            'Get data to datatable
            Dt = cls.DataTable
            If Dt.Rows.Count > 0 Then
                'bind data to combobox
                Me.cbItemStatus.DataSource = Dt
                Me.cbItemStatus.DisplayMember = "Description"
                Me.cbItemStatus.ValueMember = "ItemStatus_Index"
            Else
                Me.cbItemStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Dt = Nothing
            cls = Nothing
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim rptDoc As New frmReportViewerMain_Graph

            ' rthai picks the Thai report layout and the Thai caption strings below; otherwise the
            ' English ones are used.
            If rthai.Checked = True Then
                rptDoc.Report_Name = "rptNoReceivingItemSummary_TH"
            Else
                rptDoc.Report_Name = "rptNoReceivingItemSummary_Eng"
            End If

            ' These parameters are display captions only. The rows are filtered by the SQL from
            ' Set_strSQL, which checks the same checkboxes.
            If chkCustomer.Checked = False Then
                If rthai.Checked = True Then
                    rptDoc.ParametercbCustomer = "แสดงทั้งหมด"

                Else
                    rptDoc.ParametercbCustomer = "-- ALL --"

                End If
            Else
                rptDoc.ParametercbCustomer = cboCustomer.Text
            End If

            If chkProducttype.Checked = False Then
                If rthai.Checked = True Then
                    rptDoc.parameterProductType = "แสดงทั้งหมด"
                Else
                    rptDoc.parameterProductType = "-- ALL --"
                End If
            Else
                rptDoc.parameterProductType = cboProducttype.Text
            End If

            If chkItemStatus.Checked = False Then
                If rthai.Checked = True Then
                    rptDoc.parameterStatus = "แสดงทั้งหมด"
                Else
                    rptDoc.parameterStatus = "-- ALL --"
                End If
            Else
                rptDoc.parameterStatus = cbItemStatus.Text
            End If

            ' For the months option the caption reads, for example, "6 month(s)". Otherwise it
            ' shows the date range in dd/MM/yyyy, while the SQL literals use MM/dd/yyyy.
            If rdoTimeOption1.Checked = True Then
                If rthai.Checked = True Then
                    rptDoc.parameterOther = cboMonthNoMove.Text + " เดือน"
                Else
                    rptDoc.parameterOther = cboMonthNoMove.Text + " month(s)"
                End If
            Else
                rptDoc.parameterOther = dtStartDate.Value.ToString("dd/MM/yyyy") + " - " + dtEndDate.Value.ToString("dd/MM/yyyy")
            End If

            ' The viewer receives the built SQL text through Document_Index.
            rptDoc.Document_Index = Set_strSQL()

            rptDoc.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Function Set_strSQL() As String
        Try
            Dim strSQL As String = ""
            Dim strSortList As String = ""
            Dim strSortOrder As String = "", sql_SortBy As String = ""
            Dim strFilterInDate As String = ""
            Dim strFilterCust As String = "", strFilterProductType As String = ""
            Dim strFilterItemStatus As String = ""
            Dim strStartDate As String = "", strEndDate As String = ""

            ' DATEDIFF counts month boundaries crossed. With 3 selected, an order on Jan 31 still
            ' counts on Apr 30, because DATEDIFF gives 3.
            If rdoTimeOption1.Checked = True Then
                strFilterInDate = " (datediff(month, O.Order_date, getdate()) <= '" + cboMonthNoMove.Text + "') "
            Else
                strStartDate = Format(dtStartDate.Value(), "MM/dd/yyyy").ToString + " 00:00:00"
                ' Adding a day and using a strict less-than makes the end date inclusive. For
                ' example, 05/01 to 05/31 gives Order_date >= '05/01/yyyy 00:00:00' and <
                ' '06/01/yyyy 00:00:00'.
                strEndDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString + " 00:00:00"
                strFilterInDate = " ((O.Order_date >= '" & strStartDate & "') AND (Order_date < '" & strEndDate & "'))"
            End If

            If chkCustomer.Checked = True Then
                ' SelectedValue is the bound Customer_Index, embedded as a quoted string literal.
                strFilterCust = cboCustomer.SelectedValue.ToString
                strFilterCust = " AND (O.Customer_Index = '" + strFilterCust + "') "
            End If

            If chkProducttype.Checked = True Then
                strFilterProductType = cboProducttype.SelectedValue.ToString
                ' Unlike the customer and status filters, this one is applied to the outer query,
                ' because the subquery does not join ms_Product.
                strFilterProductType = " AND (dbo.ms_Product.ProductType_Index = '" + strFilterProductType + "') "
            End If

            If chkItemStatus.Checked = True Then
                strFilterItemStatus = cbItemStatus.SelectedValue.ToString
                strFilterItemStatus = " AND (OT.ItemStatus_Index = '" + strFilterItemStatus + "') "
            End If

            'sql query statement
            strSQL = "SELECT SUM(LB.Qty_Bal) AS Qty_Bal, SUM(LB.Weight_Bal) AS Weight_Bal, SUM(LB.Volume_Bal) AS Volume_Bal, "
            strSQL += "   dbo.ms_Product.ProductType_Index, dbo.ms_Package.Description AS Package, dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, "
            strSQL += "   dbo.ms_SKU.Str2 AS Product_Name_eng, MAX(dbo.tb_Order.Order_Date) AS Last_Receipt_Date"
            strSQL += " FROM         dbo.tb_Order INNER JOIN"
            ' The RIGHT OUTER JOIN keeps SKUs with no location balance rows. For those, the sums
            ' and Last_Receipt_Date come back null.
            strSQL += "     dbo.tb_LocationBalance LB ON dbo.tb_Order.Order_Index = LB.Order_Index RIGHT OUTER JOIN"
            strSQL += "     dbo.ms_Package INNER JOIN"
            strSQL += "     dbo.ms_SKU ON dbo.ms_Package.Package_Index = dbo.ms_SKU.Package_Index INNER JOIN"
            strSQL += "     dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index ON LB.Sku_Index = dbo.ms_SKU.Sku_Index"
            ' A SKU is listed only if it appears in no completed order (status 2) of a document
            ' type configured with Process_ID 1 that matches the date, customer and item status
            ' filters.
            strSQL += " WHERE (dbo.ms_SKU.Sku_Index NOT IN"
            strSQL += "         (SELECT     OT.SKU_Index"
            strSQL += "         FROM          tb_Order O, tb_OrderItem OT, config_Rpt_NoMovement CFG"
            strSQL += "         WHERE      (O.Order_Index = OT.Order_Index) AND (O.DocumentType_Index = CFG.DocumentType_Index)"
            ' The date filter always follows this AND. The customer and status filters each begin
            ' with their own AND, so either can be empty.
            strSQL += "         AND (O.status = 2) " + "         AND " + strFilterInDate + strFilterCust + strFilterItemStatus
            strSQL += "         AND CFG.Process_ID = 1"
            ' The product type filter closes onto the WHERE after the NOT IN subquery, so it
            ' starts with AND.
            strSQL += "         GROUP BY OT.SKU_Index)) " + strFilterProductType
            strSQL += " GROUP BY dbo.ms_Product.ProductType_Index, dbo.ms_Package.Description, dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, dbo.ms_SKU.Str2"

            ' A ticked chkSortOrder means descending; otherwise the order is ascending.
            If chkSortOrder.Checked = False Then
                strSortOrder = " ASC "
            Else
                strSortOrder = " DESC "
            End If


            ' Any index other than 0, 1 or 2 leaves sql_SortBy empty, so no ORDER BY is added.
            Select Case cbSortBy.SelectedIndex
                Case 0
                    ' By SKU
                    sql_SortBy = " ORDER BY dbo.ms_SKU.SKU_ID" + strSortOrder
                Case 1
                    ' By Th Name
                    sql_SortBy = " ORDER BY dbo.ms_SKU.Str1" + strSortOrder
                Case 2
                    ' By Eng Name
                    sql_SortBy = " ORDER BY dbo.ms_SKU.Str2" + strSortOrder
            End Select

            strSQL += sql_SortBy

            Return strSQL
        Catch ex As Exception
            ' Rethrows to OK_Click, whose Catch shows the message, so the viewer is not opened.
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Only enables or disables the combo. Set_strSQL and OK_Click read the checkbox itself when
    ''' deciding whether to filter.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub

    Private Sub chkItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItemStatus.CheckedChanged
        If chkItemStatus.Checked = True Then
            cbItemStatus.Enabled = True
        Else
            cbItemStatus.Enabled = False
        End If
    End Sub
End Class
