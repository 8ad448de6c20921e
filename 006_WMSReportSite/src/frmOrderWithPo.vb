''' <summary>
''' A report filter dialog for orders with purchase orders. On load it relabels itself in Thai and
''' fills the customer, supplier, status and document-type combos. Each combo stays disabled until
''' its check box is ticked. OK calls Set_strSQL, which turns the date range, ticked filters and
''' chosen sort into one SELECT on VIEW_OrderWithPO. That SELECT and display captions go to
''' frmReportViewerMain, shown modally.
''' </summary>
Public Class frmOrderWithPo

    ''' <summary>
    ''' The form is passed to a Thai W_Language instance before FromSetting runs, so the combos are
    ''' filled after the language switch.
    ''' </summary>
    Private Sub frmOrderWithPo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim language As WMS_SM_Formula.W_Language
        language = New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        language.SwitchLanguage(Me)

        language = Nothing

        Call FromSetting()

    End Sub

    ''' <summary>
    ''' Loads all four lookup combos first, then disables them, because no filter is active until
    ''' its check box is ticked.
    ''' </summary>
    Public Sub FromSetting()
        Call Set_cbCustomers()
        Call Set_cbSuppliers()
        Call Set_ComboStatus()
        Call Set_ComboDocumentType()

        cbStatus.Enabled = False
        cbCustomer.Enabled = False
        cbSupplier.Enabled = False
        cbDocumentType.Enabled = False
        ' Index 0 is the Order_No sort in Set_strSQL. Setting it here means the query gets an
        ' ORDER BY even if the user never touches the sort combo.
        cbSortBy.SelectedIndex = 0

        ' Both pickers start on today, so the default report covers just the current day.
        dtStartDate.Value = DateTime.Now
        dtEndDate.Value = DateTime.Now

    End Sub
    ''' <summary>
    ''' Fills cbCustomer from a browse search called with two empty arguments; the rows are bound as
    ''' name shown and Customer_Index as value.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim myCustomer As WMS_STD_Master_Datalayer.ms_Customer = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Browse)
        Dim tbCustomer As DataTable = New DataTable

        Try
            ' The item list is cleared before binding so a reload does not mix loose items with a
            ' bound DataSource.
            cbCustomer.Items.Clear()
            myCustomer.SearchData_Click("", "")
            tbCustomer = myCustomer.DataTable
            ' With no rows the old binding is kept and the combo is only repainted. Then
            ' SelectedValue may be Nothing, and Set_strSQL would fail on ToString if the customer
            ' filter were ticked.
            If tbCustomer.Rows.Count > 0 Then
                cbCustomer.DataSource = tbCustomer
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)

        Finally

            ' A load error is only shown in a message box, so the form still opens with an empty
            ' combo.
            tbCustomer = Nothing
            myCustomer = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Works the same way as Set_cbCustomers, using the GarteMex supplier browse and binding
    ''' Supplier_Name and Supplier_Index.
    ''' </summary>
    Public Sub Set_cbSuppliers()
        Dim mySupplier As GarteMex.ms_Supplier = New GarteMex.ms_Supplier(GarteMex.ms_Supplier.enuOperation_Type.Browse)
        Dim tbSupplier As DataTable = New DataTable

        Try
            cbSupplier.Items.Clear()
            mySupplier.SearchData_Click("", "")

            tbSupplier = mySupplier.DataTable
            If tbSupplier.Rows.Count > 0 Then
                cbSupplier.DataSource = tbSupplier
                cbSupplier.DisplayMember = "Supplier_Name"
                cbSupplier.ValueMember = "Supplier_Index"
            Else
                cbSupplier.Refresh()
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)

        Finally

            tbSupplier = Nothing
            mySupplier = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Binds cbStatus to the process-1 status rows, ordered by Seq. Description is shown and Status
    ''' becomes the SelectedValue used in the Status filter.
    ''' </summary>
    Public Sub Set_ComboStatus()
        Dim mySQL As WMS_SM_Formula.SQLCommands = New WMS_SM_Formula.SQLCommands()
        Dim tbStatus As DataTable = New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT Status, Description "
        strSQL = strSQL & "FROM  ms_ProcessStatus "
        ' Status 0 is left out of the list, so it cannot be picked as a filter value.
        strSQL = strSQL & "WHERE (Process_Id = 1) AND (Status <> 0) "
        strSQL = strSQL & "ORDER BY Seq ASC"


        Try
            cbStatus.Items.Clear()
            mySQL.SQLComand(strSQL)
            tbStatus = mySQL.DataTable
            If tbStatus.Rows.Count > 0 Then
                cbStatus.DataSource = tbStatus
                cbStatus.DisplayMember = "Description"
                cbStatus.ValueMember = "Status"
            Else
                cbStatus.Refresh()
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)

        Finally
            tbStatus = Nothing
            mySQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Binds cbDocumentType to the process-1 document types, ordered by index, for the
    ''' DocumentType_Index filter.
    ''' </summary>
    Public Sub Set_ComboDocumentType()
        Dim mySQL As WMS_SM_Formula.SQLCommands = New WMS_SM_Formula.SQLCommands()
        Dim tbDocumentType As DataTable = New DataTable
        Dim strSQL As String = ""

        strSQL = "SELECT DocumentType_Index, Description "
        strSQL = strSQL & "FROM  ms_DocumentType "
        strSQL = strSQL & "WHERE (Process_Id = 1) AND (Status_id <> -1) "
        strSQL = strSQL & "ORDER BY DocumentType_Index ASC"

        Try
            cbDocumentType.Items.Clear()
            mySQL.SQLComand(strSQL)
            tbDocumentType = mySQL.DataTable
            If tbDocumentType.Rows.Count > 0 Then
                cbDocumentType.DataSource = tbDocumentType
                cbDocumentType.DisplayMember = "Description"
                cbDocumentType.ValueMember = "DocumentType_Index"
            Else
                cbDocumentType.Refresh()
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)

        Finally
            tbDocumentType = Nothing
            mySQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Builds the report query. Each ticked filter appends an " AND (...)" clause, and the date
    ''' clause is put in front at the end, so the WHERE never starts with AND.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim strEndDate As String
        Dim strStartDate As String

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderBy As String = ""
        Dim strSortOrderBy As String = ""
        Dim strDateBetween As String = ""

        strSQL = "SELECT * FROM VIEW_OrderWithPO "

        ' The selected value is quoted as a string, and single quotes are doubled so a quote
        ' inside the value stays within the literal.
        If chkCustomer.Checked = True Then
            Dim strCustomer_Index As String = cbCustomer.SelectedValue.ToString
            strWhere = strWhere & " AND (Customer_Index = '" & strCustomer_Index.Replace("'", "''") & "') "

        End If
        ' When no supplier is chosen, orders without a supplier are dropped unless
        ' chkIncludeOrderWithNoSupplier is ticked. A chosen supplier already excludes them.
        If chkSupplier.Checked = True Then
            Dim strSupplier_Index As String = cbSupplier.SelectedValue.ToString
            strWhere = strWhere & " AND (Supplier_Index = '" & strSupplier_Index.Replace("'", "''") & "') "
        Else
            'No supplier
            If Not chkIncludeOrderWithNoSupplier.Checked Then
                strWhere &= " AND (Not (Supplier_Index = '' OR Supplier_Index IS NULL)) "

            End If
        End If

        If chkStatus.Checked = True Then
            strWhere = strWhere & " AND (Status = '" & cbStatus.SelectedValue.ToString.Replace("'", "''") & "') "

        End If
        If chkDocumentType.Checked = True Then
            strWhere = strWhere & " AND (DocumentType_Index = '" & cbDocumentType.SelectedValue.ToString.Replace("'", "''") & "') "

        End If

        'Date 
        strStartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        ' The end date is moved one day on and compared with <, so every time on the chosen end
        ' day is included. If start and end are the same day d, the range is d 00:00 up to but not
        ' including d+1 00:00.
        strEndDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"

        ' The dates are written month first, MM/dd/yyyy, which differs from the dd/MM/yyyy
        ' captions sent to the report in OK_Click.
        strDateBetween = " ((Order_date >= '" & strStartDate & "') AND (Order_date < '" & strEndDate & "'))"

        'Criteria
        strWhere = " WHERE " & strDateBetween & strWhere

        'Sort
        If chkSortOrder.Checked = False Then
            strSortOrderBy = " ASC "
        Else
            strSortOrderBy = " DESC "
        End If

        ' Only indexes 0 and 1 give an ORDER BY. The tie-break columns always stay ascending,
        ' whatever chkSortOrder says.
        Select Case cbSortBy.SelectedIndex

            Case 0
                strOrderBy = " ORDER BY Order_No" & strSortOrderBy & ", OrderItem_Index ASC"
            Case 1
                strOrderBy = " ORDER BY Order_Date" & strSortOrderBy & ", Order_Index ASC, OrderItem_Index ASC"
        End Select

        strSQL = strSQL & strWhere & strOrderBy

        Return strSQL
    End Function

    ''' <summary>
    ''' Opens the report viewer. Parameters 1 to 4 are display captions, and the generated SQL is
    ''' passed through the Document_Index property.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmReport As frmReportViewerMain = New frmReportViewerMain()

        frmReport.Report_Name = "rptOrderWithPO1"

        frmReport.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        frmReport.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")

        ' When no supplier filter is ticked, a fixed Thai caption replaces the supplier name, and
        ' the same is done for the customer below.
        If chkSupplier.Checked = True Then
            frmReport.ParameterRPT_3 = cbSupplier.Text
        Else
            frmReport.ParameterRPT_3 = "แสดงผู้ขายทั้งหมด"
        End If

        If chkCustomer.Checked = True Then
            frmReport.ParameterRPT_4 = cbCustomer.Text
        Else
            frmReport.ParameterRPT_4 = "แสดงทั้งหมด"
        End If

        ' The SQL is built from the control state at the moment OK is pressed.
        frmReport.Document_Index = Me.Set_strSQL()


        ' ShowDialog keeps this filter form blocked until the report window is closed.
        frmReport.ShowDialog()


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False

        End If
    End Sub


    ''' <summary>
    ''' The no-supplier check box only matters when no supplier is chosen, so it is disabled while a
    ''' supplier filter is on.
    ''' </summary>
    Private Sub chkSupplier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged
        If chkSupplier.Checked = True Then
            cbSupplier.Enabled = True
            chkIncludeOrderWithNoSupplier.Enabled = False
        Else
            cbSupplier.Enabled = False
            chkIncludeOrderWithNoSupplier.Enabled = True
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cbStatus.Enabled = True
        Else
            cbStatus.Enabled = False

        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cbDocumentType.Enabled = True
        Else
            cbDocumentType.Enabled = False

        End If
    End Sub
End Class
