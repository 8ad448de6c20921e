' Fills a receiving order's line-item grid from master data and loads the lookup lists its combo
' columns use. When a SKU code is entered, getSKU_Detail first sets form-level defaults on the row
' (location, quantity, consignee, reference numbers, lot stamp). It then copies the SKU's master
' fields and derives volume and weight. Next it rebuilds the row's package, handling-type and
' item-status cells through the other lookup methods here. The remaining methods bind shared combo
' lists or the pallet grid, or resolve one item status or item definition onto a row. All of them
' work on the row that the RowIndex argument names and pass data-layer exceptions on to the
' caller.
Imports WMS_SM_Formula.All_Function
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When non-empty, this location replaces both an empty location and the SKU's default location
    ''' on every line that getSKU_Detail fills.
    ''' </summary>
    Private _Location_Alias As String

    ''' <summary>
    ''' Grid columns of grdOrderItem; getSKU_Detail fills their cells by column name, so the names
    ''' in those string lookups must match these declarations.
    ''' </summary>
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductName_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Brand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Package_ItemQty As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Width_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Long_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Height_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DimensionType_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column-level combo whose list of pallet types getPalletType binds once for all rows.
    ''' </summary>
    Friend WithEvents cbo_PalletType As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' Looks up Sku_Id and fills the row at RowIndex with its data. Defaults are written first, SKU
    ''' fields next, and the per-row combo cells are rebuilt last, so a later step can override an
    ''' earlier one.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim ms_SKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Dim sku_index As String
        Dim Package_Index As String = ""
        Dim package_Plan As String
        Package_Index = ""
        sku_index = ""
        package_Plan = ""
        Try
            ms_SKU.getSKU_Detail(Sku_Id)
            dt = ms_SKU.DataTable
            ' No SKU matched. An empty code leaves the row as it is and returns quietly; a
            ' non-empty unknown code shows a message and blanks the row's SKU fields, setting
            ' quantity and the five tax cells to "0".
            If dt.Rows.Count = 0 Then
                If Sku_Id = "" Then
                    Exit Sub
                End If

                WMS_SM_Formula.W_Language.W_MSG_Information("ไม่พบรหัส SKU นี้ ในฐานข้อมูล กรุณาป้อนรหัส SKU ใหม่อีกครั้ง")

                Me.grdOrderItem.Rows(RowIndex).Cells("col_SKU_Id").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_SKU_Description").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_ProductName_th").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Tag = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value = "0"
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Customer_SKU_ID").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Supplier_SKU_ID").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Brand").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Model").Value = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Tax1").Value = "0"
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Tax2").Value = "0"
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Tax3").Value = "0"
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Tax4").Value = "0"
                Me.grdOrderItem.Rows(RowIndex).Cells("col_Tax5").Value = "0"
            Else
                grdOrderItem.Rows(RowIndex).Cells("chk_Mfg_Date").Value = False
                grdOrderItem.Rows(RowIndex).Cells("chkExp_Date").Value = False

                ' Location priority runs from lowest to highest: the SKU's default location if
                ' that setting is on, then _Location_Alias, then an empty value whenever the
                ' location column is hidden. For example, a default of "A01" with _Location_Alias
                ' "B02" ends as "B02", or "" if Col_location is not visible.
                If USE_DEFAULT_LOCATION_SKU() Then
                    If dt.Rows.Count > 0 Then grdOrderItem.Rows(RowIndex).Cells("Col_location").Value = dt.Rows(0)("Location_Alias").ToString
                End If

                If _Location_Alias <> "" Then
                    grdOrderItem.Rows(RowIndex).Cells("Col_location").Value = _Location_Alias
                End If

                If Col_location.Visible = False Then
                    grdOrderItem.Rows(RowIndex).Cells("Col_location").Value = ""
                End If


                ' A positive _DEFAULT_QTY pre-fills the quantity, and the volume and weight below
                ' are computed from it.
                If _DEFAULT_QTY > 0 Then
                    grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value = _DEFAULT_QTY
                End If

                ' Copies the header consignee onto the line only when a consignee has been chosen,
                ' that is, when the ID box's Tag is non-empty.
                If txtConsignee_ID.Tag <> "" Then
                    grdOrderItem.Rows(RowIndex).Cells("Col_Consignee").Tag = txtConsignee_ID.Tag
                    grdOrderItem.Rows(RowIndex).Cells("Col_Consignee").Value = txtConsignee_Name.Text
                End If

                ' _Auto_Fill_Ref1_To and _Auto_Fill_Ref2_To name grid columns. Each header
                ' reference number is copied only if its target name is set and that column
                ' exists, so a misconfigured name is skipped instead of failing.
                If _Auto_Fill_Ref1_To <> "" Then
                    If grdOrderItem.Columns.Contains(_Auto_Fill_Ref1_To) Then
                        grdOrderItem.Rows(RowIndex).Cells(_Auto_Fill_Ref1_To).Value = txtRef_No1.Text
                    End If
                End If

                If _Auto_Fill_Ref2_To <> "" Then
                    If grdOrderItem.Columns.Contains(_Auto_Fill_Ref2_To) Then
                        grdOrderItem.Rows(RowIndex).Cells(_Auto_Fill_Ref2_To).Value = txtRef_No2.Text
                    End If
                End If

                ' With system lots on, col_Reference2 gets today's date as an eight-digit yyyyMMdd
                ' stamp, unless the selected document type equals the configured type that does
                ' not generate lots. In that case the cell is blanked.
                If _USE_Gen_SystemLOT Then
                    If cboDocumentType.SelectedValue = GetDocumentType_NotGenSystemLot() Then

                        grdOrderItem.Rows(RowIndex).Cells("col_Reference2").Value = ""

                    Else

                        Dim Currdate As DateTime = DateTime.Now

                        Dim strdate As String = Currdate.ToString("yyyyMMdd")
                        grdOrderItem.Rows(RowIndex).Cells("col_Reference2").Value = strdate

                    End If
                End If

                If dt.Rows.Count > 0 Then
                    ' The sequence number is the 1-based grid position, so row 0 shows 1.
                    grdOrderItem.Rows(RowIndex).Cells("col_Seq").Value = RowIndex + 1
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value = dt.Rows(0).Item("Sku_Index").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Description").Value = dt.Rows(0).Item("Str1").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_ProductName_th").Value = dt.Rows(0).Item("Product_Name_th").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Tag = dt.Rows(0).Item("Package_Index").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Value = dt.Rows(0).Item("Package").ToString

                    ' Dimension, volume, weight and price cells are written only when the master
                    ' value is non-empty, so an earlier value in those cells survives a blank
                    ' master field. An empty DimensionType_Id shows a fixed placeholder text
                    ' instead.
                    If dt.Rows(0).Item("DimensionRatio").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_DimensionRatio").Value = dt.Rows(0).Item("DimensionRatio").ToString
                    If dt.Rows(0).Item("DimensionType_Id").ToString <> "" Then
                        grdOrderItem.Rows(RowIndex).Cells("Col_DimensionType_Id").Value = dt.Rows(0).Item("DimensionType_Id").ToString
                    Else
                        grdOrderItem.Rows(RowIndex).Cells("Col_DimensionType_Id").Value = "ไม่ระบุ"
                    End If
                    If dt.Rows(0).Item("Unit_Width").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_Width_PerPackage").Value = dt.Rows(0).Item("Unit_Width").ToString
                    If dt.Rows(0).Item("Unit_Length").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_Long_PerPackage").Value = dt.Rows(0).Item("Unit_Length").ToString
                    If dt.Rows(0).Item("Unit_Height").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_Height_PerPackage").Value = dt.Rows(0).Item("Unit_Height").ToString
                    If dt.Rows(0).Item("Unit_Volume").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_Volume_PerPackage").Value = dt.Rows(0).Item("Unit_Volume").ToString
                    If dt.Rows(0).Item("UnitWeight").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_Weight_PerPackage").Value = dt.Rows(0).Item("UnitWeight").ToString
                    If dt.Rows(0).Item("Price1").ToString <> "" Then grdOrderItem.Rows(RowIndex).Cells("col_ItemPrice").Value = dt.Rows(0).Item("Price1").ToString

                    ' Empty unit weight or volume is replaced by 0 in the lookup table itself, so
                    ' the CDbl conversions below receive a number rather than an empty string.
                    If dt.Rows(0).Item("UnitWeight").ToString = "" Then dt.Rows(0).Item("UnitWeight") = 0
                    If dt.Rows(0).Item("Unit_Volume").ToString = "" Then dt.Rows(0).Item("Unit_Volume") = 0

                    ' Total volume and weight are unit values times quantity when a non-zero
                    ' quantity is present. For example, Unit_Volume 0.5 with col_Qty 4 gives
                    ' col_Volume 2. With no quantity or a zero quantity, the per-package values
                    ' are copied unchanged.
                    If grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value IsNot Nothing Then
                        If grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value <> 0 Then
                            grdOrderItem.Rows(RowIndex).Cells("col_Volume").Value = CDbl(dt.Rows(0).Item("Unit_Volume").ToString) * CDbl(grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value)
                            grdOrderItem.Rows(RowIndex).Cells("col_Weight").Value = CDbl(dt.Rows(0).Item("UnitWeight").ToString) * CDbl(grdOrderItem.Rows(RowIndex).Cells("col_Qty").Value)
                        Else
                            grdOrderItem.Rows(RowIndex).Cells("col_Volume").Value = dt.Rows(0).Item("Unit_Volume").ToString
                            grdOrderItem.Rows(RowIndex).Cells("col_Weight").Value = dt.Rows(0).Item("UnitWeight").ToString
                        End If
                    Else
                        grdOrderItem.Rows(RowIndex).Cells("col_Volume").Value = dt.Rows(0).Item("Unit_Volume").ToString
                        grdOrderItem.Rows(RowIndex).Cells("col_Weight").Value = dt.Rows(0).Item("UnitWeight").ToString
                    End If
                    ' The SKU's item package index is kept so that it can replace, at the end, the
                    ' first-row default that get_Package selects.
                    If Not dt.Rows(0).Item("Item_Package_Index") Is Nothing Then Package_Index = dt.Rows(0).Item("Item_Package_Index").ToString
                    sku_index = grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value

                    grdOrderItem.Rows(RowIndex).Cells("col_Customer_SKU_ID").Value = dt.Rows(0).Item("str4").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_Supplier_SKU_ID").Value = dt.Rows(0).Item("str5").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_Brand").Value = dt.Rows(0).Item("Brand").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_Model").Value = dt.Rows(0).Item("Model").ToString
                    grdOrderItem.Rows(RowIndex).Cells("col_Tax1").Value = "0.00"
                    grdOrderItem.Rows(RowIndex).Cells("col_Tax2").Value = "0.00"
                    grdOrderItem.Rows(RowIndex).Cells("col_Tax3").Value = "0.00"
                    grdOrderItem.Rows(RowIndex).Cells("col_Tax4").Value = "0.00"
                    grdOrderItem.Rows(RowIndex).Cells("col_Tax5").Value = "0.00"
                    ' Date cells are recalculated once the SKU data is on the row.
                    CalcualateDate_In_Gridview(RowIndex)
                Else
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value = ""
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Description").Value = ""
                    grdOrderItem.Rows(RowIndex).Cells("col_ProductName_th").Value = ""
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Value = ""
                    grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Tag = ""
                    sku_index = grdOrderItem.Rows(RowIndex).Cells("col_SKU_Index").Value
                    package_Plan = ""
                End If

                ' The planned package index stored in col_Plan_Package's Tag, or "" when that Tag
                ' is empty, is passed to getSKU_Package.
                If Not grdOrderItem.Rows(RowIndex).Cells("col_Plan_Package").Tag Is Nothing Then
                    package_Plan = grdOrderItem.Rows(RowIndex).Cells("col_Plan_Package").Tag.ToString
                Else
                    package_Plan = ""
                End If

                If sku_index <> "" Then
                    ' A negative result from getSKU_Package shows a warning and stops.
                    ' Item-package, handling-type and item-status cells are then left as they
                    ' were.
                    If Me.getSKU_Package(sku_index, package_Plan, RowIndex) < 0 Then
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(WMS_SM_Formula.W_Language.Warning_Msg.Msg_500004)
                        Exit Sub
                    End If

                    ' The item-package list is rebuilt only when that column is visible. If the
                    ' SKU has no item packages, the cell is cleared, a warning is shown and the
                    ' method stops.
                    If grdOrderItem.Rows(RowIndex).Cells("cbo_Package_ItemQty").Visible Then
                        If get_Package(RowIndex, sku_index) = False Then
                            grdOrderItem.Rows(RowIndex).Cells("cbo_Package_ItemQty").Value = ""
                            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(WMS_SM_Formula.W_Language.Warning_Msg.Msg_500008)
                            Exit Sub
                        End If
                    End If
                    getgrdHandlingType(RowIndex)

                    If Package_Index <> "" Then
                        grdOrderItem.Rows(RowIndex).Cells("cbo_Package_ItemQty").Value = Package_Index
                    End If
                    ' The receive package defaults to the SKU's package index, which was kept in
                    ' col_SKU_Package's Tag at 126, and the same index goes into the Tag.
                    grdOrderItem.Rows(RowIndex).Cells("cbo_Receive_Package").Value = grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Tag.ToString
                    grdOrderItem.Rows(RowIndex).Cells("cbo_Receive_Package").Tag = grdOrderItem.Rows(RowIndex).Cells("col_SKU_Package").Tag
                    getDocumentType_Itemstatus(RowIndex)
                End If
            End If
        Catch ex As Exception
            ' Errors are passed to the caller. The Finally block only drops the local references.
            Throw ex
        Finally
            ms_SKU = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh combo cell for this row alone, listing item packages. With a SKU index the
    ''' list is limited to that SKU's item packages; with an empty index it lists every item package
    ''' except index -1. It selects the first entry and returns True, or returns False with the cell
    ''' untouched when the list is empty.
    ''' </summary>
    Private Function get_Package(ByVal RowIndex As Integer, ByVal Sku_index As String) As Boolean
        Dim sqlcmd As New WMS_SM_Formula.SQLCommands
        Dim dt_Temp As New DataTable

        Try
            If Sku_index = "" Then
                sqlcmd.SQLComand("select package_index,Description from ms_package where package_index not in ('-1') and isItem_Package=1")
                dt_Temp = sqlcmd.DataTable
            Else
                Dim ms_Package As New WMS_STD_Master_Datalayer.ms_Package(WMS_STD_Master_Datalayer.ms_Package.enuOperation_Type.SEARCH)

                ms_Package.GetItemPackage_Search(Sku_index, 1, "")
                dt_Temp = ms_Package.GetDataTable
            End If
            ' A new cell per call gives each row its own package list, since different SKUs offer
            ' different packages.
            Dim cboPackage As New DataGridViewComboBoxCell
            cboPackage.DisplayMember = "Description"
            cboPackage.ValueMember = "Package_Index"
            cboPackage.DataSource = dt_Temp

            If dt_Temp.Rows.Count > 0 Then
                W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_Package_ItemQty", cboPackage)
                grdOrderItem.Rows(RowIndex).Cells("cbo_Package_ItemQty").Value = dt_Temp.Rows(0)("Package_Index").ToString
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            sqlcmd = Nothing
            dt_Temp = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Gives the row a new combo cell listing all handling types and selects the first one. An
    ''' empty handling-type table makes dt.Rows(0) throw, and that exception is passed to the
    ''' caller.
    ''' </summary>
    Private Sub getgrdHandlingType(ByVal RowIndex As Integer)
        Dim iFrom As Integer = 0
        Dim ms_HandlingType As New GarteMex.tb_HandlingType(GarteMex.tb_HandlingType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            Dim cbo As New DataGridViewComboBoxCell
            ms_HandlingType.GetAllAsDataTable()
            dt = ms_HandlingType.DataTable
            With cbo
                .DisplayMember = "Description"
                .ValueMember = "HandlingType_Index"
                .DataSource = dt
            End With
            W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_HandlingType", cbo)
            grdOrderItem.Rows(RowIndex).Cells("cbo_HandlingType").Value = dt.Rows(0).Item("HandlingType_Index").ToString
        Catch ex As Exception
            Throw ex
        Finally
            ms_HandlingType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Reads the DocumentType_Index_NotGenSystemLot setting and returns its Config_Value, or "" if
    ''' the setting is absent. Errors here are shown in a message and "" is returned, so the caller
    ''' at 107 then treats the document type as lot-generating.
    ''' </summary>
    Public Function GetDocumentType_NotGenSystemLot()
        Dim r As String = ""
        Dim ms_Config As New WMS_SM_Formula.config_CustomSetting
        Dim dt_temp As New DataTable
        Try
            ms_Config.GetConfig_Value("DocumentType_Index_NotGenSystemLot", "")
            dt_temp = ms_Config.DataTable
            If dt_temp.Rows.Count > 0 Then r = dt_temp.Rows(0).Item("Config_Value").ToString
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)

        Finally
            dt_temp = Nothing
            ms_Config = Nothing

        End Try
        Return r
    End Function
    ''' <summary>
    ''' Resolves ItemStatus_Id to its index, which goes in the Tag, and its name, which goes in the
    ''' Value, on the row's cbo_ItemStatus cell. An unknown ID blanks both. The second block runs
    ''' only after a match and writes the same index and name again.
    ''' </summary>
    Private Sub getItemStatus_To_LineItem(ByVal ItemStatus_Id As String, ByVal RowIndex As Integer)
        Dim ms_ItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Dim ItemStatus As String = ""
        Try
            ms_ItemStatus.getItemStatus(ItemStatus_Id)
            dt = ms_ItemStatus.DataTable
            If dt.Rows.Count > 0 Then
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = dt.Rows(0).Item("ItemStatus_Index").ToString
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt.Rows(0).Item("ItemStatus").ToString
                ItemStatus = grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag
            Else
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ""
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = ""
            End If
            If ItemStatus <> "" Then
                If Not grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = "" Then
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ItemStatus
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt.Rows(0).Item("ItemStatus").ToString
                Else
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ""
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = ""
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ms_ItemStatus = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Resolves ItemDefinition_Id onto the row's col_ItemDefinition cell, with the index in the
    ''' Tag. On a match the displayed value ends up as ItemDefinition_Name_th, which replaces the
    ''' ItemDefinition_Name written just before. An unknown ID blanks both Tag and Value.
    ''' </summary>
    Private Sub getItemDefinition_To_LineItem(ByVal ItemDefinition_Id As String, ByVal RowIndex As Integer)
        Dim ms_ItemDefine As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Dim ItemDefinition As String = ""
        Try
            ms_ItemDefine.getItemDefinition(ItemDefinition_Id)
            dt = ms_ItemDefine.DataTable
            If dt.Rows.Count > 0 Then
                grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = dt.Rows(0).Item("ItemDefinition_Index").ToString
                grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = dt.Rows(0).Item("ItemDefinition_Name").ToString
                ItemDefinition = grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag
            Else
                grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ""
                grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = ""
            End If
            If ItemDefinition <> "" Then
                If Not grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = "" Then
                    grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ItemDefinition
                    grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = dt.Rows(0).Item("ItemDefinition_Name_th").ToString
                Else
                    grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ""
                    grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = ""
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ms_ItemDefine = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the pallet-type list to the whole cbo_PalletType column, showing Pallet_Name and
    ''' storing PalletType_Index.
    ''' </summary>
    Private Sub getPalletType()
        Dim ms_PalletType As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ms_PalletType.getPalletType()
            dt = ms_PalletType.DataTable
            With Me.cbo_PalletType

                .DisplayMember = "Pallet_Name"
                .ValueMember = "PalletType_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_PalletType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds grdPallet by hand, one row per pallet type, in the order the history table returns
    ''' them.
    ''' </summary>
    Private Sub getPalletTypeToGRD()
        Dim ms_PalletType As New WMS_STD_Master_Datalayer.tb_PalletType_History
        Dim dt As New DataTable
        Try
            ms_PalletType.getPalletType()
            dt = ms_PalletType.DataTable
            ' The DataSource is cleared first because a WinForms grid that is still data-bound
            ' does not allow Rows.Clear.
            grdPallet.DataSource = Nothing
            grdPallet.Rows.Clear()
            ' After the clear, rows are added from index 0 in order, so Rows(i) is always the row
            ' just added for table row i.
            For i As Integer = 0 To dt.Rows.Count - 1
                With Me.grdPallet
                    grdPallet.Rows.Add()
                    .Rows(i).Cells("col_Palletindex").Value = dt.Rows(i).Item("PalletType_Index").ToString
                    .Rows(i).Cells("col_PalletType").Value = dt.Rows(i).Item("Pallet_Name").ToString
                    .Rows(i).Cells("col_Palletqty").Value = dt.Rows(i).Item("PalletQTY").ToString
                End With
            Next

            ' Only the first pallet row starts with a used-pallet count of "0". The other rows are
            ' left empty; with no pallet type there is no row.
            If grdPallet.Rows.Count > 0 Then grdPallet.Rows(0).Cells("col_UsePallet").Value = "0"
        Catch ex As Exception
            Throw ex
        Finally
            ms_PalletType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the item-status list to the whole cbo_ItemStatus column, showing ItemStatus and
    ''' storing ItemStatus_Index. getItemStatus_To_LineItem later sets single cells of that column.
    ''' </summary>
    Private Sub getItemStatus()
        Dim ms_ItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ms_ItemStatus.getItemStatus()
            dt = ms_ItemStatus.DataTable
            With Me.cbo_ItemStatus

                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_ItemStatus = Nothing
            dt = Nothing
        End Try
    End Sub
    Private Sub getItemDefinition()
        Dim ms_ItemDefine As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ms_ItemDefine.getItemDefinition()
            dt = ms_ItemDefine.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            ms_ItemDefine = Nothing
            dt = Nothing
        End Try
    End Sub

End Class
