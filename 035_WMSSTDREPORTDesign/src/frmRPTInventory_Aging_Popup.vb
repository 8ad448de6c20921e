' Collects filters for an inventory aging report: an optional customer picked in a popup dialog,
' an optional item status from a combo box, and product types ticked in a grid. On load, the item
' status combo and the product type grid are filled, and a boolean selection column is added to
' the product type table. When Select is clicked, the choices become a string of SQL AND clauses
' with single quotes doubled. That string goes to a graph report viewer through Document_Index,
' along with one of two report names chosen by the rthai option.
Imports WMS_STD_Formula
Imports WMS_STD_Master

Public Class frmRPTInventory_Aging_Popup

    ''' <summary>
    ''' Holds the customer index from the last popup pick until Select reads it; an empty value
    ''' means no customer filter is added.
    ''' </summary>
    Private _Customer_Index As String = ""

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click

        Try
            Dim frmPopup As New frmCustmer_Popup

            frmPopup.ShowDialog()
            ' Read after the modal dialog returns; an empty index clears both text boxes and drops
            ' any customer chosen earlier.
            _Customer_Index = frmPopup.Customer_Index

            If _Customer_Index = "" Then
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                frmPopup.Dispose()
                Exit Sub
            ElseIf _Customer_Index <> "" Then
                txtCustomer_Id.Text = frmPopup.strCustomer_Name_Id
                _Customer_Index = frmPopup.Customer_Index
                txtCustomer_Name.Text = frmPopup.customerName
            Else
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                _Customer_Index = ""
            End If
            frmPopup.Close()
            frmPopup.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            Dim Stringconcat_sql As String = ""
            Dim aryproductType As DataRow()
            aryproductType = Nothing
            If (grdProductType.DataSource IsNot Nothing) Then
                ' Keeps only the rows whose selection column is true, so unticked product types
                ' add nothing to the filter.
                aryproductType = CType(grdProductType.DataSource, DataTable).Select("chkSelect_ProductType = 1")
            End If

            Dim counter As Integer = 0

            ' When the master box is ticked, no product type clause is built, so every product
            ' type is included whatever the individual rows show.
            If (chkProducttype.Checked = False) Then
                For Each rowItem As DataRow In aryproductType
                    counter += 1
                    ' Two ticked rows with indexes A and B give " AND
                    ' dbo.ms_ProductType.ProductType_Index in ( 'A','B' )"; the closing
                    ' parenthesis is added when counter reaches the array length. With no ticked
                    ' rows, no clause is added.
                    If counter = 1 Then
                        Stringconcat_sql &= " AND dbo.ms_ProductType.ProductType_Index in ( "
                        Stringconcat_sql &= "'" & Replace(rowItem("ProductType_Index").ToString(), "'", "''") & "'"
                    Else
                        Stringconcat_sql &= ",'" & Replace(rowItem("ProductType_Index").ToString(), "'", "''") & "'"
                    End If
                    If counter = aryproductType.Length Then
                        Stringconcat_sql &= " )"
                    End If
                Next
            End If

            Dim Strs_Search As String = ""
            Strs_Search = Strs_Search & Stringconcat_sql

            If _Customer_Index <> "" Then
                ' Doubling single quotes keeps the index inside the SQL string literal.
                Strs_Search &= " AND  dbo.ms_Customer.Customer_Index =  '" & Replace(_Customer_Index, "'", "''") & "'"
            End If

            If chkItemStatus.Checked Then
                ' Convert.ToString turns a Nothing SelectedValue into an empty string, so the
                ' clause then compares against an empty index.
                Strs_Search &= " AND dbo.ms_ItemStatus.ItemStatus_Index =  '" & Replace(Convert.ToString(cboItemStatus.SelectedValue), "'", "''") & "'"
            End If


            Dim frmRPT As New frmReportViewerMain_Graph
            If rthai.Checked Then
                frmRPT.Report_Name = "rptInventory_Aging"
                frmRPT.booLanguage = True
            Else
                frmRPT.Report_Name = "rptInventory_Aging_Eng"
                frmRPT.booLanguage = False
            End If

            ' Each clause starts with AND, so the whole string is built to follow an existing
            ' condition rather than stand alone.
            frmRPT.Document_Index = Strs_Search
            frmRPT.ShowDialog()
            frmRPT.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmRPTInventory_Aging_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Set before LoadGrdProductType assigns the DataSource, so the grid shows only its
            ' designed columns.
            grdProductType.AutoGenerateColumns = False
            ' Both loaders rethrow their errors, so a failure in either one is reported once here.
            LoadGrdItemStatus()
            LoadGrdProductType()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadGrdItemStatus()
        Try

            Dim lnqItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.Popup_Search)
            Dim dtItemStatus As New DataTable
            lnqItemStatus.getPopup_Search("")
            dtItemStatus = lnqItemStatus.GetDataTable
            With cboItemStatus
                .DisplayMember = "Description"
                .ValueMember = "ItemStatus_Index"
                ' DataSource is assigned last, after DisplayMember and ValueMember are already
                ' set.
                .DataSource = dtItemStatus
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadGrdProductType()
        Try

            Dim lnqProduct As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Popup_Search)
            Dim dt As New DataTable

            lnqProduct.getProductType("")
            dt = lnqProduct.GetDataTable

            With dt.Columns
                ' The column is added only when missing and defaults to False, so every product
                ' type starts unticked.
                If .Contains("chkSelect_ProductType") = False Then
                    Dim col As New DataColumn
                    col.ColumnName = "chkSelect_ProductType"
                    With col
                        .DataType = GetType(System.Boolean)
                        .DefaultValue = False
                    End With
                    .Add(col)
                End If
            End With

            grdProductType.DataSource = dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        Try
            ' An empty grid has no cells to update.
            If grdProductType.RowCount = 0 Then
                Exit Sub
            End If

            For i As Integer = 0 To grdProductType.Rows.Count - 1
                ' Copies the master box state into every row's selection cell.
                grdProductType.Rows(i).Cells("chkSelect_ProductType").Value = chkProducttype.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
