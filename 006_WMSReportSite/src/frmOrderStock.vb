' Collects optional customer and product-type filters plus a sort choice, turns them into a SELECT
' over VIEW_RPT_ProductOverStock, and opens the report viewer with it. Load switches the form's
' text to Thai and then fills both combos. Each combo stays disabled until its checkbox is ticked.
' On OK, only the ticked filters are added to the query, and the query travels to the viewer as
' its Document_Index.
Imports WMS_SM_Formula
Public Class frmOrderStock

    Private Sub frmOrderStock_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
            .SwitchLanguage(Me)
        End With
        FromSetting()
    End Sub
    ''' <summary>
    ''' Both combos start disabled. This matches the unticked checkboxes, so no filter applies by
    ''' default. Sort index 0 selects SKU_Id ordering.
    ''' </summary>
    Sub FromSetting()
        Set_cbCustomers()
        Set_ProductType()
        cboCustomer.Enabled = False
        cboProducttype.Enabled = False
        cbSortBy.SelectedIndex = 0
    End Sub

#Region "Set UP"
    ''' <summary>
    ''' Searches with empty arguments and binds the resulting rows. The combo shows Customer_Name
    ''' while SelectedValue yields Customer_Index, which the query builder reads.
    ''' </summary>
    Sub Set_cbCustomers()
        Dim objCu As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)
        Dim dtCu As New DataTable
        Try

            cboCustomer.Items.Clear()
            objCu.SearchData_Click("", "")

            dtCu = objCu.DataTable
            If dtCu.Rows.Count > 0 Then

                cboCustomer.DataSource = dtCu
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If

            ' Selects the last item, so 5 customers give index 4. With no rows, Items.Count is 0,
            ' so the index becomes -1 and nothing is selected.
            cboCustomer.SelectedIndex = cboCustomer.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtCu = Nothing
            objCu = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Same load-and-bind pattern as the customer combo, but it calls SearchData and binds
    ''' Description to ProductType_Index.
    ''' </summary>
    Sub Set_ProductType()
        Dim objcb As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            cboProducttype.Items.Clear()
            objcb.SearchData("", "")
            dt = objcb.DataTable
            If dt.Rows.Count > 0 Then
                cboProducttype.DataSource = dt
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If

            cboProducttype.SelectedIndex = cboProducttype.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objcb = Nothing
        End Try
    End Sub
#End Region
#Region "Button Control"

    ''' <summary>
    ''' Only toggles availability; the query builder decides from Checked, not Enabled, whether the
    ''' filter applies.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub
    Private Sub chkProducttype_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region
#Region "Print"
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        Try
            Dim Frm As New frmReportViewerMain

            ' The radio button chooses between the Thai and English layouts of the same report.
            If rthai.Checked Then
                Frm.Report_Name = "rptMaxOrder"
            Else
                Frm.Report_Name = "rptMaxOrder_Eng"
            End If
            Frm.Document_Index = Set_strSQL_MaxOrder() 'ส่ง strSQLออกไป    
            Frm.ShowDialog()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Starts from rows with a positive Sum_Qty_Bal and appends one AND clause per ticked filter,
    ''' then the ORDER BY.
    ''' </summary>
    Function Set_strSQL_MaxOrder() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrder As String = ""
        Dim strSort As String = ""
        Dim customer, Producttype As String


        strSQL = "SELECT * "
        strWhere = "FROM VIEW_RPT_ProductOverStock WHERE Sum_Qty_Bal > 0"

        If chkCustomer.Checked Then
            customer = cboCustomer.SelectedValue.ToString()
            ' Single quotes are doubled so the value stays inside its SQL string literal.
            strWhere &= " AND (Customer_index = '" & customer.Replace("'", "''") & "')"
        End If

        If chkProducttype.Checked Then
            Producttype = cboProducttype.SelectedValue.ToString()
            strWhere &= " AND (ProductType_Index ='" & Producttype.Replace("'", "''") & "')"
        End If

        If chkSortOrder.Checked = False Then
            strSort = " ASC "
        Else
            strSort = " DESC "
        End If

        ' Index 0 sorts by SKU_Id and index 1 by Product_Name_th; any other index leaves the query
        ' without ORDER BY.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strOrder = " ORDER BY SKU_Id" & strSort
            Case 1
                strOrder = " ORDER BY Product_Name_th" & strSort
        End Select
        ' Example: customer ticked with value 12, sort order ticked, index 1 gives "SELECT * FROM
        ' VIEW_RPT_ProductOverStock WHERE Sum_Qty_Bal > 0 AND (Customer_index = '12') ORDER BY
        ' Product_Name_th DESC ".
        strSQL = strSQL & strWhere & strOrder
        Return strSQL
    End Function
End Class
