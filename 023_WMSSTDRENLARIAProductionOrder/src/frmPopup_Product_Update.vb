''' <summary>
''' A popup that searches SKUs into a grid and hands the chosen row's values back to the caller
''' through its properties. The caller builds it with an operation type and customer index, and may
''' set ConditionSql or Order_Index before showing it. getSku fills the grid on Load, on Search, on
''' Enter in the text box, and after the add-product dialog closes. Double-click or the select
''' button runs Submit, which copies the current row's cells into the backing fields, then hides the
''' form. Cancel clears the SKU fields and quantity and closes it.
''' </summary>
Public Class frmPopup_Product_Update
#Region " Member Field"
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Appended verbatim after the text-box filter in getSku, so it must begin with its own
    ''' connector such as " AND ...".
    ''' </summary>
    Private _ConditionSql As String
    Private _Sku_Index As String = ""
    Private _Sku_ID As String = ""
    ''' <summary>
    ''' The same storage is reachable both directly and through the Sku_Des_th property.
    ''' </summary>
    Public _Sku_Des_th As String = ""
    Private _Sku_Des_eng As String = ""
    ''' <summary>
    ''' Written only by Submit, from the Col_Qty_Per_Pallet cell, and reset to 0 by cancel; callers
    ''' can only read it.
    ''' </summary>
    Private _Qty_Per_Pallet As Integer
    Private _PalletType_Index As String = ""
    Private _Pallet_Name As String = ""
    ''' <summary>
    ''' When non-empty, getSku loads rows by this order and ignores the typed filter and
    ''' ConditionSql.
    ''' </summary>
    Private _Order_Index As String = ""
    ''' <summary>
    ''' Submit overwrites this only when the grid cell value is not Nothing, so otherwise an earlier
    ''' value stays.
    ''' </summary>
    Private _OrderItem_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Supplier_Index As String = ""
    Private _Config As Integer
    'เพิ่มเติม
    Private _Package_Name As String
    Private _Package_Index As String

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL

    End Enum
#End Region

#Region " Property"
    Public Property ConditionSql() As String
        Get
            Return _ConditionSql
        End Get
        Set(ByVal Value As String)
            _ConditionSql = Value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Public Property Sku_ID() As String
        Get
            Return _Sku_ID
        End Get
        Set(ByVal Value As String)
            _Sku_ID = Value
        End Set
    End Property

    Public Property Sku_Des_th() As String
        Get
            Return _Sku_Des_th
        End Get
        Set(ByVal Value As String)
            _Sku_Des_th = Value
        End Set
    End Property

    Public Property Sku_Des_eng() As String
        Get
            Return _Sku_Des_eng
        End Get
        Set(ByVal Value As String)
            _Sku_Des_eng = Value
        End Set
    End Property

    Public ReadOnly Property Qty_Per_Pallet() As Integer
        Get
            Return _Qty_Per_Pallet
        End Get
    End Property

    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal Value As String)
            _PalletType_Index = Value
        End Set
    End Property

    Public Property Pallet_Name() As String
        Get
            Return _Pallet_Name
        End Get
        Set(ByVal Value As String)
            _Pallet_Name = Value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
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
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
        End Set
    End Property
    Public Property Config() As Integer
        Get
            Return _Config
        End Get
        Set(ByVal Value As Integer)
            _Config = Value
        End Set
    End Property
    Public Property Package_Name() As String
        Get
            Return _Package_Name
        End Get
        Set(ByVal Value As String)
            _Package_Name = Value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control is touched; the two arguments are only
    ''' stored here.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Customer_Index As String)
        InitializeComponent()
        objStatus = Operation_Type
        _Customer_Index = Customer_Index
    End Sub

    ''' <summary>
    ''' Builds a SQL filter from the combo choice and typed text, runs the SKU search, and binds the
    ''' result table to the grid.
    ''' </summary>
    Private Sub getSku()
        Dim objproduct As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
        Dim Obj_DataTable As New DataTable
        Dim strCondition As String
        strCondition = ""
        Try
            Me.cboCondition.BeginUpdate()
            ' Blank or whitespace-only text adds no filter, so only ConditionSql narrows the
            ' search.
            If Trim(txtCondition.Text) <> "" Then
                ' Index 0 matches a Sku_Id prefix, 1 and 3 match Str1 anywhere, and 2 matches Str4
                ' anywhere. For example, index 0 with text "AB'C" gives " AND ms_Sku.Sku_Id Like
                ' 'AB''C%'". Doubling the quote keeps the literal closed.
                Select Case cboCondition.SelectedIndex
                    Case 0
                        'รหัสสินค้า
                        strCondition = " AND ms_Sku.Sku_Id Like '" & txtCondition.Text.Trim.Replace("'", "''") & "%'"
                    Case 1
                        'ชื่อสินค้า
                        strCondition = " AND ms_Sku.Str1 Like '%" & txtCondition.Text.Trim.Replace("'", "''") & "%'"
                    Case 2
                        strCondition = " AND ms_Sku.Str4 Like '%" & txtCondition.Text.Trim.Replace("'", "''") & "%'"
                    Case 3
                        strCondition = " AND ms_Sku.Str1 Like '%" & txtCondition.Text.Trim.Replace("'", "''") & "%'"

                End Select
            End If
            strCondition = strCondition & _ConditionSql
            cboCondition.EndUpdate()
            ' With an order set, the built strCondition is not passed on at all.
            If Order_Index = "" Then
                objproduct.getSKU_LORDATIX(strCondition)
            Else
                objproduct.GetPopup_Search_ByOrder_Index(Order_Index)
            End If
            ' The search methods leave their result in the data layer object's DataTable, read
            ' here after the call.
            Obj_DataTable = objproduct.DataTable

            grdPopupList.Refresh()
            grdPopupList.DataSource = Obj_DataTable
            grdPopupList.Update()
        Catch ex As Exception
            ' Rethrown so each event handler that calls getSku shows the message.
            Throw ex
        Finally
            objproduct = Nothing
            Obj_DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the column header gives RowIndex -1, which is skipped, so only data rows
    ''' select.
    ''' </summary>
    Private Sub grdPopupList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If e.RowIndex > -1 Then

                Submit()
                ' Hiding instead of closing leaves the instance and its selected values for the
                ' caller to read.
                Me.Visible = False

            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmProduct_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objLang As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            ' Applies the Thai language setting to the form's captions and then to the grid's
            ' column headers.
            objLang.SwitchLanguage(Me, -10)
            objLang.SW_Language_Column(Me, grdPopupList, -10)

            ' Only designer-defined columns appear, and Submit reads cells by those column names.
            grdPopupList.AutoGenerateColumns = False
            Dim objPallet As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
            ' Makes the first search, run just below, a Sku_Id prefix match.
            cboCondition.SelectedIndex = 0

            getSku()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getSku()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties Sku_Index so the caller can see that nothing was chosen. Package, pallet and order
    ''' item values keep whatever an earlier selection set.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            _Sku_Index = ""
            _Sku_ID = ""
            _Sku_Des_th = ""
            _Sku_Des_eng = ""
            _Qty_Per_Pallet = 0
          
            Me.Close()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' Same selection path as the grid double-click.
            Submit()
            Me.Visible = False

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the backing fields. The Rows.Count check leaves every field
    ''' untouched when the search returned nothing.
    ''' </summary>
    Private Sub Submit()
        Try
            If grdPopupList.Rows.Count > 0 Then
                _Sku_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("System_Index").Value
                _Sku_ID = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("ColSku_Id").Value
                _Sku_Des_th = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Product_Name").Value
                ' Convert.ToString yields an empty string for a Nothing value, whereas the
                ' .ToString calls below need a cell value that is not Nothing.
                _Sku_Des_eng = Convert.ToString(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Product_Name_eng").Value)
                _Package_Index = Convert.ToString(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Package_Index").Value)
                _Package_Name = Convert.ToString(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_DesPack").Value)
                ' CInt throws InvalidCastException for a DBNull cell; that exception is rethrown
                ' and shown by the calling handler.
                _Qty_Per_Pallet = CInt(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_Qty_Per_Pallet").Value)
                _Pallet_Name = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_Pallet_Name").Value.ToString
                _PalletType_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_PalletType_Index").Value.ToString
                Dim Package_Index As String = Convert.ToString(grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Package_Index").Value)
                If Not grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value Is Nothing Then
                    OrderItem_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value.ToString
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    
    ''' <summary>
    ''' The grid is refilled after the add-product dialog closes, so a SKU created there shows up at
    ''' once.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim frmpro As New WMS_STD_Master.frmProductSKU_Des
            frmpro.ShowDialog()
            getSku()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Enter in the filter box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getSku()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellContentClick

    End Sub
End Class
