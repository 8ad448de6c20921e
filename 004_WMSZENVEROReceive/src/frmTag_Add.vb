' Builds and saves tag records that split one order item's or one SKU's quantity, weight and
' volume across several tags. Before showing the form, the caller sets objStatus, and also
' Order_Index for ADDNEW or TagNO for UPDATE, because the Load handler reads them at once. Load
' seeds the next tag number and index from sy_Autonumber, fills the combos, then loads the order
' or the existing tag. The user picks a SKU and enters totals and a tag count; generation then
' fills the grid with chained tag numbers and split amounts, and editing a cell rescales one row.
' Save validates the grid, writes each row through tb_TAG, and in ADDNEW writes the last tag
' number and index back to sy_Autonumber.
Imports WMS_SM_Formula
Imports GarteMex

Public Class frmTag_Add
#Region "Constant Type Code"
    ''' <summary>
    ''' Mode the form runs in. The form's own code only branches on ADDNEW and UPDATE; any other
    ''' value falls through every Select Case here, so Load locks no fields and Save neither
    ''' validates nor writes rows.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        NULL = 5
    End Enum
#End Region

#Region "Properties"
    ''' <summary>
    ''' Keys of the records the form is working on. They are kept in fields rather than controls so
    ''' that Load, the popups and Save can share them.
    ''' </summary>
    Private _SKU_Index As String
    Private _Supplier_Index As String
    Private _Customer_Index As String
    Private _Order_index As String
    Private _OrderItem_Index As String
    ''' <summary>
    ''' Starting tag index read at Load. Generation derives the first row's TAG_Index from it.
    ''' </summary>
    Private _TAG_Index As String
    ''' <summary>
    ''' Tag number of an existing tag. GetTag searches by it, and Save writes it to every row in
    ''' UPDATE mode, so it must be set before an UPDATE-mode form is shown.
    ''' </summary>
    Private _TagNO As String
    ''' <summary>
    ''' Read by Load and Save to choose between the ADDNEW and UPDATE paths.
    ''' </summary>
    Private _objStatus As enuOperation_Type
    Public Property TAG_Index() As String
        Get
            Return CType(_TAG_Index, String)
        End Get
        Set(ByVal Value As String)
            _TAG_Index = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return _Order_index
        End Get
        Set(ByVal Value As String)
            _Order_index = Value
        End Set
    End Property
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
        End Set
    End Property
    Public Property TagNO() As String
        Get
            Return CType(_TagNO, String)
        End Get
        Set(ByVal Value As String)
            _TagNO = Value
        End Set
    End Property
    Public Property objStatus() As enuOperation_Type
        Get
            Return CType(_objStatus, enuOperation_Type)
        End Get
        Set(ByVal Value As enuOperation_Type)
            _objStatus = Value
        End Set
    End Property
#End Region

#Region "Sub & Function"
    ''' <summary>
    ''' Language switching runs first, so every label is localized before " (Begin)" is appended to
    ''' lblTagNo below.
    ''' </summary>
    Private Sub frmMainTagBarCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Language Control
        Dim w_lang As New W_Language(W_Language.enmLanguage.Thai)
        w_lang.SwitchLanguage(Me)

        'Language Grid
        w_lang.SW_Language_Column(Me, grdTag)

        ' The tag number shown to the user is the last stored TAG_NO passed through GetSeqIndex
        ' with True. TAG_Index is taken as the stored maximum, unchanged. Generation later derives
        ' row numbers from both values.
        Dim tagNoClass As New Sy_AutoNumber()
        Me.txtTagNo.Text = tagNoClass.SelectLast_Sys_Value("TAG_NO")
        Me.txtTagNo.Text = tagNoClass.GetSeqIndex(txtTagNo.Text, True)

        Me.TAG_Index = CType(tagNoClass.SelectMax_Sys_Value("TAG_Index", False), String)

        ' The status and size combos are bound before GetTag runs, so that GetTag's SelectedValue
        ' assignments can match an item in the list.
        LoadItemStatusToCBO()
        LoadSizeToCBO()

        Select Case Me._objStatus
            ' ADDNEW reads the order header through GetOrder, which expects Order_Index to hold an
            ' existing order.
            Case enuOperation_Type.ADDNEW
                Me.lblTagNo.Text &= " (Begin)"
                GetOrder(Order_Index)
            ' UPDATE loads the saved tag and locks the SKU, quantity, package, weight, volume,
            ' status and size controls. Only the grid values and the header fields stay editable,
            ' and the close button is moved to fit the locked layout.
            Case enuOperation_Type.UPDATE
                GetTag(Me.Order_Index)
                chb_Tag.Enabled = False
                txtSku.ReadOnly = True
                txtSku.BackColor = Color.Gainsboro
                btnSKU.Enabled = False
                txtQTY.ReadOnly = True
                txtQTY.BackColor = Color.Gainsboro
                cboPackage_Index.Enabled = False
                cboPackage_Index.BackColor = Color.Gainsboro
                cboPackage_Index.ForeColor = Color.Black
                txtWeight.ReadOnly = True
                txtWeight.BackColor = Color.Gainsboro
                txtVolume.ReadOnly = True
                txtVolume.BackColor = Color.Gainsboro
                cboItemStatus.Enabled = False
                cboItemStatus.BackColor = Color.Gainsboro
                cboItemStatus.ForeColor = Color.Black
                cboSize.Enabled = False
                cboSize.BackColor = Color.Gainsboro
                cboSize.ForeColor = Color.Black
                btnClose.Location = New Point(406, 373)
        End Select

        ' The grid keeps only its designer columns. Save reads cells by the names col_TAG_No,
        ' col_Index, col_Qty_per_TAG, col_Weight_per_TAG and col_Volume_per_TAG, so the bound
        ' tables must supply data for those columns.
        Me.grdTag.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Binds the item status combo to the full item status list, searched with empty criteria. Each
    ''' item shows its description and carries ItemStatus_Index as its value.
    ''' </summary>
    Private Sub LoadItemStatusToCBO()
        Dim objItemStatusData As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim objData As New DataTable
        objItemStatusData.SearchData_Click("", "")
        objData = objItemStatusData.GetDataTable
        Me.cboItemStatus.DataSource = objData
        Me.cboItemStatus.DisplayMember = "description"
        Me.cboItemStatus.ValueMember = "ItemStatus_Index"
    End Sub

    ''' <summary>
    ''' Binds the size combo to the full size list, searched with empty criteria. Each item shows
    ''' its Description and carries Size_Index as its value.
    ''' </summary>
    Private Sub LoadSizeToCBO()
        Dim objSizeData As New ms_Size(ms_Size.enuOperation_Type.SEARCH)
        Dim objData As New DataTable

        objSizeData.SearchData_Click("", "")
        objData = objSizeData.GetDataTable
        Me.cboSize.DataSource = objData
        Me.cboSize.DisplayMember = "Description"
        Me.cboSize.ValueMember = "Size_Index"
    End Sub

    ''' <summary>
    ''' Looks up the customer whose key is already in Customer_Index. When a row is found, the key
    ''' is reloaded from it and the name is shown; when none is found, both are cleared. Errors are
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub getCustomer()
        Dim objCustomerData As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim objTable As New DataTable

        Try
            objCustomerData.getPopup_Customer("Customer_Index", Customer_Index)
            objTable = objCustomerData.DataTable

            If objTable.Rows.Count > 0 Then
                Customer_Index = objTable.Rows(0)("Customer_Index").ToString
                Me.txtCustomer_Name.Text = objTable.Rows(0)("Customer_Name").ToString
            Else
                Customer_Index = ""
                Me.txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objCustomerData = Nothing
            objTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the order header fields and Customer_Index from the order view, filtered by order
    ''' index with single quotes doubled. It reads Rows(0) without a count check, so an index with
    ''' no matching order raises an error, which is rethrown.
    ''' </summary>
    Private Sub GetOrder(ByVal pstrOrderIndex As String)
        Dim objTB_Order As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim objTable As New DataTable

        Try
            objTB_Order.getOrderView(String.Concat(" AND Order_Index = '", Replace(pstrOrderIndex, "'", "''"), "'"))
            objTable = objTB_Order.GetDataTable

            'Order
            txtOrderNo.Tag = objTable.Rows(0)("Order_Index").ToString
            txtOrderNo.Text = objTable.Rows(0)("Order_No").ToString
            txtOrder_Date.Text = Format(CType(objTable.Rows(0)("Order_Date"), DateTime), "dd/MM/yyyy").ToString
            txtCustomer_Name.Text = objTable.Rows(0)("Customer_Name").ToString
            txtSupplier_Name.Text = objTable.Rows(0)("Supplier_Name").ToString
            txtSupplier_Name.Tag = objTable.Rows(0)("Supplier_Index").ToString

            'Set Customer_Index
            Customer_Index = objTable.Rows(0)("Customer_Index").ToString

            'Flex
            txtRef_No1.Text = objTable.Rows(0)("Ref_No1").ToString
            txtRef_No2.Text = objTable.Rows(0)("Ref_No2").ToString

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the header, item fields and grid from the first tag row whose TAG_No equals the TagNO
    ''' property. The argument passed in plays no part in the filter. When no row matches, the form
    ''' is left unchanged.
    ''' </summary>
    Private Sub GetTag(ByVal pstrOrderIndex As String)
        Dim objTB_Tag As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim objTable As New DataTable

        Try
            objTB_Tag.getView_Tag(String.Concat(" AND TAG_No = '", Replace(TagNO, "'", "''"), "'"))
            objTable = objTB_Tag.GetDataTable
            If objTable.Rows.Count > 0 Then
                With objTable.Rows(0)

                    'Sub Tag
                    txtOrderNo.Tag = .Item("Order_Index").ToString
                    OrderItem_Index = .Item("OrderItem_Index").ToString

                    'Order
                    txtOrderNo.Text = .Item("Order_No").ToString
                    txtOrder_Date.Text = Format(CType(.Item("Order_Date"), DateTime), "dd/MM/yyyy").ToString
                    txtCustomer_Name.Text = .Item("Customer_Name").ToString
                    txtSupplier_Name.Text = .Item("Supplier_Name").ToString
                    txtSupplier_Name.Tag = .Item("Supplier_Index").ToString

                    'Set Customer_Index
                    Customer_Index = .Item("Customer_Index").ToString

                    'Flex
                    txtRef_No1.Text = .Item("Ref_No1").ToString
                    txtRef_No2.Text = .Item("Ref_No2").ToString

                    ' These item fields come from the same tag row. The combos take their index
                    ' values as strings, so a value missing from a bound list leaves the combo
                    ' unselected.
                    SKU_Index = .Item("SKU_Index").ToString
                    txtSupplier_Name.Text = .Item("Supplier_Name").ToString
                    txtRef_No1.Text = .Item("ref_no1").ToString
                    txtRef_No2.Text = .Item("ref_no2").ToString
                    txtTagNo.Text = .Item("TAG_NO").ToString
                    txtSku.Text = .Item("Sku_ID").ToString
                    txtProductName.Text = .Item("str1").ToString
                    txtLot_No.Text = .Item("plot").ToString
                    cboItemStatus.SelectedValue = .Item("ItemStatus_Index").ToString
                    txtUnitWeight.Text = .Item("unit_weight").ToString
                    cboSize.SelectedValue = .Item("Size_index").ToString
                    txtQTY.Text = .Item("qty_per_tag").ToString

                    ' cboPackage_Index is not bound anywhere in the UPDATE path, so this
                    ' assignment only takes effect if package data has already been bound to the
                    ' combo.
                    cboPackage_Index.SelectedValue = .Item("Package_Index").ToString
                    txtWeight.Text = .Item("weight_per_tag").ToString
                    txtVolume.Text = .Item("volume_per_tag").ToString
                    txtPalletNO.Text = .Item("pallet_no").ToString
                    ' The found tag table itself becomes the grid source, so Save reads its
                    ' per-tag values from this data in UPDATE mode.
                    Me.grdTag.DataSource = objTable
                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the SKU popup and copies the chosen item's keys onto the form. When chb_Tag is
    ''' checked, the popup is limited to the current order, and the detail fields are filled from
    ''' that order item's remaining balances. Otherwise only the product name and unit weight are
    ''' taken from the SKU master.
    ''' </summary>
    Private Sub btnSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSKU.Click
        Dim frmSKU As frmOrderTag_Popup
        Dim ms_SKUData As ms_SKU
        Dim objData As DataTable
        Dim objtb_OrderItem As tb_OrderItem

        Try
            frmSKU = New frmOrderTag_Popup
            ms_SKUData = New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
            objData = New DataTable

            'Check Checkbox
            If chb_Tag.Checked = True Then
                frmSKU.Order_Index = Order_Index
            End If

            ' The popup is modal, so the keys read below are the ones chosen when it closed. An
            ' empty SKU_Index skips the package reload.
            frmSKU.ShowDialog()
            OrderItem_Index = frmSKU.OrderItem_Index
            SKU_Index = frmSKU.Sku_Index
            txtSku.Text = frmSKU.Sku_ID

            Dim Package_Index As String

            If Not String.IsNullOrEmpty(SKU_Index) Then
                ' The package combo must be bound to this SKU's packages before Package_Index is
                ' assigned below. Otherwise the assignment has no item to match.
                getSKU_Package(SKU_Index)
            End If

            'Check Checkbox
            If chb_Tag.Checked = True Then
                objtb_OrderItem = New tb_OrderItem
                objtb_OrderItem.searchByOrderItem_Index(OrderItem_Index)
                objData = objtb_OrderItem.GetDataTable

                If objData.Rows.Count > 0 Then
                    With objData.Rows(0)
                        txtProductName.Text = .Item("Product_Name").ToString
                        txtLot_No.Text = .Item("PLot").ToString

                        If .Item("ItemStatus_Index").ToString <> "" Then
                            cboItemStatus.SelectedValue = .Item("ItemStatus_Index").ToString
                        End If

                        txtUnitWeight.Text = .Item("UnitWeight").ToString
                        ' The balances are formatted to four decimals. Generation and Save compare
                        ' totals at that precision, so the remaining balance becomes the total to
                        ' be split.
                        Me.txtQTY.Text = CDbl(.Item("Qty_Bal")).ToString("0.0000")

                        If .Item("Package_Index").ToString <> "" Then
                            Package_Index = .Item("Package_Index").ToString
                            cboPackage_Index.SelectedValue = .Item("Package_Index").ToString
                            cboPackage_Index.SelectedValue = Package_Index
                        End If

                        txtWeight.Text = CDbl(.Item("Weight_Bal")).ToString("0.0000")
                        txtVolume.Text = CDbl(.Item("Volume_Bal")).ToString("0.0000")
                        txtPalletNO.Text = .Item("Str5").ToString
                    End With
                Else
                    ' With no order item row, the detail fields are reset. Quantity, weight,
                    ' volume and pallet fall back to 0 rather than an empty string, so later
                    ' IsNumeric checks still pass.
                    txtProductName.Text = ""
                    txtLot_No.Text = ""
                    txtUnitWeight.Text = ""
                    txtQTY.Text = 0
                    txtWeight.Text = 0
                    txtVolume.Text = 0
                    txtPalletNO.Text = 0
                End If

            Else
                ' Without chb_Tag, the form is filled from the SKU master alone. The lot,
                ' quantity, weight and volume fields keep whatever they held before.
                ms_SKUData.SearchData_ByIndex(SKU_Index)
                objData = ms_SKUData.GetDataTable

                If objData.Rows.Count > 0 Then
                    Me.txtProductName.Text = objData.Rows(0)("str1").ToString
                    Me.txtUnitWeight.Text = objData.Rows(0)("UnitWeight_Index").ToString
                End If
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the package combo to the packages of the current SKU, showing Package and carrying
    ''' Package_Index as the value. The query uses the SKU_Index property; the argument is not used.
    ''' </summary>
    Private Sub getSKU_Package(ByVal pstrSku_Index As String)
        Try
            Dim ms_SKUData As ms_SKU
            ms_SKUData = New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
            Dim objData As New DataTable
            ms_SKUData.getSKU_Package(SKU_Index)
            objData = ms_SKUData.DataTable

            Me.cboPackage_Index.DataSource = objData
            Me.cboPackage_Index.DisplayMember = "Package"
            Me.cboPackage_Index.ValueMember = "Package_Index"

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an order and reloads the header from it. If the popup returns no index,
    ''' the order, time, customer and reference fields are cleared instead.
    ''' </summary>
    Private Sub btnOrder_No_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim frmOrder As New frmOrder_PopUP
        Try
            frmOrder.ShowDialog()
            Dim Order_Index As String = ""

            Order_Index = frmOrder.Order_Index

            If Order_Index <> "" Then
                Me.Order_Index = Order_Index
                GetOrder(Me.Order_Index)
            Else
                Me.Order_Index = ""
                Me.txtOrderNo.Text = ""
                Me.txtTime.Text = ""
                Customer_Index = ""
                Me.txtCustomer_Name.Text = ""
                Me.txtRef_No1.Text = ""
                Me.txtRef_No2.Text = ""
            End If
            frmOrder.Close()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a customer and resolves the name through getCustomer. If the popup
    ''' returns no index, the customer key and name are cleared.
    ''' </summary>
    Private Sub btnCustmer_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim objqry As New WMS_STD_Master.frmCustmer_Popup()

        objqry.ShowDialog()

        Dim Customer_Index As String = ""
        Customer_Index = objqry.Customer_Index
        If Customer_Index <> "" Then
            Me.Customer_Index = Customer_Index
            getCustomer()
        Else
            Me.Customer_Index = ""
            Me.txtCustomer_Name.Text = ""
        End If

        objqry.Close()
    End Sub

    ''' <summary>
    ''' Forces a garbage collection before closing the form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            System.GC.Collect()
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Validates the totals and the tag count, then rebuilds the grid with one row per tag. Each
    ''' row gets a tag number, a tag index and its share of quantity, weight and volume.
    ''' </summary>
    Private Sub btnGenTAG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenTAG.Click

        Try
            'Validate
            If txtSku.Text.Trim = "" Then
                ' The SKU check comes first. Each numeric field is then checked in turn, and the
                ' first failure shows its message, focuses the field and stops generation.
                W_Language.W_MSG_Information("กรุณาเลือกรายการสินค้า")
                txtSku.Focus()
                Exit Sub
            End If

            If txtQTY.Text.Trim = "" Or Not IsNumeric(txtQTY.Text) Then
                W_Language.W_MSG_Information_ByIndex(77)
                txtQTY.Focus()
                Exit Sub
            End If

            If txtCountTag.Text.Trim = "" Or Not IsNumeric(txtCountTag.Text) Then
                W_Language.W_MSG_Information_ByIndex(80)
                txtCountTag.Focus()
                Exit Sub
            End If

            If txtWeight.Text.Trim = "" Or Not IsNumeric(txtWeight.Text) Then
                W_Language.W_MSG_Information_ByIndex(78)
                txtWeight.Focus()
                Exit Sub
            End If

            If txtVolume.Text.Trim = "" Or Not IsNumeric(txtVolume.Text) Then
                W_Language.W_MSG_Information_ByIndex(79)
                txtVolume.Focus()
                Exit Sub
            End If

            'Cal
            txtTagWeight.Text = (CDbl(txtWeight.Text) / CDbl(txtCountTag.Text)).ToString("0.0000")
            txtTagVolume.Text = (CDbl(txtVolume.Text) / CDbl(txtCountTag.Text)).ToString("0.0000")
            txtTagAmount.Text = (CDbl(txtQTY.Text) / CDbl(txtCountTag.Text)).ToString("0.0000")
            Me.TextBox15.Text = Me.cboPackage_Index.Text.ToString


            Dim objTable As New DataTable
            Dim sy_autoNumperClass As New Sy_AutoNumber
            Dim strIncreateCode As String = ""
            Dim strIncreateIndex As String = ""
            Dim dblSum_Qty_Per_Tag As Double = 0
            Dim dblSum_Weight_Per_Tag As Double = 0
            Dim dblSum_Volume_Per_Tag As Double = 0


            ' LoadTag is called here only to get the tag table's column layout. Its one row is
            ' cleared, so the grid starts from an empty table with the right columns.
            objTable = LoadTag()
            If objTable.Rows.Count <> 0 Then
                objTable.Rows.Clear()
            End If

            strIncreateCode = ""
            strIncreateIndex = ""
            dblSum_Qty_Per_Tag = 0D
            dblSum_Weight_Per_Tag = 0D
            dblSum_Volume_Per_Tag = 0D

            Dim objRows As DataRowCollection = objTable.Rows
            ' Row 1 derives its TAG_No and TAG_Index from the form's starting values with the flag
            ' False. Each later row derives them from the row before it, at i - 2, with the flag
            ' True, so the numbers chain in order down the grid.
            For i As Integer = 1 To CInt(txtCountTag.Text)
                Dim objRow As DataRow
                objRow = objTable.NewRow

                If i = 1 Then
                    strIncreateCode = Me.txtTagNo.Text
                    objRow.Item("TAG_No") = sy_autoNumperClass.GetSeqIndex(strIncreateCode, False)

                    strIncreateIndex = Me.TAG_Index
                    objRow.Item("TAG_Index") = sy_autoNumperClass.GetSeqIndex(strIncreateIndex, False)

                Else
                    strIncreateCode = objTable.Rows(i - 2).Item("TAG_No").ToString
                    objRow.Item("TAG_No") = sy_autoNumperClass.GetSeqIndex(strIncreateCode, True)

                    strIncreateIndex = objTable.Rows(i - 2).Item("TAG_Index").ToString
                    objRow.Item("TAG_Index") = sy_autoNumperClass.GetSeqIndex(strIncreateIndex, True)
                End If

                ' Every row first receives the rounded share. The last row is then overwritten
                ' below.
                objRow.Item("Qty_per_TAG") = CDbl(Me.txtTagAmount.Text).ToString("0.0000")
                objRow.Item("Weight_per_TAG") = CDbl(Me.txtTagWeight.Text).ToString("0.0000")
                objRow.Item("Volume_per_TAG") = CDbl(Me.txtTagVolume.Text).ToString("0.0000")

                ' The row is added before the last-row adjustment. Because objRow refers to the
                ' same DataRow, the changes below still reach the table.
                objTable.Rows.Add(objRow)

                ''remind
                If i = CInt(txtCountTag.Text) Then
                    ' The last row takes the rounded total minus the sum of the earlier shares, so
                    ' the rows always add up to the total at four decimals. For example, with 10
                    ' over 3 tags, the earlier rows sum to 6.6666 and the last row gets 3.3334.
                    objRow.Item("Qty_per_TAG") = (CDbl(CDbl(txtQTY.Text).ToString("0.0000")) - dblSum_Qty_Per_Tag).ToString("0.0000")
                    objRow.Item("Weight_per_TAG") = (CDbl(CDbl(txtWeight.Text).ToString("0.0000")) - dblSum_Weight_Per_Tag).ToString("0.0000")
                    objRow.Item("Volume_per_TAG") = (CDbl(CDbl(txtVolume.Text).ToString("0.0000")) - dblSum_Volume_Per_Tag).ToString("0.0000")
                Else

                    ' The running sums use the same rounded shares written to the rows. This keeps
                    ' the last-row remainder exact at four decimals.
                    dblSum_Qty_Per_Tag = dblSum_Qty_Per_Tag + CDbl(CDbl(txtTagAmount.Text).ToString("0.0000"))
                    dblSum_Weight_Per_Tag = dblSum_Weight_Per_Tag + CDbl(CDbl(txtTagWeight.Text).ToString("0.0000"))
                    dblSum_Volume_Per_Tag = dblSum_Volume_Per_Tag + CDbl(CDbl(txtTagVolume.Text).ToString("0.0000"))

                End If

            Next
            objRows = Nothing

            grdTag.DataSource = objTable

        Catch ex As Exception
            ' Any error raised during generation is shown to the user rather than rethrown.
            W_Language.W_MSG_Error(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the grid in ADDNEW mode, then writes one tag per grid row: Insert in ADDNEW,
    ''' Update in UPDATE. For a new set of tags, it finally moves the sy_Autonumber counters past
    ''' the tags just written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sy_autoNumberClass As New Sy_AutoNumber
        Dim obj_Tag As tb_TAG
        Dim List As New List(Of tb_TAG)
        Dim strTagNo As String
        Dim dblQty_Weight As Double = 0D
        Dim TAG_No As String = ""
        ' The grid's DataTable is cast when the handler starts, so it must be a DataTable at that
        ' point. That holds after generation or after GetTag.
        Dim objTag As DataTable = CType(Me.grdTag.DataSource, DataTable)
        Dim strTagIndex As String

        Try

            Select Case _objStatus
                Case enuOperation_Type.ADDNEW
                    'Add Row 
                    For int_row As Integer = 0 To grdTag.Rows.Count - 1 'Count Qty
                        dblQty_Weight = dblQty_Weight + CDbl(grdTag.Rows(int_row).Cells("col_Qty_per_TAG").Value)
                    Next
                    If dblQty_Weight <= 0 Then
                        W_Language.W_MSG_Information("จำนวนต่อ TAG ต้องมากกว่า 0")
                        Exit Sub
                    End If

                    If dblQty_Weight.ToString("0.0000") <> CDbl(txtQTY.Text).ToString("0.0000") Then
                        W_Language.W_MSG_Information("จำนวนต่อ TAG ไม่ถูกต้อง")
                        Exit Sub
                    End If

                    'Order
                    If gb_Order.Enabled = True Then
                        If txtOrderNo.Text.Trim = "" Then
                            W_Language.W_MSG_Information_ByIndex(81)
                            txtOrderNo.Focus()
                            Exit Sub
                        End If
                    End If

                    If txtSku.Text.Trim = "" Then
                        W_Language.W_MSG_Information_ByIndex(50)
                        txtSku.Focus()
                        Exit Sub
                    End If

                    If txtQTY.Text.Trim = "" Or Not IsNumeric(txtQTY.Text) Then
                        W_Language.W_MSG_Information_ByIndex(77)
                        txtQTY.Focus()
                        Exit Sub
                    End If

                    If txtCountTag.Text.Trim = "" Or Not IsNumeric(txtCountTag.Text) Then
                        W_Language.W_MSG_Information_ByIndex(80)
                        txtCountTag.Focus()
                        Exit Sub
                    End If

                    If txtWeight.Text.Trim = "" Or Not IsNumeric(txtWeight.Text) Then
                        W_Language.W_MSG_Information_ByIndex(78)
                        txtWeight.Focus()
                        Exit Sub
                    End If

                    If txtVolume.Text.Trim = "" Or Not IsNumeric(txtVolume.Text) Then
                        W_Language.W_MSG_Information_ByIndex(79)
                        txtVolume.Focus()
                        Exit Sub
                    End If

            End Select

            strTagIndex = ""
            ' A single tb_TAG instance is refilled for each row. Every Insert or Update therefore
            ' writes the values set for that row at that moment.
            obj_Tag = New tb_TAG(tb_TAG.enuOperation_Type.UPDATE)

            For intCount As Integer = 0 To grdTag.Rows.Count - 1
                strTagNo = ""
                'sub grid display
                With grdTag
                    ' TAG_No and strTagIndex are kept after the loop. When it ends, they hold the
                    ' last grid row's values, which become the new counter values.
                    TAG_No = grdTag.Rows(intCount).Cells("col_TAG_No").Value.ToString.Trim
                    strTagIndex = grdTag.Rows(intCount).Cells("col_Index").Value.ToString.Trim

                    Select Case objStatus
                        Case enuOperation_Type.ADDNEW

                            obj_Tag.TAG_No = grdTag.Rows(intCount).Cells("col_TAG_No").Value.ToString.Trim
                        Case enuOperation_Type.UPDATE
                            ' In UPDATE mode, every row is written under the form's TagNO rather
                            ' than the number shown in the grid.
                            obj_Tag.TAG_No = TagNO
                    End Select

                    obj_Tag.TAG_Index = grdTag.Rows(intCount).Cells("col_Index").Value.ToString.Trim


                    ' A blank per-tag cell is stored as 0. Non-blank text is passed through as it
                    ' is.
                    If .Rows(intCount).Cells("col_Qty_per_TAG").Value.ToString.Trim = "" Then
                        obj_Tag.Qty_per_TAG = 0
                    Else
                        obj_Tag.Qty_per_TAG = .Rows(intCount).Cells("col_Qty_per_TAG").Value.ToString.Trim
                    End If

                    If .Rows(intCount).Cells("col_Volume_per_TAG").Value.ToString.Trim = "" Then
                        obj_Tag.Volume_per_TAG = 0
                    Else
                        obj_Tag.Volume_per_TAG = .Rows(intCount).Cells("col_Volume_per_TAG").Value.ToString.Trim
                    End If

                    If .Rows(intCount).Cells("col_Weight_per_TAG").Value.ToString.Trim = "" Then
                        obj_Tag.Weight_per_TAG = 0
                    Else
                        obj_Tag.Weight_per_TAG = .Rows(intCount).Cells("col_Weight_per_TAG").Value.ToString.Trim
                    End If

                End With

                obj_Tag.OrderItem_Index = OrderItem_Index

                obj_Tag.Order_Index = Order_Index

                obj_Tag.Order_Date = txtOrder_Date.Text
                obj_Tag.Order_No = txtOrderNo.Text.ToString.Trim
                obj_Tag.Order_Time = txtTime.Text

                obj_Tag.Customer_Index = Customer_Index.ToString.Trim
                obj_Tag.Supplier_Index = txtSupplier_Name.Tag
                obj_Tag.Ref_No1 = txtRef_No1.Text.ToString.Trim
                obj_Tag.Ref_No2 = txtRef_No2.Text.ToString.Trim
                ' SelectedValue is read with ToString, so the package, item status and size combos
                ' each need a selected item before saving.
                obj_Tag.Package_Index = cboPackage_Index.SelectedValue.ToString
                obj_Tag.OrderItemLocation_Index = ""

                obj_Tag.Sku_Index = SKU_Index
                obj_Tag.PLot = txtLot_No.Text.ToString.Trim
                obj_Tag.ItemStatus_Index = cboItemStatus.SelectedValue.ToString.Trim
                ' A blank unit weight is written back to the text box as 0 and stored as 0.
                If txtUnitWeight.Text.ToString = "" Then
                    txtUnitWeight.Text = 0
                    obj_Tag.Unit_Weight = 0
                Else
                    obj_Tag.Unit_Weight = CDbl(txtUnitWeight.Text.ToString).ToString("0.0000")
                End If

                obj_Tag.Size_Index = cboSize.SelectedValue.ToString

                ' Header totals are stored on every tag row alongside that row's own per-tag
                ' amounts.
                obj_Tag.Qty = CDbl(txtQTY.Text.ToString.Trim).ToString("0.0000")
                obj_Tag.Weight = CDbl(txtWeight.Text).ToString("0.0000")
                obj_Tag.Volume = CDbl(txtVolume.Text.ToString.Trim).ToString("0.0000")
                obj_Tag.Pallet_No = txtPalletNO.Text.ToString.Trim
                obj_Tag.TAG_Status = 1

                If _objStatus = enuOperation_Type.ADDNEW Then
                    ' In ADDNEW mode, each tag records its position in the set. For example, the
                    ' second of 3 tags gets "2/3".
                    obj_Tag.Ref_No3 = CInt(intCount + 1) & "/" & txtCountTag.Text
                End If

                List.Add(obj_Tag)

                'Insert Data 
                Select Case _objStatus
                    Case enuOperation_Type.ADDNEW
                        obj_Tag.Insert()
                    Case enuOperation_Type.UPDATE
                        obj_Tag.Update()
                End Select

            Next

            'Add Update AutoNumber
            If _objStatus = enuOperation_Type.ADDNEW Then
                Dim strSQL As String = ""
                Dim strbranch_id As String = W_Module.WV_Branch_ID.ToString("000")
                ' The first three characters of the last tag index are dropped. The remaining
                ' digits are rebuilt behind the 3-digit branch id as a 10-digit number. For
                ' example, with branch 1 and a last index of 0010000000025, the stored value
                ' becomes 0010000000025.
                strTagIndex = strTagIndex.Substring(3, strTagIndex.Length - 3)
                strTagIndex = strbranch_id & CDbl(strTagIndex).ToString("0000000000")

                With sy_autoNumberClass


                    ' Both counter updates are sent as one SQL batch. The Finally block closes the
                    ' connection even when the command fails.
                    .connectDB()
                    Try
                        .SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
                        ' The tag number has single quotes doubled before being placed in the SQL
                        ' string. The rebuilt index is made only of digits by the formatting
                        ' above.
                        strSQL &= " UPDATE sy_Autonumber SET sys_value = '" & TAG_No.Replace("'", "''") & "' WHERE sys_Key = 'TAG_NO'"
                        strSQL &= " UPDATE sy_Autonumber SET sys_value = '" & strTagIndex & "' WHERE sys_Key = 'TAG_Index'"
                        .SetSQLString = strSQL
                        .EXEC_Command()
                    Finally
                        .disconnectDB()
                    End Try

                End With

            End If

            ' Success message, then the form closes. Any error anywhere in the save is shown by
            ' its message, and the form stays open.
            W_Language.W_MSG_Information_ByIndex(65)
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns at most one tag row, optionally filtered by order index with quotes doubled.
    ''' Generation calls it without an argument, only to get a table that has the tag columns.
    ''' </summary>
    Private Function LoadTag(Optional ByVal pstrOrder_Index As String = "") As DataTable
        Dim objTable As New DataTable
        Dim objTB_Tag As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim objWhere As String = ""
        If pstrOrder_Index <> "" Then
            objWhere = " AND Order_Index = '" & Replace(pstrOrder_Index, "'", "''") & "'"
        End If

        objTB_Tag.SearchData_Click(" Top 1 * ", objWhere)
        objTable = objTB_Tag.GetDataTable
        Return objTable
    End Function

    Private Sub SetTAG_Number()
        Dim sy_autoNumberClass As Sy_AutoNumber

        sy_autoNumberClass = New Sy_AutoNumber
        Me.txtTagNo.Tag = sy_autoNumberClass.getSys_Value("Tag_BarCode")
    End Sub

    Private Sub txtRef1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the print form for the tag number shown in txtTagNo.
    ''' </summary>
    Private Sub btnPrintTAG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintTAG.Click
        Dim frmPrintTag As New frmPrintTAG
        Try
            frmPrintTag.Tag_NO = txtTagNo.Text.ToString.Trim
            frmPrintTag.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' When a quantity cell is edited, the row's weight and volume are rescaled in proportion to
    ''' the form totals. A blank or non-numeric quantity resets all three cells to 0.0000.
    ''' </summary>
    Private Sub grdTag_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTag.CellEndEdit

        If e.RowIndex < 0 Then Exit Sub

        Try
            With Me.grdTag
                Select Case e.ColumnIndex
                    Case .Columns("col_Qty_per_TAG").Index
                        Dim objDgrRow As DataGridViewRow = grdTag.Rows(.CurrentRow.Index)
                        If objDgrRow.Cells("col_Qty_per_TAG").Value.ToString = "" Or Not IsNumeric(objDgrRow.Cells("col_Qty_per_TAG").Value) Then
                            objDgrRow.Cells("col_Qty_per_TAG").Value = "0.0000"
                            objDgrRow.Cells("col_Weight_per_TAG").Value = "0.0000"
                            objDgrRow.Cells("col_Volume_per_TAG").Value = "0.0000"
                            Exit Sub
                        End If

                        Dim dblQty_per_TAG As Double = CDbl(objDgrRow.Cells("col_Qty_per_TAG").Value.ToString)
                        ' Weight and volume per unit are the totals divided by the total quantity.
                        ' For example, a weight of 50 over a quantity of 10 gives 5, so a tag
                        ' quantity of 4 gets a weight of 20.0000.
                        Dim dblSub_Weight As Double = (CDbl(Me.txtWeight.Text).ToString / CDbl(Me.txtQTY.Text))
                        Dim dblSub_Volume As Double = (CDbl(Me.txtVolume.Text).ToString / CDbl(Me.txtQTY.Text))
                        Dim dblWeight_per_TAG As Double = dblQty_per_TAG * dblSub_Weight
                        Dim dblVolume_per_TAG As Double = dblQty_per_TAG * dblSub_Volume


                        ' The edited quantity is written back in four-decimal form, matching the
                        ' precision Save uses for its total check.
                        objDgrRow.Cells("col_Qty_per_TAG").Value = dblQty_per_TAG.ToString("0.0000")

                        objDgrRow.Cells("col_Weight_per_TAG").Value = dblWeight_per_TAG.ToString("0.0000")
                        objDgrRow.Cells("col_Volume_per_TAG").Value = dblVolume_per_TAG.ToString("0.0000")
                        objDgrRow = Nothing

                End Select
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub txtCountTag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCountTag.KeyDown
        ' Pressing Enter in the tag count box runs tag generation, exactly as the generate button
        ' does.
        If e.KeyCode = Keys.Enter Then btnGenTAG_Click(sender, New EventArgs)
    End Sub

#End Region


End Class
