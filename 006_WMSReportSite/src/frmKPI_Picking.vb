' Collects filter and sort choices for a picking KPI report and opens a report viewer with a query
' built from them. On load, FromSetting fills four dropdowns from master data, picks the first
' sort option and disables the customer and product-type boxes. Each filter checkbox only switches
' its input's Enabled state. On OK, Set_strSQL reads the checkboxes, dates, combo values and sort
' choice to build a SELECT on a sales order summary view. The viewer form receives that string
' through Document_Index, with display parameters taken from the controls' text.
Imports WMS_SM_Formula
Public Class frmKPI_Picking

    Private Sub frmKPI_Picking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FromSetting()
    End Sub

    ''' <summary>
    ''' Fills every dropdown before setting the sort index, so the lists are bound before the user
    ''' can tick a filter.
    ''' </summary>
    Private Sub FromSetting()
        Set_cbCustomers()
        Set_ProductType()
        Set_cbItemStatus()
        Set_cbDocumentType()

        ' Index 0 makes Set_strSQL sort by order number by default; with no selection (-1) no
        ' ORDER BY would be added at all.
        cbSortBy.SelectedIndex = 0

        cboCustomer.Enabled = False
        cboProducttype.Enabled = False
    End Sub

    ''' <summary>
    ''' Binds document types with Process_Id 2 whose Status_id is not -1, keyed by
    ''' DocumentType_Index, which Set_strSQL compares when the document type filter is ticked.
    ''' </summary>
    Public Sub Set_cbDocumentType()
        Dim ClassSQL As New SQLCommands
        Dim RecordList As New DataTable
        Dim strSql As String = ""

        strSql = "SELECT DocumentType_Index, Description "
        strSql &= "FROM  ms_DocumentType "
        strSql &= "WHERE (Process_Id = 2) AND (Status_id <> -1) "
        strSql &= "ORDER BY DocumentType_Index ASC"
        Try
            cboDocumentType.Items.Clear()

            ClassSQL.SQLComand(strSql)
            RecordList = ClassSQL.DataTable

            ' With no rows the combo stays unbound, so SelectedValue is Nothing and Set_strSQL
            ' turns it into an empty string, giving a filter that compares the column with ''.
            If (RecordList.Rows.Count > 0) Then
                cboDocumentType.DataSource = RecordList
                cboDocumentType.DisplayMember = "Description"
                cboDocumentType.ValueMember = "DocumentType_Index"
            Else
                cboDocumentType.Refresh()
            End If

        Catch ex As Exception
            ' Errors are only shown to the user; the form still opens with this list left empty.
            MessageBox.Show(ex.Message)
        Finally
            ' Clearing the locals does not unbind the table, because the combo's DataSource still
            ' holds a reference to it.
            RecordList = Nothing
            ClassSQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds item statuses by ItemStatus_Index from the master data layer, called with two empty
    ''' strings and then read through its DataTable property.
    ''' </summary>
    Public Sub Set_cbItemStatus()
        Dim ClassApp As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.Read_Only)
        Dim RecordList As New DataTable

        Try
            cboItemStatus.Items.Clear()

            ClassApp.SearchData_Click("", "")
            RecordList = ClassApp.DataTable

            If (RecordList.Rows.Count > 0) Then
                cboItemStatus.DataSource = RecordList
                cboItemStatus.DisplayMember = "Description"
                cboItemStatus.ValueMember = "ItemStatus_Index"
            Else
                cboItemStatus.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            RecordList = Nothing
            ClassApp = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Customer list shows Customer_Name but binds Customer_Index, the value Set_strSQL filters on.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim ClassApp As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Read_Only)
        Dim RecordList As New DataTable

        Try
            cboCustomer.Items.Clear()

            ClassApp.SearchData_Click("", "")
            RecordList = ClassApp.DataTable

            If (RecordList.Rows.Count > 0) Then
                cboCustomer.DataSource = RecordList
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            RecordList = Nothing
            ClassApp = Nothing
        End Try
    End Sub
    Public Sub Set_ProductType()
        Dim ClassApp As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Read_Only)
        Dim RecordList As New DataTable

        Try
            cboProducttype.Items.Clear()

            ' Product types are loaded through SearchData rather than SearchData_Click, unlike the
            ' customer and item status lists.
            ClassApp.SearchData("", "")
            RecordList = ClassApp.DataTable

            If (RecordList.Rows.Count > 0) Then
                cboProducttype.DataSource = RecordList
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            RecordList = Nothing
            ClassApp = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' These handlers only change Enabled; Set_strSQL decides which filters apply from the Checked
    ''' state, not from Enabled.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub
    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub

    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked = True Then
            txtStartSKU.Enabled = True
            txtEndSKU.Enabled = True
        Else
            txtStartSKU.Enabled = False
            txtEndSKU.Enabled = False
        End If
    End Sub
    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        If chkDocumentType.Checked = True Then
            cboDocumentType.Enabled = True
        Else
            cboDocumentType.Enabled = False
        End If
    End Sub
    Private Sub chkItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItemStatus.CheckedChanged
        If chkItemStatus.Checked = True Then
            cboItemStatus.Enabled = True
        Else
            cboItemStatus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the report query as one string: fixed SELECT, a date range that always applies, one
    ''' AND clause per ticked filter, then the ORDER BY.
    ''' </summary>
    Function Set_strSQL() As String
        Dim strSQLReport As String = ""
        Dim strSpecSQL As String = ""
        Dim strSortSQL As String = ""
        Dim strSortDirection As String = ""

        Dim dtmStartDate As String
        Dim dtmEndDate As String
        Dim Custom_index As String

        Try
            strSQLReport = " SELECT * FROM VIEW_RPT_SaleOrderSummay  where 1=1 "

            ' Dates use MM/dd/yyyy with the invariant culture so the text does not depend on the
            ' machine's regional settings.
            dtmStartDate = dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
            ' The end date is moved forward one day to midnight; with the strict less-than below,
            ' choosing the same day for both pickers covers that whole day.
            dtmEndDate = dtEndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
            strSpecSQL &= " AND ((SalesOrder_Date >= '" & dtmStartDate & "') AND (SalesOrder_Date < '" & dtmEndDate & "'))"

            If chkCustomer.Checked = True Then
                ' Single quotes are doubled so a value stays inside its SQL string literal; the
                ' same is done for every filter value below.
                Custom_index = Convert.ToString(cboCustomer.SelectedValue).Replace("'", "''")
                strSpecSQL &= " AND (Customer_Index  ='" & Custom_index & "') "
            End If

            If chkSKU.Checked = True Then
                ' A blank SKU box drops that bound, so ticking SKU with both boxes empty adds no
                ' SKU condition; the bounds compare SKU_ID as text.
                If txtStartSKU.Text.Trim <> "" Then
                    strSpecSQL &= " AND (SKU_ID >= '" & txtStartSKU.Text.Trim.Replace("'", "''") & "') "
                End If
                If txtEndSKU.Text.Trim <> "" Then
                    strSpecSQL &= " AND (SKU_ID <= '" & txtEndSKU.Text.Trim.Replace("'", "''") & "') "
                End If
            End If

            If chkProducttype.Checked = True Then
                strSpecSQL &= " AND (ProductType_Index  ='" & Convert.ToString(cboProducttype.SelectedValue).Replace("'", "''") & "') "
            End If

            If chkDocumentType.Checked = True Then
                strSpecSQL &= " AND (DocumentType_Index  ='" & Convert.ToString(cboDocumentType.SelectedValue).Replace("'", "''") & "') "
            End If

            If chkItemStatus.Checked = True Then
                strSpecSQL &= " AND (ItemStatus_Index  ='" & Convert.ToString(cboItemStatus.SelectedValue).Replace("'", "''") & "') "
            End If

            ' The chosen direction applies only to the first sort key; the tie-break keys stay
            ' ascending.
            If chkSortOrder.Checked = False Then
                strSortDirection = " ASC "
            Else
                strSortDirection = " DESC "
            End If
            ' Only indexes 0 and 1 produce an ORDER BY; any other index leaves the result
            ' unsorted.
            Select Case cbSortBy.SelectedIndex
                Case 0
                    strSortSQL = " ORDER BY SalesOrder_No" & strSortDirection & ", SKU_ID ASC "
                Case 1
                    strSortSQL = " ORDER BY SalesOrder_Date" & strSortDirection & ", SalesOrder_Date ASC, SKU_ID ASC "
            End Select

            strSQLReport &= strSpecSQL & strSortSQL
        Catch ex As Exception
            ' Errors go to the caller; OK_Click does not catch them, so a failure here stops the
            ' viewer from opening.
            Throw ex
        End Try

        Return strSQLReport
    End Function
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The header parameters are read from the controls' display text whether or not the matching
    ''' filter is ticked.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim strSQLReport As String

        Dim objViewStockAvg As New frmReportViewerMain
        objViewStockAvg.Report_Name = "rptKPI_Picking"
        objViewStockAvg.ParameterRPT_1 = dtStartDate.Text
        objViewStockAvg.ParameterRPT_2 = dtEndDate.Text
        objViewStockAvg.ParameterRPT_3 = cboCustomer.Text
        Dim startSKU As String
        Dim endSKU As String
        startSKU = txtStartSKU.Text
        endSKU = txtEndSKU.Text
        ' Both SKU boxes are joined with " - ", so two empty boxes give just " - ".
        objViewStockAvg.ParameterRPT_4 = startSKU & " - " & endSKU
        objViewStockAvg.ParameterRPT_5 = cboProducttype.Text
        strSQLReport = Set_strSQL()

        ' The viewer receives the complete SQL text through Document_Index, not a document key.
        objViewStockAvg.Document_Index = strSQLReport

        ' ShowDialog blocks until the viewer closes; only then is the form disposed.
        objViewStockAvg.ShowDialog()
        objViewStockAvg.Dispose()
    End Sub

End Class
