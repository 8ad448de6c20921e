' Builds and runs a stock-value report. On load the form switches its captions to Thai and fills
' three filter combo boxes from active customer, item status and product type records, each one
' disabled until its checkbox is ticked. On OK it builds a grouped SQL query over location
' balances from the ticked filters and sort options. It passes that query and three caption values
' to a report viewer dialog and shows the dialog modally. Each combo feeds the WHERE clause
' through its SelectedValue and the report captions through its Text.
Imports GarteMex
Public Class frmStockPriceSummary

    Private Sub frmStockPriceSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        objLanguage.SwitchLanguage(Me)
        objLanguage = Nothing
        ' Runs after the language switch, so the filter and sort controls are set up once the
        ' captions are in place.
        FromSetting()
    End Sub

    Public Sub FromSetting()
        Set_cbCustomers()
        Set_cbItemStatus()
        Set_ProductType()
        ' The combos start disabled to match their unticked checkboxes; the CheckedChanged
        ' handlers enable them later.
        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cboProducttype.Enabled = False
        ' Index 0 is the SKU sort, so a default exists even if the user never touches the sort
        ' box.
        cbSortBy.SelectedIndex = 0
    End Sub
    Public Sub Set_cbCustomers()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Read_All_Active_Record)
        Dim dtCustomer As New DataTable

        Try
            cbCustomer.Items.Clear()
            objCustomer.SearchData_Click("", "")
            dtCustomer = objCustomer.DataTable
            ' With no rows, DataSource stays unset, so the combo stays empty after Clear and
            ' SelectedValue has nothing to return.
            If dtCustomer.Rows.Count > 0 Then
                cbCustomer.DataSource = dtCustomer
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtCustomer = Nothing
            objCustomer = Nothing
        End Try
    End Sub
    Public Sub Set_ProductType()
        Dim objProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.Read_All_Active_Record)
        Dim dtProductType As New DataTable

        Try
            cboProducttype.Items.Clear()
            ' Unlike the other two loaders, this one calls SearchData rather than
            ' SearchData_Click.
            objProductType.SearchData("", "")
            dtProductType = objProductType.DataTable
            If dtProductType.Rows.Count > 0 Then
                cboProducttype.DataSource = dtProductType
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtProductType = Nothing
            objProductType = Nothing
        End Try
    End Sub
    Public Sub Set_cbItemStatus()
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Read_All_Active_Record)
        Dim dtItemStatus As New DataTable

        Try
            cbStatus.Items.Clear()
            objItemStatus.SearchData_Click("", "")
            dtItemStatus = objItemStatus.DataTable
            If dtItemStatus.Rows.Count > 0 Then

                cbStatus.DataSource = dtItemStatus
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "ItemStatus_Index"
            Else
                cbStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtItemStatus = Nothing
            objItemStatus = Nothing
        End Try
    End Sub


    Private Function Set_strSQL() As String
        Dim toReturn As String = ""
        Dim statement As String = ""

        Dim OrderBy As String = "", SortOrder As String = ""

        toReturn = ""
        toReturn &= "  SELECT     ms_SKU.Sku_Id As sku_id, ms_SKU.Str1 AS Product_Name_th, ms_SKU.Str2 AS Product_Name_en, ms_Package.Package_Id, "
        toReturn &= " ms_Package.Description AS Package_sku, tb_LocationBalance.PLot as Plot, SUM(tb_LocationBalance.Qty_Bal) AS Qty_Bal, "
        toReturn &= "  SUM(tb_LocationBalance.Weight_Bal) AS Weight_Bal, SUM(tb_LocationBalance.Volume_Bal) AS Volume_Bal, "
        ' SumPrice is the unit price times the grouped quantity. For example, Price1 10 with
        ' balances of 3 and 4 in one group gives 70.
        toReturn &= " ms_ItemStatus.Description AS ItemStatus_Des, tb_LocationBalance.ItemStatus_Index ,ms_SKU.Price1,ms_SKU.Price1 * SUM(tb_LocationBalance.Qty_Bal) as SumPrice ,ms_Product.ProductType_Index, tb_Order.Customer_Index"
        toReturn &= "  FROM tb_LocationBalance INNER JOIN "
        toReturn &= "  ms_SKU ON tb_LocationBalance.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
        toReturn &= " ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index INNER JOIN "
        toReturn &= "  ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN "
        ' This is an outer join because a balance row may have no order. Such rows carry a null
        ' Customer_Index, and the customer filter's equality test drops them.
        toReturn &= "      tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index LEFT OUTER JOIN"
        toReturn &= "  ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT OUTER JOIN"
        toReturn &= "  ms_ItemStatus ON tb_LocationBalance.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "
        ' The always-true condition lets each optional filter below begin with AND.
        statement = "  where 1=1 "

        If chkCustomer.Checked Then
            ' Single quotes are doubled so the value stays inside its SQL string literal.
            Dim iCustomerIndex As String = Convert.ToString(cbCustomer.SelectedValue)
            statement &= " AND (tb_Order.Customer_Index = '" & iCustomerIndex.Replace("'", "''") & "') "
        End If
        If chkStatus.Checked = True Then
            statement &= " AND (tb_LocationBalance.ItemStatus_Index = '" & cbStatus.SelectedValue.ToString.Replace("'", "''") & "') "
        End If
        If chkProducttype.Checked = True Then
            statement &= " AND (ms_Product.ProductType_Index = '" & cboProducttype.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        ' Customer_Index and ProductType_Index are also grouped, so one SKU, lot and status can
        ' appear on several rows, one per customer or product type.
        statement &= " GROUP BY ms_SKU.Sku_Id, ms_SKU.Str1, ms_SKU.Str2, ms_Package.Package_Id, ms_Package.Description,"
        statement &= "   tb_LocationBalance.PLot, ms_ItemStatus.Description, tb_LocationBalance.ItemStatus_Index,ms_SKU.Price1,ms_Product.ProductType_Index, tb_Order.Customer_Index "


        If chkSortOrder.Checked = False Then
            SortOrder = " ASC "
        Else
            SortOrder = " DESC "
        End If

        ' Only indexes 0 and 1 set an ORDER BY. Any other index leaves OrderBy empty, so the query
        ' ends after GROUP BY.
        Select Case cbSortBy.SelectedIndex
            Case 0  'รหัส SKU
                OrderBy = " ORDER BY SKU_ID" & SortOrder
            Case 1  ' ชื่อสินค้า (ไทย)
                ' SKU_ID ascending breaks ties between products with the same Thai name, whatever
                ' direction is chosen.
                OrderBy = " ORDER BY Product_Name_th" & SortOrder & ", SKU_ID ASC"
        End Select

        'Final SQL Statement
        toReturn &= statement & OrderBy
        Return toReturn
    End Function


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim o As New frmReportViewerMain
        o.Report_Name = "rptStockPriceSummary"
        If chkStatus.Checked Then
            o.ParameterRPT_1 = cbStatus.Text
        Else
            ' An unticked filter sends a fixed Thai caption instead of a combo's text. The same
            ' caption is used for all three parameters.
            o.ParameterRPT_1 = "แสดงทั้งหมด"
        End If

        If chkProducttype.Checked Then
            o.ParameterRPT_2 = cboProducttype.Text
        Else
            o.ParameterRPT_2 = "แสดงทั้งหมด"
        End If

        If chkCustomer.Checked Then
            o.ParameterRPT_3 = cbCustomer.Text
        Else
            o.ParameterRPT_3 = "แสดงทั้งหมด"
        End If

        ' Document_Index carries the whole SQL text built above, not an index.
        o.Document_Index = Set_strSQL()
        ' ShowDialog blocks until the viewer closes, and this form stays open for another run.
        o.ShowDialog()
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' Each checkbox only enables or disables its combo. Whether a filter applies is read from
        ' the checkbox when OK builds the query.
        If chkCustomer.Checked Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub

End Class
