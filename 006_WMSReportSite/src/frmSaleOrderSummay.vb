' Builds a SQL query over VIEW_RPT_SaleOrderSummay from a date range, optional customer and
' shipping-customer filters and a sort choice, then opens a report viewer with it. On load the two
' combos are filled from customer searches and the sort choice is reset. The checkbox handlers
' keep each combo usable only while its filter is checked. OK calls Set_strSQL and passes the
' query, with the date texts, to a modal frmReportViewerMain.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmSaleOrderSummay
    Private Sub frmSaleOrderSummay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With New W_Language
            .SwitchLanguage(Me)
        End With
        Set_cbCustomers()
        LoadCustomer_Shipping()
        ' The shipping combo stays disabled until chkCustomer_Shipping is checked, which its
        ' CheckedChanged handler picks up.
        CboCustomer_Shipping.Enabled = False
        ' Index 0 selects ordering by SalesOrder_No in Set_strSQL.
        cbSortBy.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Binds cboCustomer to a customer search run with empty arguments, showing Customer_Name and
    ''' using Customer_Index as the value. With no rows the combo is left unbound, and errors are
    ''' only shown in a message box.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim clsCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dtResult As New DataTable
        Try
            cboCustomer.Items.Clear()
            clsCustomer.SearchData_Click("", "")
            dtResult = clsCustomer.DataTable
            If dtResult.Rows.Count > 0 Then
                cboCustomer.DataSource = dtResult
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtResult = Nothing
            clsCustomer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Works like Set_cbCustomers for shipping customers, showing Company_Name and using
    ''' Customer_Shipping_Index as the value.
    ''' </summary>
    Private Sub LoadCustomer_Shipping()
        Dim ms_Customer_Shipping As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.SEARCH)
        Dim dtResult As New DataTable
        Try
            CboCustomer_Shipping.Items.Clear()
            ms_Customer_Shipping.SearchData_Click()
            dtResult = ms_Customer_Shipping.DataTable
            If dtResult.Rows.Count > 0 Then
                CboCustomer_Shipping.DataSource = dtResult
                CboCustomer_Shipping.DisplayMember = "Company_Name"
                CboCustomer_Shipping.ValueMember = "Customer_Shipping_Index"
            Else
                CboCustomer_Shipping.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtResult = Nothing
            ms_Customer_Shipping = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The "where 1=1" lets every filter be appended the same way, each beginning with " AND ".
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Dim strOrderBy As String = ""
        Dim ConditionOrder As String = ""
        Dim strStartDate As String = ""
        Dim strEndDate As String = ""
        Dim strCustomer As String = ""
        Dim strCustomer_Shipping As String = ""

        Try
            'Set select statement
            strSQL = " SELECT * FROM VIEW_RPT_SaleOrderSummay  where 1=1 "
            'Set criteria
            strStartDate = Format(cboStartDate.Value, "MM/dd/yyyy").ToString & "  00:00:00"
            ' The end date is moved one day forward and compared with "<", so the whole end day is
            ' included. An end date of day D becomes midnight at the start of day D+1.
            strEndDate = Format(cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"


            strCriteria += " AND ((SalesOrder_Date >= '" & strStartDate & "') AND (SalesOrder_Date < '" & strEndDate & "'))"

            If chkCustomer.Checked Then
                ' SelectedValue is Customer_Index because of the ValueMember set in
                ' Set_cbCustomers. If nothing is selected, Convert.ToString gives an empty string.
                strCustomer = Convert.ToString(cboCustomer.SelectedValue)
                strCriteria += " AND (Customer_Index  ='" & strCustomer & "') "
            End If
            If chkCustomer_Shipping.Checked = True Then
                strCustomer_Shipping = Convert.ToString(CboCustomer_Shipping.SelectedValue)
                strCriteria += " AND (Customer_Shipping_Index  ='" & strCustomer_Shipping & "') "
            End If
            'Set order by
            If chkSortOrder.Checked = False Then
                ConditionOrder = " ASC "
            Else
                ConditionOrder = " DESC "
            End If
            ' Any index other than 0 or 1 leaves strOrderBy empty, so the query has no ORDER BY.
            Select Case cbSortBy.SelectedIndex
                Case 0
                    strOrderBy = " ORDER BY SalesOrder_No" & ConditionOrder
                Case 1
                    strOrderBy = " ORDER BY SalesOrder_Date" & ConditionOrder
            End Select

            'Combine select , criteria and sort by
            strSQL += strCriteria + strOrderBy
        Catch ex As Exception
            Throw ex
        End Try
        Return strSQL

    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        With New frmReportViewerMain
            .Report_Name = "rptSaleOrderSummay"
            .ParameterRPT_1 = cboStartDate.Text
            .ParameterRPT_2 = cboEndDate.Text
            ' The finished SQL travels to the viewer through Document_Index, and the raw date
            ' texts become report parameters.
            .Document_Index = Set_strSQL()
            .ShowDialog()
        End With
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Although named for a supplier, this handler is wired to chkCustomer_Shipping.
    ''' </summary>
    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer_Shipping.CheckedChanged
        If chkCustomer_Shipping.Checked Then
            CboCustomer_Shipping.Enabled = True
        Else
            CboCustomer_Shipping.Enabled = False
        End If
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub
End Class
