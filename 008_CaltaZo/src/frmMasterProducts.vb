' Shows product master records in a grid and lets the user add, edit and delete them through the
' controls in gbProductInfo. On load, the form switches language, binds the product-type and
' package combo boxes, and fills the grid from the product data layer. Selecting a grid row copies
' its values into the edit controls and puts the record's Product_Index into lbIndex. Add or
' Update sets SaveType and unlocks the group. Save validates the group's fields, then SaveProduct
' inserts or updates according to SaveType and reloads the grid.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Partial Public Class frmMasterProducts
    'created 15-01-2556
    'type 0=save 1=update
    Dim SaveType As Integer = 0
    ''' <summary>
    ''' Text shown by btnSave_Click when a required field in gbProductInfo is empty.
    ''' </summary>
    Dim msgKeyNull As String = ""

    Public Sub SetLanguage(ByVal Language As String)

    End Sub

    ''' <summary>
    ''' The combos are bound before the grid is filled, so the selection handler, which sets their
    ''' SelectedValue from grid cells, has items to match against.
    ''' </summary>
    Private Sub frmMasterProducts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SW_Language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        SW_Language.SwitchLanguage(Me)
        SW_Language.SW_Language_Column(Me, grdProduct)
        AddcbProductType()
        AddcbPackage()
        showgrdProducts()
    End Sub
    ''' <summary>
    ''' SelectedValue returns the ProductType_Index of the chosen row, and SaveProduct passes that
    ''' value to the data layer while the Description is what the user sees. On error the message is
    ''' shown and the combo keeps its previous source.
    ''' </summary>
    Sub AddcbProductType()
        Dim obj_ms_ProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Show_All_by_Order_by_Desc)
        Dim dtb As New DataTable
        Try
            grdProduct.Rows.Clear()
            obj_ms_ProductType.SearchData_Click("", "")
            dtb = obj_ms_ProductType.DataTable
          
            cbProductType.DataSource = dtb
            cbProductType.DisplayMember = "Description"
            cbProductType.ValueMember = "ProductType_Index"

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Clearing these locals only drops the method's references; the combo still holds the
            ' table through DataSource.
            dtb = Nothing
            obj_ms_ProductType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same binding pattern as AddcbProductType: Description is displayed and Package_Index is the
    ''' SelectedValue that SaveProduct sends.
    ''' </summary>
    Sub AddcbPackage()
        Dim obj_ms_Package As New WMS_STD_Master_Datalayer.ms_Package(WMS_STD_Master_Datalayer.ms_Package.enuOperation_Type.Show_All_by_Order_by_Desc)
        Dim dtb As New DataTable
        Try
            grdProduct.Rows.Clear()
            obj_ms_Package.SearchData_Click("", "")
            dtb = obj_ms_Package.DataTable

            cbPackage.DataSource = dtb
            cbPackage.DisplayMember = "Description"
            cbPackage.ValueMember = "Package_Index"

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtb = Nothing
            obj_ms_Package = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. Because the rows are cleared first, the counter i always
    ''' points at the row just added; for example, three data rows become grid rows 0, 1 and 2. Each
    ''' value goes through ToString, so a DBNull field is stored as an empty string.
    ''' </summary>
    Sub showgrdProducts()
        Dim mdb As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.ms_Product.enuOperation_Type.Show_All_by_Order_by_Desc)
        Dim dtb As New DataTable
        Try
            grdProduct.Rows.Clear()
            mdb.SearchData_ClickTop200("", "")
            dtb = mdb.DataTable

            Dim chk As Boolean
            chk = dtb.Rows.Count > 0
            If chk = True Then
                Dim i As Integer = 0
                Dim row As DataRow

                For Each row In dtb.Rows
                    ' Each Add raises RowsAdded, which re-stripes every row already in the grid.
                    grdProduct.Rows.Add()
                    grdProduct.Rows(i).Cells("ColumnProductID").Value = row("Product_Id").ToString
                    grdProduct.Rows(i).Cells("ColumnName_thai").Value = row("Product_Name_th").ToString
                    grdProduct.Rows(i).Cells("ColumnName_Eng").Value = row("Product_Name_en").ToString
                    grdProduct.Rows(i).Cells("ColumnProductType_Index").Value = row("ProductType_Index").ToString
                    grdProduct.Rows(i).Cells("ColumnPackage_Index").Value = row("Std_Package_Index").ToString
                    grdProduct.Rows(i).Cells("ColumnStd_Unit_Cost").Value = row("Std_Unit_Cost").ToString
                    grdProduct.Rows(i).Cells("ColumnIndex").Value = row("Product_Index").ToString
                    i += 1
                Next
            Else
                grdProduct.Rows.Clear()
                grdProduct.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtb = Nothing
            mdb = Nothing

        End Try
        ' Sits outside the Try, so the stripes are reapplied even after a load error.
        SetGrd_RowColor()
    End Sub

    ''' <summary>
    ''' An insert passes an empty index because the record has no Product_Index yet. An update
    ''' passes lbIndex.Text, the key of the row last selected in the grid. A SaveType other than 0
    ''' or 1 matches no case and saves nothing.
    ''' </summary>
    Sub SaveProduct()
        Select Case SaveType
            Case 0
                'Save
                Dim obj_ms_Product As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.ms_Product.enuOperation_Type.Save)
                obj_ms_Product.SaveData("", txtProductID.Text, txtNameThai.Text, txtNameEng.Text, cbProductType.SelectedValue.ToString, cbPackage.SelectedValue, txtUnitCost.Text)
                showgrdProducts()

            Case 1
                'Update
                Dim obj_ms_Product As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.ms_Product.enuOperation_Type.Update)
                obj_ms_Product.SaveData(lbIndex.Text, txtProductID.Text, txtNameThai.Text, txtNameEng.Text, cbProductType.SelectedValue.ToString, cbPackage.SelectedValue, txtUnitCost.Text)
                showgrdProducts()
          End Select
    End Sub
    ''' <summary>
    ''' Only Save and Cancel stay usable while editing. Only the ID and Thai name are cleared; the
    ''' English name, unit cost and both combos keep the values of the last selected row.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        gbProductInfo.Enabled() = True
        btnAdd.Enabled() = False
        btnUpdate.Enabled() = False
        btnDelete.Enabled() = False
        btnSave.Enabled() = True
        btnCancel.Enabled() = True
        SaveType = 0

        'clear value
        txtProductID.Clear()
        txtNameThai.Clear()

    End Sub

    ''' <summary>
    ''' The clear loop reaches only direct children of gbProductInfo, so controls inside a nested
    ''' container keep their text. SaveType is left unchanged.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gbProductInfo.Enabled() = False
        btnAdd.Enabled() = True
        btnUpdate.Enabled() = True
        btnDelete.Enabled() = True

        'Clear Every Controls
        Dim ctrol As Control
        For Each ctrol In gbProductInfo.Controls
            Select Case True
                Case TypeOf ctrol Is TextBox
                    ctrol.Text = String.Empty
                Case TypeOf ctrol Is ComboBox
                    ctrol.Text = String.Empty
                Case TypeOf ctrol Is MaskedTextBox
                    ctrol.Text = String.Empty
            End Select
        Next
    End Sub

    ''' <summary>
    ''' An empty txtProductID means no grid row has filled the fields, so information message 7 is
    ''' shown and edit mode is not entered.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If txtProductID.Text = "" Then
            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(7)

        Else
            gbProductInfo.Enabled() = True
            btnAdd.Enabled() = False
            btnUpdate.Enabled() = False
            btnDelete.Enabled() = False
            btnSave.Enabled() = True
            btnCancel.Enabled() = True
            SaveType = 1
        End If


    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Select Case True takes the first matching TypeOf branch. MaskedTextBox needs its own case
    ''' because it does not derive from TextBox. The first empty field stops the save before
    ''' SaveProduct runs.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ctrol As Control
        For Each ctrol In gbProductInfo.Controls
            Select Case True
                Case TypeOf ctrol Is TextBox
                    If ctrol.Text = "" Then
                        MessageBox.Show(msgKeyNull)
                        Exit Sub
                    End If
                Case TypeOf ctrol Is ComboBox
                    If ctrol.Text = "" Then
                        MessageBox.Show(msgKeyNull)
                        Exit Sub
                    End If
                Case TypeOf ctrol Is MaskedTextBox
                    If ctrol.Text = "" Then
                        MessageBox.Show(msgKeyNull)
                        Exit Sub
                    End If

            End Select
        Next

        SaveProduct()
        ' Information message 1 follows SaveProduct, which has already reloaded the grid.
        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)

        btnSave.Enabled() = False
        btnCancel.Enabled() = False
        btnAdd.Enabled() = True
        btnUpdate.Enabled() = True
        btnDelete.Enabled() = True

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Confirmation message 5 guards the delete, which removes the record whose Product_Index
        ' is in lbIndex.
        If WMS_SM_Formula.W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
            'Delete
            Dim obj_ms_Product As New WMS_STD_Master_Datalayer.ms_Product(WMS_STD_Master_Datalayer.ms_Product.enuOperation_Type.Delete_Master)
            obj_ms_Product.Delete_Master(lbIndex.Text)
        End If
        ' The grid reload and the field clearing below run whether or not the user confirmed the
        ' delete.
        showgrdProducts()

        'Clear Every Controls
        txtProductID.Text = ""
        cbProductType.SelectedValue = ""
        txtNameThai.Text = ""
        txtNameEng.Text = ""
        txtUnitCost.Text = ""
        cbPackage.SelectedValue = ""

    End Sub

    ''' <summary>
    ''' Copies the current grid row into the edit controls, and its ColumnIndex value into lbIndex
    ''' for later updates and deletes. When CurrentRow or a cell value is Nothing, as while the grid
    ''' is being cleared, the exception is swallowed and the controls keep their previous contents.
    ''' </summary>
    Private Sub grdProducts_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdProduct.SelectionChanged
        Try
            lbIndex.Text() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnIndex").Value.ToString
            txtProductID.Text() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnProductID").Value.ToString
            txtNameThai.Text() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnName_thai").Value.ToString
            txtNameEng.Text() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnName_Eng").Value.ToString
            cbProductType.SelectedValue() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnProductType_Index").Value.ToString
            cbPackage.SelectedValue() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnPackage_Index").Value.ToString
            txtUnitCost.Text() = grdProduct.Rows(grdProduct.CurrentRow.Index).Cells("ColumnStd_Unit_Cost").Value.ToString
        Catch ex As Exception
            ' error query grid events
        End Try
    End Sub

    ''' <summary>
    ''' Gives even-indexed rows a light gray background and odd-indexed rows white; for example,
    ''' rows 0 and 2 are gray and row 1 is white. Every row is recolored because adding or removing
    ''' a row shifts the parity of the rows after it.
    ''' </summary>
    Private Sub SetGrd_RowColor()
        'Set RowColor
        Dim intI As Integer = 0

        For intI = 0 To grdProduct.Rows.Count - 1
            If intI Mod 2 = 0 Then
                grdProduct.Rows(intI).DefaultCellStyle.BackColor = Color.LightGray
            Else
                grdProduct.Rows(intI).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Re-stripes after removal so the remaining rows alternate again from their new positions.
    ''' </summary>
    Private Sub grdProducts_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdProduct.RowsRemoved
        SetGrd_RowColor()
    End Sub

    Private Sub grdProducts_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdProduct.RowsAdded
        SetGrd_RowColor()
    End Sub

    ''' <summary>
    ''' Double-clicking a cell behaves like the Update button, including the empty-ID check.
    ''' </summary>
    Private Sub grdProduct_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProduct.CellDoubleClick
        btnUpdate_Click(sender, e)

    End Sub
End Class
