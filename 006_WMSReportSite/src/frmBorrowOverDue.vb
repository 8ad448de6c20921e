' Builds and launches the overdue-borrow report, with optional filters for borrow date range,
' overdue days, customer, department and product type. On load, the form switches its captions to
' Thai, fills the three lookup combos and disables every filter input. Each checkbox then enables
' or disables its own inputs. On OK, btnOK_Click reads the same checkboxes twice: once to build
' the human-readable caption parameters and once, through Set_strSQL, to build the SQL text. It
' hands both to the report viewer and shows the viewer modally.
#Region "Impors"
Imports WMS_SM_Formula.W_Language
Imports WMS_SM_Formula.CurrencyTextBox
Imports GarteMex
#End Region

Public Class frmBorrowOverDue

#Region "Form Event"

    Private Sub frmBorrowOverDue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---Switch Language---
        Dim ObjW_Language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        ' The language object is only needed for this one pass over the form's controls, so it is
        ' released right after switching.
        ObjW_Language.SwitchLanguage(Me)
        ObjW_Language = Nothing
        '----------------------
        Call FromSetting()
    End Sub

#End Region

#Region "Sub & Function"
    ''' <summary>
    ''' Filter inputs start disabled and are only enabled by their checkbox handlers, so a filter is
    ''' never edited while its checkbox is off.
    ''' </summary>
    Sub FromSetting()
        LoadCustomers()
        LoadDepartment()
        LoadProductType()
        cboCustomer.Enabled = False
        cboDepartment.Enabled = False
        cboProductType.Enabled = False
        cboOperation.Enabled = False
        ' Gives the operation combo a default selection so btnOK_Click and Set_strSQL always see
        ' an index and text, even if the user never touches it.
        cboOperation.SelectedIndex = 0
        txtOvweDue_Date.Enabled = False
        cboStartDate.Enabled = False
        cboEndDate.Enabled = False
    End Sub
    Private Sub LoadCustomers()
        Dim ObjectDb As New ms_Customer(ms_Customer.enuOperation_Type.Combo_Box)
        Dim dtData As New DataTable
        Try
            cboCustomer.Items.Clear()
            ObjectDb.SearchData_Click("", "")
            dtData = ObjectDb.DataTable()
            ' When the lookup returns no rows, the combo is left unbound, and a checked customer
            ' filter then has no SelectedValue to filter on.
            If dtData.Rows.Count > 0 Then
                cboCustomer.DataSource = dtData
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"

            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtData = Nothing
            ObjectDb = Nothing
        End Try
    End Sub
    Private Sub LoadDepartment()
        Dim ObjectDB As New ms_Department(ms_Department.enuOperation_Type.Combo_Box)
        Dim dtData As DataTable
        Try
            cboDepartment.Items.Clear()
            ObjectDB.SearchData_Click("", "")
            dtData = ObjectDB.DataTable()
            ' Same binding pattern as LoadCustomers: Description is shown and Department_Index
            ' becomes the SelectedValue used in the WHERE clause.
            If dtData.Rows.Count > 0 Then
                cboDepartment.DataSource = dtData
                cboDepartment.DisplayMember = "Description"
                cboDepartment.ValueMember = "Department_Index"
            Else
                cboDepartment.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ObjectDB = Nothing
            dtData = Nothing
        End Try
    End Sub
    Private Sub LoadProductType()
        Dim ObjectDb As New ms_ProductType(ms_ProductType.enuOperation_Type.Combo_Box)
        Dim dtData As New DataTable
        Try
            cboProductType.Items.Clear()
            ObjectDb.SearchData("", "")
            dtData = ObjectDb.DataTable()
            If dtData.Rows.Count > 0 Then
                cboProductType.DataSource = dtData
                cboProductType.DisplayMember = "Description"
                cboProductType.ValueMember = "ProductType_Index"

            Else
                cboProductType.Refresh()
            End If
            ' Preselects the last product type. With no rows, Count - 1 is -1, which leaves
            ' nothing selected.
            cboProductType.SelectedIndex = cboProductType.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtData = Nothing
            ObjectDb = Nothing
        End Try
    End Sub

#End Region

#Region "Button"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim ObjfrmReportViewerMain As New frmReportViewerMain()
            ObjfrmReportViewerMain.Report_Name = "rptBorrowOverDue"
            '-----Checked Date-----
            If (chkFromDate.Checked = True) Then
                ' Caption dates use day/month order for display only; the SQL dates are formatted
                ' separately in Set_strSQL.
                ObjfrmReportViewerMain.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy")
                ObjfrmReportViewerMain.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy")
            Else
                ObjfrmReportViewerMain.ParameterRPT_1 = "-"
                ObjfrmReportViewerMain.ParameterRPT_2 = "-"
            End If
            '-----Check Day Over-----
            If (chkOverDue.Checked = True) Then
                ' Inverts the index: operation index 0 becomes IndexDay 1 and picks the second
                ' caption, and any other index picks the first.
                Dim IndexDay As Integer = If(cboOperation.SelectedIndex = 0, 1, 0)
                Select Case IndexDay
                    Case 0
                        ObjfrmReportViewerMain.ParameterRPT_3 = " มากกว่า " & txtOvweDue_Date.Text & " วัน"
                    Case 1
                        ObjfrmReportViewerMain.ParameterRPT_3 = " น้อยกว่า " & txtOvweDue_Date.Text & " วัน"
                End Select
            Else
                ' With the overdue filter off, the caption shows the all-rows text, although the
                ' base WHERE still keeps only rows with OverOue_Date > 0.
                ObjfrmReportViewerMain.ParameterRPT_3 = "ทั้งหมด"
            End If

            '-----Checked Customer-----
            If (chkCustomer.Checked = True) Then
                ObjfrmReportViewerMain.ParameterCusName = cboCustomer.Text
            Else
                ObjfrmReportViewerMain.ParameterCusName = "แสดงทุกรายการ"
            End If
            '-----Checked Department-----
            If (chkDepartment.Checked = True) Then
                ObjfrmReportViewerMain.parameterDepartment = cboDepartment.Text
            Else
                ObjfrmReportViewerMain.parameterDepartment = "แสดงทุกรายการ"
            End If
            '-----Checked ProductType-----

            If (chkProductType.Checked = True) Then
                ObjfrmReportViewerMain.parameterProductType = cboProductType.Text
            Else
                ObjfrmReportViewerMain.parameterProductType = "แสดงทุกรายการ"
            End If
            ' The SQL SELECT text is passed to the viewer through Document_Index.
            ObjfrmReportViewerMain.Document_Index = Set_strSQL()

            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the report has
            ' been viewed.
            ObjfrmReportViewerMain.ShowDialog()
            ObjfrmReportViewerMain.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Set_strSQL() As String
        Dim ISQLCommand As String = ""
        Dim strWhere As String = ""
        Dim strGroupBy As String = ""
        Dim strOrderBy As String = ""
        Try
            ISQLCommand = " SELECT * FROM VIEW_Borrow_Detail "
            ' Every query keeps only rows with quantity still outstanding (Total_Qty > Return_Qty)
            ' and a positive OverOue_Date, whichever checkboxes are ticked.
            strWhere = "  WHERE Total_Qty > Return_Qty AND OverOue_Date > 0 "
            ' Invariant culture with month/day order fixes the literal format regardless of the
            ' machine's regional settings.
            Dim StartDate As String = cboStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
            ' Adding one day and comparing with < makes the end date inclusive. For example, an
            ' end date of 15 March becomes '03/16/yyyy 00:00:00', so borrows at any time on the
            ' 15th still match.
            Dim EndDate As String = cboEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "  00:00:00"
            If (chkFromDate.Checked = True) Then
                strWhere = strWhere & " AND  ((Borrow_Date >= '" & StartDate & "') AND (Borrow_Date < '" & EndDate & "'))"

            End If
            If (chkCustomer.Checked = True) Then
                ' Single quotes in the selected key are doubled so the value stays inside its SQL
                ' string literal.
                strWhere = strWhere & " AND Customer_Index ='" & Replace(Convert.ToString(cboCustomer.SelectedValue), "'", "''") & "'  "

            End If
            '-----Checked Department-----
            If (chkDepartment.Checked = True) Then
                strWhere = strWhere & " AND Department_Index ='" & Replace(Convert.ToString(cboDepartment.SelectedValue), "'", "''") & "'  "
            End If
            '-----Checked ProductType-----

            If (chkProductType.Checked = True) Then
                strWhere = strWhere & " AND ProductType_Index ='" & Replace(Convert.ToString(cboProductType.SelectedValue), "'", "''") & "'  "
            End If

            '-----Check Day Over-----
            Dim day As Integer = 0
            ' An empty box leaves day at 0. Non-numeric text that gets past the KeyPress filter
            ' makes CInt throw, and btnOK_Click then shows the error.
            If (txtOvweDue_Date.Text <> "") Then
                day = CInt(txtOvweDue_Date.Text)
            End If
            If (chkOverDue.Checked = True) Then
                ' The operator comes straight from the operation combo's text and the number is
                ' appended without quotes. For example, ">" and 5 give "AND OverOue_Date >5".
                strWhere = strWhere & " AND OverOue_Date " & cboOperation.Text & day
            End If


            ' strGroupBy and strOrderBy stay empty, so the final query has no grouping or
            ' ordering.
            ISQLCommand = ISQLCommand & strWhere & strGroupBy & strOrderBy

            Return ISQLCommand

        Catch ex As Exception
            ' Errors are rethrown to btnOK_Click, whose handler shows them in a message box.
            Throw ex
        End Try
    End Function

    Private Sub txtOvweDue_Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOvweDue_Date.KeyPress
        Try
            ' The helper's return value sets Handled, so a True result suppresses the typed key.
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(sender, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The customer combo can be used only while its checkbox is ticked; the same checkbox also
    ''' decides whether btnOK_Click and Set_strSQL apply the customer filter.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged

        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else : cboCustomer.Enabled = False
        End If

    End Sub

    Private Sub chkDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDepartment.CheckedChanged

        If chkDepartment.Checked = True Then
            cboDepartment.Enabled = True
        Else : cboDepartment.Enabled = False
        End If

    End Sub

    Private Sub chkProductType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged

        If chkProductType.Checked = True Then
            cboProductType.Enabled = True
        Else : cboProductType.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enables the operator combo and the day box together because the overdue clause needs both
    ''' values.
    ''' </summary>
    Private Sub chkOverDue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOverDue.CheckedChanged

        If chkOverDue.Checked = True Then
            cboOperation.Enabled = True
            txtOvweDue_Date.Enabled = True
        Else : cboOperation.Enabled = False
            txtOvweDue_Date.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The date pickers are enabled together so the start and end of the range are always edited as
    ''' a pair.
    ''' </summary>
    Private Sub chkFromDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromDate.CheckedChanged

        If chkFromDate.Checked = True Then
            cboStartDate.Enabled = True
            cboEndDate.Enabled = True
        Else : cboStartDate.Enabled = False
            cboEndDate.Enabled = False
        End If
    End Sub

End Class
