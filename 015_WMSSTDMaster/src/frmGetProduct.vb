''' <summary>
''' A product picker form that lists SKUs in a grid, lets the user filter them and leaves the chosen
''' product's index, code and names in its public fields. On load it applies the language helper,
''' defaults the search type to product code and fills the grid with the full list through
''' showgrdProducts. Search builds a LIKE filter from the text box and reloads the grid through
''' getProduct. Clear and Add both reload the full list. A double-click stores the row and closes
''' the form, while the select button stores the current row and only hides the form.
''' </summary>
Public Class frmGetProduct
    ''' <summary>
    ''' Stays empty until a row is chosen by double-click or the select button.
    ''' </summary>
    Public StrProductName As String = ""
    ''' <summary>
    ''' Filled from the grid's ColumnIndex cell, which holds the row's Product_Index.
    ''' </summary>
    Public StrProductIndex As String = ""
    Private _product_Index As String
    Public strProductID As String = ""

    Private Sub frmGetProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim clsL As New W_Language(W_Module.enmLanguage.Thai)
        Call clsL.SwitchLanguage(Me, -10)
        Call clsL.SW_Language_Column(Me, Me.grdProducts, -10)

        ' Index 0 is the Product_Id case in getProduct, so searching by product code is the
        ' default.
        Me.cboCondition.SelectedIndex = 0
        showgrdProducts()
    End Sub
    ReadOnly Property Product_Index() As String
        Get
            Return (_product_Index)
        End Get
    End Property
    ''' <summary>
    ''' Fetches all SKUs through Select_GetSku with two empty arguments and copies each data row
    ''' into a new grid row. The counter i follows the grid row, so the grid must be empty before
    ''' the loop.
    ''' </summary>
    Sub showgrdProducts()
        Dim clsPD As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.MS_Base.enuOperation_Type.GetData_SKU)
        Dim oRow As DataRow
        Dim DtPD As New DataTable
        Dim i As Integer
        Try
            ' Rows.Add appends at the end, so without this clear, Rows(i) would overwrite the old
            ' rows and leave the new rows blank below them.
            grdProducts.Rows.Clear()
            Call clsPD.Select_GetSku("", "")
            DtPD = clsPD.DataTable

            If DtPD.Rows.Count > 0 Then

                i = 0
                For Each oRow In DtPD.Rows
                    grdProducts.Rows.Add()
                    grdProducts.Rows(i).Cells("ColumnProductID").Value = oRow.Item("Product_Id").ToString()
                    grdProducts.Rows(i).Cells("ColumnName_thai").Value = oRow.Item("Product_Name_th").ToString()
                    grdProducts.Rows(i).Cells("ColumnName_Eng").Value = oRow.Item("Product_Name_en").ToString()
                    grdProducts.Rows(i).Cells("ColumnProductType_Index").Value = oRow.Item("ProductType_Index").ToString()
                    grdProducts.Rows(i).Cells("ColumnPackage_Index").Value = oRow.Item("Std_Package_Index").ToString()
                    grdProducts.Rows(i).Cells("ColumnStd_Unit_Cost").Value = oRow.Item("Std_Unit_Cost").ToString()

                    ' The selection handlers read this cell into StrProductIndex.
                    grdProducts.Rows(i).Cells("ColumnIndex").Value = oRow.Item("Product_Index").ToString()
                    grdProducts.Rows(i).Cells("ColumnProductType").Value = oRow.Item("ProductType").ToString()
                    grdProducts.Rows(i).Cells("ColumnPackage").Value = oRow.Item("Package").ToString()

                    i = i + 1
                Next
            Else
                grdProducts.Rows.Clear()
                grdProducts.Refresh()
            End If
        Catch ex As Exception
            ' If the loop fails partway, the rows already added stay in the grid.
            Call W_Language.W_MSG_Error(ex.Message)
        Finally
            DtPD = Nothing
            clsPD = Nothing
        End Try

    End Sub

    Private Sub grdProducts_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProducts.CellDoubleClick
        ' RowIndex is -1 when the header is double-clicked, and indexing Rows with it would fail.
        If e.RowIndex < 0 Then Exit Sub
        Try
            ' The name is Thai and English joined by "--", so "ข้าว" and "Rice" give "ข้าว--Rice".
            StrProductName = grdProducts.Rows(e.RowIndex).Cells("ColumnName_thai").Value.ToString & "--" & grdProducts.Rows(e.RowIndex).Cells("ColumnName_Eng").Value.ToString
            StrProductIndex = grdProducts.Rows(e.RowIndex).Cells("ColumnIndex").Value.ToString
            strProductID = grdProducts.Rows(e.RowIndex).Cells("ColumnProductID").Value.ToString

            Me.Close()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses CurrentRow, not a clicked row. If the grid is empty, the three fields keep any earlier
    ''' values.
    ''' </summary>
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        If grdProducts.Rows.Count > 0 Then
            StrProductIndex = grdProducts.Rows(grdProducts.CurrentRow.Index).Cells("ColumnIndex").Value
            StrProductName = grdProducts.Rows(grdProducts.CurrentRow.Index).Cells("ColumnName_thai").Value.ToString + "--" + grdProducts.Rows(grdProducts.CurrentRow.Index).Cells("ColumnName_Eng").Value
            strProductID = grdProducts.Rows(grdProducts.CurrentRow.Index).Cells("ColumnProductID").Value.ToString
        End If
        ' The form is hidden rather than closed, so it can be shown again with its grid intact,
        ' even when nothing was selected.
        Me.Visible = False
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getProduct()
    End Sub

    Private Sub getProduct()
        Dim clsPd As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.MS_Base.enuOperation_Type.GetData_SKU)
        Dim dt As New DataTable
        Dim Condition As String = ""
        Try
            ' Blank or whitespace-only text leaves Condition empty, and so does a combo index
            ' other than 0 or 1. The search is then unfiltered.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        ' Quotes are doubled to keep the text inside the SQL literal, so O'Neil
                        ' gives " AND  Product_Id Like '%O''Neil%' ".
                        Condition = " AND  Product_Id Like '%" & txtCondition.Text.Replace("'", "''") & "%' "
                    Case 1
                        Condition = " AND Product_Name_th Like '%" & txtCondition.Text.Replace("'", "''") & "%'"
                End Select
            End If
            ' The filter text goes to getPopup_Search, and the result is read from the DataTable
            ' property afterwards.
            Call clsPd.getPopup_Search(Condition)
            dt = clsPd.DataTable
            Me.grdProducts.Rows.Clear()
            Me.grdProducts.Refresh()

            ' The grid was just cleared, so grid row i matches data row i. A result with zero rows
            ' leaves the grid empty.
            For i As Integer = 0 To dt.Rows.Count - 1
                grdProducts.Rows.Add()
                grdProducts.Rows(i).Cells("ColumnIndex").Value = dt.Rows(i).Item("Product_Index").ToString()
                grdProducts.Rows(i).Cells("ColumnProductID").Value = dt.Rows(i).Item("Product_Id").ToString()
                grdProducts.Rows(i).Cells("ColumnName_thai").Value = dt.Rows(i).Item("Product_Name_th").ToString()
                grdProducts.Rows(i).Cells("ColumnName_Eng").Value = dt.Rows(i).Item("Product_Name_en").ToString()
                grdProducts.Rows(i).Cells("ColumnProductType_Index").Value = dt.Rows(i).Item("ProductType_Index").ToString()
                grdProducts.Rows(i).Cells("ColumnPackage_Index").Value = dt.Rows(i).Item("Std_Package_Index").ToString()
                grdProducts.Rows(i).Cells("ColumnStd_Unit_Cost").Value = dt.Rows(i).Item("Std_Unit_Cost").ToString()

                grdProducts.Rows(i).Cells("ColumnIndex").Value = dt.Rows(i).Item("Product_Index").ToString()
                grdProducts.Rows(i).Cells("ColumnProductType").Value = dt.Rows(i).Item("ProductType").ToString()
                grdProducts.Rows(i).Cells("ColumnPackage").Value = dt.Rows(i).Item("Package").ToString()

            Next

        Catch ex As Exception
            ' As in showgrdProducts, errors here are shown to the user.
            Call W_Language.W_MSG_Error(ex.Message)
        Finally
            clsPd = Nothing
            dt = Nothing

        End Try
    End Sub


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without setting the public fields, so they keep whatever values they had.
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Reloads the full list but leaves the text in txtCondition as it is.
        showgrdProducts()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim FrmSKUDes As New frmProductSKU_Des
            ' ShowDialog blocks until the product form closes. The reload then shows the new
            ' product and drops any search filter.
            FrmSKUDes.ShowDialog()
            showgrdProducts()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub

End Class
