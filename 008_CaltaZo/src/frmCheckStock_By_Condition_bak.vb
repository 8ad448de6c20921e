' Lets a user query on-hand stock balances from VIEW_CheckStock_By_Condition by customer, product
' type, item status, warehouse and room, dates, SKU and free-text conditions, show them in
' grdProductList with totals, and export the grid to a new Excel workbook. On load the form fills
' its filter combo boxes, where the "all" entries carry the value "-11", and presets a default
' customer from configuration. A search calls SetCondition_forSearch to build one SQL string from
' the current controls and cbShowMode, then Load_Grd to bind the result, then Get_SumData to total
' grid columns. Clicking a grid row loads that SKU's picture, using a base folder that
' SetImage_Path stores in a form field.
#Region " Imports "

Imports System.Globalization
Imports WMS_SM_Formula.W_Language
Imports GarteMex
Imports WMS_SM_Formula.W_Module
Imports System.Drawing.Color
Imports WMS_SM_Formula

#End Region


Public Class frmCheckStock_By_Condition_bak

    ''' <summary>
    ''' Base folder for SKU images, filled by SetImage_Path on every grid row click; an empty value
    ''' makes the click handler fall back to the application startup folder.
    ''' </summary>
    Dim _DEFAULT_ImagePath As String = ""
    Dim gstrFileName As String = ""
    Dim gstrLongFilePath As String = ""
    ''' <summary>
    ''' Holds the full image location built in grdProductList_MouseClick: the base folder followed
    ''' directly by the stored Image_Path.
    ''' </summary>
    Dim gstrAppPath As String = ""

    ''' <summary>
    ''' Fills cboReference with document-type references (query 102) plus one appended "show all"
    ''' row whose first field is "-11". SetCondition_forSearch treats "-11" as no reference filter,
    ''' and it uses any other selected value as the column name searched with txtReference.
    ''' </summary>
    Private Sub GetReference()
        Dim I_ms_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.ForGetData)
        Dim DT_ms_DocumentType As New DataTable
        Dim arrShowAll() As String
        Try
            I_ms_DocumentType.getReference_Order(102)
            DT_ms_DocumentType = I_ms_DocumentType.DataTable

            ' The three-slot array fills the new row by position: slot 0 takes "-11", and only the
            ' slot for the current language gets text, so the other slot stays Nothing.
            arrShowAll = New String(2) {}
            arrShowAll(0) = "-11"
            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai_Language
                    arrShowAll(1) = "แสดงทุกรายการ"
                Case W_Language.enmLanguage.English
                    arrShowAll(2) = "Show All"
            End Select
            DT_ms_DocumentType.Rows.Add(arrShowAll)

            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai_Language
                    cboReference.DisplayMember = "Description_th"
                Case W_Language.enmLanguage.English
                    cboReference.DisplayMember = "Description_en"
            End Select

            cboReference.ValueMember = "ValueMember"
            cboReference.DataSource = DT_ms_DocumentType
            ' Selects the last item, which is the appended "show all" row, so by default no
            ' reference condition is added to the search.
            cboReference.SelectedIndex = cboReference.Items.Count - 1
        Catch MyEx As Exception
            ' Errors go back to the Load handler, which shows them in one message.
            Throw MyEx
        Finally

            I_ms_DocumentType = Nothing
            DT_ms_DocumentType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboItemStatus with an extra first row of index "-11", so the default selection adds no
    ''' ItemStatus_Index condition to the search.
    ''' </summary>
    Private Sub getItemStatus()
        Dim I_ms_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.ForGetData)
        Dim DT_ms_ItemStatus As New DataTable
        Dim nRow As DataRow
        Try
            I_ms_ItemStatus.getItemStatus()
            DT_ms_ItemStatus = I_ms_ItemStatus.DataTable
            nRow = DT_ms_ItemStatus.NewRow
            nRow("ItemStatus_Index") = "-11"
            nRow("ItemStatus") = "--- เลือกทั้งหมด ---"
            ' InsertAt position 0 puts the "all" row first, which is why SelectedIndex 0 picks it.
            DT_ms_ItemStatus.Rows.InsertAt(nRow, 0)
            cboItemStatus.DisplayMember = "ItemStatus"
            cboItemStatus.ValueMember = "ItemStatus_Index"
            cboItemStatus.DataSource = DT_ms_ItemStatus
            cboItemStatus.SelectedIndex = 0
        Catch MyEx As Exception
            Throw MyEx
        Finally

            I_ms_ItemStatus = Nothing
            DT_ms_ItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as getItemStatus for product types: all types are loaded with empty
    ''' search arguments, and a "-11" row is put first and selected.
    ''' </summary>
    Private Sub getProductType()
        Dim I_ms_ProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.ForGetData)
        Dim DT_ms_ProductType As New DataTable
        Dim nRow As DataRow
        Try
            I_ms_ProductType.SearchData_Click("", "")
            DT_ms_ProductType = I_ms_ProductType.DataTable
            nRow = DT_ms_ProductType.NewRow
            nRow("ProductType_Index") = "-11"
            nRow("Description") = "--- เลือกทั้งหมด ---"
            DT_ms_ProductType.Rows.InsertAt(nRow, 0)
            cbProductType.DisplayMember = "Description"
            cbProductType.ValueMember = "ProductType_Index"
            cbProductType.DataSource = DT_ms_ProductType
            cbProductType.SelectedIndex = 0
        Catch MyEx As Exception
            Throw MyEx
        Finally

            I_ms_ProductType = Nothing
            DT_ms_ProductType = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cbStore with every warehouse and adds no "all" row. Assigning DataSource selects the
    ''' first warehouse and raises cbStore.SelectedIndexChanged, which reloads cbRoom.
    ''' </summary>
    Private Sub getWarehouse()
        Dim I_ms_Warehouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.ForGetData)
        Dim DT_ms_Warehouse As New DataTable
        Try
            I_ms_Warehouse.SearchData_Click("", "")
            DT_ms_Warehouse = I_ms_Warehouse.DataTable
            cbStore.DisplayMember = "Description"
            cbStore.ValueMember = "Warehouse_Index"
            cbStore.DataSource = DT_ms_Warehouse
        Catch MyEx As Exception
            Throw MyEx
        Finally

            I_ms_Warehouse = Nothing
            DT_ms_Warehouse = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rooms of the warehouse selected in cbStore into cbRoom, so cbStore must already be
    ''' bound; when chkStore is ticked, the search filters on both selected values together.
    ''' </summary>
    Private Sub getRoom()

        Dim I_ms_Warehouse As New ms_Room(ms_Room.enuOperation_Type.ForGetData)
        Dim DT_ms_Warehouse As New DataTable
        Try
            ' Needs a selected warehouse: with no selection, SelectedValue is Nothing, ToString
            ' throws, and the error goes to the caller.
            I_ms_Warehouse.SelectByWareHouse(cbStore.SelectedValue.ToString)
            DT_ms_Warehouse = I_ms_Warehouse.DataTable
            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = DT_ms_Warehouse
        Catch MyEx As Exception
            Throw MyEx
        Finally

            I_ms_Warehouse = Nothing
            DT_ms_Warehouse = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Presets the customer filter from the configured default customer. If a row comes back,
    ''' chkCustomer is ticked and the customer fields are filled. Errors here are shown in a message
    ''' box and not passed on, so form loading continues.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim I_config As New config_CustomSetting()
        Dim DT_config As New DataTable

        Try
            I_config.GetDEFAULT_CUSTOMER_INDEX()

            DT_config = I_config.DataTable

            If DT_config.Rows.Count > 0 Then
                chkCustomer.Checked = True
                ' Tag carries Customer_Index, the value the search compares; Text only displays
                ' Customer_Id.
                txtCustomerID.Tag = DT_config.Rows(0).Item("Customer_Index").ToString
                txtCustomerID.Text = DT_config.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = DT_config.Rows(0).Item("Customer_Name").ToString

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

            DT_config = Nothing
            I_config = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' Opens the customer popup modally and takes its Customer_Index. A non-empty index is looked
    ''' up through getCustomer; an empty one clears all three customer fields.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim FRM As New frmCustmer_Popup
        FRM.ShowDialog()
        Dim strCustomer As String = ""
        strCustomer = FRM.Customer_Index
        If strCustomer <> "" Then
            txtCustomerID.Tag = strCustomer
            getCustomer()

        Else
            txtCustomerID.Tag = ""
            txtCustomerID.Text = ""
            txtCustomer_Name.Text = ""
        End If
        ' If the lookup left either the code or the name empty, the index in Tag is cleared too,
        ' so Tag never holds a customer without a visible code and name.
        If txtCustomerID.Text = "" Or txtCustomer_Name.Text = "" Then
            txtCustomerID.Tag = ""
        End If
        FRM.Close()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks the customer filter, then runs the search and the totals. With chkCustomer ticked, an
    ''' empty customer code shows information message 8 and stops. The customer columns are hidden
    ''' in that case, because every row has the same customer, and shown otherwise.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If chkCustomer.Checked = True Then
            If txtCustomerID.Text = "" Then
                W_MSG_Information_ByIndex(8) 'ลูกค้า
                Exit Sub
            End If

            Col_CustomerIndex.Visible = False
            Col_CustomerName.Visible = False
        Else
            Col_CustomerIndex.Visible = True
            Col_CustomerName.Visible = True
        End If
        Try
            ' Order matters: Get_SumData reads grid cells, so it must run after Load_Grd has bound
            ' the new result.
            Load_Grd(SetCondition_forSearch())
            Get_SumData()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Keeps cbRoom in step with the chosen warehouse; this also fires when getWarehouse assigns
    ''' the DataSource.
    ''' </summary>
    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStore.SelectedIndexChanged
        getRoom()
    End Sub

    ''' <summary>
    ''' Re-reads the customer whose index is in txtCustomerID.Tag and refreshes Tag, code and name
    ''' from the first row found; when no row is found, all three are cleared.
    ''' </summary>
    Private Sub getCustomer()

        Dim I_ms_Customer As New ms_Customer(ms_Customer.enuOperation_Type.ForGetData)
        Dim DT_ms_Customer As New DataTable
        Try
            I_ms_Customer.getPopup_Customer("Customer_Index", txtCustomerID.Tag.ToString)
            DT_ms_Customer = I_ms_Customer.DataTable

            If DT_ms_Customer.Rows.Count > 0 Then
                txtCustomerID.Tag = DT_ms_Customer.Rows(0).Item("Customer_Index").ToString
                txtCustomerID.Text = DT_ms_Customer.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = DT_ms_Customer.Rows(0).Item("Customer_Name").ToString
            Else

                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                txtCustomer_Name.Text = ""

            End If

        Catch ex As Exception
            Throw ex
        Finally

            I_ms_Customer = Nothing
            DT_ms_Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds the complete SQL text for the grid: a SELECT list picked by the show mode, FROM the
    ''' stock view, optional joins, a WHERE from the ticked filters, a matching GROUP BY and ORDER
    ''' BY Sku_Id. Quantity, weight, volume and price balances are summed over the grouped columns.
    ''' </summary>
    Public Function SetCondition_forSearch() As String
        Dim SqlSTR As String
        Dim strSelect As String
        Dim strwhere As String
        Dim strCondition As String
        Try
            strSelect = ""
            strwhere = ""
            strCondition = ""

            If chkReference.Checked = True Then
                If cboReference.SelectedValue <> "-11" Then
                    strCondition = strCondition & " , " & cboReference.SelectedValue.ToString
                End If
            End If

            ' The mode index is shifted by one here. SelectedIndex 0 becomes -1 and takes Case
            ' Else, the most detailed list, which is set on load. Index 1 gives Case 0, and index
            ' 4 gives Case 3, the only list with Reserve_Qty, PO_Qty and SO_Qty.
            Select Case cbShowMode.SelectedIndex - 1
                Case 0
                    strSelect = " SELECT VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, ItemStatus_Des,Item_Package " & _
                                     ",Sum(Qty_Bal) As Qty_Bal,Sum(Qty_Item_Bal) As Qty_Item_Bal,Sum(Weight_Bal) As Weight_Bal" & _
                                     ",Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal" & _
                                    ",Location_Alias,Customer_Id,Customer_Name"

                Case 1
                    strSelect = " SELECT VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot" & _
                                     ",Sum(Qty_Bal) As Qty_Bal,Sum(Qty_Item_Bal) As Qty_Item_Bal,Sum(Weight_Bal) As Weight_Bal" & _
                                     ",Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal," & _
                                     "Mfg_Date,Exp_Date,Location_Alias,Customer_Id,Customer_Name"

                Case 2
                    strSelect = " SELECT VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot, ItemStatus_Des,Item_Package" & _
                                     ",Sum(Qty_Bal) As Qty_Bal,Sum(Qty_Item_Bal) As Qty_Item_Bal,Sum(Weight_Bal) As Weight_Bal" & _
                                     ",Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal" & _
                                     ",Mfg_Date,Exp_Date,Location_Alias,Customer_Id,Customer_Name"

                Case 3
                    strSelect = " SELECT VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku" & _
                                     ",Sum(Qty_Bal) As Qty_Bal,Sum(Qty_Item_Bal) As Qty_Item_Bal" & _
                                     ",Sum(Weight_Bal) As Weight_Bal,Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal" & _
                                     ",Mfg_Date,Exp_Date,Location_Alias,Customer_Id,Customer_Name"

                    ' Each CASE turns a missing join match into 0, so a SKU with no matching
                    ' reservation, purchase or sales line shows zero rather than NULL.
                    strSelect = strSelect & " , Reserve_Qty = " & _
                                    "         CASE WHEN Reserve.Reserve_Qty IS NULL  THEN 0 " & _
                                    "         ELSE Reserve.Reserve_Qty " & _
                                    "         End"

                    strSelect = strSelect & ",  PO_Qty = " & _
                            "         CASE WHEN PO.PO_Qty IS NULL  THEN 0 " & _
                            "         ELSE PO.PO_Qty" & _
                            "         End"

                    strSelect = strSelect & ",  SO_Qty = " & _
                           "         CASE WHEN SO.SO_Qty IS NULL  THEN 0 " & _
                           "         ELSE SO.SO_Qty" & _
                           "         End"

                Case Else
                    strSelect = " SELECT VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th,str1, Package_sku, PLot,PO_No" & _
                                      ", ItemStatus_Des,Item_Package ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5" & _
                                      ",Mfg_Date,Exp_Date,str5" & _
                                      ",Sum(Qty_Bal) As Qty_Bal,Sum(Qty_Item_Bal) As Qty_Item_Bal,Sum(Weight_Bal) As Weight_Bal" & _
                                     ",Sum(Volume_Bal) As Volume_Bal,Sum(OrderItem_Price_Bal) As OrderItem_Price_Bal" & _
                                     ",Location_Alias,Customer_Id,Customer_Name"

            End Select


            ' The view is aliased VL, and Sku_Index is qualified with it because the joined
            ' subqueries in mode 4 also have a Sku_Index column.
            strSelect = strSelect & " FROM VIEW_CheckStock_By_Condition  VL  "


            ' This index is not shifted: SelectedIndex 4 is the same mode as Case 3 above, so the
            ' joins appear exactly when the select list refers to Reserve, PO and SO.
            Select Case cbShowMode.SelectedIndex
                Case 4
                    ' Each subquery totals per Sku_Index over headers with Status = 2 and is LEFT
                    ' JOINed, so stock rows remain even without matches. The purchase quantity is
                    ' Qty minus Received_Qty.
                    strSelect = strSelect & " LEFT JOIN ( "
                    strSelect = strSelect & "   SELECT sum(Qty) As Reserve_Qty ,Sku_Index "
                    strSelect = strSelect & "   FROM tb_Reserve  INNER JOIN tb_ReserveLocation  ON"
                    strSelect = strSelect & "      tb_Reserve.Reserve_Index = tb_ReserveLocation.Reserve_Index"
                    strSelect = strSelect & "  Where  tb_Reserve.Status = 2 "
                    strSelect = strSelect & "   GROUP BY tb_ReserveLocation.Sku_Index ) Reserve ON VL.Sku_Index = Reserve.Sku_Index  LEFT JOIN "

                    strSelect = strSelect & " ( "
                    strSelect = strSelect & "   SELECT sum(Qty - Received_Qty) As PO_Qty ,Sku_Index "
                    strSelect = strSelect & "   FROM tb_PurchaseOrder INNER JOIN tb_PurchaseOrderItem ON"
                    strSelect = strSelect & "       tb_PurchaseOrder.PurchaseOrder_Index = tb_PurchaseOrderItem.PurchaseOrder_Index"
                    strSelect = strSelect & "  Where tb_PurchaseOrder.Status = 2  "
                    strSelect = strSelect & "   GROUP BY tb_PurchaseOrderItem.Sku_Index )  PO ON VL.Sku_Index = PO.Sku_Index LEFT JOIN "

                    strSelect = strSelect & " ( "
                    strSelect = strSelect & "  SELECT sum(Qty) as SO_Qty,Sku_Index   "
                    strSelect = strSelect & "     FROM tb_SalesOrder inner Join tb_SalesOrderItem ON"
                    strSelect = strSelect & "  tb_SalesOrder.SalesOrder_Index = tb_SalesOrderItem.SalesOrder_Index"
                    strSelect = strSelect & "  WHERE tb_SalesOrder.Status = 2 "
                    strSelect = strSelect & "  GROUP BY tb_SalesOrderItem.Sku_Index  )  SO  ON VL.Sku_Index = SO.Sku_Index   "
            End Select
            ' Starting with (1=1) lets every later condition be appended the same way, with AND.
            strwhere = " WHERE (1=1) "

            If chkCustomer.Checked = True Then
                ' Compares against the customer index held in Tag, not the visible customer code.
                strwhere = strwhere & " AND (Customer_Index ='" & txtCustomerID.Tag & "') "
            End If

            ' "-11" is the "all" row that getProductType and getItemStatus insert first, so these
            ' filters apply only when a real entry is chosen.
            If cbProductType.SelectedValue <> "-11" Then
                strwhere = strwhere & " AND (ProductType_Index ='" & cbProductType.SelectedValue & "') "
            End If

            If cboItemStatus.SelectedValue <> "-11" Then
                strwhere = strwhere & " AND (ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
            End If
            ' Warehouse and room are filtered together; the room is whichever one getRoom loaded
            ' for the current warehouse.
            If chkStore.Checked = True Then
                strwhere = strwhere & " AND (Warehouse_Index ='" & cbStore.SelectedValue & "') "
                strwhere = strwhere & " AND (Room_Index ='" & cbRoom.SelectedValue & "') "
            End If
            If chkMfgDate.Checked = True Then
                ' Dates go in as yyyy/MM/dd text from SetDateTime, and BETWEEN includes both end
                ' dates.
                strwhere = strwhere & " AND (Mfg_Date between '" & SetDateTime(dtpFromDate_M) & "' AND '" & SetDateTime(dtpToDate_M) & "')"
            End If

            If chkExpDate.Checked = True Then
                strwhere = strwhere & " AND (Exp_Date between '" & SetDateTime(dtpFromDate_Ex) & "' AND '" & SetDateTime(dtpToDate_Ex) & "')"
            End If

            If chkSku.Checked = True Then
                ' Single quotes are doubled so the typed code stays inside the SQL string literal.
                ' The match is exact and uses Sku_Id, not the index in txtSKU_ID.Tag.
                strwhere = strwhere & " AND (Sku_Id ='" & txtSKU_ID.Text.Replace("'", "''") & "') "
            End If

            If chkOrderDate.Checked = True Then
                strwhere = strwhere & " AND (OrderDate between '" & SetDateTime(dtpFromOrderDate_M) & "' AND '" & SetDateTime(dtpToOrderDate_M) & "')"

            End If
            If chkOther1.Checked = True Then
                ' cboOther1 picks the field. Indexes 0, 1 and 2 match lot, SKU code and location
                ' alias as prefixes with a trailing %. Index 3 matches str5 exactly. Any other
                ' index adds nothing.
                Select Case cboOther1.SelectedIndex
                    Case 0
                        strwhere = strwhere & " AND (PLot LIKE '" & txtOther1.Text.Trim.Replace("'", "''") & "%') "
                    Case 1
                        strwhere = strwhere & " AND (Sku_Id LIKE '" & txtOther1.Text.Trim.Replace("'", "''") & "%') "
                    Case 2
                        strwhere = strwhere & " AND (Location_Alias LIKE '" & txtOther1.Text.Trim.Replace("'", "''") & "%') "

                    Case 3
                        strwhere = strwhere & " AND (str5 = '" & txtOther1.Text.Trim.Replace("'", "''") & "') "
                End Select
            End If


            If chkReference.Checked = True Then
                If cboReference.SelectedValue <> "-11" Then
                    ' The selected value of cboReference is inserted as a column name, and
                    ' txtReference becomes a prefix pattern; quotes in the text are replaced by
                    ' spaces here rather than doubled.
                    strwhere = strwhere & " And " & cboReference.SelectedValue.ToString & " like '" & txtReference.Text.Trim.Replace("'", " ") & "%' "
                End If
            End If


            ' Always added, so view rows without a positive balance never reach the grouping.
            strwhere = strwhere & " AND (Qty_Bal > 0) "

            strSelect = strSelect & strwhere

            ' Each GROUP BY must list exactly the non-summed columns of the SELECT chosen above
            ' for the same shifted index, so a column added to one list must be added to the
            ' other. Mode 4 also groups by the three joined quantities, because they are selected
            ' unaggregated.
            Select Case cbShowMode.SelectedIndex - 1
                Case 0
                    strSelect = strSelect & " GROUP BY VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, ItemStatus_Des,Item_Package" & _
                                            ",Location_Alias,Customer_Id,Customer_Name"

                Case 1
                    strSelect = strSelect & " GROUP BY VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot" & _
                                            ",Mfg_Date,Exp_Date,Location_Alias,Customer_Id,Customer_Name"

                Case 2
                    strSelect = strSelect & " GROUP BY VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku, PLot, ItemStatus_Des,Item_Package" & _
                                            ",Mfg_Date,Exp_Date,Location_Alias,Customer_Id,Customer_Name"

                Case 3
                    strSelect = strSelect & " GROUP BY VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th, Package_sku" & _
                                            ",Mfg_Date,Exp_Date,Reserve_Qty ,PO.PO_Qty,SO.SO_Qty,Location_Alias,Customer_Id,Customer_Name"

                Case Else
                    strSelect = strSelect & " GROUP BY VL.Sku_Index,Sku_Id, Product_Name_en,Product_Name_th,str1, Package_sku, PLot,PO_No" & _
                                            ", ItemStatus_Des,Item_Package ,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5" & _
                                            ",Mfg_Date,Exp_Date,str5,Location_Alias,Customer_Id,Customer_Name"

            End Select

            strSelect = strSelect & " ORDER BY Sku_Id ASC "

            Return strSelect
        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Fills the three total boxes from the bound grid: quantity with no decimals, volume with four
    ''' and item quantity with two, the last two with thousands separators. For example, Qty cells
    ''' of 1.2 and 3 sum to 4.2, which shows as "4".
    ''' </summary>
    Public Sub Get_SumData()
        Try
            txtSumQty.Text = Format(CDbl(Cal_Sum("Qty").ToString), "0")
            txtSumVolume.Text = Format(CDbl(Cal_Sum("col_Volume").ToString), "#,##0.0000")
            txtPackage.Text = Format(CDbl(Cal_Sum("col_Item_Qty").ToString), "#,##0.00")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds Val of the named column's cell in every grid row, so empty or non-numeric cells count
    ''' as 0. The column name must exist in the grid, or the cell lookup throws.
    ''' </summary>
    Public Function Cal_Sum(ByVal grdColumn As String) As Double
        Dim i As Integer
        Dim Sum_Data As Double
        Try
            Sum_Data = 0.0
            i = 0
            For i = 0 To grdProductList.Rows.Count - 1
                Sum_Data = Sum_Data + Val(grdProductList.Rows(i).Cells(grdColumn).Value)
            Next

            Return Sum_Data
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs the SQL through SQLCommands and returns the DataTable that the call leaves on that
    ''' object.
    ''' </summary>
    Public Function Query(ByVal SQL As String) As DataTable
        Dim I_SQLCommand As New SQLCommands
        Dim DT As New DataTable
        Try
            I_SQLCommand.SQLComand(SQL)
            DT = I_SQLCommand.DataTable
            Return DT
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Binds the query result to grdProductList. Automatic column generation is off, so only the
    ''' designer columns appear. The reserve, sales and purchase columns are shown only in show mode
    ''' 4, the one whose SQL returns them.
    ''' </summary>
    Public Sub Load_Grd(ByVal SQL As String)
        Try
            grdProductList.AutoGenerateColumns = False
            grdProductList.DataSource = Query(SQL)
            Select Case cbShowMode.SelectedIndex
                Case 4

                    grdProductList.Columns("col_ReserveQty").Visible = True
                    grdProductList.Columns("col_SO_Qty").Visible = True
                    grdProductList.Columns("col_PO_Qty").Visible = True
                Case Else
                    grdProductList.Columns("col_ReserveQty").Visible = False
                    grdProductList.Columns("col_SO_Qty").Visible = False
                    grdProductList.Columns("col_PO_Qty").Visible = False

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Formats a picker's date as yyyy/MM/dd for the search SQL. The "/" is the culture's date
    ''' separator, and the Load handler sets en-GB, where that separator is "/".
    ''' </summary>
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String
        Dim strDate As String
        strDate = DTP.Value.ToString("yyyy/MM/dd")
        Return strDate
    End Function

    ''' <summary>
    ''' Exports the current grid; any Excel error is shown to the user instead of being rethrown.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            ExportToExcel()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the grid into a new, visible Excel workbook through Office interop, one cell at a
    ''' time, as text. The title goes in D2, the customer label and name in B3, grey-filled column
    ''' headers in row 4, and data rows from row 5 down.
    ''' </summary>
    Private Sub ExportToExcel()
        Dim obThread As System.Threading.Thread
        Dim excelapp As Microsoft.Office.Interop.Excel.Application
        Dim xlWbo As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWbs As Microsoft.Office.Interop.Excel.Worksheet
        Dim row As Integer
        Dim column As Integer
        Dim i_row As Integer
        Dim Base As Integer
        Dim Address As String
        Dim DT As New DataTable

        Try
            row = 0
            i_row = 2
            excelapp = New Microsoft.Office.Interop.Excel.Application
            obThread = System.Threading.Thread.CurrentThread
            ' Switches the current thread to the en-GB culture before Excel is driven.
            obThread.CurrentCulture = New CultureInfo("en-GB")

            excelapp.Visible = True
            xlWbo = excelapp.Workbooks.Add

            xlWbs = xlWbo.Worksheets(1)

            '---------- SET Header -----------
            row = 0
            i_row = 2
            With xlWbs
                .Columns.ColumnWidth = 22

                .Range("D" & i_row.ToString).Value2 = "รายงานสรุปสินค้า คงเหลือ"
                .Range("D" & i_row.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & i_row.ToString).Font.Bold = True
                .Range("D" & i_row.ToString).Font.Size = 14


                i_row = i_row + 1

                .Range("B" & i_row.ToString).Value2 = chkCustomer.Text & " : " & txtCustomer_Name.Text.ToString
                .Range("B" & i_row.ToString).Font.Color = RGB(0, 0, 0)
                .Range("B" & i_row.ToString).Font.Bold = True
                .Range("B" & i_row.ToString).Font.Size = 14
                i_row = i_row + 1

                ' Base starts at 0 because it is an unassigned Integer, so the headers begin in
                ' column A. Every grid column is written, hidden ones included.
                For column = 0 To grdProductList.ColumnCount - 1
                    Address = GetColumnAddress(Base)
                    .Range(Address & i_row.ToString).Value2 = grdProductList.Columns(column).HeaderText
                    .Range(Address & i_row.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(Address & i_row.ToString).Font.Size = 9
                    .Range(Address & i_row.ToString).Font.Bold = True
                    .Range(Address & i_row.ToString).Interior.Color = RGB(192, 192, 192)
                    Base = Base + 1
                Next

                i_row = i_row + 1
                DT = New DataTable
                DT = CType(grdProductList.DataSource, DataTable)

                ' For each data row, Base is reset to 65 and Base - 65 is passed, so every row
                ' starts again at column A, in line with the headers.
                For row = 0 To grdProductList.RowCount - 1
                    Address = "A"
                    Base = 65
                    For column = 0 To grdProductList.ColumnCount - 1
                        Address = GetColumnAddress(Base - 65)
                        Dim ObjStr As String
                        ObjStr = ""
                        ' A cell with no value is written as an empty string; every other value is
                        ' written as its ToString text.
                        If grdProductList.Rows(row).Cells(column).Value IsNot Nothing Then
                            ObjStr = grdProductList.Rows(row).Cells(column).Value.ToString
                        Else
                            ObjStr = ""
                        End If

                        .Range(Address & i_row.ToString).Value2 = ObjStr
                        .Range(Address & i_row.ToString).Font.Size = 9

                        Base = Base + 1
                    Next column
                    i_row = i_row + 1
                Next row

            End With
            xlWbs = Nothing
            xlWbo = Nothing
            excelapp = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Turns a zero-based column number into Excel column letters, counting in base 26 with no zero
    ''' digit. Trace: 0 gives n = 1, then 0, which yields "A", and 25 yields "Z". For 26, n = 27,
    ''' then 26, and 26 Mod 26 = 0 gives "A"; n becomes 1, which gives another "A", so the result is
    ''' "AA". 27 yields "AB".
    ''' </summary>
    Private Function GetColumnAddress(ByVal index As Integer) As String
        Dim name As String = ""
        Dim n As Integer = index + 1
        Do While n > 0
            n = n - 1
            name = Chr(65 + (n Mod 26)) & name
            n = n \ 26
        Loop
        Return name
    End Function
    ''' <summary>
    ''' Opens the product popup for the customer in txtCustomerID.Tag and copies the chosen SKU's
    ''' index, code and English description into the SKU fields. When chkSku is ticked, the search
    ''' uses the code in txtSKU_ID.Text.
    ''' </summary>
    Private Sub btnSku_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku_Popup.Click
        Try
            Dim FRM As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, txtCustomerID.Tag)
            FRM.Customer_Index = txtCustomerID.Tag
            FRM.ShowDialog()
            FRM.Close()

            If FRM.Sku_Index <> "" Or FRM.Sku_Index IsNot Nothing Then
                txtSKU_ID.Tag = FRM.Sku_Index
                txtSKU_ID.Text = FRM.Sku_ID
                txtSku_Name.Text = FRM.Sku_Des_eng
            Else
                txtSKU_ID.Tag = ""
                txtSKU_ID.Text = ""
                txtSku_Name.Text = ""

            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the form: language text on the controls and grid columns, en-GB as the application
    ''' culture, then the combo boxes and the default customer.
    ''' </summary>
    Private Sub frmCheckStock_By_Condition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim FM As New W_Language(W_Language.enmLanguage.Thai_Language)
            FM.SwitchLanguage(Me)
            FM.SW_Language_Column(Me, grdProductList)
            Dim FGRD As New W_Language(W_Language.enmLanguage.Thai_Language)
            FGRD.SwitchLanguage(Me)
            Me.grdProductList.AutoGenerateColumns = False
            FGRD.SW_Language_Column(Me, grdProductList)

            System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")

            getItemStatus()
            getProductType()
            ' Warehouses are loaded before getRoom is called, because getRoom reads cbStore's
            ' selected value.
            getWarehouse()
            getRoom()

            GetReference()
            SetDEFAULT_CUSTOMER_INDEX()

            ' Index 0 maps to Case Else in SetCondition_forSearch, the most detailed listing.
            cbShowMode.SelectedIndex = 0

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the picture of the SKU in the clicked grid row, taking the SKU index from
    ''' col_SKU_Index of the current row. A SKU that is not found, or a NULL or empty Image_Path,
    ''' clears the picture and stops.
    ''' </summary>
    Private Sub grdProductList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdProductList.MouseClick
        Dim ms_SKU As ms_SKU
        Dim DT As DataTable
        Dim strSKU_Index As String
        Try
            If grdProductList.Rows.Count = 0 Then
                Exit Sub
            End If

            strSKU_Index = ""
            strSKU_Index = grdProductList.Rows(grdProductList.CurrentRow.Index).Cells("col_SKU_Index").Value.ToString


            ms_SKU = New ms_SKU(ms_SKU.enuOperation_Type.ForGetData)
            DT = New DataTable


            ms_SKU.SelectData_For_Edit(strSKU_Index)
            DT = ms_SKU.DataTable


            If DT.Rows.Count = 0 Then
                picSKU.ImageLocation = ""
                Exit Sub
            End If

            If IsDBNull(DT.Rows(0).Item("Image_Path")) Then

                picSKU.ImageLocation = ""
                Exit Sub

            End If

            If DT.Rows(0).Item("Image_Path") = "" Then
                picSKU.ImageLocation = ""
                Exit Sub
            End If

            ' The image base is read again on every click, so a configuration change applies
            ' without reopening the form.
            SetImage_Path()

            If _DEFAULT_ImagePath = "" Then
                gstrAppPath = Application.StartupPath
            Else
                gstrAppPath = _DEFAULT_ImagePath
            End If
            ' The base folder and the stored path are joined with no separator, so one of them
            ' must supply it.
            gstrAppPath = gstrAppPath & DT.Rows(0).Item("Image_Path")
            picSKU.ImageLocation = gstrAppPath

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the SKU image base folder and stores it in _DEFAULT_ImagePath. When the UseLocalPath
    ''' app setting is 0, IMAGE_PATH_SKU from the app settings is used. Otherwise the
    ''' DEFAULT_IMAGE_PATH_SKU configuration value is used, or the startup folder when no such row
    ''' exists.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim I_config As New config_CustomSetting
        Dim DT_Config As New DataTable
        Dim strCheck As String
        Try

            Try
                strCheck = System.Configuration.ConfigurationSettings.AppSettings("UseLocalPath").ToString
                ' strCheck is a string compared with the number 0, so VB converts it to a number
                ' before comparing.
                If strCheck = 0 Then
                    _DEFAULT_ImagePath = System.Configuration.ConfigurationSettings.AppSettings("IMAGE_PATH_SKU").ToString
                Else
                    I_config.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
                    DT_Config = I_config.DataTable
                    If DT_Config.Rows.Count > 0 Then
                        _DEFAULT_ImagePath = DT_Config.Rows(0).Item("Config_Value").ToString
                    Else
                        _DEFAULT_ImagePath = Application.StartupPath
                    End If

                End If

            Catch ex As Exception
                Throw ex
            End Try


        Finally

            DT_Config = Nothing
            I_config = Nothing
        End Try
    End Sub
End Class
