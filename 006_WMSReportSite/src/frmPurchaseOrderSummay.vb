' Lets the user pick a purchase-order date range, an optional supplier and a sort order, then
' opens the purchase-order summary report. Load translates the form to Thai, fills the supplier
' combo and selects the first sort option. The supplier combo stays disabled until chkSupplier is
' ticked, and Set_strSQL applies the supplier filter only in that case. OK_Click builds the SQL
' through Set_strSQL and hands it to a modal report viewer.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms

Imports GarteMex.ms_Supplier
Imports WMS_SM_Formula.W_Language

Public Class frmPurchaseOrderSummay

    Private Sub frmPurchaseOrderSummay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objLanguage As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        objLanguage.SwitchLanguage(Me)
        objLanguage = Nothing

        Me.LoadSupplier()

        ' Disabled at start to match chkSupplier, whose CheckedChanged handler keeps the two in
        ' step.
        Me.CboSupplier.Enabled = False

        ' Index 0 sorts by purchase order number, so Set_strSQL has an ORDER BY from the start.
        cbSortBy.SelectedIndex = 0

    End Sub
    Private Sub LoadSupplier()

        Dim clspropertySup As New GarteMex.ms_Supplier(enuOperation_Type.Select)
        Dim dt As New DataTable
        Try
            Me.CboSupplier.Items.Clear()

            clspropertySup.SearchData_Click("", "")
            dt = clspropertySup.DataTable

            ' When no suppliers come back, the combo is left unbound and SelectedValue later reads
            ' as Nothing.
            If dt.Rows.Count > 0 Then
                Me.CboSupplier.DataSource = dt
                Me.CboSupplier.DisplayMember = "Supplier_Name"
                Me.CboSupplier.ValueMember = "Supplier_Index"
            Else
                Me.CboSupplier.Refresh()
            End If


        Catch ex As Exception
            ' Load errors are shown to the user rather than rethrown, so the form still opens.
            MessageBox.Show(ex.Message)
        Finally

            dt = Nothing

            clspropertySup = Nothing

        End Try

    End Sub


    Public Function Set_strSQL() As String

        Dim strStr As String = ""
        Dim strSQL As String = ""
        Dim strSortField As String = ""
        Dim strSortType As String = ""

        Try
            'WHere Record Status.          

            strStr = " SELECT * FROM VIEW_RPT_PurchaseOrderSummay"

            If chkOnlyConfirmedPO.Checked = True Then
                strSQL = " WHERE (Status = 2) "
            Else

                ' Unconfirmed mode includes every status above zero, while confirmed mode keeps
                ' only status 2.
                strSQL = " WHERE (Status > 0) "

            End If

            Dim startDate As String
            ' Invariant culture keeps the month-first literal the same on any machine, for example
            ' 03/05/2024.
            startDate = cboStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"

            Dim endDate As String
            ' The end bound is the day after cboEndDate and is compared with "<", so the whole
            ' last day is included. A range of 5 to 7 March gives >= 03/05 and < 03/08.
            endDate = cboEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
            strSQL = strSQL & " AND ((PurchaseOrder_Date >= '" & startDate & "') AND (PurchaseOrder_Date < '" & endDate & "'))"


            'If the Criteria Checked.


            If chkSupplier.Checked = True Then
                Dim supplierIndex As String = Convert.ToString(Me.CboSupplier.SelectedValue)
                ' Doubling single quotes keeps a quote in the value from ending the SQL string
                ' literal.
                strSQL = strSQL & " AND (Supplier_Index  ='" & supplierIndex.Replace("'", "''") & "') "
            End If

            'Sort Order

            'SortField.
            If chkSortOrder.Checked = False Then
                strSortType = " ASC "
            Else
                strSortType = " DESC "

            End If

            ' If the index is not 0, 1 or 2, no ORDER BY is added. Ties are broken by PO number
            ' and then SKU, both ascending.
            Select Case cbSortBy.SelectedIndex
                Case 0 '-- เลขที่ใบสั่งซื้อ
                    strSortField = " ORDER BY PurchaseOrder_No" & strSortType & ", SKU_ID ASC "
                Case 1 '-- วันที่ใบสั่งซื้อ
                    strSortField = " ORDER BY PurchaseOrder_Date" & strSortType & ", PurchaseOrder_No ASC, SKU_ID ASC "
                Case 2 '-- ผู้ขาย
                    strSortField = " ORDER BY Supplier_Name" & strSortType & ", PurchaseOrder_No ASC, SKU_ID ASC "

            End Select

            Return (strStr & strSQL & strSortField)

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim frmViewer As frmReportViewerMain = New frmReportViewerMain

        frmViewer.Report_Name = "rptPurchaseOrderSummay"
        frmViewer.ParameterRPT_1 = cboStartDate.Value.ToString("dd/MM/yyyy")
        frmViewer.ParameterRPT_2 = cboEndDate.Value.ToString("dd/MM/yyyy")

        ' The viewer receives the whole SQL statement through Document_Index.
        frmViewer.Document_Index = Me.Set_strSQL()

        frmViewer.ShowDialog()
        ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is done.
        frmViewer.Dispose()

    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        Me.Close()

    End Sub

    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged

        If chkSupplier.Checked Then
            CboSupplier.Enabled = True
        Else
            CboSupplier.Enabled = False
        End If

    End Sub

End Class
