' Builds a stock age report query from the user's filter choices and shows it in a report viewer.
' On load, the form switches language and fills the customer and product type lists from master
' data. Both lists stay disabled until their check boxes are ticked. On OK, age bucket labels are
' built from the stored location intervals, and Set_strSQL turns the current selections into a
' SELECT statement that is passed to the viewer.
Partial Public Class frmStockAgeAnalysis

    Private Sub frmStockAgeAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Change Language.
        Dim lang As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        lang.SwitchLanguage(Me)
        lang = Nothing
        'Change Language End

        LoadCustomers()
        LoadProductType()
        ' Index 0 makes Set_strSQL sort by SKU_ID, so a sort key is set before the first OK.
        cboSortBy.SelectedIndex = 0

        ' The filters start off, and Set_strSQL reads a list only when its check box is checked.
        cboCustomer.Enabled = False
        cboProductType.Enabled = False
    End Sub

    Public Sub LoadCustomers()
        Dim r_ms_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.FORM_MODE)
        Dim dt As New DataTable
        Try
            cboCustomer.Items.Clear()
            ' Empty arguments fetch customers without a filter, and the rows are read back through
            ' the DataTable property.
            r_ms_Customer.SearchData_Click("", "")
            dt = r_ms_Customer.DataTable
            ' With no rows, no data source is bound, so the cleared list stays empty.
            If (dt.Rows.Count > 0) Then
                cboCustomer.DataSource = dt
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            r_ms_Customer = Nothing
        End Try
    End Sub

    Public Sub LoadProductType()
        Dim r_ms_ProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.FORM_MODE)
        Dim dt As New DataTable
        Try
            cboProductType.Items.Clear()
            r_ms_ProductType.SearchData("", "")
            dt = r_ms_ProductType.DataTable
            If (dt.Rows.Count > 0) Then
                cboProductType.DataSource = dt
                cboProductType.DisplayMember = "Description"
                cboProductType.ValueMember = "ProductType_Index"
            Else
                cboProductType.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            r_ms_ProductType = Nothing
        End Try
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProductType.Enabled = True
        Else
            cboProductType.Enabled = False
        End If
    End Sub


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim objCheckStock As New CheckStock_By_Order
        Dim objDT As New DataTable


        Dim objfrmReportViewerMain As New frmReportViewerMain
        objfrmReportViewerMain.Report_Name = "rptStockAgeAnalysis"

        ' getLocation_Interval fills the object's table, and only the first row's three thresholds
        ' are used. With no row, the interval labels are not set here.
        objCheckStock.getLocation_Interval()
        objDT = objCheckStock.GetDataTable

        If objDT.Rows.Count > 0 Then
            objfrmReportViewerMain.Interval1 = "<= " & objDT.Rows(0).Item("Interval1").ToString & " วัน "
            ' Each middle bucket starts one day past the previous bound. With thresholds 30, 60
            ' and 90 the labels read "<= 30", "31 - 60", "61 - 90" and "> 90", each followed by a
            ' Thai day suffix.
            objfrmReportViewerMain.Interval2 = CStr(CInt(objDT.Rows(0).Item("Interval1").ToString) + 1) & " - " & objDT.Rows(0).Item("Interval2").ToString & " วัน "
            objfrmReportViewerMain.Interval3 = CStr(CInt(objDT.Rows(0).Item("Interval2").ToString) + 1) & " - " & objDT.Rows(0).Item("Interval3").ToString & " วัน "
            objfrmReportViewerMain.Interval4 = "> " & objDT.Rows(0).Item("Interval3").ToString & " วัน "
        End If

        objfrmReportViewerMain.PCusName = ""
        If chkCustomer.Checked Then objfrmReportViewerMain.PCusName = cboCustomer.Text
        ' Document_Index carries the whole SQL text built from the current selections.
        objfrmReportViewerMain.Document_Index = Set_strSQL()
        objfrmReportViewerMain.ShowDialog()
        objfrmReportViewerMain.Dispose()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


    Private Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim ViewName As String = ""
        Dim WhereStr As String = ""
        Dim SortStr As String = ""
        Dim OrderDirection As String = ""

        'Set View Name
        If rdbOrderDate.Checked = True Then
            ViewName = "VIEW_StockAge_AnalysisByOrderDate"
        Else
            ViewName = "VIEW_StockAge_AnalysisByMfgDate"
        End If

        strSQL = "SELECT * FROM " & ViewName

        ' Rows with no remaining balance are always excluded, so every later condition can be
        ' appended with AND.
        WhereStr = " WHERE SumQty_Bal > 0 "
        If chkCustomer.Checked = True Then
            ' Single quotes are doubled so that a value containing one still forms one string
            ' literal.
            WhereStr = WhereStr & " AND (Customer_index = '" & cboCustomer.SelectedValue.ToString.Replace("'", "''") & "')"
        End If
        If chkProducttype.Checked = True Then
            ' Product type is matched through a subquery that maps the type to its Product_Index
            ' values in ms_Product.
            WhereStr = WhereStr & " AND (Product_Index IN (SELECT Product_Index FROM ms_Product WHERE ProductType_Index = '" & cboProductType.SelectedValue.ToString.Replace("'", "''") & "'))"
        End If

        ' The direction applies only to the first sort key.
        If chkSortOrder.Checked = False Then
            OrderDirection = " ASC "
        Else
            OrderDirection = " DESC "
        End If

        ' The quantity and age sorts add SKU_ID ascending as a tie-breaker. An index outside 0 to
        ' 2 leaves SortStr empty, so the query has no ORDER BY.
        Select Case cboSortBy.SelectedIndex
            Case 0
                SortStr = " ORDER BY SKU_ID" & OrderDirection
            Case 1
                SortStr = " ORDER BY SumQty_Bal" & OrderDirection & ", SKU_ID ASC"
            Case 2
                SortStr = " ORDER BY AvgAge_Day" & OrderDirection & ", SKU_ID ASC"
        End Select

        '*** Combine SQL String
        strSQL = strSQL & WhereStr & SortStr
        Return strSQL
    End Function
End Class
