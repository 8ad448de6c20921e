' Lets the user choose optional filters for a stock-on-hand aging report and opens the report
' viewer with them. On load, the product type, item status and customer combo boxes are filled
' from master-data searches, and each check box enables its own combo. On OK, ConditonQuery turns
' the checked filters and the SKU range into a string of " AND ..." clauses, which is handed to
' the viewer as ConditionQuery. The rthai radio button chooses which report name is used.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Public Class frmSkuExpireDate
    Private _Customer_Index As String = String.Empty
    ''' <summary>
    ''' Any error from filling the lists is shown as a message and the form stays open, keeping
    ''' whichever lists were bound before the failure.
    ''' </summary>
    Private Sub frmPickingPerformance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FromSetting()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists are filled in the order product types, item statuses, then customers. An error in one
    ''' skips the rest and is rethrown to the load handler.
    ''' </summary>
    Private Sub FromSetting()
        Try
            Call GetProductType()
            Call GetItemStatus()
            Call Set_cbCustomers()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Every clause starts with " AND ", so an empty result means no filter and the string can be
    ''' appended after the caller's own conditions. Only checked filters add a clause, and each uses
    ''' its combo's SelectedValue.
    ''' </summary>
    Private Function ConditonQuery() As String
        Try
            Dim Query_Str As String = String.Empty

            If chkCustomer.Checked Then
                Query_Str &= " AND ms_Customer.Customer_Index = '" & cbCustomer.SelectedValue & "'"
            End If

            If chkProductType.Checked Then
                Query_Str &= " AND ms_ProductType.ProductType_Index = '" & cmdProductType.SelectedValue & "'"
            End If

            If chkItemStatus.Checked Then
                Query_Str &= " AND tb_LocationBalance.ItemStatus_Index = '" & cboItemStatus.SelectedValue & "'"
            End If

            ' A single filled bound is used as a prefix, so a begin value of A1 alone gives Sku_Id
            ' like 'A1%'. Trimming only tests for blank input; the untrimmed text, with quotes
            ' doubled, goes into the query.
            If (RTrim(LTrim(txtSku_Begin.Text)) <> "") And RTrim(LTrim(txtSku_End.Text)) = "" Then
                Query_Str = Query_Str & " AND Sku_Id like '" & Replace(txtSku_Begin.Text, "'", "''") & "%'"
            ElseIf (RTrim(LTrim(txtSku_Begin.Text)) = "") And RTrim(LTrim(txtSku_End.Text)) <> "" Then
                Query_Str = Query_Str & " AND Sku_Id like '" & Replace(txtSku_End.Text, "'", "''") & "%'"
            ElseIf (RTrim(LTrim(txtSku_Begin.Text)) <> "") And RTrim(LTrim(txtSku_End.Text)) <> "" Then
                ' Between does no pattern matching, so codes that extend the end bound are taken
                ' by a prefix match on it, e.g. 'A1' to 'B2' or like 'B2%'.
                Query_Str = Query_Str & " AND (Sku_Id Between '" & Replace(txtSku_Begin.Text, "'", "''") & "' AND '" & Replace(txtSku_End.Text, "'", "''") & "' OR Sku_Id like '" & Replace(txtSku_End.Text, "'", "''") & "%')"
            End If

            Return Query_Str
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The query is rebuilt on each click, so it reflects the filters at that moment. ShowDialog
    ''' blocks until the viewer closes.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim ShowReport As New frmReportViewerMain_Graph
            If rthai.Checked = True Then
                ShowReport.Report_Name = "rptInventory_StockOnHand_Aging"
                ShowReport.booLanguage = True
            Else
                ShowReport.Report_Name = "rptInventory_StockOnHand_Aging_Eng"
                ShowReport.booLanguage = False
            End If

            ShowReport.ConditionQuery = Me.ConditonQuery()
            ShowReport.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' SearchData_Click is called with two empty strings, and its DataTable is read afterwards.
    ''' With no rows, the previous DataSource is kept and the combo is only refreshed.
    ''' </summary>
    Public Sub Set_cbCustomers()
        Dim Data As New ms_Customer(ms_Customer.enuOperation_Type.Searching_ZENVERO)
        Dim DT As New DataTable
        Try
            Me.cbCustomer.Items.Clear()
            Data.SearchData_Click("", "")

            DT = Data.DataTable
            If DT.Rows.Count > 0 Then
                cbCustomer.DataSource = DT
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"

            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing these locals does not unbind the combo, which holds its own reference to
            ' the table.
            DT = Nothing
            Data = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other two loaders, this one binds even an empty table and sets the members before
    ''' DataSource.
    ''' </summary>
    Private Sub GetProductType()
        Dim Data_Cls As New ms_ProductType(ms_ProductType.enuOperation_Type.Searching_ZENVERO)
        Dim DT As New DataTable
        Try
            Data_Cls.SearchData_Click(String.Empty, String.Empty)
            DT = Data_Cls.DataTable
            With Me.cmdProductType
                .ValueMember = "ProductType_Index"
                .DisplayMember = "Description"
                .DataSource = DT
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' This follows the Set_cbCustomers pattern; ItemStatus_Index becomes the value in the
    ''' tb_LocationBalance.ItemStatus_Index clause.
    ''' </summary>
    Private Sub GetItemStatus()
        Dim Data As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Searching_ZENVERO)
        Dim DT As New DataTable
        Try
            Me.cboItemStatus.Items.Clear()
            Data.SearchData_Click(String.Empty, String.Empty)

            DT = Data.DataTable
            If DT.Rows.Count > 0 Then
                cboItemStatus.DataSource = DT
                cboItemStatus.DisplayMember = "Description"
                cboItemStatus.ValueMember = "ItemStatus_Index"

            Else
                cboItemStatus.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
            Data = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The combo is usable only while its box is checked; ConditonQuery tests the check box, not
    ''' the combo, when deciding whether to add the clause.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        Try
            cbCustomer.Enabled = chkCustomer.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The product type combo follows the same rule as the customer combo.
    ''' </summary>
    Private Sub chkProductType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged
        Try
            cmdProductType.Enabled = chkProductType.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The item status combo follows the same rule as the customer combo.
    ''' </summary>
    Private Sub chkItemStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItemStatus.CheckedChanged
        Try
            cboItemStatus.Enabled = chkItemStatus.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
