' Shows a filter form for purchase orders that still have quantity left to receive, and opens a
' report viewer with the results. On load it switches the form's language, fills the supplier list
' and selects the first sort option. The supplier list stays disabled until chkSupplier is ticked.
' OK builds the query text with Set_strSQL, passes it to the viewer through Document_Index, and
' also passes the two dates as dd/MM/yyyy report parameters.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmPoPendingReceive

    Private Sub frmPoPendingReceive_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As New W_Language(W_Language.enmLanguage.Thai_Language)

        objLanguage.SwitchLanguage(CType(Me, System.Windows.Forms.Form))

        objLanguage = Nothing

        LoadSupplier()

        CboSupplier.Enabled = False

        cbSortBy.SelectedIndex = 0
    End Sub

    Private Sub LoadSupplier()

        Dim ms_Supplier As New ms_Supplier(ms_Supplier.enuOperation_Type.Search)

        Dim DT As New DataTable

        Try
            CboSupplier.Items.Clear()

            ' The search results are read back from ms_Supplier.DataTable rather than returned by
            ' the call.
            ms_Supplier.SearchData_Click("", "")

            DT = ms_Supplier.DataTable

            ' With no rows, DataSource is left unset, so the list stays empty after the earlier
            ' Items.Clear.
            If (DT.Rows.Count > 0) Then

                CboSupplier.DataSource = DT

                CboSupplier.DisplayMember = "Supplier_Name"

                CboSupplier.ValueMember = "Supplier_Index"
            Else
                CboSupplier.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DT = Nothing
            ms_Supplier = Nothing
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim ReportViewer As New frmReportViewerMain


        ReportViewer.Report_Name = "rptPOPendingReceive"

        ' These dates are only for display; Set_strSQL formats the same pickers separately in
        ' invariant MM/dd/yyyy for the query.
        ReportViewer.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy") 'Start Date
        ReportViewer.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy") 'End Date

        ' Document_Index carries the full SQL text built from the current form state.
        ReportViewer.Document_Index = Set_strSQL()

        ReportViewer.ShowDialog()
        ReportViewer.Dispose()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged
        If (chkSupplier.Checked = True) Then
            CboSupplier.Enabled = True
        Else
            CboSupplier.Enabled = False
        End If
    End Sub

    Public Function Set_strSQL() As String
        Dim strSQL As String = ""

        Dim lString As String = ""

        Dim TempString As String = ""
        Dim SortString As String = ""

        Dim strStartDate As String
        Dim strEndDate As String

        Try

            strSQL = " SELECT * FROM VIEW_RPT_PurchaseOrderSummay"

            lString = " WHERE (Status = 2) AND (Qty > Received_Qty) "

            strStartDate = cboStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"
            ' One day is added and then compared with <, so the whole end day is included; an end
            ' date of 05/31 gives PurchaseOrder_Date < '06/01/yyyy 00:00:00'.
            strEndDate = cboEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " 00:00:00"

            lString = lString & " AND ((PurchaseOrder_Date >= '" + strStartDate + "') AND (PurchaseOrder_Date < '" + strEndDate + "'))"

            If (chkSupplier.Checked = True) Then

                Dim Supplier_Index As String
                ' Single quotes are doubled so the value stays inside its SQL literal. An
                ' unselected value becomes an empty string.
                Supplier_Index = Convert.ToString(CboSupplier.SelectedValue).Replace("'", "''")

                lString = lString & " AND (Supplier_Index  ='" & Supplier_Index & "') "
            End If

            'ข้อมูลช่อง Sort
            If (chkSortOrder.Checked = False) Then
                SortString = " ASC "
            Else
                SortString = " DESC "
            End If

            ' Only the first sort key follows chkSortOrder, and the tie-breakers are always ASC.
            ' An index outside 0–2 leaves TempString empty, so no ORDER BY is added.
            Select Case cbSortBy.SelectedIndex
                Case 0  'เลขที่ใบสั่งซื้อ
                    TempString = " ORDER BY PurchaseOrder_No" & SortString & ", SKU_ID ASC "
                Case 1   'วันที่ใบสั่งซื้อ
                    TempString = " ORDER BY PurchaseOrder_Date" & SortString & ", PurchaseOrder_No ASC, SKU_ID ASC "
                Case 2 'ผู้ขาย
                    TempString = " ORDER BY Supplier_Name" & SortString & ", PurchaseOrder_No ASC, SKU_ID ASC "
            End Select

            strSQL = strSQL & lString & TempString

        Catch ex As Exception
            Throw ex
        End Try

        Return strSQL
    End Function

End Class
