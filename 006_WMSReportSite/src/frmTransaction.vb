' Collects criteria for a transaction-card report and opens it in frmReportViewerMain. On load the
' form is localized, the customer list is filled from the master data layer and the start date is
' moved back one month. OK picks one of four report names from the language and weight/volume
' options, passes both dates as display parameters, and hands the viewer a SELECT statement that
' Set_strSQL builds from the current customer, the optional search key and the date range.
Option Explicit On

Imports GarteMex
Imports WMS_SM_Formula

Public Class frmTransaction

    Private Sub frmTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim W_Language As New WMS_SM_Formula.W_Language(0)
        W_Language.SwitchLanguage(Me)
        W_Language = Nothing

        ' Set Customer Combobox
        Set_cbCustomers()

        ' Set Date
        dtStartDate.Value = dtStartDate.Value.AddMonths(-1)
    End Sub
    Public Sub Set_cbCustomers()
        Dim ms_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type._Browse)
        Dim dt As New DataTable
        Try
            cbCustomer.Items.Clear()
            ms_Customer.SearchData_Click("", "") ' Select all ,no where condition
            dt = ms_Customer.DataTable
            If dt.Rows.Count() > 0 Then
                ' The customer filter in Set_strSQL reads SelectedValue, so it gets the
                ' Customer_Index column only while the combo is bound here; with no rows the combo
                ' stays empty.
                cbCustomer.DataSource = dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index" ' *** Be Careful : ValueMember,DisplayMember are Constance.
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and failure alike, dropping both references after the combo has
            ' taken the table.
            dt = Nothing
            ms_Customer = Nothing
        End Try
    End Sub
    Private Sub chbSearchBy1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSearchBy1.CheckedChanged
        ' Both controls switch together; Set_strSQL only reads them when this box is checked.
        If chbSearchBy1.Checked Then
            cbSearchBy1.Enabled = True
            txtSearchKey1.Enabled = True
        Else
            cbSearchBy1.Enabled = False
            txtSearchKey1.Enabled = False
        End If
    End Sub
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        System.GC.Collect()
        Me.Close()
    End Sub
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The four branches differ only in Report_Name: the _Eng suffix is used when rthai is
        ' unchecked, and rWeight chooses weight over volume.
        If rthai.Checked Then
            ' Case Thai
            If rWeight.Checked Then
                Dim frmReportViewerMain As New frmReportViewerMain
                frmReportViewerMain.Report_Name = "rptTransactionShowWeight" ' Set Report Name
                ' These strings use the current culture's separator and calendar and are only for
                ' display; the query builds its own date strings.
                frmReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                ' Document_Index carries the complete SQL text, rebuilt from the controls on each
                ' click.
                frmReportViewerMain.Document_Index = Set_strSQL()
                frmReportViewerMain.Show()
            Else
                Dim frmReportViewerMain As New frmReportViewerMain
                frmReportViewerMain.Report_Name = "rptTransactionShowVolume" ' Set Report Name
                frmReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.Document_Index = Set_strSQL()
                frmReportViewerMain.Show()
            End If
        Else
            If rWeight.Checked Then
                Dim frmReportViewerMain As New frmReportViewerMain
                frmReportViewerMain.Report_Name = "rptTransactionShowWeight_Eng" ' Set Report Name
                frmReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.Document_Index = Set_strSQL()
                frmReportViewerMain.Show()
            Else
                Dim frmReportViewerMain As New frmReportViewerMain
                frmReportViewerMain.Report_Name = "rptTransactionShowVolume_Eng" ' Set Report Name
                frmReportViewerMain.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.ParameterRPT_2 = dtEndDate.Value.ToString("dd/MM/yyyy")
                frmReportViewerMain.Document_Index = Set_strSQL()
                frmReportViewerMain.Show()
            End If
        End If
    End Sub
    Private Function Set_strSQL() As String
        Dim Tran_date As String 'ค้นหาตามวันที่
        Dim strSQL As String
        Dim StrSQLTem As String
        Dim strSQL_1 As String
        Dim tem As String

        strSQL = ""
        StrSQLTem = ""
        strSQL_1 = ""
        tem = ""

        strSQL = "SELECT * FROM View_Tran_Card "
        ' Quotes are doubled before concatenation, so a customer index containing O'B is sent as
        ' O''B.
        StrSQLTem = "WHERE (Customer_Index ='" & Convert.ToString(cbCustomer.SelectedValue).Replace("'", "''") & "') "

        If chbSearchBy1.Checked() = True Then
            Dim strKey As String = txtSearchKey1.Text.Trim().Replace("'", "''")
            ' Indexes 0 to 3 choose the column; any other index, such as -1 with nothing selected,
            ' adds no key filter.
            Select Case cbSearchBy1.SelectedIndex
                Case 0 'รหัส SKU
                    StrSQLTem = StrSQLTem & " AND (Sku_Id = '" & strKey & "') "
                Case 1 'ชื่อสินค้า (ไทย)
                    ' Prefix match: key AB becomes LIKE 'AB%', matching names that start with AB.
                    StrSQLTem = StrSQLTem & " AND (Sku_name_th like '" & strKey & "%') "
                Case 2 'ชื่อสินค้า (อังกฤษ)
                    StrSQLTem = StrSQLTem & " AND (Sku_name_en like '" & strKey & "%') "
                Case 3 'Lot/Batch
                    StrSQLTem = StrSQLTem & " AND (PLot like '" & strKey & "%') "
            End Select 'End Select Case cbSearchBy.SelectedIndex
        End If

        'เงือนไขการค้นหา
        Dim strSTartDate, strEndDate As String
        ' Invariant culture keeps the month-first order, the slash separator and the Gregorian
        ' year fixed whatever the machine's regional settings.
        strSTartDate = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        strEndDate = dtEndDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        ' BETWEEN includes both the start and end values.
        Tran_date = " AND (Transation_date BETWEEN '" & strSTartDate & "' AND '" & strEndDate & "')"

        ' Transaction_Index breaks ties between rows on the same transaction date, so their order
        ' stays fixed.
        strSQL = strSQL & StrSQLTem & Tran_date & " ORDER BY Transation_date, Transaction_Index ASC"

        Return strSQL
    End Function

End Class
