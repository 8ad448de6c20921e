' Builds the filter form for an invoice summary report and opens a report viewer with the filter
' choices and a SQL query. On load, the form translates its controls, fills the status, document
' type and service charge lists, and then loads a configured default customer. The selected
' customer is kept in _Customer_Index, which is set by the default setting or the customer popup
' and normalised by getCustomer. When OK is clicked, the chosen values go to the viewer as display
' labels, and Set_strSQL turns the same choices into the WHERE and ORDER BY clauses.
Imports WMS_STD_Formula.SQLCommands
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Public Class frmInvoieSummary


    Private Sub frmInvoieSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Laguage = New W_Language
            Laguage.SwitchLanguage(Me, enumResource_form.InvoiceSummary_Report)
            Laguage = Nothing
            FromSetting()
            ' This runs after FromSetting, so the lists are already bound. An exception thrown
            ' from it is caught below and shown as a message.
            SET_DEFAULT_CUSTOMER()
            ' Defaults the group to its first entry. OK_Click later sends this index plus one as
            ' ParameterSku.
            cboGroup.SelectedIndex = 0
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Holds the customer key used in the SQL filter. An empty string means no customer is loaded,
    ''' and getCustomer resets it to empty when the lookup finds no row.
    ''' </summary>
    Dim _Customer_Index As String = ""
    Public Sub SET_DEFAULT_CUSTOMER()
        Try
            Dim config_CustomSetting As New WMS_STD_Formula.config_CustomSetting
            ' An empty config value skips the lookup, so the customer fields stay blank.
            Dim CustomerIndex As String = config_CustomSetting.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")
            If CustomerIndex <> "" Then
                _Customer_Index = CustomerIndex
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()

        Try
            Dim config_UserByCustomer As New WMS_STD_Master_Datalayer.config_UserByCustomer(config_UserByCustomer.enuOperation_Type.View)
            ' Reads the default customer for the current user from ScalarOutput. It follows the
            ' same empty-check and lookup path as SET_DEFAULT_CUSTOMER.
            config_UserByCustomer.GetCustomerDefault(WV_User_Index)
            Dim CustomerIndex As String = config_UserByCustomer.ScalarOutput
            If CustomerIndex <> "" Then
                _Customer_Index = CustomerIndex
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub FromSetting()
        Set_Status()
        Set_DocumentType()
        Set_ServiceCharge()

        ' The status and document type lists start disabled. The checkbox handlers enable them,
        ' and each list is applied as a filter only while its checkbox is checked.
        cboStatus.Enabled = False
        cboDocumentType.Enabled = False

        cbSortBy.SelectedIndex = 0
        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
    End Sub

    Public Sub Set_Status()
        Dim SQLCommands As New WMS_STD_Formula.SQLCommands
        Dim DataTable As DataTable = New DataTable
        Dim sql As String = ""

        sql = "SELECT Status, Description "
        sql &= "FROM  ms_ProcessStatus "
        ' Rows with Status 0 are left out of the choices.
        sql &= "WHERE (Process_Id = 21) AND (Status <> 0) "
        sql &= "ORDER BY Seq ASC"
        Try
            cboStatus.Items.Clear()
            SQLCommands.SQLComand(sql)
            DataTable = SQLCommands.DataTable
            ' When no rows come back, the list is left unbound and empty.
            If DataTable.Rows.Count > 0 Then
                cboStatus.DataSource = DataTable
                cboStatus.DisplayMember = "Description"
                cboStatus.ValueMember = "Status"
            Else
                cboStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DataTable = Nothing
            SQLCommands = Nothing
        End Try
    End Sub

    Public Sub Set_DocumentType()
        Dim ms_DocumentType As New WMS_STD_Master_Datalayer.ms_DocumentType(ms_DocumentType.enuOperation_Type.View)
        Dim DataTable As DataTable = New DataTable
        Try
            cboDocumentType.Items.Clear()
            ' Only document types for the Invoice reference are loaded.
            ms_DocumentType.getDocumentType(enumReference.Invoice)
            DataTable = ms_DocumentType.DataTable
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
            ms_DocumentType = Nothing
        End Try
    End Sub
    Private Sub Set_ServiceCharge()
        Dim Report_Customize_Invoice As New BelvaLia_Datalayer.Report_Customize_Invoice

        Dim ServiceDetailDataTable As DataTable = New DataTable

        Try
            ' Two empty search arguments are passed. Exceptions are rethrown to the Load handler
            ' rather than shown here.
            ServiceDetailDataTable = Report_Customize_Invoice.SearchData_Service_Charge("", "")
            cboServiceCharge.BeginUpdate()
            ' The display and value members are set before DataSource, so the bound list uses
            ' these columns. BeginUpdate and EndUpdate suspend redrawing while it binds.
            With cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = ServiceDetailDataTable
            End With
            cboServiceCharge.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            Report_Customize_Invoice = Nothing
            ServiceDetailDataTable = Nothing
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Forces a garbage collection before the form closes.
        GC.Collect()
        Me.Close()
    End Sub
    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
        If chkStatus.Checked = True Then
            cboStatus.Enabled = True
        Else
            cboStatus.Enabled = False
        End If
    End Sub

    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim frm As New frmReportViewerMain_StorageCharge

            frm.Report_Name = "RPTINVOICESUMMARY"
            ' These dates are dd/MM/yyyy strings used only as report labels. The query itself is
            ' built separately in Set_strSQL with yyyy/MM/dd.
            frm.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
            frm.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
            If chkCustomer.Checked = True Then
                ' The label shows the customer name text, while the query filters on
                ' _Customer_Index. Each unchecked filter sends the same fixed label string
                ' instead.
                frm.ParameterRPT_3 = txtCustomer_Name.Text
            Else
                frm.ParameterRPT_3 = " เลือกทุกรายการ "
            End If
            If chkStatus.Checked = True Then
                frm.ParameterRPT_4 = cboStatus.Text
            Else
                frm.ParameterRPT_4 = " เลือกทุกรายการ "
            End If

            If chkDocumentType.Checked = True Then
                frm.ParameterRPT_5 = cboDocumentType.Text
            Else
                frm.ParameterRPT_5 = " เลือกทุกรายการ "
            End If
            If chkServiceCharge.Checked = True Then
                frm.ParameterRPT_6 = cboServiceCharge.Text
            Else
                frm.ParameterRPT_6 = " เลือกทุกรายการ "
            End If

            ' Sends a 1-based group number. For example, SelectedIndex 0 becomes 1.
            frm.ParameterSku = cboGroup.SelectedIndex + 1


            ' The viewer receives the full SQL text through Document_Index.
            frm.Document_Index = Set_strSQL()
            frm.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Dim strOrder As String = ""
        Dim strWhere_Asc_Desc = ""
        Dim rawValue As String = ""


        strSQL = "SELECT * FROM VIEW_RPT_InvoiceSummary "

        ' The end bound is midnight of the day after the end date, so the range runs from midnight
        ' of the start day to the whole of the end day. Both dates use yyyy/MM/dd, unlike the dd/MM/yyyy display
        ' strings passed to the report.
        strCriteria = " WHERE  Invoice_Date >= '" & dtStartDate.Value.ToString("yyyy/MM/dd") & "' AND Invoice_Date < '" & dtEndDate.Value.AddDays(1).ToString("yyyy/MM/dd") & "'"
        If chkCustomer.Checked = True Then
            rawValue = _Customer_Index
            ' Single quotes are doubled before the value is put into the literal, so a quote
            ' inside the value stays part of the string.
            strCriteria = strCriteria & " AND (Customer_Index = '" & rawValue.Replace("'", "''") & "') "
        End If

        If chkStatus.Checked = True Then
            ' When a filter is checked but nothing is selected, SelectedValue is Nothing and
            ' ToString throws. OK_Click catches this and shows it as an error message.
            strCriteria = strCriteria & " AND (Status = '" & cboStatus.SelectedValue.ToString.Replace("'", "''") & "') "
        End If
        If chkDocumentType.Checked = True Then
            strCriteria = strCriteria & " AND (DocumentType_Index = '" & cboDocumentType.SelectedValue.ToString().Replace("'", "''") & "') "
        End If
        If chkServiceCharge.Checked = True Then
            strCriteria = strCriteria & " AND (ServiceCharge_Index = '" & cboServiceCharge.SelectedValue.ToString().Replace("'", "''") & "') "
        End If
        ' Only indexes 0 to 3 choose a sort column. For example, index 2 with chkSortOrder checked
        ' gives " Order BY Due_Date" followed by " DESC ".
        Select Case cbSortBy.SelectedIndex
            Case 0
                strOrder = " Order BY Invoice_No "
            Case 1
                strOrder = " Order BY Invoice_Date "
            Case 2
                strOrder = " Order BY Due_Date"
            Case 3
                strOrder = " Order BY Amount "
        End Select

        If chkSortOrder.Checked = False Then
            strWhere_Asc_Desc = " ASC "
        Else
            strWhere_Asc_Desc = " DESC "
        End If

        ' The pieces are joined in a fixed order: the view, then the date and filter criteria,
        ' then ORDER BY, then the direction.
        strSQL = strSQL & strCriteria & strOrder & strWhere_Asc_Desc

        Return strSQL
    End Function

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frmCustmer_Popup As New frmCustmer_Popup
            frmCustmer_Popup.ShowDialog()
            Dim Popup_ID As String = ""

            Popup_ID = frmCustmer_Popup.Customer_Index

            ' An empty result from the popup exits early, so the customer loaded before stays
            ' unchanged.
            If Popup_ID = "" Then
                Exit Sub
            End If
            If Popup_ID <> "" Then
                _Customer_Index = Popup_ID
                ' Reloads the customer row so that the ID and name text boxes match the new key.
                getCustomer()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If
            frmCustmer_Popup.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getCustomer()
        Dim ms_Customer As New WMS_STD_Master_Datalayer.ms_Customer(ms_Customer.enuOperation_Type.View)
        Dim DataTable As New DataTable

        Try
            ' The customer lookup is sent as an extra criteria string, with quotes doubled in the
            ' same way as in Set_strSQL.
            ms_Customer.SearchData_Click("", " and Customer_Index='" & _Customer_Index.ToString.Replace("'", "''") & "'")
            DataTable = ms_Customer.DataTable
            If DataTable.Rows.Count > 0 Then
                ' When a row is found, the key, ID and name are copied from that row. When none is
                ' found, all three are cleared, so a stale key cannot stay with blank text boxes.
                _Customer_Index = DataTable.Rows(0)("Customer_Index").ToString()
                txtCustomer_Id.Text = DataTable.Rows(0)("Customer_Id").ToString()
                txtCustomer_Name.Text = DataTable.Rows(0)("Customer_Name").ToString()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            ' Errors are rethrown to the caller. Load and btnCustomer_Click each catch them and
            ' show a message.
            Throw ex
        Finally
            ms_Customer = Nothing
            DataTable = Nothing
        End Try
    End Sub

End Class
