' Collects filters for an average aging report by product group and opens the report viewer with
' them. On load it fills a product type grid and an item status combo from data layer searches.
' The customer popup sets _Customer_Index, grid ticks choose product types, and the item status
' checkbox turns on the status filter. When OK is clicked, SetstrAnd turns these choices into SQL
' condition text. It returns the customer and status conditions and leaves the product type
' condition in _strProductType_index for OK to pass on separately.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Public Class frmAverageAgingReportbyProductGroup
    ''' <summary>
    ''' Holds the product type IN condition; it only matches the grid after SetstrAnd has run.
    ''' </summary>
    Private _strProductType_index As String = ""
    ''' <summary>
    ''' Empty means no customer filter; only the customer popup handler sets it.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private Sub frmAverageAgingReportbyProductGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Stops extra columns being generated from the data table, so the grid shows the
            ' columns col_chkSelect and col_Product_index that SetstrAnd reads by name.
            grdProducttype_Type.AutoGenerateColumns = False
            GetProductType()
            GetItemStatus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub GetProductType()
        Dim objProductGroup As New ms_ProductType(ms_ProductType.enuOperation_Type.bySearch)
        Dim dt As New DataTable
        Try
            objProductGroup.SearchData_Click("", "")
            dt = objProductGroup.DataTable
            grdProducttype_Type.DataSource = dt
        Catch ex As Exception
            ' Sends the error up to the Load handler, which shows it with W_Language.
            Throw ex
        End Try
    End Sub
    Private Sub GetItemStatus()
        Dim objDatalayer As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.bySearch)
        Dim dt As DataTable = New DataTable
        Try
            cboItemStatus.Items.Clear()
            objDatalayer.SearchData_Click("", "")
            dt = objDatalayer.DataTable

            ' With no rows the combo gets no data source, so SelectedValue is Nothing and a ticked
            ' status filter compares against an empty string.
            If dt.Rows.Count > 0 Then
                ' Set default display
                cboItemStatus.DataSource = dt
                cboItemStatus.DisplayMember = "Description"     ' Specify display field
                cboItemStatus.ValueMember = "ItemStatus_Index"  ' Specify value field (not display it to user)
            Else
                cboItemStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objDatalayer = Nothing
        End Try
    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim f As New frmReportViewerMain_Graph
            f.Report_Name = "rptAverageAgingReportbyProductGroup"
            ' SetstrAnd must run before the next line because it resets and refills
            ' _strProductType_index.
            f.Document_Index = SetstrAnd()
            f.strProductType_index = _strProductType_index
            f.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Public Function SetstrAnd() As String
        Try
            Dim strAnd As String = ""
            Dim strProductType As String = ""
            Dim isProducttype As Boolean = False
            ' Cleared on every call so repeated OK clicks do not stack up duplicate IN conditions.
            _strProductType_index = ""
            If _Customer_Index <> "" Then
                strAnd &= " AND dbo.tb_Order.Customer_index = '" & QuoteSqlText(_Customer_Index) & "'"
            End If
            ' Example: ticked rows with indexes A and B give " AND ProductType_index IN ( 'A'
            ' ,'B')"; with nothing ticked the field stays empty.
            If grdProducttype_Type.RowCount > 0 Then
                For i As Integer = 0 To grdProducttype_Type.RowCount - 1
                    If grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = True Then
                        isProducttype = True
                        ' The first value gets no leading comma, and each later one is prefixed
                        ' with " ,".
                        If strProductType = "" Then
                            strProductType = strProductType & (" '" & QuoteSqlText(grdProducttype_Type.Rows(i).Cells("col_Product_index").Value) & "'")
                        Else
                            strProductType = strProductType & (" ,'" & QuoteSqlText(grdProducttype_Type.Rows(i).Cells("col_Product_index").Value) & "'")
                        End If
                    End If
                Next
                If isProducttype = False Then
                    _strProductType_index = ""
                Else
                    _strProductType_index = _strProductType_index & " AND ProductType_index IN (" & strProductType & ")"
                End If
            End If
            ' The status condition is added only while its checkbox is ticked, whatever the combo
            ' shows.
            If chkItemStatus.Checked = True Then
                strAnd &= " AND ItemStatus_index = '" & QuoteSqlText(cboItemStatus.SelectedValue) & "'"
            End If
            Return strAnd
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Doubles each single quote so a value like O'Neil becomes O''Neil inside a quoted SQL
    ''' literal. Nothing becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frm As New frmCustmer_Popup
            frm.ShowDialog()
            _Customer_Index = frm.Customer_Index

            ' An empty index from the popup clears the customer boxes, which also removes the
            ' customer filter.
            If _Customer_Index = "" Then
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                frm.Dispose()
                Exit Sub

            ElseIf _Customer_Index <> "" Then
                txtCustomer_Id.Text = frm.strCustomer_Name_Id
                _Customer_Index = frm.Customer_Index
                txtCustomer_Name.Text = frm.customerName
            Else
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                _Customer_Index = ""
            End If

            '' Close popup.
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's select cell to match the master checkbox.
    ''' </summary>
    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        Try
            If grdProducttype_Type.Rows.Count = 0 Then
                Exit Sub
            End If

            For i As Integer = 0 To grdProducttype_Type.Rows.Count - 1
                If chkProducttype.Checked Then
                    grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = True
                Else
                    grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = False
                End If
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
