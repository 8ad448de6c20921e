' Collects filters for a monthly in/out report and opens a report viewer with a query built from
' them. On load, the customer and SKU combo boxes are filled from lookup objects. Each gets an
' extra row keyed "-11", which is selected by default, and both stay disabled until their checkbox
' is ticked. OK reads the year, month, checkboxes and combo values at click time through
' Set_strSQL and passes the resulting SQL text to the viewer.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmMonthlyInOut

    ''' <summary>
    ''' Runs once from the form's Load event, so both lists are filled before the user can change
    ''' any filter.
    ''' </summary>
    Public Sub FromSetting()
        Set_cbCustomers()
        Set_ms_SKU()
        cboCustomer.Enabled = False
        cbSKU.Enabled = False
    End Sub

    ''' <summary>
    ''' Binds cboCustomer to the customer lookup table plus a four-column placeholder row keyed
    ''' "-11", which Set_strSQL treats as no customer filter.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.ReportData)
        Dim dtCustomers As New DataTable
        Try
            Me.cboCustomer.Items.Clear()
            objCustomer.SearchData_Click("", "")
            dtCustomers = objCustomer.DataTable
            Dim strRow(4) As String
            strRow(0) = "-11"
            strRow(1) = CStr(0)
            strRow(2) = CStr(0)
            strRow(3) = "แสดงทุกรายการ"
            ' The placeholder is added after the query, so it becomes the last row of the bound
            ' table.
            dtCustomers.Rows.Add(strRow)
            If dtCustomers.Rows.Count > 0 Then
                Me.cboCustomer.DataSource = dtCustomers
                Me.cboCustomer.DisplayMember = "Customer_Name"
                Me.cboCustomer.ValueMember = "Customer_Index"
            Else
                Me.cboCustomer.Refresh()
            End If
            ' Selecting the last index picks the "-11" row, making the default an unfiltered
            ' customer.
            Me.cboCustomer.SelectedIndex = Me.cboCustomer.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtCustomers = Nothing
            objCustomer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cbSKU the same way, but the placeholder row has only two values: the "-11" key and its
    ''' display text.
    ''' </summary>
    Public Sub Set_ms_SKU()
        Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.ReportData)
        Dim dtSKU As New DataTable
        Try
            Me.cbSKU.Items.Clear()
            objSKU.SearchData_Click("", "")
            dtSKU = objSKU.DataTable
            Dim strRow(2) As String
            strRow(0) = "-11"
            strRow(1) = "แสดงทุกรายการ"
            dtSKU.Rows.Add(strRow)
            If dtSKU.Rows.Count > 0 Then
                Me.cbSKU.DataSource = dtSKU
                Me.cbSKU.DisplayMember = "Sku_Id"
                Me.cbSKU.ValueMember = "Sku_Index"
            Else
                Me.cbSKU.Refresh()
            End If
            Me.cbSKU.SelectedIndex = Me.cbSKU.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtSKU = Nothing
            objSKU = Nothing
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''' '''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''' Filter Event  ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' Enabling follows the checkbox, so the combo is only editable when its filter will
        ' actually be applied.
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked = True Then
            cbSKU.Enabled = True
        Else
            cbSKU.Enabled = False
        End If
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim frmRptMgr As New frmReportViewerMain
        frmRptMgr.Report_Name = "rptMonthlyInOut"
        Dim tempTemp As Date
        tempTemp = Nothing
        tempTemp = "1/1/1991"
        Dim numDateCalenDar As String = DateTime.DaysInMonth(tempTemp.Year, tempTemp.Month)
        ' The viewer receives the query text through Document_Index rather than a document key.
        frmRptMgr.Document_Index = Set_strSQL()
        frmRptMgr.Show()
    End Sub

    ''' <summary>
    ''' Builds the report query by left joining Temp_Date to a filtered VIEW_RPT_MonthlyInOut, so
    ''' every Temp_Date row appears even on days with no movement. The rows are ordered by temp_ID
    ''' converted to int.
    ''' </summary>
    Public Function Set_strSQL() As String
        Dim _strSql As String = ""
        Dim _strWhere As String = ""
        Dim strCustomer As String = ""
        Dim strSku As String = ""
        Dim strSearchDateCon As String = ""

        _strSql &= "SELECT convert(int,temp_ID) as tempID,* FROM Temp_Date LEFT JOIN ("

        _strSql &= " SELECT *  "
        _strSql &= " FROM  VIEW_RPT_MonthlyInOut  "

        If Me.chkCustomer.Checked = False Then
            strCustomer = ""
        Else
            ' Ticked with "-11" selected leaves strCustomer empty, so no customer condition is
            ' added; any other value gets its quotes doubled, so A'B becomes 'A''B'.
            Dim sValue As String = Me.cboCustomer.SelectedValue.ToString
            If sValue <> "-11" Then strCustomer = " And  Customer_Index = '" & sValue.Replace("'", "''") & "' "
        End If

        If Me.chkSKU.Checked = False Then
            strSku = ""
        Else
            Dim sValue As String = Me.cbSKU.SelectedValue.ToString
            If sValue <> "-11" Then strSku = " And SKU_Index = '" & sValue.Replace("'", "''") & "' "
        End If
        ' The month is compared by its abbreviated name from the "MMM" format, so it must match
        ' the text stored in the [Mon] column under the current culture.
        strSearchDateCon = " SelectYear = '" & (DateYear.Value.ToString("yyyy")) & "' And [Mon] ='" & DateMonth.Value.ToString("MMM") & "'"
        _strWhere = " WHERE " & strSearchDateCon & strCustomer & strSku

        _strSql &= _strWhere
        ' Days are matched on SelectDay, so the days come from Temp_Date and the in/out figures
        ' come from the view.
        _strSql &= ") AS A ON temp_ID = A.SelectDay Order BY tempID ASC"

        Return _strSql
    End Function

    Private Sub frmMonthlyInOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FromSetting()
    End Sub
End Class
