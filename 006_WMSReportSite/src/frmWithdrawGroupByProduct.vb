' Lets the user pick a customer, a withdrawal date range and a sort order, then opens the
' withdrawal-by-product report for that choice. On load the form is translated and the customer
' list is bound. OK then passes the dates to the viewer as display parameters and hands it,
' through Document_Index, the query text that Set_strSQL builds from the same controls.
Imports GarteMex
Imports WMS_SM_Formula
Public Class frmWithdrawGroupByProduct
#Region "Load Form"
    Private Sub frmRecGroupByProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l As New W_Language(0)
        l.SwitchLanguage(CType(Me, Windows.Forms.Form))
        l = Nothing

        LoadCboCustomer()
        ' Setting the index needs at least one customer row.
        If cboCustomer.Items.Count > 0 Then cboCustomer.SelectedIndex = 0
        cbSortBy.SelectedIndex = 0
    End Sub
    Private Sub LoadCboCustomer()
        ' Customers come from the cross-dock lookup of ms_Customer; names are shown, and
        ' Customer_Index is the bound value that Set_strSQL reads.
        Dim ms_Cus As New ms_Customer(ms_Customer.enuOperation_Type.GetCustomerAtCrossDock)
        Dim rValue As New DataTable
        Try
            Me.cboCustomer.Items.Clear()
            ms_Cus.getCus()
            rValue = ms_Cus.DataTable()

            'Add Member

            With cboCustomer
                .DataSource = rValue
                .DisplayMember = "Customer_Name"
                .ValueMember = "Customer_Index"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            rValue = Nothing
            ms_Cus = Nothing
        End Try
    End Sub
#End Region
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim strReportName, startDate, endDate As String
            Dim frmViewr As New frmReportViewerMain

            strReportName = "rptWithdrawGroupByProduct"
            ' These day-first strings feed only the report parameters; the query builds
            ' month-first dates of its own.
            startDate = cboStartDate.Value.ToString("dd/MM/yyyy")
            endDate = cboEndDate.Value.ToString("dd/MM/yyyy")

            frmViewr.Report_Name = strReportName
            frmViewr.ParameterRPT_1 = startDate
            frmViewr.ParameterRPT_2 = endDate
            frmViewr.Document_Index = Set_strSQL()

            ' Dispose runs only after the modal viewer is closed; any error, including one from
            ' Set_strSQL, is shown in a message box instead of being raised.
            frmViewr.ShowDialog()
            frmViewr.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Public Function Set_strSQL() As String
        Dim stbMySQL As String = ""
        Dim stbMySQLWhere As String = ""
        Dim strOrderType As String = ""
        Dim StrSortOrder As String = ""
        Try
            stbMySQL = " SELECT * FROM VIEW_RPT_WithdrawGroupByProduct"
            Dim Start_Date As String = Format(cboStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
            ' One day is added so the upper bound is exclusive: an end date D gives "< D+1
            ' 00:00:00", which keeps every withdrawal on D whatever its time of day.
            Dim End_Date As String = Format(cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
            stbMySQLWhere = " WHERE Status <> -1 And ((Withdraw_Date >= '" & Start_Date & "') AND (Withdraw_Date < '" & End_Date & "'))"
            ' Single quotes in the customer value are doubled before it is placed inside the
            ' quoted literal.
            stbMySQLWhere += " AND (Customer_Index  ='" & cboCustomer.SelectedValue.ToString.Replace("'", "''") & "') "

            If chkSortOrder.Checked = False Then
                StrSortOrder = " ASC "
            Else
                StrSortOrder = " DESC "
            End If
            ' Index 0 sorts by withdrawal number; index 1 sorts by date and breaks ties by number
            ' ascending; any other index leaves the query without an ORDER BY.
            Select Case cbSortBy.SelectedIndex
                Case 0
                    strOrderType = " ORDER BY Withdraw_No" & StrSortOrder
                Case 1
                    strOrderType = " ORDER BY Withdraw_Date" & StrSortOrder & ", Withdraw_No ASC"
            End Select
            stbMySQL = stbMySQL + stbMySQLWhere + strOrderType
            Return (stbMySQL)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
