' Collects filters for a withdrawal report grouped by SKU and opens it in a report viewer form.
' The filters are a date range, an optional SKU range, an optional customer, a sort field and
' direction, a weight-or-other mode and the report language. On load the form translates its
' captions, fills the customer list and selects the first sort option. The two checkbox handlers
' enable or disable their inputs. OK_Click passes display labels, a day count and an ORDER BY
' clause to the viewer, then adds the SQL condition string that Set_strSQL builds from the same
' controls.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmWithdrawGroupBySKU

    ''' <summary>
    ''' Captions are switched before the combo is filled. The customer combo starts disabled and is
    ''' enabled only through chkCustomer_CheckedChanged.
    ''' </summary>
    Private Sub frmPurchaseOrderSummay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Lang As New W_Language(W_Language.enmLanguage.Thai)
        Lang.SwitchLanguage(Me)
        Lang = Nothing

        LoadCboCustomer()

        cbSortBy.SelectedIndex = 0

        CboCustomer.Enabled = False

    End Sub

    ''' <summary>
    ''' Binds the combo to the customer table. Customer_Index is the value that Set_strSQL reads
    ''' through SelectedValue. If the table has no rows, nothing is bound and nothing is selected.
    ''' </summary>
    Private Sub LoadCboCustomer()
        Dim objcus As New ms_Customer(ms_Customer.enuOperation_Type.All)
        Dim objdt As New DataTable
        Try
            CboCustomer.Items.Clear()
            objcus.getCus()
            objdt = objcus.DataTable
            If objdt.Rows.Count > 0 Then
                CboCustomer.DataSource = objdt
                CboCustomer.DisplayMember = "Customer_Name"
                CboCustomer.ValueMember = "Customer_Index"
                CboCustomer.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objdt = Nothing
            objcus = Nothing
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim Report As New frmReportViewerMain
            Dim strOrderBy As String = ""
            Dim strOrderType As String = ""
            Dim xDay As Integer

            ' The Thai and English branches differ only in the report name and the text of the
            ' "all" labels.
            If rthai.Checked = True Then
                Report.Report_Name = "rptWithdrawGroupBySKU"
                Report.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy")
                Report.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy")

                If chkSku.Checked = False Then
                    Report.ParameterRPT_3 = "ทั้งหมด "
                    Report.ParameterRPT_4 = ""
                Else
                    ' The SKU range is split across two parameters shown as "start - end". When
                    ' unfiltered, parameter 3 holds the label and parameter 4 is empty.
                    Report.ParameterRPT_3 = txtStartSKU.Text.Trim & " - "
                    Report.ParameterRPT_4 = txtEndSKU.Text.Trim
                End If
                If chkCustomer.Checked = False Then
                    Report.ParameterCusName = "ทั้งหมด "
                Else
                    Report.ParameterCusName = CboCustomer.Text
                End If

            Else
                Report.Report_Name = "rptWithdrawGroupBySKU_Eng"
                Report.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy")
                Report.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy")

                If chkSku.Checked = False Then
                    Report.ParameterRPT_3 = "All "
                    Report.ParameterRPT_4 = ""
                Else
                    Report.ParameterRPT_3 = txtStartSKU.Text.Trim & " - "
                    Report.ParameterRPT_4 = txtEndSKU.Text.Trim
                End If

                If chkCustomer.Checked = False Then
                    Report.ParameterCusName = "All "
                Else
                    Report.ParameterCusName = CboCustomer.Text
                End If
            End If

            xDay = 0
            ' The count includes both ends of the range. For a start on the 1st and an end on the
            ' 3rd, DateDiff gives 2, so PDateDiff is 3.
            xDay = DateDiff(DateInterval.Day, cboStartDate.Value, cboEndDate.Value) + 1
            Report.PDateDiff = xDay

            If chkSortOrder.Checked = False Then
                strOrderType = " ASC "
            Else
                strOrderType = " DESC "
            End If


            ' The viewer receives status 1 when the weight option is chosen and 2 otherwise.
            If rWeight.Checked Then
                Report.status = 1
            Else
                Report.status = 2
            End If


            ' The clause names the aliases SKU and WI, so it only works with a query that defines
            ' them. Sorting by quantity uses SKU_ID ascending to break ties. With descending
            ' checked this gives " ORDER BY SUM(WI.Total_Qty) DESC , SKU.SKU_ID ASC". Any other
            ' index leaves the string empty.
            Select Case cbSortBy.SelectedIndex
                Case 0
                    strOrderBy = " ORDER BY SKU.SKU_ID " & strOrderType
                Case 1
                    strOrderBy = " ORDER BY SKU.Str1 " & strOrderType
                Case 2
                    strOrderBy = " ORDER BY SUM(WI.Total_Qty)" & strOrderType & ", SKU.SKU_ID ASC"
            End Select
            Report.StrOrderBy = strOrderBy

            ' Document_Index carries the condition fragment, not an index.
            Report.Document_Index = Set_strSQL()
            Report.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            CboCustomer.Enabled = True
        Else
            CboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkSku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged
        If chkSku.Checked Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds conditions that each begin with " AND", so they can be appended to an existing WHERE
    ''' clause. The date condition is always present. The customer and SKU conditions appear only
    ''' when their checkboxes are checked.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim strsql As String = ""
        Dim strCusIndex As String
        Dim strStartDate As String
        Dim strEndDate As String
        Dim xStartSku As String
        Dim xEndSku As String
        Try
            If Not chkCustomer.Checked Then
                strsql = ""
            Else

                strCusIndex = CboCustomer.SelectedValue.ToString.Replace("'", "''")
                strsql = " AND (Cus.Customer_Index  ='" & strCusIndex & "') "
            End If

            ' Dates here use MM/dd/yyyy, unlike the dd/MM/yyyy display parameters. The end date is
            ' moved forward a day and compared with <, so the whole end day is included. For an
            ' end of 05/03 the bound is < '05/04/yyyy 00:00:00'.
            strStartDate = Format(cboStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
            strEndDate = Format(cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
            strsql = strsql & " AND ((W.Withdraw_Date >= '" & strStartDate & "') AND (W.Withdraw_Date < '" & strEndDate & "'))"

            ' Single quotes are doubled so the text stays inside its SQL string literal.
            xStartSku = txtStartSKU.Text.Trim.Replace("'", "''")
            xEndSku = txtEndSKU.Text.Trim.Replace("'", "''")
            If Not chkSku.Checked Then
                strsql = strsql & ""
            Else
                ' BETWEEN includes both bounds and compares SKU_Id as text.
                strsql = strsql & " AND (SKU.Sku_Id  BETWEEN '" & xStartSku & "' AND '" & xEndSku & "')"
            End If

            Return strsql
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
