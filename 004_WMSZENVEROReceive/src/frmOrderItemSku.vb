' Edits the list of component SKU rows attached to one order item line, where each grid row holds
' a component's SKU index, ID, description, quantity and package. Setting Sku_index looks up the
' parent SKU's ID and name, and Load copies them with the volume and weight into the header boxes,
' then fills the grid from stored rows chosen either by order item index or by row position plus
' parent SKU. Typing or picking a SKU ID in a row fills that row's index, description and package
' choices. Save turns the rows into records and inserts them in one call. Callers set the
' properties before showing the form, because Load reads them only once.
Imports GarteMex

Public Class frmOrderItemSku
    Private Load_Status As Integer
    Private _Sku_index As String = ""
    Public Property Sku_index() As String
        Get
            Return _Sku_index
        End Get
        Set(ByVal Value As String)
            _Sku_index = Value
            ' The lookup runs on every assignment and fills _Sku_ID and _Sku_Name, so this
            ' property must be set before Load for LoadControl to show the parent SKU.
            GetSku_DetailData(_Sku_index)
        End Set
    End Property

    ''' <summary>
    ''' Position of the owning order item row; used with Sku_index to find stored rows when there is
    ''' no order item index, and to build the temporary "TEM" key on save.
    ''' </summary>
    Private _OrderItem_RowIndex As Integer
    Public Property Sku_Volume() As Double
        Get
            Return _Sku_Volume
        End Get
        Set(ByVal Value As Double)
            _Sku_Volume = Value
        End Set
    End Property

    Public Property Sku_Weight() As Double
        Get
            Return _Sku_Weight
        End Get
        Set(ByVal Value As Double)
            _Sku_Weight = Value
        End Set
    End Property



    Private _Sku_ID As String = ""
    Private _Sku_Name As String = ""
    Private _Sku_Volume As Double = 0
    Private _Sku_Weight As Double = 0
    Private _Order_ItemIndex As String = ""
    ''' <summary>
    ''' Set by CellBeginEdit and cleared in CellEndEdit's Finally, so the SKU lookup runs only for
    ''' an edit the user started and the flag resets even when the lookup fails.
    ''' </summary>
    Private Open_grdCellEndEdit As Boolean = False


    Public Property OrderItem_RowIndex() As Integer
        Get
            Return _OrderItem_RowIndex
        End Get
        Set(ByVal Value As Integer)
            _OrderItem_RowIndex = Value
        End Set
    End Property

    Public Property Order_ItemIndex() As String
        Get
            Return _Order_ItemIndex
        End Get
        Set(ByVal Value As String)
            _Order_ItemIndex = Value
        End Set
    End Property

    Private Sub frmOrderItemSku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim W_Lang As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        W_Lang.SwitchLanguage(Me)
        W_Lang.SW_Language_Column(Me, grd_OrderItemSku)
        Try
            LoadControl()

            ' The two tests are exclusive, so exactly one loader runs: an empty order item index
            ' means rows are found by row position and parent SKU, otherwise by the order item
            ' index.
            If _Order_ItemIndex = "" Then
                Loaditem_Not_Orderitem()
            End If
            If _Order_ItemIndex <> "" Then
                Loaditem_Orderitem()
            End If

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grd_OrderItemSku_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_OrderItemSku.CellEndEdit

        If Open_grdCellEndEdit = False Then
            Exit Sub
        End If
        Try

            Dim ColIndex As String

            ' The integer column index is stored as text and compared with the numeric Case values
            ' through implicit conversion.
            ColIndex = grd_OrderItemSku.CurrentCell.ColumnIndex

            Select Case ColIndex
                Case grd_OrderItemSku.Columns("cl_Sku_ID").Index 'Sku_Id
                    Dim _SkuID As String
                    _SkuID = grd_OrderItemSku.Rows(e.RowIndex).Cells("cl_Sku_ID").Value.ToString

                    ' Only the SKU ID column triggers a lookup; edits in other columns keep their
                    ' typed values.
                    getSKU_Detail(_SkuID, e.RowIndex)
                Case Else

            End Select
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        Finally
            Open_grdCellEndEdit = False
        End Try

    End Sub
    Private Sub grd_OrderItemSku_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grd_OrderItemSku.CellBeginEdit
        Try
            Open_grdCellEndEdit = True

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up a SKU by its ID. On a match it writes the index and description, rebuilds the
    ''' package list and selects the SKU's package; with no match it blanks the index, description
    ''' and package value and tag. Exceptions are rethrown to the calling event handler, which shows
    ''' them.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim CM_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Create_No_Have_AutoNo)
        Dim DT_SKU As New DataTable
        Dim SkuIndex As String = ""
        Try

            CM_SKU.getSKU_Detail(Sku_Id)
            DT_SKU = CM_SKU.DataTable
            If DT_SKU.Rows.Count > 0 Then
                SkuIndex = DT_SKU.Rows(0).Item("Sku_Index").ToString
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_sku_Index").Value = SkuIndex
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Sku_Description").Value = DT_SKU.Rows(0).Item("Str1").ToString
            Else
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_sku_Index").Value = ""
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Sku_Description").Value = ""
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Value = ""
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Tag = ""
            End If


            ' SkuIndex is still "" when no row was found, so the package step runs only on a
            ' match.
            If SkuIndex <> "" Then
                getSKU_Package(SkuIndex, RowIndex)
                ' The package value is set after getSKU_Package has installed the new list, so the
                ' stored Package_Index can match an item in that list.
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Value = DT_SKU.Rows(0).Item("Package_Index").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            CM_SKU = Nothing
            DT_SKU = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Builds a new combo box cell bound to this SKU's package rows, showing the Package column and
    ''' storing Package_Index, so each grid row can offer a different package list.
    ''' </summary>
    Private Sub getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer)
        Dim CM_Sku As New ms_SKU(ms_SKU.enuOperation_Type.Create_No_Have_AutoNo)
        Dim DT_Sku As New DataTable
        Try
            CM_Sku.getSKU_PackageItem(Sku_Index)
            DT_Sku = CM_Sku.DataTable
            Dim PackageComboBox As New DataGridViewComboBoxCell
            PackageComboBox.DisplayMember = "Package"
            PackageComboBox.ValueMember = "Package_Index"
            PackageComboBox.DataSource = DT_Sku
            W_Function.SetGridCell(grd_OrderItemSku.Rows(RowIndex), "cl_Package", PackageComboBox)

        Catch ex As Exception
            Throw ex
        Finally
            CM_Sku = Nothing
            DT_Sku = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reads the parent SKU's ID and name (Str1) by index. If no row is found, the fields keep
    ''' their previous values, which start as "".
    ''' </summary>
    Public Sub GetSku_DetailData(ByVal skuindex As String)
        Try
            Dim CM_Sku As New ms_SKU(ms_SKU.enuOperation_Type.Create_No_Have_AutoNo)
            CM_Sku.SearchData_ByIndex(skuindex)
            If CM_Sku.DataTable.Rows.Count > 0 Then
                _Sku_ID = CM_Sku.DataTable.Rows(0).Item("Sku_Id").ToString
                _Sku_Name = CM_Sku.DataTable.Rows(0).Item("Str1").ToString
            End If
            CM_Sku = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Volume and weight are Doubles turned into text implicitly, so the default 0 shows as "0".
    ''' </summary>
    Public Sub LoadControl()

        Try
            txtSku_ID.Text = _Sku_ID
            txtSku_Des.Text = _Sku_Name
            txtVolume.Text = _Sku_Volume
            txtWeight.Text = _Sku_Weight
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns a single column of the SKU with the given index, or "" when no row is found. The
    ''' grid loaders call it twice per row, once for Sku_Id and once for Str1.
    ''' </summary>
    Public Function getSkuItem_Detail(ByVal sku_index As String, ByVal Colume As String) As String
        Try
            Dim CM_Sku As New ms_SKU(ms_SKU.enuOperation_Type.Create_No_Have_AutoNo)
            Dim ReturnValue As String = ""
            CM_Sku.SearchColume_ByIndex(sku_index, Colume)
            If CM_Sku.DataTable.Rows.Count > 0 Then
                ReturnValue = CM_Sku.DataTable.Rows(0).Item(Colume).ToString
            End If
            CM_Sku = Nothing
            getSkuItem_Detail = ReturnValue
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Loads rows stored under the order item's row position and the parent SKU index. Cells are
    ''' addressed by the loop counter, which matches the added row only while the grid holds no data
    ''' rows beforehand.
    ''' </summary>
    Public Sub Loaditem_Not_Orderitem()
        Try
            Dim cm_tbOIS As New tb_OrderItemSku
            cm_tbOIS.SelectData(_OrderItem_RowIndex, _Sku_index)
            If cm_tbOIS.DataTable.Rows.Count > 0 Then
                Dim Loop_OIS As Integer = 0
                For Loop_OIS = 0 To cm_tbOIS.DataTable.Rows.Count - 1
                    grd_OrderItemSku.Rows.Add()
                    Dim SKu_INDx As String
                    SKu_INDx = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("SkuItem_index").ToString
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_sku_Index").Value = SKu_INDx
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Sku_ID").Value = getSkuItem_Detail(SKu_INDx, "Sku_Id")
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Sku_Description").Value = getSkuItem_Detail(SKu_INDx, "Str1")
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Qty").Value = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("Qty").ToString
                    ' The package list is installed before the stored Package_index is assigned,
                    ' so the value has a matching item.
                    getSKU_Package(SKu_INDx, Loop_OIS)
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Package").Value = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("Package_index").ToString
                Next
            End If

            cm_tbOIS = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same filling as Loaditem_Not_Orderitem, but rows are selected by the saved order item index.
    ''' </summary>
    Public Sub Loaditem_Orderitem()
        Try
            Dim cm_tbOIS As New tb_OrderItemSku
            cm_tbOIS.SelectData_ByOrderItemIndex(_Order_ItemIndex)
            If cm_tbOIS.DataTable.Rows.Count > 0 Then
                Dim Loop_OIS As Integer = 0
                For Loop_OIS = 0 To cm_tbOIS.DataTable.Rows.Count - 1
                    grd_OrderItemSku.Rows.Add()
                    Dim SKu_INDx As String
                    SKu_INDx = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("SkuItem_index").ToString
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_sku_Index").Value = SKu_INDx
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Sku_ID").Value = getSkuItem_Detail(SKu_INDx, "Sku_Id")
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Sku_Description").Value = getSkuItem_Detail(SKu_INDx, "Str1")
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Qty").Value = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("Qty").ToString
                    getSKU_Package(SKu_INDx, Loop_OIS)
                    grd_OrderItemSku.Rows(Loop_OIS).Cells("cl_Package").Value = cm_tbOIS.DataTable.Rows(Loop_OIS).Item("Package_index").ToString
                Next
            End If

            cm_tbOIS = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Creates one record per grid row with a fresh auto-numbered OrderItemSku_index, the parent
    ''' Sku_index, the row's SKU index, quantity and package, and a weight of 0. All records go to
    ''' OrderTransaction together. An insert result of 1 shows information message 1, and any other
    ''' result shows message 2.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim ListOrderItemSku_Detail As New List(Of tb_OrderItemSku)
            Dim _OrderItemSku_Detail As New tb_OrderItemSku
            Dim ret_Order_ItemIndex As String = ""
            Dim Row_Loop As Integer = 0
            ' Stops before the last grid row; with four rows, for example, rows 0 to 2 are saved.
            For Row_Loop = 0 To grd_OrderItemSku.Rows.Count - 2
                _OrderItemSku_Detail = New tb_OrderItemSku
                Dim Sy_AutoNumber1 As New WMS_SM_Formula.Sy_AutoNumber
                _OrderItemSku_Detail.OrderItemSku_index = Sy_AutoNumber1.getSys_Value("OrderItemSku_index")
                Sy_AutoNumber1 = Nothing
                _OrderItemSku_Detail.Sku_index = Sku_index
                If _Order_ItemIndex = "" Then
                    ' Without an order item index the key is "TEM" plus the row position, e.g. row
                    ' 3 gives "TEM3".
                    _OrderItemSku_Detail.OrderItem_index = "TEM" & _OrderItem_RowIndex.ToString
                Else
                    _OrderItemSku_Detail.OrderItem_index = _Order_ItemIndex
                End If
                _OrderItemSku_Detail.SkuItem_index = Me.grd_OrderItemSku.Rows(Row_Loop).Cells("cl_sku_Index").Value
                _OrderItemSku_Detail.Qty = Me.grd_OrderItemSku.Rows(Row_Loop).Cells("cl_Qty").Value
                _OrderItemSku_Detail.Package_index = Me.grd_OrderItemSku.Rows(Row_Loop).Cells("cl_Package").Value

                _OrderItemSku_Detail.Weight = 0

                ' Every record gets the same key, so keeping the last one gives the order item
                ' index for the transaction; with no rows saved it stays "".
                ret_Order_ItemIndex = _OrderItemSku_Detail.OrderItem_index

                ListOrderItemSku_Detail.Add(_OrderItemSku_Detail)
            Next
            Dim CLS_OT As New OrderTransaction(ListOrderItemSku_Detail)
            CLS_OT.Order_ItemIndex = ret_Order_ItemIndex

            If CLS_OT.InsertOrderItemSku = 1 Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
            Else
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the product picker when the SKU button column is clicked.
    ''' </summary>
    Private Sub grd_OrderItemSku_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_OrderItemSku.CellClick
        Try

            ' Clicks on the row header column give a negative column index and are ignored.
            If e.ColumnIndex < 0 Then
                Exit Sub
            End If

            Dim _mColumnId As String = grd_OrderItemSku.Columns(e.ColumnIndex).Name

            Select Case _mColumnId

                Case "colBtnSku"
                    Dim frmSku As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Create_Popup, "")
                    frmSku.ShowDialog()
                    ' Writing the cell from code starts no user edit, so CellEndEdit does no
                    ' lookup; getSKU_Detail is called directly instead.
                    grd_OrderItemSku.Rows(e.RowIndex).Cells("cl_Sku_ID").Value = frmSku.Sku_ID
                    getSKU_Detail(frmSku.Sku_ID, e.RowIndex)
                    frmSku.Close()

            End Select
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
