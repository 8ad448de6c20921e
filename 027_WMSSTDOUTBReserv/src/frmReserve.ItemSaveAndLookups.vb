' Runs the reservation form's shipper and order pickers, the auto-reference setting check, the
' asset/serial stock lookup, the grid totals and the saving of a reserve with its line items. The
' lookup fills the item grid and stores the asset fields (_AssetLocationBalance_Index, _Asset_No,
' _AssetSerial_No). Save_ReserveItem reads that grid, the header text boxes and the Tag values the
' pickers set, and sends them to ReserveTransaction. objStatus decides whether the save inserts or
' updates, and a successful save switches it to UPDATE. _Reserve_index carries the saved reserve's
' index between saves.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Reserv_Datalayer

Partial Public Class frmReserve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Named aliases share the values of the first members: ADD and SaveAdd equal ADDNEW, SaveEdit
    ''' equals UPDATE and View equals SEARCH. A Case on ADDNEW therefore also matches a status set
    ''' through ADD or SaveAdd.
    ''' </summary>
    Public Enum enuOperation_Type
        'ปกติ
        ADDNEW
        UPDATE
        SEARCH
        NULL
        ADD = ADDNEW
        SaveAdd = ADDNEW
        SaveEdit = UPDATE
        View = SEARCH
    End Enum

    ''' <summary>
    ''' Opens the shipper picker modally and copies its result into the shipper boxes. The index
    ''' goes into txtShipper_ID.Tag, which Save_ReserveItem later saves as Supplier_Index.
    ''' </summary>
    Private Sub btnShipper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShipper.Click
        Try
            Dim w As New frmShipper_Popup
            w.ShowDialog()
            Dim strShipper_Index As String = ""
            strShipper_Index = w.Shipper_Index
            ' An empty index means nothing was picked, so the Else branch clears the ID, the name
            ' and the Tag.
            If strShipper_Index <> "" Then
                txtShipper_ID.Tag = strShipper_Index
                txtShipper_ID.Text = w.Shipper_ID
                txtShipper_Name.Text = w.Shipper_Name
            Else
                txtShipper_ID.Tag = ""
                txtShipper_ID.Text = ""
                txtShipper_Name.Text = ""
            End If
            ' The picker's properties are read before Close.
            w.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Generate"


    ''' <summary>
    ''' ฟังก์ชันทำการ Genarate ขึ้นมาให้อัตโนมัติ
    ''' </summary>
    '''<remarks>บ่งบอกว่า นี่เอกสารเลขที่เท่าไหร่ เช่น Reserv No.</remarks>
    Public Function SetAUTO_REFERENCE() As Integer
        ' Returns 1 when the USE_AUTO_REFERENCE setting exists with a Config_Value of 1, and 0
        ' otherwise. The extra condition passed to GetConfig_Value makes a row with any other
        ' value count as absent.
        Dim objWhere As New config_CustomSetting
        Dim dt As New DataTable
        Try
            objWhere.GetConfig_Value("USE_AUTO_REFERENCE", " AND Config_Value = 1 ")

            dt = objWhere.DataTable
            Dim strback As Integer = 0
            ' Any number of matching rows gives 1. For example, one row with Config_Value = 1
            ' returns 1, and a row with Config_Value = 0 is filtered out, so the result is 0.
            If dt.Rows.Count > 0 Then
                strback = 1
            Else
                strback = 0
            End If

            Return strback

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objWhere = Nothing
        End Try
    End Function

#End Region

#Region "Serial Number"

    ''' <summary>
    ''' บอกว่า Asset/Msgial ได้หรือไม่
    ''' </summary>
    Private Function PickByAsset_Serial(ByVal pstrSQLWhere As String) As Boolean

        Try
            'sub นี้จะ แสดงข้อมูล By Serial
            Dim objpicking As PICKING
            Dim dt As DataTable
            Dim StrSQl As String
            Dim strSku_Index As String
            Dim strpack_index As String
            Dim strLocation_Balance_Index As String
            ' Looks up balance rows that match the caller's WHERE text and uses only the first row
            ' found. The result is False unless the row's stock passes the balance check and has
            ' been pushed into the grid.
            objpicking = New PICKING(PICKING.enmPicking_Type.SHOWDATA_LOCATION_BALANCE_BY_SERIAL_NO)
            StrSQl = pstrSQLWhere
            dt = New DataTable
            dt = objpicking.SEARCHASSETLOCATIONBALANCE_PICKING(StrSQl)

            'ถ้าข้อมูลมี 
            If dt.Rows.Count > 0 Then
                strSku_Index = dt.Rows(0)("Sku_Index").ToString
                strpack_index = dt.Rows(0)("Package_Index").ToString
                strLocation_Balance_Index = dt.Rows(0)("LocationBalance_Index").ToString
                ' These form-level asset fields stay set even when the balance check below fails.
                _AssetLocationBalance_Index = dt.Rows(0)("AssetLocationBalance_Index").ToString
                _Asset_No = dt.Rows(0)("Asset_No").ToString
                _AssetSerial_No = dt.Rows(0)("AssetSerial_No").ToString
                ' Flags the next grid entry as a new item.
                _NewItem = 1
                ' A second PICKING is built from the first row's indexes and asks for a quantity
                ' of 1.0 of that asset.
                objpicking = New PICKING(PICKING.enmPicking_Type.SHOWDATA_LOCATION_BALANCE_BY_SERIAL_NO, _
                _AssetLocationBalance_Index, strLocation_Balance_Index, _
                strSku_Index, _
                strpack_index, 1.0, "")
                'เช็คทรัพย์สิน
                If objpicking.CHEK_QTY_BALANCE() = False Then
                    ' Leaves with the function's default value of False, without touching the
                    ' grid.
                    Exit Function
                End If
                ' The picking result fills the reservation grid, which Save_ReserveItem later
                ' reads row by row.
                setDataSoucreReserveItemLocation(objpicking.fnPICKING())
                PickByAsset_Serial = True
            Else
                ' When no row is found, the message shown depends on _isSerail, and the function
                ' returns its default False.
                If _isSerail = False Then
                    'แสดงรายการIDผิด
                    W_Language.W_MSG_Information_ByIndex(400005)
                ElseIf _isSerail = True Then
                    W_Language.W_MSG_Information_ByIndex(400004)
                Else
                    PickByAsset_Serial = False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function



#End Region




#Region "Grid"


    ''' <summary>
    ''' Adds up one named grid column over every row. Val turns each cell into a number: an empty
    ''' cell counts as 0, and text is read only up to its first non-numeric character.
    ''' </summary>
    Public Function Cal_Sum(ByVal grdColumn As String) As Double
        Dim i As Integer
        Dim Col_Sum As Double = 0.0
        Try
            Col_Sum = 0.0
            i = 0
            For i = 0 To grdReserveItemLocation.Rows.Count - 1
                ' Example: cells "2", "3.5" and "" give 2 + 3.5 + 0 = 5.5.
                Col_Sum = Col_Sum + Val(grdReserveItemLocation.Rows(i).Cells(grdColumn).Value)
            Next i

            Cal_Sum = Col_Sum

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Fills the five total boxes from the grid columns. Any error is shown as a message rather
    ''' than thrown, so the form keeps running.
    ''' </summary>
    Public Sub Get_SumData()
        Try
            ' The "0" pattern shows the quantity without decimals, so a total of 5.5 is displayed
            ' rounded to a whole number.
            txtSumQty.Text = Format(CDbl(Cal_Sum("Col_Qty_sku").ToString), "0")
            txtSumNet_Wt.Text = Format(CDbl(Cal_Sum("col_Weight").ToString), "#,##0.0000")
            txtVolume.Text = Format(CDbl(Cal_Sum("col_Volume").ToString), "#,##0.0000")
            txtRate.Text = Format(CDbl(Cal_Sum("col_Price").ToString), "#,##0.00")
            txtPackage.Text = Format(CDbl(Cal_Sum("col_ItemQty").ToString), "#,##0.00")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' ฟังก์ชั่นทำการบันทึกข้อมูล
    ''' </summary>
    Public Sub Save_ReserveItem()
        ' Builds one tb_Reserve header from the form and one tb_ReserveLocation per grid row, then
        ' saves them together through ReserveTransaction. On success it locks editing and switches
        ' the form to update mode.
        Dim objReserve As New tb_Reserve
        Dim objReserveitems As New tb_ReserveLocation
        Dim objListReservesitems As New List(Of tb_ReserveLocation)
        Try
            '--------------Save Reserve 1 ครั้ง -------------------
            objReserve.Reserve_Index = _Reserve_index
            ' The date is turned into text and back, so the saved value has no time part.
            objReserve.Reserve_Date = CDate(dtpReserve_Date.Value.ToString("yyyy/MM/dd"))
            objReserve.Reserve_No = txtReserve_No.Text

            If txtCustomerShip_Id.Tag = Nothing Then
                objReserve.Customer_Shipping_Index = ""
            Else
                objReserve.Customer_Shipping_Index = txtCustomerShip_Id.Tag.ToString
            End If

            objReserve.Customer_Index = txtCustomer_Id.Tag
            If cboDocumentType.SelectedValue Is Nothing Then
                objReserve.DocumentType_Index = ""
            Else
                objReserve.DocumentType_Index = cboDocumentType.SelectedValue.ToString
            End If
            If txtShipper_ID.Tag Is Nothing Then
                objReserve.Supplier_Index = ""
            Else
                objReserve.Supplier_Index = txtShipper_ID.Tag.ToString
            End If
            objReserve.Remark = txtRemark.Text
            objReserve.add_by = txtUser.Text
            objReserve.Str1 = txtstr1.Text
            objReserve.Str2 = txtstr2.Text
            objReserve.Str3 = txtstr3.Text
            objReserve.Str4 = txtstr4.Text
            objReserve.Str5 = txtstr5.Text
            objReserve.Comment = txtComment.Text
            objReserve.Checker_Name = txtChecker_Name.Text
            objReserve.ApprovedBy_Name = txtApprovede_By.Text
            objReserve.Invoice_No = txtInvoice_No.Text

            ' The header status comes from DocumentStatusValue.
            objReserve.Status = CInt(DocumentStatusValue)
            '----------------- Save Reserve Item---------------------------
            Dim icount As Integer
            icount = 0
            For icount = 0 To grdReserveItemLocation.Rows.Count - 1
                With grdReserveItemLocation
                    objReserveitems = New tb_ReserveLocation
                    Dim strReserveLocationIndex As String = ""
                    If IsDBNull(Me.grdReserveItemLocation.Rows(icount).Cells("col_ReserveLocation_Index").Value) Then
                        strReserveLocationIndex = ""
                    Else
                        strReserveLocationIndex = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("col_ReserveLocation_Index").Value)
                    End If
                    ' A row without an index gets a fresh one from Sy_AutoNumber. The new index is
                    ' written back into the grid cell, so a later save of the same row reuses it
                    ' instead of drawing a new number.
                    If strReserveLocationIndex = "" Then
                        Dim objAuto As New Sy_AutoNumber
                        .Rows(icount).Cells("col_ReserveLocation_Index").Value = objAuto.getSys_Value("ReserveLocation_Index")
                        objReserveitems.ReserveLocation_Index = CStr(.Rows(icount).Cells("col_ReserveLocation_Index").Value)
                        objAuto = Nothing
                    Else
                        objReserveitems.ReserveLocation_Index = .Rows(icount).Cells("col_ReserveLocation_Index").Value.ToString
                    End If
                    .Rows(icount).Cells("col_ReserveLocation_Index").Value = objReserveitems.ReserveLocation_Index
                    objReserveitems.LocationBalance_Index = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_LocationBalance_Index").Value)
                    objReserveitems.Sku_Index = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("col_Sku_Index").Value)

                    objReserveitems.Order_Index = Convert.ToString(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Order_Index").Value)
                    objReserveitems.OrderItem_Index = Convert.ToString(Me.grdReserveItemLocation.Rows(icount).Cells("Col_OrderItem_Index").Value)

                    objReserveitems.ItemStatus_Index = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_ItemStatus_Index").Value)


                    objReserveitems.Location_Index = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Location_Index").Value)
                    objReserveitems.Lot_No = ""
                    objReserveitems.Plot = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Plot").Value)
                    objReserveitems.Tag_No = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Tag_No").Value)

                    ' A quantity of 0, which includes an empty or non-numeric cell read through
                    ' Val, stops the whole save. Nothing is sent to ReserveTransaction. Rows
                    ' before it may already have had indexes written into the grid and col_NewItem
                    ' reset to 0.
                    objReserveitems.Qty = Val(.Rows(icount).Cells("col_Reserve_Package_Qty").Value)
                    If objReserveitems.Qty = 0 Then
                        W_Language.W_MSG_Information("กรุณากรอกจำนวนสินค้า")
                        Exit Sub
                    End If
                    If Not .Rows(icount).Cells("col_Package_IndexReserve").Value Is Nothing Then objReserveitems.Package_Index = .Rows(icount).Cells("col_Package_IndexReserve").Value.ToString
                    Dim objsku As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
                    ' The ratio is looked up for the row's SKU and package. If the package cell is
                    ' Nothing, the ratio is looked up with the Package_Index property as it was
                    ' when the line object was created.
                    objReserveitems.Ratio = objsku.getRatio(objReserveitems.Sku_Index, objReserveitems.Package_Index)
                    objsku = Nothing


                    objReserveitems.Item_Qty = If(.Rows(icount).Cells("col_ItemQty").Value Is Nothing, 0.0, Val(.Rows(icount).Cells("col_ItemQty").Value))
                    ' Total_Qty is the package quantity in base units. For example, 3 packages
                    ' with a ratio of 12 give 36.
                    objReserveitems.Total_Qty = objReserveitems.Qty * objReserveitems.Ratio
                    objReserveitems.Price = If(.Rows(icount).Cells("col_Price").Value Is Nothing, 0.0, Val(.Rows(icount).Cells("col_Price").Value))
                    objReserveitems.Item_Package_Index = If(.Rows(icount).Cells("col_Item_Package_Index").Value Is Nothing, "", .Rows(icount).Cells("col_Item_Package_Index").Value.ToString)

                    '-------------------------------------------------------------------

                    objReserveitems.Weight = CDbl(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Weight").Value)
                    objReserveitems.Volume = CDbl(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Volume").Value)
                    objReserveitems.PalletType_Index = ""
                    objReserveitems.Pallet_Qty = 0.0
                    '-------------- asset ----
                    If IsDBNull(Me.grdReserveItemLocation.Rows(icount).Cells("col_AssetSerial_No").Value) Then
                        objReserveitems.Serial_No = ""
                    Else
                        objReserveitems.Serial_No = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("col_AssetSerial_No").Value)
                    End If
                    If IsDBNull(Me.grdReserveItemLocation.Rows(icount).Cells("col_Asset_No").Value) Then
                        objReserveitems.Asset_No = ""
                    Else
                        objReserveitems.Asset_No = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("col_Asset_No").Value)
                    End If
                    If IsDBNull(Me.grdReserveItemLocation.Rows(icount).Cells("Col_AssetLocationBalance_Index").Value) Then
                        objReserveitems.AssetLocationBalance_Index = ""
                    Else
                        objReserveitems.AssetLocationBalance_Index = CStr(Me.grdReserveItemLocation.Rows(icount).Cells("Col_AssetLocationBalance_Index").Value)
                    End If
                    ' Stock without manufacturing or expiry dates keeps the line's empty dates. CDbl on
                    ' the weight and volume cells above throws on an empty cell.
                    If IsDate(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Mfg_Date").Value) Then objReserveitems.MfgDate = CDate(Me.grdReserveItemLocation.Rows(icount).Cells("Col_Mfg_Date").Value)
                    If IsDate(Me.grdReserveItemLocation.Rows(icount).Cells("Col_ExpDate").Value) Then objReserveitems.ExpDate = CDate(Me.grdReserveItemLocation.Rows(icount).Cells("Col_ExpDate").Value)
                    objReserveitems.PallNo = ""
                    ' Every saved line gets status 1. The trailing Str and Flo fields are always
                    ' saved empty or zero.
                    objReserveitems.Status = 1 'สถานะ 1 = ปกติ 0 = ยกเลิก
                    objReserveitems.Str1 = ""
                    objReserveitems.Str2 = ""
                    objReserveitems.Str3 = ""
                    objReserveitems.Str4 = ""
                    objReserveitems.Str5 = ""
                    objReserveitems.Flo1 = 0.0
                    objReserveitems.Flo2 = 0.0
                    objReserveitems.Flo3 = 0.0
                    objReserveitems.Flo4 = 0.0
                    objReserveitems.Flo5 = 0.0
                End With
                ' Marks the row as no longer new once its line has been built.
                grdReserveItemLocation.Rows(icount).Cells("col_NewItem").Value = 0
                '----------------- End Save Reserve Item---------------------------
                objListReservesitems.Add(objReserveitems)
            Next icount

            ' Only ADDNEW and UPDATE (or their aliases) save anything. For any other status no
            ' transaction runs and _Reserve_index keeps its earlier value.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim objReserveTran As New ReserveTransaction(ReserveTransaction.enuOperation_Type.ADDNEW, objReserve, objListReservesitems)
                    _Reserve_index = objReserveTran.SaveData()
                    objReserveTran = Nothing
                Case enuOperation_Type.UPDATE
                    Dim objReserveTran As New ReserveTransaction(ReserveTransaction.enuOperation_Type.UPDATE, objReserve, objListReservesitems)
                    _Reserve_index = objReserveTran.SaveData()
                    objReserveTran = Nothing
            End Select

            ' A non-empty index returned by SaveData counts as success. Editing buttons are then
            ' disabled, printing is enabled, and objStatus becomes UPDATE so that a later save
            ' updates this reserve.
            If _Reserve_index <> "" Then
                btnSave.Enabled = False
                btnAddItem.Enabled = False
                btnDelete.Enabled = False
                btnPrint.Enabled = True
                cboPrint.Enabled = True
                W_Language.W_MSG_Information_ByIndex(1)
                objStatus = enuOperation_Type.UPDATE
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If


        Catch ex As Exception
            objReserve.Dispose()
            Throw ex
        Finally
            objReserve.Dispose()
        End Try
    End Sub

#End Region



#Region "Customer"

    ''' <summary>
    ''' Enter in the customer ID box runs the customer lookup by ID.
    ''' </summary>
    Private Sub txtCustomer_Id_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCustomer_Id.KeyDown
        If e.KeyCode = Keys.Enter Then getCustomer_SearchID()
    End Sub

#End Region

#Region "Customer Shipping"

    ''' <summary>
    ''' Enter in the shipping customer ID box runs the shipping customer lookup by ID.
    ''' </summary>
    Private Sub txtCustomerShip_Id_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCustomerShip_Id.KeyDown
        If e.KeyCode = Keys.Enter Then getCustomerShipping_SearchID()
    End Sub

#End Region

#Region "PaNel Search Order"

    ''' <summary>
    ''' Opens the order picker, limited to the current customer when one is set. It always takes the
    ''' picker's order index and number, even when they are empty.
    ''' </summary>
    Private Sub btnOrderNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderNO.Click
        Try
            Dim objOrder As New frmPopUp_OrderReserve
            If txtCustomer_Id.Tag <> "" Then
                objOrder._Customer_Index = txtCustomer_Id.Tag
            End If
            objOrder.ShowDialog()
            _strOrder_Index = objOrder._Order_Index
            txtOrderNO.Text = objOrder.Order_No
            ' An order with a customer fills the customer through getCustomer. An order without
            ' one clears the customer boxes. No order at all clears both the customer and the
            ' shipping customer boxes.
            If objOrder._Order_Index <> "" Then
                If objOrder._Customer_Index <> "" Then
                    txtCustomer_Id.Tag = objOrder._Customer_Index
                    getCustomer()
                Else
                    'ไม่มีข้อมูล Customer
                    txtCustomer_Id.Tag = ""
                    txtCustomer_Id.Text = ""
                    txtCustomer_Name.Text = ""
                End If
            Else
                'ไม่มีข้อมูล Order
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                txtCustomerShip_Id.Tag = ""
                txtCustomerShip_Name.Text = ""
                txtCustomerShip_Id.Text = ""
            End If
            ' The picker's results are all read before it is closed.
            objOrder.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Ctrl+Shift+C opens the reservation configuration dialog, but only when the
    ''' USE_WINDOWNS_CONFIG key is enabled.
    ''' </summary>
    Private Sub frmReserve_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control = True And e.Shift = True And e.KeyCode = Keys.C Then
                Dim chk_Config_Key_Windows As New config_CustomSetting
                If chk_Config_Key_Windows.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim obj_config As New WMS_STD_CONFIGURATION.frmConfigReserve
                    obj_config.ShowDialog()

                    ' After the dialog closes, the language texts are applied again to the form
                    ' and to the grid's columns, with the value 17 in both calls. This lets
                    ' changes made in the dialog show on the open form.
                    Dim obj_lang As New W_Language(W_Module.enmLanguage.Thai)
                    obj_lang.SwitchLanguage(Me, 17)
                    obj_lang.SW_Language_Column(Me, grdReserveItemLocation, 17)
                    obj_lang = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
