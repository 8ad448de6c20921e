' Collects criteria for a transfer-code summary report and opens it in a report viewer. On load
' the form is translated, the customer and document-type drop-downs are filled, and both dates are
' set to today. The two filter drop-downs stay disabled until their check boxes are ticked. OK
' builds a SELECT over the summary view from the dates, the ticked filters and the sort choice,
' then passes it with the two formatted dates to a modal viewer.
Imports WMS_SM_Formula
Imports GarteMex
Imports WMS_SM_Formula.SQLCommands
Imports WMS_STD_Master_Datalayer.ms_Customer
Imports WMS_SM_Formula.W_Language

Public Class frmTransferCodeSummary

    Private Sub frmTranferReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As New W_Language(enmLanguage.Thai)

        objLanguage.SwitchLanguage(Me)
        objLanguage = Nothing

        FromSetting()
    End Sub

    Sub FromSetting()
        Set_cbCustomers()
        Set_cbDocumentType()

        ' Filters start disabled, and Set_strSQL applies a filter only when its check box is
        ' ticked, so the combo's value is ignored until then.
        cbCustomer.Enabled = False
        cboDocumentType.Enabled = False

        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
        ' Index 0 orders by transfer code number and index 1 by date; Set_strSQL adds no ORDER BY
        ' for any other index.
        cbSortBy.SelectedIndex = 0
    End Sub

    Sub Set_cbCustomers()
        Dim objCustomer As New ms_Customer(enuOperation_Type.SearchSubmit)
        Dim DataTable As New DataTable

        Try
            cbCustomer.Items.Clear()
            ' The search runs with two empty arguments, and its result is then read from
            ' objCustomer.DataTable.
            objCustomer.SearchData_Click("", "")
            DataTable = objCustomer.DataTable
            ' The combo is bound only when rows come back; with none it is left unbound.
            If DataTable.Rows.Count > 0 Then
                cbCustomer.DataSource = DataTable
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            DataTable = Nothing
            objCustomer = Nothing

        End Try
    End Sub

#Region "Document Type"
    Sub Set_cbDocumentType()
        Dim CommandSQL As New SQLCommands, DataTable As New DataTable, strSQL As String = ""

        strSQL = "SELECT DocumentType_Index, Description "
        strSQL += "FROM  ms_DocumentType "
        ' Lists only document types with Process_Id 15 whose Status_id is not -1.
        strSQL += "WHERE (Process_Id = 15) AND (Status_id <> -1) "
        strSQL += "ORDER BY DocumentType_Index ASC"
        Try
            cboDocumentType.Items.Clear()

            CommandSQL.SQLComand(strSQL)
            DataTable = CommandSQL.DataTable
            If DataTable.Rows.Count > 0 Then
                cboDocumentType.DataSource = DataTable
                cboDocumentType.DisplayMember = "Description"
                cboDocumentType.ValueMember = "DocumentType_Index"
            Else
                cboDocumentType.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            DataTable = Nothing
            CommandSQL = Nothing

        End Try
    End Sub

#End Region

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim objFrmReportRecive As New frmReportViewerMain

        objFrmReportRecive.Report_Name = "rptTransferCodeSummary"
        ' The report parameters are day-first text, while the query built by Set_strSQL compares
        ' dates month-first.
        objFrmReportRecive.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        objFrmReportRecive.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        ' The whole SQL statement is passed through the Document_Index property.
        objFrmReportRecive.Document_Index = Set_strSQL()
        objFrmReportRecive.ShowDialog()
        ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is done
        ' with it.
        objFrmReportRecive.Dispose()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cbCustomer.Enabled = True
        Else
            cbCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True

        Else
            cboDocumentType.Enabled = False

        End If
    End Sub

    Function Set_strSQL() As String
        Dim strSQL As String = "", strWhere As String = "", strFromDate As String, strToDate As String
        Dim strOrder As String = "", strSortOrder As String = "", strCustomer As String = ""
        Dim strDocumentType As String = ""

        strOrder = ""
        strSortOrder = ""
        strSQL = "SELECT * FROM VIEW_RPT_TransferCodeSummary "

        strFromDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        ' One day is added and the comparison below uses <, so the whole end day is included. For
        ' example, start and end of 5 March give >= '03/05/yyyy 00:00:00' and < '03/06/yyyy
        ' 00:00:00'.
        strToDate = Format(dtEndDate.Value.AddDays(+1), "MM/dd/yyyy").ToString & "  00:00:00"

        strWhere = " WHERE Status <> -1 and ((TransferCode_Date >=  '" & strFromDate & "') AND( TransferCode_Date <'" & strToDate & "'))"

        If chkCustomer.Checked = True Then
            ' Single quotes are doubled so the value stays inside its SQL string literal.
            strCustomer = Replace(cbCustomer.SelectedValue.ToString, "'", "''")
            strWhere += " AND (Customer_Index = '" & strCustomer & "') "
        End If

        If chkDocumentType.Checked = True Then
            strDocumentType = " AND (DocumentType_Index = '" & Replace(CStr(cboDocumentType.SelectedValue), "'", "''") & "') "
            strWhere += strDocumentType
        End If

        ' The unchecked box means ascending order.
        If chkSortOrder.Checked = False Then
            strSortOrder = " ASC "
        Else
            strSortOrder = " DESC "
        End If

        ' Only the first sort key follows the chosen direction; the tie-breaking keys are always
        ' ascending.
        Select Case cbSortBy.SelectedIndex
            Case 0
                strOrder = " ORDER BY TransferCode_No" & strSortOrder & ", TransferCodeLocation_Index ASC"
            Case 1
                strOrder = " ORDER BY TransferCode_Date" & strSortOrder & ", TransferCode_No ASC, TransferCodeLocation_Index ASC"
        End Select
        strSQL = strSQL & strWhere & strOrder

        Return strSQL
    End Function

End Class
