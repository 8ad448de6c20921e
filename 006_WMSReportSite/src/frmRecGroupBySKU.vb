' Gathers the filters and sort choices for a receiving report grouped by SKU and opens a report
' viewer form with them. On load, the form translates its captions, fills the customer list and
' disables the customer picker. OK_Click chooses the Thai or English layout and its caption texts.
' It then derives the inclusive day count, the status code and an ORDER BY clause. Last, it calls
' Set_strSQL for the filter conditions before showing the viewer modally. The checkbox handlers
' enable an input only while its filter is ticked, matching what Set_strSQL reads.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmRecGroupBySKU

    Private Sub frmRecGroupBySKU_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim lang As New W_Language(W_Language.enmLanguage.Thai)
        lang.SwitchLanguage(Me)
        lang = Nothing
        LoadCboCustomer()
        ' Index 0 sorts by SKU_ID in OK_Click; with no selection, no case matches and OrderBy
        ' stays empty.
        cbSortBy.SelectedIndex = 0
        ' The picker stays locked until chkCustomer_CheckedChanged enables it.
        CboCustomer.Enabled = False
    End Sub


    Private Sub LoadCboCustomer()
        Dim ms_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.getCus)
        Dim DT_Cus As New DataTable
        Try
            CboCustomer.Items.Clear()
            ms_Customer.getCus()
            DT_Cus = ms_Customer.DataTable
            ' The combo is bound only when rows exist; Customer_Index, as ValueMember, is what
            ' Set_strSQL reads through SelectedValue.
            If DT_Cus.Rows.Count > 0 Then
                CboCustomer.DataSource = DT_Cus
                CboCustomer.DisplayMember = "Customer_Name"
                CboCustomer.ValueMember = "Customer_Index"
                CboCustomer.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DT_Cus = Nothing
            ms_Customer = Nothing
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim frmReq As New frmReportViewerMain
            Dim OrderBy As String = ""
            Dim SortOrder As String = ""
            If rthai.Checked Then
                frmReq.Report_Name = "rptRecGroupBySKU"
                ' Captions use dd/MM/yyyy for display, while Set_strSQL formats the query dates as
                ' MM/dd/yyyy.
                frmReq.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy") 'Start Text Date
                frmReq.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy") 'End Text Date
                If chkSku.Checked = False Then
                    frmReq.ParameterRPT_3 = "ทั้งหมด "
                    frmReq.ParameterRPT_4 = ""
                Else
                    ' The trailing " - " lets the report show the range, e.g. "A100 - " followed
                    ' by "A199".
                    frmReq.ParameterRPT_3 = txtStartSKU.Text.Trim + " - " 'Start Text Code
                    frmReq.ParameterRPT_4 = txtEndSKU.Text.Trim 'End Text Code
                End If
                If chkCustomer.Checked = False Then
                    frmReq.ParameterCusName = "ทั้งหมด " 'Customer Name
                Else
                    frmReq.ParameterCusName = CboCustomer.Text 'Customer Name
                End If
            Else
                frmReq.Report_Name = "rptRecGroupBySKU_Eng"
                frmReq.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy") 'Start Text Date
                frmReq.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy") 'End Text Date
                If chkSku.Checked = False Then
                    frmReq.ParameterRPT_3 = "All " 'Start Text Code
                    frmReq.ParameterRPT_4 = "" 'End Text Code
                Else
                    frmReq.ParameterRPT_3 = txtStartSKU.Text.Trim + " - " 'Start Text Code
                    frmReq.ParameterRPT_4 = txtEndSKU.Text.Trim 'End Text Code
                End If
                If chkCustomer.Checked = False Then
                    frmReq.ParameterCusName = "All " 'Customer Name
                Else
                    frmReq.ParameterCusName = CboCustomer.Text 'Customer Name
                End If
            End If

            Dim intDateDiff As Integer = 0
            ' DateDiff counts day boundaries, so adding 1 makes the span inclusive: the 1st to the
            ' 3rd gives 2 + 1 = 3, and a single day gives 1.
            intDateDiff = CInt(DateAndTime.DateDiff(DateInterval.Day, cboStartDate.Value, cboEndDate.Value)) + 1
            frmReq.PDateDiff = intDateDiff

            If chkSortOrder.Checked = False Then
                SortOrder = " ASC "
            Else
                SortOrder = " DESC "
            End If


            ' Status is 1 when rWeight is chosen, otherwise 2.
            If rWeight.Checked Then
                frmReq.status = 1
            Else
                frmReq.status = 2
            End If

            Select Case cbSortBy.SelectedIndex
                Case 0
                    OrderBy = " ORDER BY SKU.SKU_ID " & SortOrder
                Case 1
                    OrderBy = " ORDER BY SKU.Str1 " & SortOrder
                Case 2
                    ' This orders by the summed quantity, then by SKU_ID ascending, so SKUs with
                    ' equal totals keep a stable order.
                    OrderBy = " ORDER BY SUM(OI.Total_Qty)" & SortOrder & ", SKU.SKU_ID ASC"
            End Select

            frmReq.StrOrderBy = OrderBy
            ' Document_Index receives the filter text from Set_strSQL, not an index.
            frmReq.Document_Index = Set_strSQL()
            frmReq.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked Then
            CboCustomer.Enabled = True
        Else
            CboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkSku_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSku.CheckedChanged
        If chkSku.Checked Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If
    End Sub

    Private Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim EndDate As String = ""
        Dim StartDate As String = ""
        Dim strEndCusCode As String = ""
        Dim strStartCusCode As String = ""
        Dim Customer_Index As String = ""
        Try
            If chkCustomer.Checked = False Then
                strSQL = ""
            Else
                Customer_Index = CboCustomer.SelectedValue.ToString
                ' Each condition starts with " AND " so the whole string can follow an existing
                ' WHERE clause. Single quotes are doubled to keep the literal intact.
                strSQL = " AND (Cus.Customer_Index  ='" & Customer_Index.Replace("'", "''") & "') "
            End If
            StartDate = Format(cboStartDate.Value, "MM/dd/yyyy").ToString + " 00:00:00"
            ' The end date moves one day later and is compared with a strict <, so the whole end
            ' day is included. For example, an end date of 05/03 becomes '05/04/yyyy 00:00:00'.
            EndDate = Format(cboEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString + "  00:00:00"
            strSQL &= " AND ((O.Order_Date >= '" & StartDate & "') AND (O.Order_Date < '" & EndDate & "'))"

            strStartCusCode = txtStartSKU.Text.Trim
            strEndCusCode = txtEndSKU.Text.Trim
            If chkSku.Checked = False Then
                strSQL &= ""
            Else
                ' BETWEEN includes both bounds and compares the SKU codes as text.
                strSQL &= " AND (SKU.Sku_Id  BETWEEN '" & strStartCusCode.Replace("'", "''") & "' AND '" & strEndCusCode.Replace("'", "''") & "')"
            End If

            Return strSQL
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This handler is empty, so entering the group box does nothing.
    ''' </summary>
    Private Sub gbSortBy_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles gbSortBy.Enter

    End Sub
End Class
