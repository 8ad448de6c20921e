' Builds and opens a purchase-order receipt report from the user's filter choices. On load, the
' supplier combo box is filled from a supplier search. OK turns the date range, optional PO
' number, optional supplier and sort choice into a SELECT over a report view. It hands that SQL
' text to the report viewer through Document_Index, together with the two dates.
Imports System.Data.SqlClient
Imports System.Data
Imports GarteMex

Public Class frmReport_PO_Receipt

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Enabling the combo goes with the supplier filter in Set_strSQL, which is added only while
    ''' this box is checked.
    ''' </summary>
    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged
        If chkSupplier.Checked = True Then
            cboSupplier.Enabled = True
        Else
            cboSupplier.Enabled = False
        End If

    End Sub
#End Region

    Private Sub frmReport_PO_Receipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_cbSupplier()
    End Sub
    Public Sub Set_cbSupplier()
        Dim clsSupplier As New ms_Supplier(ms_Supplier.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' ----- Clear Contents of item combo box -----------------
            cboSupplier.Items.Clear()
            ' ----- Initialyze Parameter to Query -----------------
            clsSupplier.SearchData_Click("", "")
            ' ----- Load Query Result to Data Table -----------------
            dt = clsSupplier.DataTable

            ' ----- Set combo box datasource -----------------
            If dt.Rows.Count > 0 Then
                ' The supplier list is bound only when the search returns rows; otherwise the
                ' combo stays empty after the earlier Clear.
                cboSupplier.DataSource = dt
                cboSupplier.DisplayMember = "Supplier_Name"
                cboSupplier.ValueMember = "Supplier_Index"
            Else
                cboSupplier.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            clsSupplier = Nothing
        End Try
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frm As New frmReportViewerMain
        frm.Report_Name = "rptPO_Receipt_JALRINEX"
        ' The displayed dates are day-first, while the SQL in Set_strSQL writes them month-first.
        frm.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
        frm.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
        frm.Document_Index = Set_strSQL()
        frm.ShowDialog()

    End Sub

    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderBy As String = ""
        Dim strOrder As String = ""
        Try
            strSQL = " SELECT * FROM VIEW_JALRINEX_RPT_PO_RECEIPT"

            strWhere = " WHERE (Status >= 2)  "

            ' The range is start midnight inclusive to the midnight after the end date, exclusive,
            ' so the whole end day counts; an end date of 5 March gives PurchaseOrder_Date <
            ' '03/06/… 00:00:00'.
            Dim StartDate As String = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
            Dim EndDate As String = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
            strWhere &= " AND ((PurchaseOrder_Date >= '" & StartDate & "') AND (PurchaseOrder_Date < '" & EndDate & "'))"

            ' Check PO Number
            If txtPo_No.Text <> "" Then
                ' Single quotes are doubled so the typed PO number stays inside its SQL string
                ' literal.
                Dim strPo_No As String = txtPo_No.Text.Trim.Replace("'", "''")
                strWhere &= " AND ((PurchaseOrder_No = '" & strPo_No & "')) "
            End If
            If chkSupplier.Checked = True Then
                Dim Supplier_Index As String = Convert.ToString(cboSupplier.SelectedValue).Replace("'", "''")
                strWhere &= " AND (Supplier_Index  ='" & Supplier_Index & "') "
            End If

            ' Unchecked means ascending, and this direction applies only to the first sort key.
            If chkSortOrder.Checked = False Then
                strOrder = " ASC "
            Else
                strOrder = " DESC "
            End If

            ' Tie-break keys are always ascending; when SelectedIndex is outside 0 to 2, such as
            ' -1 with nothing chosen, no ORDER BY is added.
            Select Case cbSortBy.SelectedIndex
                Case 0 ' Sort by PO_NO 
                    strOrderBy = " ORDER BY PurchaseOrder_No" & strOrder & ", SKU_ID ASC "
                Case 1 ' Sort by PO_Date
                    strOrderBy = " ORDER BY PurchaseOrder_Date" & strOrder & ", PurchaseOrder_No ASC, SKU_ID ASC "
                Case 2 ' Sort by Supplier Name
                    strOrderBy = " ORDER BY Supplier_Name" & strOrder & ", PurchaseOrder_No ASC, SKU_ID ASC "
            End Select

            strSQL &= strWhere & strOrderBy

        Catch ex As Exception
            Throw (ex)
        End Try
        Return strSQL
    End Function
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Private Sub lblToDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToDate.Click

    End Sub
End Class
