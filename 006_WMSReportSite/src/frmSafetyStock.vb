''' <summary>
''' Lets the user pick optional customer and product-type filters plus a sort column and direction,
''' then opens a report viewer. On load it switches captions to Thai, fills both filter lists from
''' master data and disables them until their checkboxes are ticked. Pressing OK builds a SELECT
''' over VIEW_RPT_ProductSafetyStock from the current settings and hands that text to the viewer,
''' choosing the Thai or English layout by the rthai radio button.
''' </summary>
Public Class frmSafetyStock

    Private Sub frmSafetyStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
            .SwitchLanguage(Me)
        End With

        Call FromSetting()
    End Sub

#Region "Sub"
#Region "FromSetting"
    Sub FromSetting()
        Call Set_cbCustomers()
        Call Set_ProductType()

        ' Lists start disabled to match their unchecked boxes; the CheckedChanged handlers toggle
        ' them afterwards.
        cboCustomer.Enabled = False
        cboProducttype.Enabled = False

        ' Index 0 means sort by SKU_Id in Set_strSQL_MinOrder.
        cbSortBy.SelectedIndex = 0

    End Sub

#End Region

#Region "Set_cbCustomers"
    Public Sub Set_cbCustomers()
        Dim MST_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH_DATA)
        Dim DataTableCus As New DataTable

        Try
            cboCustomer.Items.Clear()
            MST_Customer.SearchData_Click("", "")
            DataTableCus = MST_Customer.DataTable
            ' The list is bound only when rows exist; otherwise it stays empty.
            If DataTableCus.Rows.Count > 0 Then
                cboCustomer.DataSource = DataTableCus
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
            ' Selects the last item, so with 5 rows the index is 4; an empty list gives -1,
            ' meaning no selection.
            cboCustomer.SelectedIndex = cboCustomer.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DataTableCus = Nothing
            MST_Customer = Nothing
        End Try
    End Sub
#End Region

#Region "Set_ProductType"
    Public Sub Set_ProductType()
        Dim ms_ProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.SEARCH_DATA)
        Dim DataTablePT As New DataTable

        Try
            cboProducttype.Items.Clear()
            ms_ProductType.SearchData("", "")
            DataTablePT = ms_ProductType.DataTable
            If DataTablePT.Rows.Count > 0 Then
                cboProducttype.DataSource = DataTablePT
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If
            ' Selects the last product type, or -1 when the list is empty.
            cboProducttype.SelectedIndex = cboProducttype.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DataTablePT = Nothing
            ms_ProductType = Nothing
        End Try
    End Sub
#End Region

#End Region

#Region "Event"
#Region "chkCustomer_CheckedChanged"
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub
#End Region

#Region "chkProducttype_CheckedChanged"
    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub
#End Region

#Region "btnCancel_Click"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

#Region "btnOK_Click"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try

            Dim frmRptView As New frmReportViewerMain
            If rthai.Checked = True Then
                frmRptView.Report_Name = "rptMinOrder"
            Else
                frmRptView.Report_Name = "rptMinOrder_Eng"
            End If
            ' The generated SQL text, not an index, is passed through Document_Index.
            frmRptView.Document_Index = Set_strSQL_MinOrder()
            frmRptView.ShowDialog()
            ' Released only after the modal viewer closes.
            frmRptView.Dispose()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
#End Region

#Region "set_strSQL_MinOrder"
    Function Set_strSQL_MinOrder() As String
        Dim StrSql As String = ""
        Dim StrSql_Cus As String = ""
        Dim strSQL_OrderBy As String = "" 'ถ้าเรียงลำดับ
        Dim strSQL_ASCDES As String = ""  'ถ้าเรียงลำดับ
        Dim strCustomerIndex As String = ""
        Dim StrProducttypeIndex As String = ""


        'Select
        StrSql = " SELECT * "

        ' The fixed WHERE keeps only rows with a positive balance and lets each filter below
        ' simply append an AND clause.
        StrSql_Cus = StrSql_Cus & "FROM VIEW_RPT_ProductSafetyStock WHERE Sum_Qty_Bal > 0"

        'Customer
        If chkCustomer.Checked = True Then
            strCustomerIndex = cboCustomer.SelectedValue.ToString
            ' Single quotes are doubled so the value stays one literal, so A'1 becomes 'A''1'.
            StrSql_Cus = StrSql_Cus & " AND (Customer_index = '" & Replace(strCustomerIndex, "'", "''") & "')"
        End If

        'ProductType_Index
        If chkProducttype.Checked = True Then
            StrProducttypeIndex = cboProducttype.SelectedValue.ToString
            StrSql_Cus = StrSql_Cus & " AND (ProductType_Index ='" & Replace(StrProducttypeIndex, "'", "''") & "')"
        End If

        'เรียงลำดับจากมากไปน้อย
        If chkSortOrder.Checked = False Then
            strSQL_ASCDES = " ASC "
        Else
            strSQL_ASCDES = " DESC "
        End If

        ' Any index other than 0 or 1 adds no ORDER BY clause.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strSQL_OrderBy = " ORDER BY SKU_Id" & strSQL_ASCDES
            Case 1
                strSQL_OrderBy = " ORDER BY Product_Name_th" & strSQL_ASCDES
        End Select


        ' With customer C1 checked, sort index 1 and the descending box ticked, the result is "
        ' SELECT * FROM VIEW_RPT_ProductSafetyStock WHERE Sum_Qty_Bal > 0 AND (Customer_index =
        ' 'C1') ORDER BY Product_Name_th DESC ".
        StrSql = StrSql & StrSql_Cus & strSQL_OrderBy

        Return StrSql
    End Function
#End Region

End Class
