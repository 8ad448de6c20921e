' A product-lookup dialog that the caller builds with an operation type and a customer index. The
' caller sets the filter and selection properties, shows the dialog, and then reads the chosen
' product back through the properties. Load fills the class, subclass and type combos and runs a
' first search. The search button, the Enter key and the add button all run getSku again, which
' turns the text box and combos into SQL AND clauses and binds the data layer's result table to
' the grid. Double-click and the select button both go through Submit, which copies either the
' checked rows or the current row into the output fields before closing.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Public Class frmProduct_Popup_Update
    ''' <summary>
    ''' Holds the operation type given to the constructor.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Shared helper that Load and the class combo's change handler use to fill the class, subclass
    ''' and type combos.
    ''' </summary>
    Dim cls_product As New cls_product()
   
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

#Region "Property"
    ''' <summary>
    ''' Needs to be set before the form loads, because Load hides both checkboxes when this is False
    ''' and Submit branches on it.
    ''' </summary>
    Dim _MultiSelect As Boolean = False
    Public Property MultiSelect() As Boolean
        Get
            Return _MultiSelect
        End Get

        Set(ByVal value As Boolean)
            _MultiSelect = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by a multi-select Submit, as a schema clone holding copies of the checked rows;
    ''' a single-select Submit leaves it untouched.
    ''' </summary>
    Dim _dtReturnData As DataTable
    Public Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get

        Set(ByVal value As DataTable)
            _dtReturnData = value
        End Set
    End Property

    ''' <summary>
    ''' getSku reads two values: "Filter" keeps rows with a non-empty PackingBom_Index, and
    ''' "NoneFilter" keeps rows where it is null. Any other value adds no clause. FormClosing resets
    ''' it to empty, so a reused instance needs it set again.
    ''' </summary>
    Dim _Picking_Bom_Filter As String
    Public Property Picking_Bom_Filter() As String
        Get
            Return _Picking_Bom_Filter
        End Get
        Set(ByVal Value As String)
            _Picking_Bom_Filter = Value
        End Set
    End Property

    ''' <summary>
    ''' Appended as-is after the clauses getSku builds, each of which starts with " AND", so a value
    ''' written the same way joins them cleanly.
    ''' </summary>
    Dim _ConditionSql As String
    Public Property ConditionSql() As String
        Get
            Return _ConditionSql
        End Get
        Set(ByVal Value As String)
            _ConditionSql = Value
        End Set
    End Property

    ''' <summary>
    ''' This and the following read-only outputs are filled only by a single-select Submit; cancel
    ''' resets them to "" or 0.
    ''' </summary>
    Dim _Sku_Index As String = ""
    Public ReadOnly Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
    End Property

    Dim _Sku_ID As String = ""
    Public ReadOnly Property Sku_ID() As String
        Get
            Return _Sku_ID
        End Get
    End Property

    Dim _Sku_Des_th As String = ""
    Public ReadOnly Property Sku_Des_th() As String
        Get
            Return _Sku_Des_th
        End Get
    End Property

    Dim _Sku_Des_eng As String = ""
    Public ReadOnly Property Sku_Des_eng() As String
        Get
            Return _Sku_Des_eng
        End Get
    End Property

    Dim _Qty_Per_Pallet As Double = 0.0
    Public ReadOnly Property Qty_Per_Pallet() As Double
        Get
            Return _Qty_Per_Pallet
        End Get


    End Property


    Dim _PalletType_Index As String = ""
    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get


        Set(ByVal Value As String)
            _PalletType_Index = Value
        End Set
    End Property

    Dim _Pallet_Name As String = ""
    Public Property Pallet_Name() As String
        Get
            Return _Pallet_Name
        End Get


        Set(ByVal Value As String)
            _Pallet_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' When non-empty, getSku searches by this order and ignores the typed condition, the combos
    ''' and the customer/supplier clauses.
    ''' </summary>
    Dim _Order_Index As String = ""
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property

    Dim _OrderItem_Index As String = ""
    ''' <summary>
    ''' An output read from the grid's col_OrderItem_Index cell on a single-select Submit.
    ''' </summary>
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property

    Dim _Customer_Index As String = ""
    ''' <summary>
    ''' Set by the constructor; it filters the class combo and, when the customer setting is on,
    ''' adds a customer clause to the search.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Dim _Supplier_Index As String = ""
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded in Load from the USE_PRODUCT_CUSTOMER setting; getSku checks it before adding
    ''' customer and supplier clauses.
    ''' </summary>
    Dim _USE_PRODUCT_CUSTOMER As Boolean = False


    Dim _Package_Index As String
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property

    Dim _UnitWieght_Index As String = ""
    Public Property UnitWieght_Index() As String
        Get
            Return _UnitWieght_Index
        End Get
        Set(ByVal Value As String)
            _UnitWieght_Index = Value
        End Set
    End Property

    Dim _UnitVolume As String = ""
    Public Property UnitVolume() As String
        Get
            Return _UnitVolume
        End Get


        Set(ByVal Value As String)
            _UnitVolume = Value
        End Set
    End Property

    Dim _Location_Index As String = ""
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' The two arguments are stored before Load runs, so Customer_Index is already set when Load
    ''' fills the class combo.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Customer_Index As String)

        ' เรียกใช้ใน Designer.
        InitializeComponent()

        objStatus = Operation_Type
        _Customer_Index = Customer_Index
        ' เพิ่ม Initialisation ใด ๆ หลังเรียกใช้ InitializeComponent().

    End Sub

#Region "FillData"


    ''' <summary>
    ''' GetRow is passed straight to the data layer: Load passes 50, while every other refresh uses
    ''' the default -1. The method builds a WHERE fragment from the controls, runs one or more
    ''' data-layer searches, and binds whatever table the data layer holds last.
    ''' </summary>
    Private Sub getSku(Optional ByVal GetRow As Integer = -1)
        Dim m_Product As New ml_Datalayer_Popup
        Dim m_sql_command As String = ""
        Dim dtResult As New DataTable

        Try
            cboCondition.BeginUpdate()

            ' A blank text box adds no text clause. Single quotes are doubled so the typed text
            ' stays inside its SQL literal. Indexes 0, 3 and 4 match from the start (for example
            ' "AB" becomes LIKE 'AB%'), while 1 and 2 match anywhere ('%AB%').
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0 '------- รหัสสินค้า
                        m_sql_command &= " AND ms_Sku.Sku_Id Like '" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                    Case 1 '------- ชื่อ
                        m_sql_command &= " AND ms_Sku.Str1 Like '%" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                    Case 2 '------- ชื่อ
                        m_sql_command &= " AND ms_Sku.Str2 Like '%" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                    Case 3
                        m_sql_command &= " AND ms_Sku.Str4 Like '" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                    Case 4
                        m_sql_command &= " AND ms_Sku.Str5 Like '" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                End Select
            End If

            ' The value "-11" on a combo means no clause is added for it. A product-class choice
            ' is required before the subclass is considered at all.
            If cbProductGroup.SelectedValue <> "-11" Then
                m_sql_command &= " AND (ProductType_Index ='" & cbProductGroup.SelectedValue & "') "
            End If

            If cbProductClass.SelectedValue <> "-11" Then
                m_sql_command &= " AND (ProductClass_Index ='" & cbProductClass.SelectedValue & "')  "
                If cbProductSubClass.SelectedValue <> "-11" Then
                    m_sql_command &= " AND (ProductSubClass_Index ='" & cbProductSubClass.SelectedValue & "')  "
                End If
            End If

            If Picking_Bom_Filter = "Filter" Then
                m_sql_command &= " AND (PackingBom_Index <> '' ) "
            ElseIf Picking_Bom_Filter = "NoneFilter" Then
                m_sql_command &= " AND (PackingBom_Index is  null)  "
            End If

            m_sql_command += _ConditionSql
            cboCondition.EndUpdate()

            ' An order search takes only the order index and GetRow, so the fragment built above
            ' is not used in that branch.
            If _Order_Index = "" Then
                m_Product.getPopup_Product(m_sql_command, GetRow)
            Else
                m_Product.GetPopup_Search_ByOrder_Index(_Order_Index, GetRow)
            End If


            ' Each clause is appended to the same string and the search is re-run. When both
            ' indexes are set, the supplier search also carries the customer clause, and its
            ' result replaces the customer search's result.
            If _USE_PRODUCT_CUSTOMER AndAlso _Order_Index = "" Then

                If Not _Customer_Index Is Nothing Then
                    If _Customer_Index <> "" Then
                        m_sql_command &= " AND ms_Customer.Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                        m_Product.getPopup_Search_ByCustomer(m_sql_command, GetRow)
                    End If

                End If

                If Not _Supplier_Index Is Nothing Then
                    If _Supplier_Index <> "" Then
                        m_sql_command &= " AND ms_Supplier.Supplier_Index = '" & _Supplier_Index.Replace("'", "''") & "'"
                        m_Product.getPopup_Search_ByCustomer(m_sql_command, GetRow)
                    End If
                End If

            End If


            ' This reads the table from whichever search ran last.
            dtResult = m_Product.DataTable
            dtResult.AcceptChanges()
            grdPopupList.DataSource = dtResult

            ' The row count is joined directly to the label's Tag text. For example, 12 rows with
            ' Tag " rows" gives "12 rows".
            lbCountRows.Text = grdPopupList.RowCount & lbCountRows.Tag

        Catch ex As Exception

            Throw ex
        Finally
            m_Product = Nothing
            dtResult = Nothing

        End Try
    End Sub

#End Region

#Region "Event"

    ''' <summary>
    ''' The order matters. The config flag and the three combos are set before getSku(50) because
    ''' getSku reads them. AutoGenerateColumns is turned off so the grid shows only its designed
    ''' columns.
    ''' </summary>
    Private Sub frmProduct_Popup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If _MultiSelect = False Then
                chkSelect.Visible = False
                chkSelectAll.Visible = False
            End If

            Dim m_Language As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.TH)
            m_Language.SwitchLanguage(Me, -10)
            m_Language.SW_Language_Column(Me, grdPopupList, -10)

            grdPopupList.AutoGenerateColumns = False

            Dim l_config_CustomSetting As New WMS_STD_Formula.config_CustomSetting

            _USE_PRODUCT_CUSTOMER = l_config_CustomSetting.getConfig_Key_USE("USE_PRODUCT_CUSTOMER")

            ' Sets the text-match column to index 0 (Sku_Id prefix match) by default.
            cboCondition.SelectedIndex = 0

            cls_product.getProductClass(cbProductClass, Customer_Index)
            cls_product.getProductSubClass(cbProductSubClass, cbProductClass)
            cls_product.AddcbType(cbProductGroup)

            txtCondition.Focus()

            getSku(50)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getSku()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the SKU outputs and Qty_Per_Pallet are cleared, so the caller can tell a cancel apart
    ''' by an empty Sku_Index. Package, pallet, location and order-item outputs keep their earlier
    ''' values.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            _Sku_Index = ""
            _Sku_ID = ""
            _Sku_Des_th = ""
            _Sku_Des_eng = ""
            _Qty_Per_Pallet = 0.0

            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A RowIndex of -1 is the header row, so double-clicking a header does nothing.
    ''' </summary>
    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If e.RowIndex > -1 Then
                Submit()
                Me.Visible = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            Submit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the grid has no rows, this closes without touching any output, so the outputs keep
    ''' their earlier values.
    ''' </summary>
    Private Sub Submit()

        Try
            If grdPopupList.Rows.Count > 0 Then
                If MultiSelect = True Then

                    ' Clone copies the columns but no rows. Select("chkSelect=1") then picks the
                    ' checked rows, and each one is added to the clone through its ItemArray, so
                    ' the caller gets separate row objects.
                    CType(grdPopupList.DataSource, DataTable).AcceptChanges()
                    _dtReturnData = New DataTable
                    _dtReturnData = CType(grdPopupList.DataSource, DataTable).Clone()
                    Dim drRows() As DataRow

                    drRows = CType(grdPopupList.DataSource, DataTable).Select("chkSelect=1")
                    Dim RowData As DataRow 'Iterate through each selected row
                    For Each RowData In drRows
                        _dtReturnData.Rows.Add(RowData.ItemArray)
                    Next RowData
                Else        

                    ' Each output is read by column name from the current row, through the helper
                    ' with the type it should have. Volume is requested as Double but stored in
                    ' the String field _UnitVolume.
                    With grdPopupList.CurrentRow

                        _OrderItem_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("col_OrderItem_Index").Value, GetType(String))
                        _Sku_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("System_Index").Value, GetType(String))
                        _Sku_ID = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColSku_Id").Value, GetType(String))
                        _Sku_Des_th = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Product_Name").Value, GetType(String))
                        _Sku_Des_eng = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Product_Name_eng").Value, GetType(String))
                        _Package_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("col_Package_Index").Value, GetType(String))
                        _Pallet_Name = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Col_Pallet_Name").Value, GetType(String))
                        _PalletType_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Col_PalletType_Index").Value, GetType(String))
                        _Location_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("col_Location_Index").Value, GetType(String))
                        _Qty_Per_Pallet = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Col_Qty_Per_Pallet").Value, GetType(Double))

                        _UnitVolume = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("Col_Volume").Value, GetType(Double))
                        _UnitWieght_Index = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("col_weight_index").Value, GetType(String))

                    End With
                End If
            End If

            Me.Close()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

 
    ''' <summary>
    ''' After the add dialog closes, the search runs again so the current filters pick up any
    ''' product just added.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim l_form As New frmProductSKU_Des
            l_form.ShowDialog()
            getSku()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    getSku()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the class combo directly from the data layer, inserting "-11" at position 0 and an
    ''' empty index at position 1.
    ''' </summary>
    Private Sub getProductClass()
        Dim l_DataLayer As New ml_Datalayer_Popup
        Dim l_DataTable As New DataTable()
        Try

            l_DataLayer.SearchData_Click("", "")
            l_DataTable = l_DataLayer.DataTable
            Dim l_dRow As DataRow

            l_dRow = l_DataTable.NewRow
            l_dRow("ProductClass_Index") = "-11"
            l_dRow("ProductClass_ID") = "--- เลือกทั้งหมด ---"
            ' Both inserted rows carry the current customer index so they pass the customer
            ' RowFilter set below. A DataTable bound to a combo shows its DefaultView, so only
            ' matching rows appear.
            l_dRow("Customer_Index") = _Customer_Index
            l_DataTable.Rows.InsertAt(l_dRow, 0)

            l_dRow = l_DataTable.NewRow
            l_dRow("ProductClass_Index") = ""
            l_dRow("ProductClass_ID") = "--- ไม่ระบุ ---"
            l_dRow("Customer_Index") = _Customer_Index
            l_DataTable.Rows.InsertAt(l_dRow, 1)


            l_DataTable.DefaultView.RowFilter = "customer_index = '" & _Customer_Index & "'"
            l_DataTable = l_DataTable.DefaultView.Table
            l_DataTable.AcceptChanges()

            cbProductClass.DisplayMember = "ProductClass_ID"
            cbProductClass.ValueMember = "ProductClass_Index"
            cbProductClass.DataSource = l_DataTable

            If l_DataTable.Rows.Count > 0 Then
                cbProductClass.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            l_DataLayer = Nothing
            l_DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subclasses for the class currently selected in cbProductClass and adds the same
    ''' two leading rows, with no customer column involved.
    ''' </summary>
    Private Sub getProductSubClass()
        Dim l_DataLayer As New ml_Datalayer_Popup
        Dim l_DataTable As New DataTable()
        Try
            l_DataLayer.SearchData_Index("", "", cbProductClass.SelectedValue)
            l_DataTable = l_DataLayer.DataTable
            Dim l_dRow As DataRow

            l_dRow = l_DataTable.NewRow
            l_dRow("ProductSubClass_Index") = "-11"
            l_dRow("ProductSubClass_ID") = "--- เลือกทั้งหมด ---"
            l_DataTable.Rows.InsertAt(l_dRow, 0)

            l_dRow = l_DataTable.NewRow
            l_dRow("ProductSubClass_Index") = ""
            l_dRow("ProductSubClass_ID") = "--- ไม่ระบุ ---"
            l_DataTable.Rows.InsertAt(l_dRow, 1)

            cbProductSubClass.DisplayMember = "ProductSubClass_ID"
            cbProductSubClass.ValueMember = "ProductSubClass_Index"
            cbProductSubClass.DataSource = l_DataTable

            If l_DataTable.Rows.Count > 0 Then
                cbProductSubClass.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            l_DataLayer = Nothing
            l_DataTable = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Fills the type combo with only the "-11" lead row. Unlike the class methods, it shows load
    ''' errors in a message box rather than rethrowing them.
    ''' </summary>
    Private Sub AddcbType()
        Dim l_DataLayer As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.SEARCH)
        Dim l_DataTable As New DataTable
        Dim l_DataRow As DataRow
        Try

            l_DataLayer.SearchData_Click("", "")

            l_DataTable = l_DataLayer.DataTable

            l_DataRow = l_DataTable.NewRow
            l_DataRow("ProductType_Index") = "-11"
            l_DataRow("ProductType_ID") = "--- เลือกทั้งหมด ---"
            l_DataTable.Rows.InsertAt(l_DataRow, 0)

            cbProductGroup.DisplayMember = "ProductType_ID"
            cbProductGroup.ValueMember = "ProductType_Index"
            cbProductGroup.DataSource = l_DataTable

            If l_DataTable.Rows.Count > 0 Then
                cbProductGroup.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            l_DataTable = Nothing
            l_DataLayer = Nothing
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the subclass list each time the class changes, so the subclass "-11" choice always
    ''' belongs to the current class.
    ''' </summary>
    Private Sub cbProductClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProductClass.SelectedIndexChanged
        cls_product.getProductSubClass(cbProductSubClass, cbProductClass)
    End Sub

    Private Sub cboCondition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCondition.SelectedIndexChanged

    End Sub

    Private Sub frmProduct_Popup_Update_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Picking_Bom_Filter = ""
    End Sub

    ''' <summary>
    ''' Writes the checkbox state into the chkSelect column of every row in the bound table, which
    ''' is the column Submit's Select("chkSelect=1") reads.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            Dim l_DataRow As DataRow

            For Each l_DataRow In CType(grdPopupList.DataSource, DataTable).Rows
                l_DataRow("chkSelect") = chkSelectAll.Checked
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form without clearing any outputs, unlike the cancel button.
    ''' </summary>
    Private Sub frmProduct_Popup_Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
