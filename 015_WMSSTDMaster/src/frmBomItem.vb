' Edits a packing recipe: a header for one SKU and package unit, with weight and dimensions, plus
' a grid of component SKU rows, each with a quantity, unit, status and comment. On load, SaveType
' picks the mode. With 0, a new recipe starts for Sku_Index; with 1, a stored one is loaded by
' Bom_Index. Choosing a header unit later clears the grid and may switch the form to update mode
' if a recipe is already stored for that SKU and package. Entering a SKU in a grid row looks up
' its details and gives that row its own unit list. Saving packs header and rows into a
' PackingBomTransaction as Add or Update, while deleting a stored row or cancelling the whole
' recipe goes straight to the data layer.
Imports WMS_STD_Master_Datalayer
Public Class frmBomItem
    ''' <summary>
    ''' Key of the recipe on screen. It is read on load when SaveType is 1, generated by
    ''' btnSave_Click in insert mode, and replaced when cboUnit_SelectionChangeCommitted finds a
    ''' stored recipe for the chosen unit.
    ''' </summary>
    Public Bom_Index As String
    ''' <summary>
    ''' Document number of the recipe. While it is blank, btnSave_Click asks for a new "PBM" number;
    ''' otherwise the existing number is saved again.
    ''' </summary>
    Public PackingBom_Id As String
    Public Sku_Index As String
    Public Unit As String
    Public Unit_Index As String
    Public weight As String
    ''' <summary>
    ''' 0 means insert and 1 means update, matching enuSaveType, although the code compares against
    ''' the raw numbers. btnCancelBom_Click and cboUnit_SelectionChangeCommitted also change it
    ''' after load.
    ''' </summary>
    Public SaveType As Integer = 0
    Public Enum enuSaveType
        Insert = 0
        UpdatebyBomView = 1
    End Enum

    Dim objMsg As New Windows.Forms.Message

    ''' <summary>
    ''' The order matters. The unit combo is bound before a header can select a value in it, and the
    ''' status column is bound before any row needs a status. Mode 0 with a SKU only looks up the
    ''' product, so there is no stored recipe to cancel; mode 1 loads header and items from
    ''' Bom_Index.
    ''' </summary>
    Private Sub frmBom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim objLang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
        objLang.SwitchLanguage(Me, -10)
        objLang.SW_Language_Column(Me, Me.grdItem, -10)
        getPackage()
        ' Binds the status choices and presets row 0, the grid's only row on a fresh form, to the
        ' first status.
        getPackingStatus(0)
        Select Case SaveType
            Case 0
                ' In insert mode without a SKU, the header stays blank until one is picked through
                ' SearchProduct_Click.
                If Sku_Index <> "" Then
                    txtSku_Id.Tag = Sku_Index
                    getProduct()
                    btnCancelBom.Enabled = False
                End If
            Case 1
                getPackingBomHeader(Bom_Index)
                getPackingBomItem(Bom_Index)
                btnCancelBom.Enabled = True
        End Select



    End Sub
    ''' <summary>
    ''' Copies the first matching header row into the text boxes. If no row matches, the fields keep
    ''' their current contents.
    ''' </summary>
    Private Sub getPackingBomHeader(ByVal Bom_Index As String)
        Dim DatatableHeader As New DataTable
        Dim DatatableUnit As New DataTable
        Dim oPackingBom As New tb_PackingBom
        oPackingBom.getPackingBomView(Bom_Index, "")
        DatatableHeader = oPackingBom.DataTable()
        Try
            If DatatableHeader.Rows.Count > 0 Then
                ' Keeping the stored document number makes the next save reuse it rather than
                ' generate a new one.
                PackingBom_Id = DatatableHeader.Rows(0)("PackingBom_Id").ToString

                txtSku_Id.Tag = DatatableHeader.Rows(0)("Sku_Index").ToString
                txtSku_Id.Text = DatatableHeader.Rows(0)("Sku_Id").ToString
                txtSKU_Name.Text = DatatableHeader.Rows(0)("Product_Name_th").ToString
                txtWeight.Text = DatatableHeader.Rows(0)("Weight").ToString
                txtVolumeX.Text = DatatableHeader.Rows(0)("VolumeX").ToString
                txtVolumeY.Text = DatatableHeader.Rows(0)("VolumeY").ToString
                txtVolumeZ.Text = DatatableHeader.Rows(0)("VolumeZ").ToString
                txtVolume.Text = DatatableHeader.Rows(0)("Volume").ToString
                txtComment.Text = DatatableHeader.Rows(0)("comment").ToString

                ' Selecting by key only works because cboUnit was already bound to packages with
                ' Package_Index as its ValueMember. Setting SelectedValue from code does not raise
                ' SelectionChangeCommitted, so loading does not re-enter
                ' cboUnit_SelectionChangeCommitted.
                cboUnit.SelectedValue = DatatableHeader.Rows(0)("Package_Index").ToString
            End If


        Catch ex As Exception
            Throw ex
        Finally
            DatatableHeader = Nothing
            DatatableUnit = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Appends one grid row per stored item. Rows(i) addresses the row just added only because the
    ''' grid holds no data rows beforehand; callers run it on a fresh form or right after
    ''' Rows.Clear.
    ''' </summary>
    Private Sub getPackingBomItem(ByVal Bom_Index As String)
        Dim DatatableHeader As New DataTable
        Dim oPackingBomItem As New tb_PackingBomItem

        oPackingBomItem.getPackingBomItem(Bom_Index, "")
        DatatableHeader = oPackingBomItem.DataTable
        Me.grdItem.Update()
        Try
            For i As Integer = 0 To DatatableHeader.Rows.Count - 1
                With Me.grdItem
                    .Rows.Add()
                    ' A non-blank ColIndex marks a stored item. Save keeps this key instead of
                    ' allocating one, and delete in update mode removes it through the data layer.
                    .Rows(i).Cells("ColIndex").Value = DatatableHeader.Rows(i)("PackingBomItem_Index").ToString
                    .Rows(i).Cells("ColDetailNo").Value = i + 1
                    ' Assigning ColSKU_Id raises grdItem_CellValueChanged, which runs
                    ' getSKU_Detail for this row and sets a default unit and status. The unit and
                    ' status assigned below come afterwards, so the stored values win.
                    .Rows(i).Cells("ColSKU_Id").Value = DatatableHeader.Rows(i)("Sku_Id").ToString
                    .Rows(i).Cells("ColQty").Value = DatatableHeader.Rows(i)("Qty").ToString
                    .Rows(i).Cells("ColStatus").Tag = DatatableHeader.Rows(i)("ItemStatus_Index").ToString
                    .Rows(i).Cells("ColUnit").Tag = DatatableHeader.Rows(i)("Package_Index").ToString
                    ' Both Tag and Value receive the package key, because the row's unit combo
                    ' cell uses Package_Index as its ValueMember and shows the matching package
                    ' name.
                    .Rows(i).Cells("ColUnit").Value = .Rows(i).Cells("ColUnit").Tag.ToString
                    .Rows(i).Cells("ColComment").Value = DatatableHeader.Rows(i)("comment").ToString

                    .Rows(i).Cells("ColStatus").Value = .Rows(i).Cells("ColStatus").Tag.ToString

                End With
            Next

            Me.grdItem.Update()
            Me.grdItem.Refresh()

        Catch ex As Exception
            Throw ex
        Finally
            DatatableHeader = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the header unit combo to the packages of the Sku_Index field. DataSource is assigned
    ''' last so the display and value members are already in place when the items load.
    ''' </summary>
    Private Sub getPackage()
        Dim oSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Dim Datatable As New DataTable

        Try
            oSKU.getSKU_Package(Sku_Index)
            Datatable = oSKU.DataTable
            With cboUnit
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = Datatable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oSKU = Nothing
            Datatable = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Binds packages to the whole ColUnit column, whereas getSKU_Package replaces the unit cell of
    ''' a single row.
    ''' </summary>
    Private Sub getUnit(ByVal Sku_Index As String)
        Dim oSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Dim Datatable As New DataTable

        Try
            oSKU.getSKU_Package(Sku_Index)
            Datatable = oSKU.DataTable
            With ColUnit
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = Datatable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oSKU = Nothing
            Datatable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the status column's list on every call, then gives the given row the key of the
    ''' first status returned. An empty status result makes Rows(0) throw, and the exception goes to
    ''' the caller.
    ''' </summary>
    Private Sub getPackingStatus(ByVal RowIndex As Integer)
        Dim oPackingStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim Datatable As New DataTable

        Try
            oPackingStatus.getItemStatus()
            Datatable = oPackingStatus.DataTable
            With ColStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = Datatable
            End With
            Me.grdItem.Rows(RowIndex).Cells("ColStatus").Value = Datatable.Rows(0).Item("ItemStatus_Index").ToString
        Catch ex As Exception
            Throw ex
        Finally
            oPackingStatus = Nothing
            Datatable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product picker modally and reads its Sku_Index before closing it. A picked SKU
    ''' fills the header and rebinds the unit list; no pick clears the header SKU.
    ''' </summary>
    Private Sub SearchProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchProduct.Click
        Dim frmProductPopup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "")
        frmProductPopup.ShowDialog()
        Dim Sku_Index As String = ""
        Sku_Index = frmProductPopup.Sku_Index
        If Sku_Index <> "" Then
            txtSku_Id.Tag = Sku_Index
            ' The local Sku_Index hides the field, so the field is set through Me so that
            ' getPackage sees the new SKU.
            Me.Sku_Index = Sku_Index
            getProduct()
            getPackage()
        Else
            txtSku_Id.Tag = ""
            txtSku_Id.Text = ""
            txtSKU_Name.Text = ""
        End If
        ' Keeps Tag blank whenever the id or name box is blank, so the header never carries a SKU
        ' key without a matching product shown.
        If txtSku_Id.Text = "" Or txtSKU_Name.Text = "" Then
            txtSku_Id.Tag = ""
        End If
        frmProductPopup.Close()
    End Sub
    ''' <summary>
    ''' Looks up the product whose key is in txtSku_Id.Tag, which must not be Nothing because
    ''' ToString is called on it. A hit rewrites key, id and name from the result; a miss clears all
    ''' three.
    ''' </summary>
    Private Sub getProduct()
        Dim oSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Dim DataTable As New DataTable

        Try
            oSKU.getPopup_Product(txtSku_Id.Tag.ToString)
            DataTable = oSKU.DataTable
            If DataTable.Rows.Count > 0 Then
                txtSku_Id.Tag = DataTable.Rows(0)("Sku_Index").ToString
                txtSku_Id.Text = DataTable.Rows(0)("Sku_Id").ToString
                txtSKU_Name.Text = DataTable.Rows(0)("Product_Name_th").ToString
            Else
                txtSku_Id.Tag = ""
                txtSku_Id.Text = ""
                txtSKU_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            oSKU = Nothing
            DataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The grid reuses one ComboBox editing control for every combo column. The status handler is
    ''' therefore detached on each edit, so it neither stacks up nor fires for unit cells, and it is
    ''' reattached only while a ColStatus cell is being edited.
    ''' </summary>
    Private Sub grdItem_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdItem.EditingControlShowing
        Dim Col As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
        If TypeOf e.Control Is ComboBox Then
            RemoveHandler CType(e.Control, ComboBox).SelectedIndexChanged, AddressOf Select_Status
        End If
        If Col = "ColStatus" Then
            If TypeOf e.Control Is ComboBox Then
                Dim ComboStatus As DataGridViewComboBoxColumn = CType(Me.grdItem.Columns("ColStatus"), DataGridViewComboBoxColumn)
                If Me.grdItem.CurrentCellAddress.X = ComboStatus.DisplayIndex Then
                    Dim cb As ComboBox = e.Control
                    If Not cb Is Nothing Then
                        AddHandler cb.SelectedIndexChanged, AddressOf Select_Status
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the status the user picks into the current row's status cell Tag. Rows without a SKU
    ''' id are ignored.
    ''' </summary>
    Private Sub Select_Status(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grdItem.Rows(Me.grdItem.CurrentCellAddress.Y).Cells("ColSKU_Id").Value Is Nothing Then Exit Sub
        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            Me.grdItem.Rows(Me.grdItem.CurrentCellAddress.Y).Cells("ColStatus").Tag = CType(sender, ComboBox).SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Column-header notifications (row -1) are ignored, and only a change to ColSKU_Id starts a
    ''' lookup. That covers typing, the picker in grdItem_CellClick and loading in
    ''' getPackingBomItem.
    ''' </summary>
    Private Sub grdItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellValueChanged
        With CType(sender, DataGridView)
            If e.RowIndex = -1 Then Exit Sub
            Dim ColRate As String = ""
            Select Case CType(sender, DataGridView).Columns(e.ColumnIndex).Name

                Case "ColSKU_Id"
                    Dim Sku_Id As String = ""
                    Sku_Id = Me.grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value.ToString
                    getSKU_Detail(Sku_Id, e.RowIndex)
                Case Else
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Fills one grid row from a SKU id. On a hit it sets the name, key and default package, then
    ''' swaps in a unit combo limited to that SKU's packages and selects a unit. On a miss it clears
    ''' the row's item key, name and package and skips the unit step. Both paths end by resetting
    ''' the row's status to the first status, unless the package step fails.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim oSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Dim Datatable As New DataTable
        Dim Sku_Index As String = ""
        Dim SKU_Package_Index As String = ""
        Try
            oSKU.getSKU_Detail(Sku_Id)
            Datatable = oSKU.DataTable
            ' Status becomes editable once any SKU lookup has run.
            Me.ColStatus.ReadOnly = False
            If Datatable.Rows.Count > 0 Then
                Me.grdItem.Rows(RowIndex).Cells("ColDetailNo").Value = (RowIndex + 1).ToString
                Me.grdItem.Rows(RowIndex).Cells("ColProductName").Value = Datatable.Rows(0).Item("Str1").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColSku_Index").Value = Datatable.Rows(0).Item("SKU_Index").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColSKU_Id").Tag = Datatable.Rows(0).Item("SKU_Index").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value = Datatable.Rows(0).Item("SKU_Id").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = Datatable.Rows(0).Item("Package_Index").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = Datatable.Rows(0).Item("Package").ToString
                Me.grdItem.Rows(RowIndex).Cells("ColUnit").Tag = Datatable.Rows(0).Item("Package_Index").ToString
                ' The package name is shown only briefly. After getSKU_Package swaps the cell, the
                ' value is replaced by a key, because the new combo cell matches on Package_Index.
                Me.grdItem.Rows(RowIndex).Cells("ColUnit").Value = Datatable.Rows(0).Item("Package").ToString
                Sku_Index = Me.grdItem.Rows(RowIndex).Cells("ColSku_Index").Value
            Else
                ' Clearing the item key means the next save allocates a fresh PackingBomItem_Index
                ' for this row instead of overwriting a stored item.
                Me.grdItem.Rows(RowIndex).Cells("ColIndex").Value = ""
                Me.grdItem.Rows(RowIndex).Cells("ColProductName").Value = ""
                Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = ""
                Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = ""
                ' ColIndex was just cleared, so Sku_Index is blank here and the package step below
                ' is skipped.
                Sku_Index = Me.grdItem.Rows(RowIndex).Cells("ColIndex").Value
            End If

            If Sku_Index <> "" Then
                ' A negative result shows a message and exits early, so getPackingStatus is not
                ' called for this row.
                If getSKU_Package(Sku_Index, RowIndex) < 0 Then
                    W_Language.W_MSG_Information_ByIndex(500004)
                    Exit Sub
                Else
                    ' A non-blank ColIndex Tag takes precedence as the unit. Otherwise the SKU's
                    ' default package key is used, for example Tag "P1" when the package shown at
                    ' the previous step was "Box".
                    If Not Me.grdItem.Rows(RowIndex).Cells("ColIndex").Tag = "" Then
                        Me.grdItem.Rows(RowIndex).Cells("ColUnit").Value = Me.grdItem.Rows(RowIndex).Cells("ColIndex").Tag
                        Me.grdItem.Rows(RowIndex).Cells("ColUnit").Tag = Me.grdItem.Rows(RowIndex).Cells("ColIndex").Tag
                    Else
                        Me.grdItem.Rows(RowIndex).Cells("ColUnit").Value = Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                        Me.grdItem.Rows(RowIndex).Cells("ColUnit").Tag = Me.grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                    End If
                End If

            End If
            getPackingStatus(RowIndex)
        Catch ex As Exception
            Throw ex
        Finally
            oSKU = Nothing
            Datatable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 after replacing the row's ColUnit cell with a new combo cell bound to the SKU's
    ''' own packages, so each row can offer a different list. It returns -1 when the SKU has no
    ''' packages or the query fails, and on failure it also shows the error. Swapping the cell drops
    ''' its old value, which is why the caller sets the unit again.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer) As Integer
        Try
            Dim oSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
            Dim DataTable As New DataTable
            oSKU.getSKU_Package(Sku_Index)
            DataTable = oSKU.DataTable
            If DataTable.Rows.Count > 0 Then
                Dim cboCB As New DataGridViewComboBoxCell
                cboCB.DisplayMember = "Package"
                cboCB.ValueMember = "Package_Index"
                cboCB.DataSource = DataTable
                Me.grdItem.Rows(RowIndex).Cells("ColUnit") = cboCB
                getSKU_Package = 1
            Else
                getSKU_Package = -1
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Saving requires a header SKU id. Header numbers are converted from text, so blank or
    ''' non-numeric weight or volume text throws; the exception is caught below, shown as an error,
    ''' and nothing is saved.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtSku_Id.Text = "" Then
            W_Language.W_MSG_Information_ByIndex(30)

            Exit Sub
        End If
        Dim oPackBomHeader As tb_PackingBom = New tb_PackingBom()
        Dim oPackingBomItem As tb_PackingBomItem
        Dim ListPackingBomItem As New List(Of tb_PackingBomItem)
        Try
            ''' HEAD '''
            Select Case SaveType
                ' Only insert mode draws a new recipe key; update mode keeps the Bom_Index it
                ' loaded.
                Case 0
                    Dim oRunNumber As New WMS_STD_Formula.Sy_AutoNumber
                    Bom_Index = oRunNumber.getSys_Value("PackingBom_Index")
                    oRunNumber = Nothing
            End Select
            With oPackBomHeader
                .Qty = 0
                .Weight = 0
                .VolumeX = 0
                .VolumeY = 0
                .VolumeZ = 0
                .Volume = 0
                .PackingBom_Index = Bom_Index
                If Trim(Me.PackingBom_Id) = "" Then
                    Dim oDocNumber As New WMS_STD_Formula.Sy_DocumentNumber
                    .PackingBom_Id = oDocNumber.getAuto_DocumentNumber("PBM", "PackingBom_Id", "tb_PackingBom")
                    oDocNumber = Nothing
                Else
                    .PackingBom_Id = Me.PackingBom_Id
                End If
                .Sku_Index = CType(txtSku_Id.Tag, String)
                .Package_Index = cboUnit.SelectedValue
                .Weight = CType(txtWeight.Text, Double)
                .VolumeX = CType(txtVolumeX.Text, Double)
                .VolumeY = CType(txtVolumeY.Text, Double)
                .VolumeZ = CType(txtVolumeZ.Text, Double)
                .Volume = CType(txtVolume.Text, Double)
                .comment = txtComment.Text
            End With
            ''' ITEM '''
            Dim loop_Row As Integer = 0
            With Me.grdItem
                ' The loop stops at Count - 2 so the grid's trailing new-entry row is skipped. For
                ' example, two items plus the new row give Count 3, so rows 0 and 1 are saved.
                For loop_Row = 0 To .Rows.Count - 2
                    oPackingBomItem = New tb_PackingBomItem

                    ' Under late binding, a Nothing cell value compares equal to "", so rows with
                    ' no stored key at all also get a new item key.
                    If .Rows(loop_Row).Cells("ColIndex").Value = "" Then
                        Dim oRunNumber As New WMS_STD_Formula.Sy_AutoNumber
                        oPackingBomItem.PackingBomItem_Index = oRunNumber.getSys_Value("PackingBomItem_Index")
                        oRunNumber = Nothing
                    Else
                        oPackingBomItem.PackingBomItem_Index = .Rows(loop_Row).Cells("ColIndex").Value.ToString
                    End If

                    If .Rows(loop_Row).Cells("ColSku_Index").Value IsNot Nothing Then
                        oPackingBomItem.Sku_Index = .Rows(loop_Row).Cells("ColSku_Index").Value.ToString
                    End If
                    If .Rows(loop_Row).Cells("ColQty").Value IsNot Nothing Then
                        ' A blank or non-numeric quantity throws here and ends the whole save.
                        oPackingBomItem.Qty = CType(.Rows(loop_Row).Cells("ColQty").Value.ToString, Double)
                    End If
                    If .Rows(loop_Row).Cells("ColUnit").Value IsNot Nothing Then
                        oPackingBomItem.Package_Index = .Rows(loop_Row).Cells("ColUnit").Value.ToString
                    End If
                    If .Rows(loop_Row).Cells("ColUnit").Value Is Nothing Then
                        oPackingBomItem.Package_Index = ""
                    End If
                    If .Rows(loop_Row).Cells("ColComment").Value IsNot Nothing Then
                        oPackingBomItem.comment = .Rows(loop_Row).Cells("ColComment").Value.ToString
                    End If
                    If .Rows(loop_Row).Cells("ColComment").Value Is Nothing Then
                        oPackingBomItem.comment = ""
                    End If
                    If .Rows(loop_Row).Cells("ColStatus").Value IsNot Nothing Then
                        oPackingBomItem.ItemStatus_Index = .Rows(loop_Row).Cells("ColStatus").Value.ToString
                    End If
                    If .Rows(loop_Row).Cells("ColStatus").Value Is Nothing Then
                        oPackingBomItem.ItemStatus_Index = ""
                    End If
                    ListPackingBomItem.Add(oPackingBomItem)
                Next
            End With
            Dim Result = ""
            Select Case Me.SaveType
                Case 0
                    Dim ObjTrans As New PackingBomTransaction(PackingBomTransaction.enuOperation_Type.Add, oPackBomHeader, ListPackingBomItem)
                    Result = ObjTrans.SaveData
                    ObjTrans = Nothing

                Case 1
                    Dim ObjTrans As New PackingBomTransaction(PackingBomTransaction.enuOperation_Type.Update, oPackBomHeader, ListPackingBomItem)
                    Result = ObjTrans.SaveData
                    ObjTrans = Nothing

            End Select
            ' A non-blank result counts as success. Save and delete are then disabled so the same
            ' rows are not submitted again, and cancelling the recipe becomes possible.
            If Result <> "" Then
                W_Language.W_MSG_Information_ByIndex(1)
                Me.btnSave.Enabled = False
                Me.btnDelete.Enabled = False
                Me.btnCancelBom.Enabled = True
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            ListPackingBomItem = Nothing
        Finally
            ListPackingBomItem = Nothing
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Volume is the product of the three dimensions, for example 2 × 3 × 4 = 24. The text converts
    ''' implicitly, so blank or non-numeric text throws; when called from
    ''' cboUnit_SelectionChangeCommitted, that handler catches it.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        Dim VolumeX As Double = txtVolumeX.Text
        Dim VolumeY As Double = txtVolumeY.Text
        Dim VolumeZ As Double = txtVolumeZ.Text
        Dim Volume As Double = 0
        Volume = VolumeX * VolumeY * VolumeZ
        txtVolume.Text = Volume
    End Sub

    ''' <summary>
    ''' Deletes the current row after confirmation, but never when only the new-entry row exists and
    ''' not when the row has neither status nor SKU. Insert mode only removes the grid row. Update
    ''' mode also removes a stored item through the data layer before dropping the row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim ObjTrans As PackingBomTransaction
        If Me.grdItem.Rows.Count <= 1 Then
            Exit Sub
        End If
        If grdItem.Rows(Me.grdItem.CurrentRow.Index).Cells("ColStatus").Value Is Nothing And grdItem.Rows(Me.grdItem.CurrentRow.Index).Cells("ColSKU_Id").Value Is Nothing Then
            Exit Sub
        End If
        Select Case Me.SaveType
            Case 0
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.Yes Then
                    Me.grdItem.Rows.RemoveAt(Me.grdItem.CurrentRow.Index)
                End If
            Case 1

                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.Yes Then
                    Dim strResult As String
                    Dim PackingBom_Index As String
                    Dim PackingBomItem_Index As String
                    PackingBom_Index = Bom_Index
                    ' A row with no stored key exists only on screen, so removing it from the grid
                    ' is enough.
                    If Me.grdItem.Rows(Me.grdItem.CurrentRow.Index).Cells("ColIndex").Value Is Nothing Then
                        Me.grdItem.Rows.RemoveAt(Me.grdItem.CurrentRow.Index)
                        Exit Sub
                    End If
                    PackingBomItem_Index = Me.grdItem.Rows(Me.grdItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                    ObjTrans = New PackingBomTransaction(PackingBomTransaction.enuOperation_Type.Remove, PackingBom_Index, PackingBomItem_Index)
                    strResult = ObjTrans.SaveData
                    ObjTrans = Nothing
                    ' The grid row is removed whatever the result, and the message that follows
                    ' reports whether the stored delete succeeded.
                    Me.grdItem.Rows.RemoveAt(Me.grdItem.CurrentRow.Index)
                    Me.grdItem.Refresh()
                    Me.grdItem.Update()
                    If strResult <> "" Then
                        W_Language.W_MSG_Information_ByIndex(1)

                    Else
                        W_Language.W_MSG_Information_ByIndex(2)

                    End If
                Else
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Clicking the popup button column opens the product picker. Writing the chosen Sku_ID into
    ''' ColSKU_Id raises grdItem_CellValueChanged, which fills the rest of the row.
    ''' </summary>
    Private Sub grdItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellClick
        Try
            If e.RowIndex <= -1 Then Exit Sub

            Dim Col As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            If Col = "btn_SKU_Popup" Then
                Dim frmProductPopup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "")
                frmProductPopup.ShowDialog()
                frmProductPopup.Close()
                Me.grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value = frmProductPopup.Sku_ID
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub cboUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnit.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' After confirmation, cancels every recipe held for the header SKU key, then empties the grid
    ''' and returns the form to insert mode with save and delete enabled again.
    ''' </summary>
    Private Sub btnCancelBom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelBom.Click
        Try
            If W_Language.W_MSG_Confirm("ท่านต้องการยกเลิกสูตรสินค้านี้ ใช่หรือไม่") = System.Windows.Forms.DialogResult.Yes Then

                Dim oBomHeader As New tb_PackingBom
                oBomHeader.CancelBom(txtSku_Id.Tag)
                W_Language.W_MSG_Information("ทำการยกเลิก สูตรสินค้านี้ ทั้งหมด เรียบร้อยแล้ว")
                grdItem.Rows.Clear()
                Me.SaveType = 0
                Me.btnDelete.Enabled = True
                Me.btnSave.Enabled = True
                Me.btnCancelBom.Enabled = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the user commits a unit choice. It first copies that package's dimensions and
    ''' weight into the header and recomputes the volume.
    ''' </summary>
    Private Sub cboUnit_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnit.SelectionChangeCommitted
        Try
            Dim oPackage As ms_Package = New ms_Package(WMS_STD_Master_Datalayer.ms_Package.enuOperation_Type.SEARCH)
            Dim Datatable As New DataTable
            oPackage.SelectData_ByIndex(Me.cboUnit.SelectedValue)
            Datatable = oPackage.GetDataTable
            If Datatable.Rows.Count > 0 Then
                Dim rowtable As DataRow = Datatable.Rows(0)
                Me.txtVolumeX.Text = rowtable("Dimension_Len").ToString()
                Me.txtVolumeY.Text = rowtable("Dimension_Wd").ToString()
                Me.txtVolumeZ.Text = rowtable("Dimension_Hi").ToString()
                ' Called after the three dimensions are filled so the volume uses the new
                ' package's sizes.
                btnCalculate_Click(sender, e)
                Me.txtWeight.Text = rowtable("Weight").ToString()
                rowtable = Nothing
            End If


            ' The grid is cleared because getPackingBomItem relies on an empty grid, and the form
            ' falls back to a new recipe with no document number.
            Me.grdItem.Rows.Clear()
            Me.SaveType = 0
            Me.PackingBom_Id = ""
            Me.btnDelete.Enabled = True
            Me.btnSave.Enabled = True
            Me.btnCancelBom.Enabled = False

            Dim oPackingItem As New WMS_STD_Master_Datalayer.tb_PackingBomItem
            Dim DataTablea As New DataTable


            ' Looks for a recipe already stored for this SKU and package. A match loads it over
            ' the values just copied and switches the form to update mode.
            oPackingItem.getPackingBomItem_BySKU_Package(Me.txtSku_Id.Tag, Me.cboUnit.SelectedValue)

            DataTablea = oPackingItem.GetDataTable
            If DataTablea.Rows.Count > 0 Then
                ' Loads that recipe's header and items into the screen.
                Me.Bom_Index = DataTablea.Rows(0)("PackingBom_Index").ToString
                Me.getPackingBomHeader(Me.Bom_Index)
                Me.getPackingBomItem(Me.Bom_Index)
                Me.btnCancelBom.Enabled = True
                Me.SaveType = 1
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
