Imports WMS_SM_Formula.W_Language
Imports GarteMex
Public Class frmDeadStockSummary
    ''' <summary>
    ''' Thai captions are applied to the form's controls through W_Language before FromSetting fills
    ''' the lookups, so the combos are populated after the language switch.
    ''' </summary>
    Private Sub frmDeadStockSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLang As New WMS_SM_Formula.W_Language(enmLanguage.Thai)
        objLang.SwitchLanguage(Me)
        objLang = Nothing
        FromSetting()
    End Sub
    ''' <summary>
    ''' Both lookup combos are filled first, then the first sort option and first month range are
    ''' selected. The customer and product-type combos start disabled; the two CheckedChanged
    ''' handlers enable them only while their checkboxes are ticked.
    ''' </summary>
    Private Sub FromSetting()
        Set_cbCustomers()
        Set_ProductType()

        Me.cbSortBy.SelectedIndex = 0
        Me.cboMonthNoMove.SelectedIndex = 0
        Me.cboCustomer.Enabled = False
        Me.cboProducttype.Enabled = False
    End Sub
    Public Sub Set_cbCustomers()
        ' SearchData_Click is called with two empty strings and the resulting DataTable is bound.
        ' Customer_Index becomes the value that Set_strSQL later reads through SelectedValue. On
        ' an empty result the combo is left unbound, and any exception is shown in a message box
        ' instead of being rethrown.
        Dim obj_Customer As WMS_STD_Master_Datalayer.ms_Customer = New ms_Customer(ms_Customer.enuOperation_Type.SearchName)
        Dim dt_Customer As New DataTable

        Try
            Me.cboCustomer.Items.Clear()
            obj_Customer.SearchData_Click("", "")
            dt_Customer = obj_Customer.DataTable
            If dt_Customer.Rows.Count > 0 Then
                Me.cboCustomer.DataSource = dt_Customer
                Me.cboCustomer.DisplayMember = "Customer_Name"
                Me.cboCustomer.ValueMember = "Customer_Index"
            Else
                Me.cboCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Clearing these locals only drops the references; the combo keeps the DataTable as
            ' its DataSource.
            dt_Customer = Nothing
            obj_Customer = Nothing
        End Try
    End Sub
    Public Sub Set_ProductType()
        ' Same pattern as the customer lookup, with ProductType_Index as the bound value used by
        ' the product-type filter.
        Dim m_ProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.Search)
        Dim dt_data As New DataTable

        Try
            Me.cboProducttype.Items.Clear()
            m_ProductType.SearchData("", "")
            dt_data = m_ProductType.DataTable
            If dt_data.Rows.Count > 0 Then
                Me.cboProducttype.DataSource = dt_data
                Me.cboProducttype.DisplayMember = "Description"
                Me.cboProducttype.ValueMember = "ProductType_Index"
            Else
                Me.cboProducttype.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt_data = Nothing
            m_ProductType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' A single T-SQL statement is built from the form state. Location balances are summed per SKU
    ''' and joined to SKU and package data. The last-withdraw view is left-joined, so SKUs with no
    ''' row in that view still appear with a null date.
    ''' </summary>
    Public Function Set_strSQL() As String

        Dim StrRange As String
        Dim str_SQL As String = ""
        Dim str_Where As String = ""
        Dim str_Sort As String = ""
        Dim str_Condi As String = ""


        ' The selected month count is spliced as text into both DATEADD calls, so the list items
        ' must be plain numbers.
        StrRange = Me.cboMonthNoMove.SelectedItem.ToString

        str_SQL = "SELECT LB.Sku_Index, SKU.Sku_Id, SKU.Str1 AS SKU_des, SKU.Str2 AS SKU_Name_Eng, " & _
                         "SUM(LB.Qty_Bal) AS Qty_Bal, SUM(LB.Weight_Bal) AS Weight_Bal, "
        str_SQL &= "SUM(LB.Volume_Bal) AS Volume_Bal, PCK.Description AS Description, MAX .LastWithdraw_Date AS Order_Date "
        str_SQL &= "FROM tb_LocationBalance LB INNER JOIN "
        str_SQL &= "         ms_SKU SKU ON LB.Sku_Index = SKU.Sku_Index INNER JOIN " & _
                            "         ms_Package PCK ON SKU.Package_Index = PCK.Package_Index LEFT OUTER JOIN "
        str_SQL &= "         VIEW_RPT_Group_LastWithdrawDate MAX ON LB.Sku_Index = MAX.Sku_Index "
        ' Any SKU withdrawn within the last StrRange months is excluded. For example, with 6
        ' selected, a SKU last withdrawn 2 months ago drops out, while one last withdrawn 8 months
        ' ago stays.
        str_SQL &= "WHERE LB.Sku_Index NOT IN ( "
        str_SQL &= "         " & vbTab & "SELECT Sku_Index FROM VIEW_RPT_Group_LastWithdrawDate "
        str_SQL &= "         " & vbTab & "WHERE LastWithdraw_Date >= DATEADD(Month, -" & StrRange & ", GETDATE()) ) "

        ' These conditions use the alias ORD, which resolves only because str_Where is inserted
        ' inside the tb_Order ORD subquery below. They must therefore be built before that
        ' subquery string is assembled.
        If chkIncludeNewOrder.Checked = False Then
            str_Where &= " AND (ORD.Order_Date < DATEADD(Month, -" & StrRange & ", GETDATE()) ) "
        End If

        If chkCustomer.Checked = True Then
            Dim CusIndex As String = Convert.ToString(Me.cboCustomer.SelectedValue)

            ' Single quotes are doubled so the customer value stays inside its quoted literal.
            str_Where &= " AND (ORD.Customer_Index = '" & CusIndex.Replace("'", "''") & "') "
        End If

        ' Orders with Status -1 never contribute balances. Because the status test is always
        ' present, every str_Where fragment can start with AND.
        str_SQL &= " AND (LB.Order_Index IN  " & _
                            "     (SELECT Order_Index FROM tb_Order ORD WHERE (ORD.Status <> -1) " & str_Where & ")) "


        ' SKUs are limited to those whose product has the selected product type.
        If chkProducttype.Checked Then
            Dim ProTypeIndex As String = Convert.ToString(Me.cboProducttype.SelectedValue)

            str_SQL &= " AND (LB.Sku_Index IN "
            str_SQL &= " (SELECT Sku_Index "
            str_SQL &= " FROM ms_SKU INNER JOIN ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index"
            str_SQL &= " WHERE ms_Product.ProductType_Index = '" & ProTypeIndex.Replace("'", "''") & "'))"
        End If


        ' LastWithdraw_Date is grouped on so it can be returned as Order_Date. HAVING drops SKUs
        ' whose summed quantity is zero or below.
        str_SQL &= "GROUP BY SKU.Sku_Id, SKU.Str1, SKU.Str2, PCK.Description, LB.Sku_Index, MAX.LastWithdraw_Date "
        str_SQL &= "HAVING (SUM(LB.Qty_Bal) > 0) "


        ' The chosen direction applies only to the first sort key; when sorting by Str1, SKU_ID
        ' breaks ties in ascending order. Any other index leaves str_Condi empty, so no ORDER BY
        ' is added.
        If chkSortOrder.Checked = False Then
            str_Sort = " ASC "
        Else
            str_Sort = " DESC "
        End If

        Select Case Me.cbSortBy.SelectedIndex
            Case 0
                str_Condi = " ORDER BY SKU.SKU_ID" & str_Sort
            Case 1
                str_Condi = " ORDER BY SKU.Str1" & str_Sort & ", SKU.SKU_ID ASC"
        End Select

        str_SQL &= str_Condi

        Return str_SQL

    End Function
    ''' <summary>
    ''' rthai selects the Thai or English report. The month text and filter captions are passed as
    ''' parameters, the generated SQL is passed through Document_Index, and the viewer is shown
    ''' modally and then disposed.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmShow As New frmReportViewerMain
        If rthai.Checked = True Then
            frmShow.Report_Name = "rptDeadStockSummary"
            frmShow.ParameterRPT_1 = Me.cboMonthNoMove.Text
            If Me.chkCustomer.Checked = True Then
                frmShow.ParameterRPT_3 = Me.cboCustomer.Text
            Else
                ' Thai counterpart of the " All " caption, used when no customer filter is
                ' applied.
                frmShow.ParameterRPT_3 = " ทั้งหมด "
            End If
            If Me.chkProducttype.Checked = True Then
                frmShow.ParameterRPT_4 = Me.cboProducttype.Text
            Else
                frmShow.ParameterRPT_4 = " ทั้งหมด "
            End If

        Else

            frmShow.Report_Name = "rptDeadStockSummary_Eng"
            frmShow.ParameterRPT_1 = Me.cboMonthNoMove.Text
            If Me.chkCustomer.Checked = True Then
                frmShow.ParameterRPT_3 = Me.cboCustomer.Text
            Else
                frmShow.ParameterRPT_3 = " All "
            End If
            If Me.chkProducttype.Checked = True Then
                frmShow.ParameterRPT_4 = Me.cboProducttype.Text
            Else
                frmShow.ParameterRPT_4 = " All "
            End If
        End If

        frmShow.Document_Index = Set_strSQL()
        frmShow.ShowDialog()
        frmShow.Dispose()
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        GC.Collect()
        Me.Close()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If Me.chkCustomer.Checked = True Then
            Me.cboCustomer.Enabled = True
        Else
            Me.cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If Me.chkProducttype.Checked = True Then
            Me.cboProducttype.Enabled = True
        Else
            Me.cboProducttype.Enabled = False
        End If
    End Sub

    Private Sub cboMonthNoMove_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonthNoMove.SelectedIndexChanged

        ' Mirrors the chosen month range into the text box.
        Me.txtMonthSelected.Text = CStr(Me.cboMonthNoMove.SelectedItem)

    End Sub

End Class
