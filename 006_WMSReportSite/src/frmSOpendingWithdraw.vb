' Shows a Thai-language filter form for the SOpendingWithdraw report and opens the report viewer
' with a SQL query built from the form. On load it fills the customer and customer-shipping combo
' boxes from their lookup classes. When OK is clicked, Set_strSQL reads the date pickers, the two
' optional filter check boxes and the sort controls, and the resulting query string is handed to
' frmReportViewerMain. The check box handlers only enable or disable the matching combo box, so a
' filter is applied when its box is checked, not when its combo is enabled.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmSOpendingWithdraw

    Private Sub frmSOpendingWithdraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim l_Language As W_Language = New W_Language(W_Language.enmLanguage.TH)
        l_Language.SwitchLanguage(Me)
        l_Language = Nothing

        Set_cbCustomers()
        LoadCustomer_Shipping()
        ' The shipping combo starts disabled and is enabled only through chkCustomer_Shipping's
        ' CheckedChanged handler.
        CboCustomer_Shipping.Enabled = False
        ' Index 0 makes the default order in Set_strSQL SalesOrder_No.
        cbSortBy.SelectedIndex = 0

    End Sub

    Private Sub LoadCustomer_Shipping()
        Dim ms_Customer_Shipping As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.Data_Display)
        Dim dt As New DataTable
        Try
            Me.CboCustomer_Shipping.Items.Clear()
            ms_Customer_Shipping.SearchData_Click()
            dt = ms_Customer_Shipping.DataTable
            ' The combo is bound only when rows exist. Otherwise it stays empty, SelectedValue is
            ' Nothing, and Set_strSQL's Convert.ToString turns that into an empty string.
            If dt.Rows.Count > 0 Then
                Me.CboCustomer_Shipping.DataSource = dt
                Me.CboCustomer_Shipping.DisplayMember = "Company_Name"
                ' Set_strSQL reads SelectedValue, so it receives the Customer_Shipping_Index, not
                ' the displayed company name.
                Me.CboCustomer_Shipping.ValueMember = "Customer_Shipping_Index"
            Else
                CboCustomer_Shipping.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ms_Customer_Shipping = Nothing
        End Try
    End Sub

    Public Sub Set_cbCustomers()
        'Call ms_Customer to fill all data to combobox
        Dim ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.Data_Display) 'Data_Display => All data
        Dim dt As New DataTable
        Try
            cboCustomer.Items.Clear()
            ms_Customer.SearchData_Click("", "")
            dt = ms_Customer.DataTable
            If dt.Rows.Count > 0 Then
                cboCustomer.DataSource = dt
                cboCustomer.DisplayMember = "Customer_Name"
                ' As with the shipping combo, SelectedValue carries Customer_Index into the
                ' customer filter.
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            ms_Customer = Nothing
        End Try

    End Sub

    Public Function Set_strSQL() As String
        'Create SQL command in this function
        Dim strSQL As String = ""
        Dim strWhereClause As String = ""
        Dim strOrderBy As String = ""
        Dim strSortType As String = ""
        Dim strEndDate As String = ""
        Dim strStartDate As String = ""
        Dim strCustomer As String = ""
        Dim strCustomerShipping As String = ""

        'create first command
        Try

            'command
            strSQL = " SELECT * FROM VIEW_RPT_SOpendingWithdraw  where 1=1 "
            ' Dates are formatted month-first and given a midnight time, so the range is made of
            ' whole days.
            strStartDate = Format(Me.cboStartDate.Value, "MM/dd/yyyy").ToString & "  00:00:00"
            ' One day is added to the end date, and the filter below compares with "<". Picking
            ' day D as the end date therefore includes every time on D up to midnight of D+1.
            strEndDate = Format(Me.cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString() & "  00:00:00"

            strWhereClause &= " AND ((SalesOrder_Date >= '" & strStartDate & "') AND (SalesOrder_Date < '" & strEndDate & "'))"

            'Select Customer
            If Me.chkCustomer.Checked = True Then

                strCustomer = Convert.ToString(Me.cboCustomer.SelectedValue)
                ' Single quotes in the value are doubled so the value stays inside its quoted SQL
                ' literal.
                strWhereClause = strWhereClause & " AND (Customer_Index  ='" & strCustomer.Replace("'", "''") & "') "
            End If

            'Select Customer_Shipping
            If Me.chkCustomer_Shipping.Checked = True Then

                strCustomerShipping = Convert.ToString(Me.CboCustomer_Shipping.SelectedValue)
                strWhereClause = strWhereClause & " AND (Customer_Shipping_Index  ='" & strCustomerShipping.Replace("'", "''") & "') "
            End If

            'sort type
            If Me.chkSortOrder.Checked = False Then
                strSortType = " ASC "
            Else
                strSortType = " DESC "
            End If

            'sort
            If Me.cbSortBy.SelectedIndex = 0 Then
                strOrderBy = " ORDER BY SalesOrder_No" & strSortType & ", SKU_ID ASC "
            ElseIf Me.cbSortBy.SelectedIndex = 1 Then
                strOrderBy = " ORDER BY SalesOrder_Date" & strSortType & ", SKU_ID ASC "
            End If

            'join
            strSQL = strSQL & strWhereClause & strOrderBy

        Catch ex As Exception
            Throw ex
        End Try
        Return strSQL
    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim RPT As New frmReportViewerMain
        RPT.Report_Name = "rptSOpendingWithdraw"
        ' The date texts go to the report as display parameters. The actual filtering comes from
        ' the SQL string passed through Document_Index.
        RPT.ParameterRPT_1 = Me.cboStartDate.Text
        RPT.ParameterRPT_2 = Me.cboEndDate.Text
        RPT.Document_Index = Set_strSQL()

        RPT.ShowDialog()
        ' ShowDialog blocks until the viewer closes, so disposing it right after is done only once
        ' the report is no longer in use.
        RPT.Dispose()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer_Shipping.CheckedChanged
        If Me.chkCustomer_Shipping.Checked = True Then
            CboCustomer_Shipping.Enabled = True
        Else : CboCustomer_Shipping.Enabled = False
        End If
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            Me.cboCustomer.Enabled = True
        Else : Me.cboCustomer.Enabled = False
        End If
    End Sub

End Class
