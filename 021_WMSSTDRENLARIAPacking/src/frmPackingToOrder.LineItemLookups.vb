' Fills and maintains the line-item grid grdOrderItem of the packing order form. On load, the
' pallet-type and package lists are bound to their combo boxes. The form then either draws a new
' order number and sets defaults, or, in edit mode, reads the stored header and lines into the
' grid row by row. Per-row lookups take an SKU, item status or item definition code, query the
' master-data classes, and write display text into a cell's Value and the matching index into its
' Tag. The Select_ handlers keep that Value/Tag pairing when the user picks from a combo box, so
' each cell's Tag carries the chosen index.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Formula

Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Looks up one SKU by its code and fills row RowIndex. It resets both date check cells to
    ''' False and copies the two header reference numbers. It then writes the SKU index, the
    ''' description (from Str1), the Thai product name and the default package, with the package
    ''' index in Tag and the name in Value. An unknown code blanks those cells instead, and any
    ''' failure is rethrown to the caller.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim objSku_Master As New ms_SKU(ms_SKU.enuOperation_Type.Inquiry)
        Dim objData_Table As New DataTable
        Dim Sku_Index As String = ""

        Try
            objSku_Master.getSKU_Detail(Sku_Id)
            objData_Table = objSku_Master.DataTable

            '------------set Default------------

            With Me.grdOrderItem
                .Rows(RowIndex).Cells("chk_Mfg_Date").Value = False
                .Rows(RowIndex).Cells("chkExp_Date").Value = False
                .Rows(RowIndex).Cells("col_Reference").Value = Me.txtRef_No1.Text
                .Rows(RowIndex).Cells("col_Reference2").Value = Me.txtRef_No2.Text
                ' Only the first returned row is used; any further rows from the lookup are
                ' ignored.
                If objData_Table.Rows.Count > 0 Then
                    .Rows(RowIndex).Cells("col_SKU_Index").Value = objData_Table.Rows(0).Item("Sku_Index").ToString()
                    .Rows(RowIndex).Cells("col_SKU_Description").Value = objData_Table.Rows(0).Item("Str1").ToString()
                    .Rows(RowIndex).Cells("col_ProductName_th").Value = objData_Table.Rows(0).Item("Product_Name_th").ToString()

                    .Rows(RowIndex).Cells("col_SKU_Package").Tag = objData_Table.Rows(0).Item("Package_Index").ToString()
                    .Rows(RowIndex).Cells("col_SKU_Package").Value = objData_Table.Rows(0).Item("Package").ToString()
                    '==เก็ายค่า SKU_Index ไว้ใน Variable
                    Sku_Index = .Rows(RowIndex).Cells("col_SKU_Index").Value
                Else
                    .Rows(RowIndex).Cells("col_SKU_Index").Value = ""
                    .Rows(RowIndex).Cells("col_SKU_Description").Value = ""
                    .Rows(RowIndex).Cells("col_ProductName_th").Value = ""

                    .Rows(RowIndex).Cells("col_SKU_Package").Value = ""
                    .Rows(RowIndex).Cells("col_SKU_Package").Tag = ""
                    '==เก็ายค่า SKU_Index ไว้ใน Variable
                    Sku_Index = .Rows(RowIndex).Cells("col_SKU_Index").Value
                End If

                '=== Line Condition ===
                If Sku_Index <> "" Then ' --Line 1
                    ' The package lookup and receive-package defaulting run only for a found SKU;
                    ' after a miss the row's package cells stay blank.
                    Call getSKU_Package(Sku_Index, RowIndex)
                    ' The receive package prefers the index held in the SKU index cell's Tag,
                    ' which getOrderItemDetail fills from the stored line's Package_Index. Only
                    ' when that Tag is empty does the SKU's default package index (col_SKU_Package
                    ' Tag) apply. For example, stored package P2 with SKU default P1 keeps P2.
                    ' With this late-bound comparison a Tag of Nothing equals "", so a row never
                    ' loaded from the database takes the default.
                    If Not (.Rows(RowIndex).Cells("col_SKU_Index").Tag = "") Then ' --Line 2
                        .Rows(RowIndex).Cells("cbo_Receive_Package").Value = .Rows(RowIndex).Cells("col_SKU_Index").Tag
                        .Rows(RowIndex).Cells("cbo_Receive_Package").Tag = .Rows(RowIndex).Cells("col_SKU_Index").Tag
                    Else
                        .Rows(RowIndex).Cells("cbo_Receive_Package").Value = .Rows(RowIndex).Cells("col_SKU_Package").Tag
                        .Rows(RowIndex).Cells("cbo_Receive_Package").Tag = .Rows(RowIndex).Cells("col_SKU_Package").Tag
                    End If ' --Line 2

                End If ' -- Line 1

            End With


        Catch ex As Exception
            Throw ex
        Finally
            objSku_Master = Nothing
            objData_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Resolves an item status code for one row. When it is found, the cell's Tag gets
    ''' ItemStatus_Index and its Value the status text; when it is not found, both become empty
    ''' strings. The second block tests the Tag just written, so the found case ends with the same
    ''' pair.
    ''' </summary>
    Private Sub getItemStatus_To_LineItem(ByVal ItemStatus_Id As String, ByVal RowIndex As Integer)
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Inquiry)
        Dim objData_Table As New DataTable
        Dim ItemStatus_Index As String = ""

        Try
            objItemStatus.getItemStatus(ItemStatus_Id)
            objData_Table = objItemStatus.DataTable


            '==== Line Oprtion ====
            If objData_Table.Rows.Count > 0 Then
                Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = objData_Table.Rows(0)("ItemStatus_Index").ToString()
                Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = objData_Table.Rows(0)("ItemStatus").ToString()

                ItemStatus_Index = Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag
            Else
                Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = ""
            End If
            '---- Line Condition ----
            If ItemStatus_Index <> "" Then

                If Not (Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = "") Then
                    Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ItemStatus_Index
                    Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = objData_Table.Rows(0)("ItemStatus").ToString()
                Else
                    Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Tag = ""
                    Me.grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = ""
                End If


            End If

        Catch ex As Exception
            Throw ex
        Finally
            objItemStatus = Nothing
            objData_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for item definition. When found, the second block replaces the
    ''' displayed ItemDefinition_Name with ItemDefinition_Name_th, so the cell finally shows the
    ''' Thai name while its Tag keeps ItemDefinition_Index.
    ''' </summary>
    Private Sub getItemDefinition_To_LineItem(ByVal ItemDefinition_Id As String, ByVal RowIndex As Integer)
        Dim objItemDefinition As New ms_ItemDefinition(ms_ItemDefinition.enuOperation_Type.Inquiry)
        Dim objData_Table As New DataTable
        Dim ItemDefinition_Index As String = ""

        Try
            objItemDefinition.getItemDefinition(ItemDefinition_Id)
            objData_Table = objItemDefinition.DataTable

            '==== Line Oprtion ====
            If objData_Table.Rows.Count > 0 Then
                Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = objData_Table.Rows(0)("ItemDefinition_Index").ToString()
                Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = objData_Table.Rows(0)("ItemDefinition_Name").ToString()

                ItemDefinition_Index = Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag
            Else
                Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ""
                Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = ""
            End If

            '---- Line Condition ----
            If ItemDefinition_Index <> "" Then

                If Not (Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = "") Then
                    Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ItemDefinition_Index
                    Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = objData_Table.Rows(0)("ItemDefinition_Name_th").ToString()
                Else
                    Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Tag = ""
                    Me.grdOrderItem.Rows(RowIndex).Cells("col_ItemDefinition").Value = ""
                End If

            End If


        Catch ex As Exception
            Throw ex
        Finally
            objItemDefinition = Nothing
            objData_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the pallet type combo box with Pallet_Name shown and PalletType_Index as value;
    ''' members are set first, then DataSource. Clearing oData_Table in Finally only drops the local
    ''' reference, and the combo box keeps the bound table.
    ''' </summary>
    Private Sub getPalletType()
        Dim objPallet_Type As New ms_PalletType(ms_PalletType.enuOperation_Type.Inquiry)
        Dim oData_Table As New DataTable
        Try
            objPallet_Type.getPalletType()
            oData_Table = objPallet_Type.DataTable
            With Me.cbo_PalletType
                .DisplayMember = "Pallet_Name"
                .ValueMember = "PalletType_Index"
                .DataSource = oData_Table
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPallet_Type = Nothing
            oData_Table = Nothing
        End Try
    End Sub

    Private Sub getItemStatus()
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Inquiry)
        Dim objData_Table As New DataTable

        Try
            objItemStatus.getItemStatus()
            objData_Table = objItemStatus.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            objItemStatus = Nothing
            objData_Table = Nothing
        End Try
    End Sub

    Private Sub getItemDefinition()
        Dim objItemDefinition As New ms_ItemDefinition(ms_ItemDefinition.enuOperation_Type.Inquiry)

        Dim oData_Table As New DataTable
        Try
            objItemDefinition.getItemDefinition()
            oData_Table = objItemDefinition.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            objItemDefinition = Nothing

            oData_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the receive-package combo box with Description shown and Package_Index as value;
    ''' Select_Package copies that value into the grid cell's Tag.
    ''' </summary>
    Private Sub getPackage()
        Dim objPackage As New ms_Package(ms_Package.enuOperation_Type.Inquiry)
        Dim oData_Table As New DataTable
        Try
            objPackage.SearchData_Click("", "")
            oData_Table = objPackage.DataTable
            With Me.cbo_Receive_Package
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = oData_Table
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPackage = Nothing
            oData_Table = Nothing
        End Try
    End Sub

    Private Sub setDefaul_chkMfg_Date()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the stored lines of order Order_Index. DataSource is cleared first
    ''' because a bound DataGridView rejects Rows.Clear. After clearing, each Rows.Add produces the
    ''' row at index i, which the loop relies on to address cells by i. Zero stored lines leaves an
    ''' empty grid.
    ''' </summary>
    Private Sub getOrderItemDetail(ByVal Order_Index As String)
        Dim objOrderItem_Detail As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.Inquiry)
        Dim objData_Table As New DataTable

        Try
            objOrderItem_Detail.getOrderItemDetail(Order_Index)
            objData_Table = objOrderItem_Detail.DataTable

            Me.grdOrderItem.DataSource = Nothing
            Me.grdOrderItem.Rows.Clear()
            For i As Integer = 0 To objData_Table.Rows.Count - 1
                With Me.grdOrderItem
                    .Rows.Add()
                    .Rows(i).Cells("col_OrderItem_Index").Value = objData_Table.Rows(i)("OrderItem_Index").ToString()
                    .Rows(i).Cells("col_SKU_Index").Value = objData_Table.Rows(i)("Sku_Index").ToString()
                    ' The line's Package_Index is parked in the SKU index cell's Tag;
                    ' getSKU_Detail reads it to keep this package instead of the SKU default.
                    .Rows(i).Cells("col_SKU_Index").Tag = objData_Table.Rows(i)("Package_Index").ToString()
                    .Rows(i).Cells("col_SKU_Id").Value = objData_Table.Rows(i)("Sku_Id").ToString()
                    ' Loaded lines keep their SKU code fixed in the grid.
                    .Rows(i).Cells("col_SKU_Id").ReadOnly = True

                    .Rows(i).Cells("col_Qty").Value = objData_Table.Rows(i)("Qty").ToString()
                    .Rows(i).Cells("col_Plan_Qty").Value = objData_Table.Rows(i)("Plan_Qty").ToString()
                    .Rows(i).Cells("col_Volume").Value = objData_Table.Rows(i)("Volume").ToString()
                    .Rows(i).Cells("col_Weight").Value = objData_Table.Rows(i)("Weight").ToString()
                    .Rows(i).Cells("col_Pallet_Qty").Value = objData_Table.Rows(i)("Pallet_Qty").ToString()
                    .Rows(i).Cells("col_PLot").Value = objData_Table.Rows(i)("PLot").ToString()
                    .Rows(i).Cells("col_Serial_No").Value = objData_Table.Rows(i)("Serial_No").ToString()

                    ' Counter holds -9 only while this row's check and date cells are written and
                    ' goes back to 0 at the next step. A missing date leaves its date cell
                    ' empty.
                    Counter = -9

                    .Rows(i).Cells("chk_Mfg_Date").Value = objData_Table.Rows(i)("IsMfg_Date").ToString()
                    .Rows(i).Cells("chkExp_Date").Value = objData_Table.Rows(i)("IsExp_Date").ToString()

                    ' Dates are written as text in day/month/four-digit-year order; a NULL date
                    ' becomes an empty string rather than reaching CDate.
                    .Rows(i).Cells("col_Mfg_Date").Value = If(IsDBNull(objData_Table.Rows(i)("Mfg_Date")), "", Format(CDate(objData_Table.Rows(i)("Mfg_Date")), "dd/MM/yyyy").ToString())
                    .Rows(i).Cells("col_Exp_Date").Value = If(IsDBNull(objData_Table.Rows(i)("Exp_Date")), "", Format(CDate(objData_Table.Rows(i)("Exp_Date")), "dd/MM/yyyy").ToString())
                    Counter = 0
                    ' The pallet type cell's Tag and Value both hold the same trimmed
                    ' PalletType_Index text.
                    .Rows(i).Cells("cbo_PalletType").Tag = Trim(objData_Table.Rows(i)("PalletType_Index").ToString())
                    .Rows(i).Cells("cbo_PalletType").Value = (Trim(.Rows(i).Cells("cbo_PalletType").Tag)).ToString()

                    ' The item status cell gets the index in Value only; its Tag stays unset here
                    ' and is written by Select_ItemStatus or getItemStatus_To_LineItem.
                    .Rows(i).Cells("cbo_ItemStatus").Value = objData_Table.Rows(i)("ItemStatus_Index").ToString()

                    .Rows(i).Cells("col_status").Value = objData_Table.Rows(i)("Status").ToString()

                    .Rows(i).Cells("col_ItemDefinition").Tag = Trim(objData_Table.Rows(i)("ItemDefinition_Index").ToString())
                    .Rows(i).Cells("col_ItemDefinition").Value = objData_Table.Rows(i)("ItemDefinition_Name_th").ToString()

                    ' col_PO_Number is written twice and keeps the later PO_No value; str7 goes to
                    ' the PO item column.
                    .Rows(i).Cells("col_PO_Number").Value = objData_Table.Rows(i)("str1").ToString()
                    .Rows(i).Cells("ColumnPO_Item").Value = objData_Table.Rows(i)("str7").ToString()
                    .Rows(i).Cells("col_PO_Number").Value = objData_Table.Rows(i)("PO_No").ToString()
                    .Rows(i).Cells("col_Invoice").Value = objData_Table.Rows(i)("Invoice_No").ToString()

                End With

            Next

        Catch ex As Exception
            Throw ex
        Finally
            objOrderItem_Detail = Nothing
            objData_Table = Nothing
        End Try


    End Sub


    ''' <summary>
    ''' Expects a ComboBox as sender, since CType throws for any other control. For the grid's
    ''' current row, it copies the selected Package_Index into the receive-package cell's Tag. It
    ''' skips rows whose SKU index Value is Nothing, and selections with no value.
    ''' </summary>
    Private Sub Select_Package(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        Else
            If Not (CType(sender, ComboBox).SelectedValue Is Nothing) Then
                Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("cbo_Receive_Package").Tag = CType(sender, ComboBox).SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same guard and Tag copy as Select_Package, for the pallet type cell.
    ''' </summary>
    Private Sub Select_PalletType(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        Else
            If Not (CType(sender, ComboBox).SelectedValue Is Nothing) Then
                Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("cbo_PalletType").Tag = CType(sender, ComboBox).SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same guard and Tag copy as Select_Package, for the item status cell.
    ''' </summary>
    Private Sub Select_ItemStatus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        Else
            If Not (CType(sender, ComboBox).SelectedValue Is Nothing) Then
                Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("cbo_ItemStatus").Tag = CType(sender, ComboBox).SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same guard and Tag copy, for the item definition cell. It overwrites any index
    ''' placed there by getOrderItemDetail or getItemDefinition_To_LineItem.
    ''' </summary>
    Private Sub Select_ItemDefinition(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        Else
            If Not (CType(sender, ComboBox).SelectedValue Is Nothing) Then
                Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("col_ItemDefinition").Tag = CType(sender, ComboBox).SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the current row's expiry flag as the text "True" or "False", following the state of
    ''' the sender CheckBox, not as a Boolean.
    ''' </summary>
    Private Sub Select_Exp_Date(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim msg As String = Me.grdOrderItem.CurrentRow.Cells("chkExp_Date").Value
        MessageBox.Show(msg)

        If CType(sender, CheckBox).Checked Then
            Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "True"

        Else
            Me.grdOrderItem.Rows(Me.grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "False"
        End If
    End Sub


    ''' <summary>
    ''' Customer fields come from the form's CustomerIndex, CustomerID and CustomerName properties.
    ''' The document type, pallet type and package lists are loaded before branching, so both add
    ''' and edit modes have them. Any exception is shown through W_Language.W_MSG_Error and the form
    ''' stays open, possibly half-filled.
    ''' </summary>
    Private Sub frmPackingToOrder_WMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.txtCustomer_Id.Tag = Me.CustomerIndex
            Me.txtCustomer_Id.Text = Me.CustomerID
            Me.txtCustomer_Name.Text = Me.CustomerName

            Call config_txtField()
            Call getDocumentType(enuDocument_Type_External.InboundOrder_Type)
            Call getPalletType()
            Call getPackage()

            Select Case Me.objStatus
                ' Add mode draws a new order index from Sy_Temp_AutoNumber under the key
                ' Order_Index, defaults the order date, then loads lines from the packing
                ' selection.
                Case enuOperation_Type.Add
                    Dim SysNumber As New Sy_Temp_AutoNumber
                    Me.lblOrder_Index.Text = SysNumber.getSys_Value("Order_Index")
                    SysNumber = Nothing

                    ' Set default value Date
                    Call SetDate_TimeBelbenor()

                    '=== if add Order from Receive to Picking ===
                    Call LoadOrderFromPacking_Select()

                ' Edit mode needs lblOrder_Index set before Load. The order number is locked, and
                ' the header is read before the lines. Any other objStatus value leaves the form
                ' with only the lists loaded.
                Case enuOperation_Type.Edit
                    Me.txtOrder_No.ReadOnly = True
                    Call getOrderHeader(Me.lblOrder_Index.Text)
                    Call getOrderItemDetail(Me.lblOrder_Index.Text)
            End Select

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the order date to now, except from 00:00 to 05:59, when it moves back one day with the
    ''' time unchanged. At 03:15 the picker shows the previous day at 03:15; at 06:00 it shows
    ''' today. Hour &gt;= 0 always holds, so only Hour &lt;= 5 decides.
    ''' </summary>
    Public Sub SetDate_TimeBelbenor()
        Dim dateVal As DateTime = DateTime.Now
        If DateTime.Now.Hour >= 0 And DateTime.Now.Hour <= 5 Then
            dateVal = DateAdd(DateInterval.Day, -1, dateVal)
        End If

        dtpOrder_Date.Value = dateVal
    End Sub


End Class
