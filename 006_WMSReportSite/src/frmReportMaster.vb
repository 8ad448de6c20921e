' Lets the user pick one of five master-data reports and, optionally, a customer, then opens
' frmReportViewerMain with the chosen report index, a customer caption and a SQL query. On load
' the form applies English language text, fills the customer list from ms_Customer and selects the
' first report. Pressing OK runs CaseReports first, which sets Report_table and enables or
' disables the customer group. Set_strSQL depends on both of those, so that order must hold.
Imports WMS_SM_Formula.W_Language
Imports WMS_STD_Master_Datalayer.ms_Customer


Public Class frmReportMaster
    Dim Report_Id As Integer
    Dim Report_table As String = ""

    Private Sub frmReportMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set Language
        Dim language As New WMS_SM_Formula.W_Language(enmLanguage.English)
        language.SwitchLanguage(Me)
        language = Nothing

        FromSetting()

    End Sub

#Region " Function & Sub "
    Sub FromSetting()
        Set_cbCustomers()
        ' Index 0 must exist in the designer's report list, or this assignment throws.
        cbRptMaster.SelectedIndex = 0
    End Sub
    Sub Set_cbCustomers()

        Dim ms As New WMS_STD_Master_Datalayer.ms_Customer(enuOperation_Type.Find)
        Dim result As New DataTable

        Try

            cbCustomer.Items.Clear()

            ' Passing two empty arguments is used to load all customers. The table is then bound
            ' with Customer_Name shown and Customer_Index as the value that Set_strSQL later
            ' reads.
            ms.SearchData_Click("", "")
            result = ms.DataTable()
            If result.Rows.Count > 0 Then
                cbCustomer.DataSource = result
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                ' With no rows the list stays cleared and nothing is bound.
                cbCustomer.Refresh()
            End If


        Catch ex As Exception
            ' Any failure while loading customers is only shown to the user, and the form still
            ' opens.
            MessageBox.Show(ex.Message)
        Finally
            result = Nothing
            ms = Nothing
        End Try

    End Sub

#End Region

#Region "Set Report Section"
   
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        System.GC.Collect()
        Me.Close()
    End Sub

    Function Set_strSQL(ByVal table As String) As String
        Dim strSelect As String = ""
        Dim Searching_Index As String
        Dim strWhere As String = ""
        Dim strCustomer As String = ""
        Dim strSearch As String = ""
        Dim strKeyword As String = ""
        Dim Column As String = ""

        strSelect = strSelect & "select *"

        strSelect &= " from " & table & " "

        ' The customer filter applies only when the box is checked and the group is enabled, so
        ' reports 0 and 2, which disable the group, never filter by customer.
        If chkCustomer.Checked = False OrElse gbCustomer.Enabled = False Then
            strCustomer = ""
        Else
            ' Single quotes are doubled so that a value such as a'b becomes a''b inside the SQL
            ' literal.
            Searching_Index = Convert.ToString(cbCustomer.SelectedValue).Replace("'", "''")
            strCustomer = " and customer_index = '" & Searching_Index & "' "
        End If

        ' Rows with status_id -1 are excluded in every report. For example, report 1 with customer
        ' 5 checked gives "select * from ms_Customer  where status_id <> -1  and customer_index =
        ' '5' ".
        strWhere = " where status_id <> -1 " & strCustomer

        strSelect = strSelect & strWhere

        Return strSelect

    End Function

    Sub CaseReports(ByVal Report_Id As Integer)
        ' An index outside 0 to 4 leaves Report_table and the group state as the previous run set
        ' them.
        Select Case cbRptMaster.SelectedIndex
            Case 0
                Report_Id = 0 ' เป็น Index array ของ Report ใน Document ภาษา
                Report_table = "ms_Customer_Shipping"
                SetCustomerGroup(False)
            Case 1
                Report_Id = 1 ' เป็น Index array ของ Report ใน Document ภาษา
                Report_table = "ms_Customer"
                SetCustomerGroup(True)
            Case 2
                Report_Id = 2 ' เป็น Index array ของ Report ใน Document ภาษา
                Report_table = "ms_Supplier"
                SetCustomerGroup(False)
            Case 3
                Report_Id = 3 ' เป็น Index array ของ Report ใน Document ภาษา
                Report_table = "VIEW_RPT_SKUDetail"
                SetCustomerGroup(True)
            Case 4
                Report_Id = 4 ' เป็น Index array ของ Report ใน Document ภาษา
                Report_table = "VIEW_MS_Vehicle"
                SetCustomerGroup(True)
        End Select
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        CaseReports(cbRptMaster.SelectedIndex)

        Dim frm As New frmReportViewerMain
        ' The viewer gets the selected index as the report name and the SQL text through
        ' Document_Index.
        frm.Report_Name = cbRptMaster.SelectedIndex

        If chkCustomer.Checked = True Then
            frm.ParameterCustomer = cbCustomer.Text
        Else
            ' This fixed Thai caption is sent when no customer is chosen.
            frm.ParameterCustomer = "แสดงทุกลูกค้า"
        End If

        frm.Document_Index = Set_strSQL(Report_table)
        frm.Show()
    End Sub

    Sub SetCustomerGroup(ByVal Type As Boolean)
        gbCustomer.Enabled = Type
    End Sub

#End Region

End Class
