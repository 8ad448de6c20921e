''' <summary>
''' A Windows form that gathers filter and sort choices for the packing summary report and opens a
''' report viewer with them. On load it switches the form's text to Thai. It then fills the
''' customer, product type and status drop-downs and disables each one until its check box is
''' ticked. On OK, Set_strSQL builds a SELECT over VIEW_RPT_Packing_Summary from the date range, the
''' ticked filters and the sort choice. That SQL text goes to the viewer as Document_Index, along
''' with a display date range.
''' </summary>
Public Class frmPacking_Summary

#Region "Form"

    Private Sub frmPacking_Summary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLang As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        objLang.SwitchLanguage(Me)
        objLang = Nothing
        ' The language switch runs before the combos are filled, so translated labels are in place
        ' before any data binding.
        FromSetting()
    End Sub

    ''' <summary>
    ''' Each filter combo starts disabled, which matches the starting state of its check box. Sort
    ''' index 0 makes Packing_No the default second sort key.
    ''' </summary>
    Sub FromSetting()
        ''------------------------------
        Set_cbCustomers()
        Set_ProductType()
        Set_ComboStatus()
        ''-----------------------------
        cboCustomer.Enabled = False
        cboProducttype.Enabled = False
        cbStatus.Enabled = False
        ''-----------------------------
        cbSortBy.SelectedIndex = 0
    End Sub

    Sub Set_cbCustomers()
        Dim obj As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.DataSource)
        Dim dt As New DataTable
        Try
            ''---------------------------
            cboCustomer.Items.Clear()
            ''---------------------------
            obj.SearchData_Click("", "")
            ' An empty search string pair is passed, so every customer the data layer returns is
            ' listed.
            dt = obj.DataTable
            ''---------------------------
            If dt.Rows.Count > 0 Then
                ''---------------------------
                cboCustomer.DataSource = dt
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
            ' This picks the last customer as the default. With no rows the count is 0, so
            ' SelectedIndex becomes -1 and nothing is selected.
            cboCustomer.SelectedIndex = cboCustomer.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    Sub Set_ProductType()
        Dim obj As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.DataSource)
        Dim dt As New DataTable
        Try
            ''----------------------------------------
            cboProducttype.Items.Clear()
            ''----------------------------------------
            obj.SearchData("", "")
            ' The product types are fetched the same way as the customers, with empty search
            ' arguments.
            dt = obj.DataTable
            ''----------------------------------------
            If dt.Rows.Count > 0 Then
                cboProducttype.DataSource = dt
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If
            ' As with customers, the last product type is the default, and -1 leaves no selection
            ' when the table is empty.
            cboProducttype.SelectedIndex = cboProducttype.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    Sub Set_ComboStatus()
        Dim objsql As New WMS_SM_Formula.SQLCommands()
        Dim dt As New DataTable
        Dim strSQL As String = ""
        ''----------------------
        strSQL = "SELECT Status, Description "
        strSQL &= "FROM  ms_ProcessStatus "
        ' Only statuses for process 1 are offered. Status 0 is excluded, and the rest are listed
        ' in Seq order.
        strSQL &= "WHERE (Process_Id = 1) AND (Status <> 0) "
        strSQL &= "ORDER BY Seq ASC"
        ''----------------------
        Try
            ''---------------------------
            cbStatus.Items.Clear()
            ''---------------------------
            objsql.SQLComand(strSQL)
            dt = objsql.DataTable
            ''---------------------------
            If dt.Rows.Count > 0 Then
                ''---------------------------
                cbStatus.DataSource = dt
                cbStatus.DisplayMember = "Description"
                ' No SelectedIndex is set here, so the binding's own first-row selection is the
                ' default. The Status value is what Set_strSQL compares against.
                cbStatus.ValueMember = "Status"
            Else
                cbStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objsql = Nothing
        End Try
    End Sub

#End Region

#Region "Check"

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' Set_strSQL reads the check box itself, not the combo's Enabled state, to decide whether
        ' the filter applies.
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

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False
        End If
    End Sub

#End Region

#Region "Button"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            ''----------------------------------------------
            Dim objfrm As New WMS_Report_Site.frmReportViewerMain
            ''----------------------------------------------
            objfrm.Report_Name = "rptPacking_Summary"
            ' This range is day-first text shown on the report. The query itself uses month-first
            ' dates, built in Set_strSQL.
            objfrm.ParameterRPT_1 = Me.dtStartDate.Value.ToString("dd/MM/yyyy") & " - " & Me.dtEndDate.Value.ToString("dd/MM/yyyy")
            ' Document_Index carries the complete SQL statement, not an index value. Any exception
            ' from building it, such as an unselected combo, is shown by the handler below.
            objfrm.Document_Index = Set_strSQL()
            objfrm.ShowDialog()
            ''----------------------------------------------
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

#End Region

    Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strjoin As String = ""
        Dim strOrderby As String = ""
        Dim strSortOrder As String = ""
        Dim strWhere As String = ""
        ''-----------------------------------
        ''Select Statement 
        ''-----------------------------------
        strSQL = "SELECT * "
        strjoin = "FROM VIEW_RPT_Packing_Summary "
        ''-----------------------------------
        ''Where Condition
        ''-----------------------------------
        ''sWhere Date Time
        Dim StartD As String = Format(Me.dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        ' One day is added to the end date and the bound is compared with a strict "<". For an end
        ' date of the 7th, the bound is the 8th at midnight, so every time on the 7th is included.
        Dim EndD As String = Format(Me.dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
        ' The dates are embedded as literal text, so the database must read them as
        ' month/day/year.
        strWhere = " (Packing_date >= '" & StartD & "') AND (Packing_date < '" & EndD & "')"
        strjoin &= " WHERE " & strWhere
        ''-----------------------------------
        If Me.chkCustomer.Checked = True Then
            ' If the combo has no selection, SelectedValue is Nothing and ToString throws. That
            ' exception surfaces in OK_Click's message box.
            Dim Customer_index As String = Me.cboCustomer.SelectedValue.ToString
            ' Single quotes are doubled so the value stays inside its SQL string literal.
            strjoin &= " AND (Customer_index = '" & Replace(Customer_index, "'", "''") & "')"
        End If
        If Me.chkProducttype.Checked = True Then
            Dim Pt As String = Me.cboProducttype.SelectedValue.ToString
            strjoin &= " AND (ProductType_Index ='" & Replace(Pt, "'", "''") & "')"
        End If
        If Me.chkStatus.Checked = True Then
            Dim status As String = Me.cbStatus.SelectedValue.ToString
            strjoin &= " AND (Status ='" & Replace(status, "'", "''") & "')"
        End If
        ''-----------------------------------
        ''Sort Order
        ''-----------------------------------
        If Me.chkSortOrder.Checked = False Then
            ' An unchecked box means ascending order and a checked box means descending.
            strSortOrder = " ASC "
        Else
            strSortOrder = " DESC "
        End If
        ' Customer_ID is always sorted ascending, and the chosen direction applies only to the
        ' second key. Any index other than 0 or 1 leaves the query with no ORDER BY clause.
        Select Case Me.cbSortBy.SelectedIndex
            Case 0
                strOrderby = " ORDER BY Customer_ID ASC, Packing_No " & strSortOrder
            Case 1
                strOrderby = " ORDER BY Customer_ID ASC, Packing_Date " & strSortOrder
        End Select
        ''-----------------------------------
        ''Set SQL Command
        ''-----------------------------------
        strSQL &= strjoin & strOrderby
        ''-----------------------------------
        Return strSQL
    End Function


End Class
