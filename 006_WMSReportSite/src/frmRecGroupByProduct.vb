' Lets the user pick a customer, a date range and a sort order, then opens the report viewer on
' "rptRecGroupByProduct" with a SQL query built from those choices. Load fills the customer combo
' from the customer data layer and sets defaults. OK_Click passes the dates for display and the
' query from Set_strSQL to the viewer, which it shows modally and disposes when it closes.
Imports WMS_STD_Master_Datalayer.ms_Customer
Public Class frmRecGroupByProduct

    Private Sub frmRecGroupByProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load formName
        Dim l As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.TH)
        l.SwitchLanguage(Me)
        l = Nothing
        LoadCboCustomer()
        'Default data
        If cboCustomer.Items.Count > 0 Then cboCustomer.SelectedIndex = 0
        ' Set_strSQL builds its ORDER BY from this index, and only indexes 0 and 1 add one.
        cbSortBy.SelectedIndex = 0

    End Sub
    Private Sub LoadCboCustomer()
        Dim CusBI As New WMS_STD_Master_Datalayer.ms_Customer(enuOperation_Type.Customer)
        Dim dtCustomer As New DataTable

        Try


            cboCustomer.Items.Clear()

            CusBI.getCus()
            dtCustomer = CusBI.DataTable

            'Bind data to cbb
            With cboCustomer
                ' Customer_Index becomes SelectedValue, which Set_strSQL uses as the customer
                ' filter.
                .DataSource = dtCustomer
                .DisplayMember = "Customer_Name"
                .ValueMember = "Customer_Index"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            dtCustomer = Nothing
            CusBI = Nothing
        End Try
    End Sub
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Using frmMain As New frmReportViewerMain
                frmMain.Report_Name = "rptRecGroupByProduct"
                ' These dates are dd/MM/yyyy for display, while the query itself uses MM/dd/yyyy.
                frmMain.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy")
                frmMain.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy")
                frmMain.Document_Index = Set_strSQL()
                frmMain.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Private Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strDestination As String = ""
        Dim strOrderBy As String = ""

        Try

            strSQL = " SELECT * FROM VIEW_RPT_RecGroupByProduct "

            Dim strDateStart As String
            Dim strDateEnd As String

            strDateStart = Format(cboStartDate.Value, "MM/dd/yyyy").ToString + " 00:00:00"
            ' The upper bound is midnight of the day after the end date and is compared with <, so
            ' the whole end day is included; an end of 31 Jan gives 02/01 00:00:00.
            strDateEnd = Format(cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString + "  00:00:00"

            strWhere = " WHERE Status > 0 "
            strWhere &= " AND  ((Order_Date >= '" & strDateStart & "') AND (Order_date < '" & strDateEnd & "'))"
            ' Single quotes are doubled so the value stays inside the SQL literal; with no
            ' customer selected, SelectedValue is Nothing, this line throws, and OK_Click shows
            ' the message.
            strWhere &= "  AND (Customer_Index  ='" & cboCustomer.SelectedValue.ToString.Replace("'", "''") & "') "

            If chkSortOrder.Checked = False Then
                strDestination = " ASC "
            Else
                strDestination = " DESC "
            End If
            Select Case cbSortBy.SelectedIndex
                Case 0 'Order_No
                    strOrderBy = " ORDER BY Order_No" & strDestination
                Case 1
                    ' Rows sorted by date are always tie-broken by Order_No ascending, whatever
                    ' chkSortOrder is set to.
                    strOrderBy = " ORDER BY Order_Date" & strDestination & ", Order_No ASC"
            End Select

            strSQL &= strWhere & strOrderBy

            Return strSQL
        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
