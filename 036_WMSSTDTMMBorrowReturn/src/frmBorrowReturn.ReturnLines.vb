' Manages the lines of a borrow/return document on the form: lines enter the grid, are totalled,
' saved, and are then reloaded from storage. Lines arrive either from the picking dialog opened by
' btnAddItem or from an asset-serial search (PickByAsset_Serial), or are inserted one at a time by
' ShowDataGridView. btnSave checks every row, turns each grid row into a tb_BorrowReturnLocation,
' and saves or updates the document through BorrowReturnTransaction according to statusFrm. After
' a successful save it reloads the header and lines, which rebinds the grid, and it recalculates
' the totals with Cal. The methods share the grid's named columns and the form fields
' BorrowReturn_Index, _AssetLocationBalance_Index, _Asset_No and _AssetSerial_No.
#Region " project imports "

Imports WMS_STD_Master

Imports WMS_STD_Formula
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_OUTB

#End Region

Partial Public Class frmBorrowReturn
    Inherits System.Windows.Forms.Form


#Region " save "
    ''' <summary>
    ''' Builds the whole document from the grid and hands it to the data layer in one call, so the
    ''' header and every line are saved or updated together. After a save, the grid is rebound to
    ''' the stored data.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            '=====================Check Data in grid====================================
            If grdBorrowReturnLocation.Rows.Count - 1 < 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่จะทำการบันทึก กรุณาตรวจสอบข้อมูล")
                Exit Sub
            End If

            Dim introw As Integer
            ' Validation runs over every row before any object is created, and it exits at the
            ' first row that CheckData rejects, so a single bad row means nothing is saved.
            For introw = 0 To grdBorrowReturnLocation.Rows.Count - 1
                If Not CheckData(introw) Then Exit Sub
            Next


            Dim objBorrowReturnHeader As New tb_BorrowReturn
            ' The array is sized to the grid's row count, so index intIndex in the loop below
            ' lines up with grid row intIndex.
            Dim arrBorrowReturnLocation(0 To grdBorrowReturnLocation.Rows.Count - 1) As tb_BorrowReturnLocation

            Dim objLocationBorrow As New ms_Location(ms_Location.enuOperation_Type.Read_Master)
            Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Read_Master)

            Dim strTmpBorrowReturn_Status As String = ""
            Dim strTmpBorrowReturn_Index As String = ""



            '=================== call function ===========================

            objBorrowReturnHeader = DefineValue_To_BorrowReturnHeader()

            Dim intIndex As Integer = 0
            Dim objBorrow As New BorrowReturnTransaction
            Dim strID As String = ""

            For intIndex = 0 To grdBorrowReturnLocation.Rows.Count - 1

                arrBorrowReturnLocation(intIndex) = New tb_BorrowReturnLocation
                With arrBorrowReturnLocation(intIndex)

                    '------------------INDEX ------------------
                    Dim o_Data As New Sy_AutoNumber
                    ' A fresh key is requested from the auto-number table for each line, so every
                    ' line gets its own BorrowReturnLocation_Index even when the document is only
                    ' being edited.
                    strID = o_Data.getSys_Value("BorrowReturnLocation_Index")
                    o_Data = Nothing
                    .BorrowReturnLocation_Index = strID

                    '------------------ LINK TABLE ------------------
                    .From_LocationBalance_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_LocationBalance_Index").Value, String)
                    .To_LocationBalance_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_To_LocationBalance_Index").Value, String)
                    .Sku_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_SKU_Index").Value, String)
                    .Order_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Order_Index").Value, String)
                    .OrderItem_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_OrderItem_Index").Value, String)
                    .Old_ItemStatus_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_ItemStatus_Index").Value, String)
                    .New_ItemStatus_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_New_ItemStatus_Index").Value, String)
                    .From_Location_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_From_Location_Index").Value, String)
                    .To_Location_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_To_Location_Index").Value, String)

                    '------------------inf --------------------
                    .Lot_No = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Lot_No").Value, String)
                    .Plot = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Plot").Value, String)
                    .Tag_No = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Tag_No").Value, String)


                    '------------------QTY ------------------
                    Dim dblRatio As Double = 1

                    Dim objSku As New ms_SKU(ms_SKU.enuOperation_Type.Read_Master)
                    ' The ratio converts the package chosen on the row into the SKU's base unit.
                    ' Sku_Index must already be set on the line above, because it is passed in
                    ' here.
                    dblRatio = objSku.getRatio(.Sku_Index, grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Package_Index").Value.ToString)
                    objSku = Nothing

                    ' Val reads the leading number of the cell text, so a blank or non-numeric
                    ' cell gives 0. Example: 3 packages with a ratio of 12 store a Total_Qty of
                    ' 36.
                    .Total_Qty = Val(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Move_Total_Qty").Value) * dblRatio

                    .Weight = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Weight").Value, Double)
                    .Volume = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Volume").Value, Double)
                    .Package_Index = grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Package_Index").Value.ToString
                    .Item_Package_Index = grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Item_Package_Index").Value.ToString
                    .Item_Qty = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("col_ItemQty").Value, Double)
                    .Price = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("col_Price").Value, Double)


                    '---------------- PALLET -----------
                    .PalletType_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_PalletType_Index").Value, String)
                    .Pallet_Qty = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Pallet_Qty").Value, Double)
                    .Serial_No = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("col_serial_No").Value, String)
                    .Asset_No = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("col_Asset_No").Value, String)

                    .MfgDate = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Mfg_Date").Value, DateTime)
                    .ExpDate = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Exp_Date").Value, DateTime)
                    .PallNo = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Pall_No").Value, String)

                    '-------------------- ETC --------------------

                    .Status = enuBorrowReturn_Status.Save
                    .Str1 = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_TID").Value, String)
                    .Str2 = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_MID").Value, String)
                    .Str3 = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_Str3_Sku_Name").Value, String)


                    .Str4 = ""
                    .Str5 = ""
                    .AssetLocationBalance_Index = CType(grdBorrowReturnLocation.Rows(intIndex).Cells("Col_AssetLocationBalance_Index").Value, String)

                    .Flo1 = 0
                    .Flo2 = 0
                    .Flo3 = 0
                    .Flo4 = 0
                    .Flo5 = 0

                    ' A Nothing cell is turned into an empty string, so the data layer always
                    ' receives a string rather than Nothing for the borrow location.
                    If grdBorrowReturnLocation.Rows(intIndex).Cells("Col_BorrowLocation_Index").Value Is Nothing Then
                        .BorrowLocation_Index = ""
                    Else
                        .BorrowLocation_Index = grdBorrowReturnLocation.Rows(intIndex).Cells("Col_BorrowLocation_Index").Value.ToString
                    End If

                End With
            Next


            ' Only the Save and Edit modes call the data layer. For any other statusFrm the index
            ' stays empty, and the failure message below is shown.
            Select Case statusFrm
                Case enuOperation_Type.Save
                    strTmpBorrowReturn_Index = objBorrow.SaveBorrowReturn(objBorrowReturnHeader, arrBorrowReturnLocation)
                Case enuOperation_Type.Edit
                    strTmpBorrowReturn_Index = objBorrow.UpdateBorrowReturn(objBorrowReturnHeader, arrBorrowReturnLocation)
            End Select


            Dim intSeq As Integer
            ' The sequence column is numbered from 1 in grid order. GetBorrowReturnLocation
            ' renumbers it again after the grid is rebound.
            For intSeq = 0 To grdBorrowReturnLocation.Rows.Count - 1
                With grdBorrowReturnLocation.Rows(intSeq)
                    .Cells("colseq").Value = intSeq + 1
                End With
            Next



            ' A non-empty index returned by the data layer is taken as success. The header is
            ' reloaded first, and then the lines, which replaces the grid contents with the stored
            ' rows.
            If strTmpBorrowReturn_Index <> "" Then
                BorrowReturn_Index = strTmpBorrowReturn_Index
                Call GetBorrowReturnHeader(BorrowReturn_Index)
                Call GetBorrowReturnLocation(_BorrowReturn_Index)

                ' Delete and save are disabled once the document is saved, so the same lines
                ' cannot be submitted again from this screen.
                btnDeleteItem.Enabled = False
                btnSave.Enabled = False
                W_Language.W_MSG_Information_ByIndex(1)

                Call Cal()

            Else
                W_Language.W_MSG_Information("ไม่สามารถบันทึกข้อมูลได้")

            End If
            ' The print controls are enabled after either outcome, because this code follows the
            ' If block.
            cboPrint.Enabled = True
            btnPrint.Enabled = True


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
#End Region

#Region " Function for from command "

#Region " ShowDataGridView "
    ''' <summary>
    ''' Inserts the first row of pdtAsset as a new grid row at the top; any other rows in the table
    ''' are ignored. The move quantity is preset to the whole balance and locked, so the line
    ''' returns everything that is outstanding.
    ''' </summary>
    Private Sub ShowDataGridView(ByVal pdtAsset As DataTable)

        Dim inti As Integer = 0
        ' This line runs before the Try block, so an empty table raises here directly.
        Dim objData As DataRow = pdtAsset.Rows(0)

        Try

            grdBorrowReturnLocation.Rows.Insert(0, 1)


            With grdBorrowReturnLocation.Rows(0)

                .Cells("col_BorrowReturnLocation_Index").Value = ""
                .Cells("Col_LocationBalance_Index").Value = objData("LocationBalance_Index").ToString
                .Cells("Col_Sku_ID").Value = objData("Sku_Id").ToString
                .Cells("Col_Sku_Index").Value = objData("Sku_Index").ToString
                .Cells("Col_Sku_Description").Value = objData("Sku_Des").ToString
                .Cells("Col_Plot").Value = objData("Plot").ToString

                ' Location
                .Cells("Col_From_Location_Index").Value = objData("Location_Index").ToString
                .Cells("Col_From_Location_Alias").Value = objData("Location_Alias").ToString
                ' The destination location and the new item status are not taken from the source
                ' data. They come from the form's default fields.
                .Cells("Col_To_Location_Index").Value = _strDefaultLocation_Index 'Default
                .Cells("Col_To_Location_Alias").Value = _strDefaultLocation_Alias 'Default

                ' Item Status
                .Cells("Col_ItemStatus_Index").Value = objData("ItemStatus_Index").ToString
                .Cells("Col_ItemStatus_Des").Value = objData("ItemStatus_Des").ToString
                .Cells("Col_New_ItemStatus_Index").Value = _strDefaultStatus_Index 'Default
                .Cells("Col_New_ItemStatus_Des").Value = _strDefaultStatus_Index 'Default

                ' Qty
                .Cells("Col_Qty_Bal").Value = objData("Qty_Bal").ToString
                .Cells("Col_Borrow_Total_Qty").Value = objData("Qty_Bal").ToString
                .Cells("Col_Move_Total_Qty").Value = objData("Qty_Bal").ToString
                .Cells("Col_Move_Total_Qty").ReadOnly = True
                .Cells("Col_Move_Total_Qty").Style.BackColor = System.Drawing.Color.Gainsboro
                .Cells("col_Remain_Qty").Value = objData("Remain_Qty").ToString
                .Cells("Col_Sku_Package").Value = objData("Package_sku").ToString
                .Cells("Col_Weight").Value = objData("Weight_Bal").ToString
                .Cells("Col_Volume").Value = objData("Volume_Bal").ToString

                .Cells("Col_Sku_Package").Value = objData("Package_sku").ToString
                .Cells("Col_Weight").Value = objData("Weight_Bal").ToString
                .Cells("Col_Volume").Value = objData("Volume_Bal").ToString

                ' Pallet
                .Cells("Col_Pallet_Qty").Value = objData("Pallet_Qty").ToString
                .Cells("Col_Pall_No").Value = objData("Str5").ToString
                .Cells("Col_PalletType_Index").Value = objData("PalletType_Index").ToString

                ' More Infomation  
                .Cells("Col_Tag_No").Value = objData("Tag_No").ToString
                .Cells("Col_Customer_Name").Value = objData("Customer_Name").ToString
                .Cells("Col_CustomerIndex").Value = objData("Customer_Index").ToString
                ' The dates pass through CDate on their string form. An empty or null value
                ' therefore raises instead of producing a blank cell.
                .Cells("Col_Mfg_Date").Value = CDate(objData("Mfg_Date").ToString).ToString("dd/MM/yyyy")
                .Cells("Col_Exp_Date").Value = CDate(objData("Exp_Date").ToString).ToString("dd/MM/yyyy")
                .Cells("Col_Order_Index").Value = objData("Order_Index").ToString
                .Cells("Col_OrderItem_Index").Value = objData("OrderItem_Index").ToString
                .Cells("Col_Lot_No").Value = objData("Lot_No").ToString

                .Cells("col_serial_No").Value = objData("serial_No").ToString
                ' The serial number is locked and greyed, so the asset identity on a line added
                ' this way cannot be edited in the grid.
                .Cells("col_serial_No").ReadOnly = True
                .Cells("col_serial_No").Style.BackColor = System.Drawing.Color.Gainsboro

                .Cells("col_Asset_No").Value = objData("Asset_No").ToString


                .Cells("col_AssetLocationBalance_Index").Value = objData("AssetLocationBalance_Index").ToString

                .Cells("col_Brand").Value = objData("Brand_Des").ToString
                .Cells("col_Model").Value = objData("Model_Des").ToString
                .Cells("col_TID").Value = objData("Str1").ToString
                .Cells("col_MID").Value = objData("Str2").ToString


                .Cells("col_BorrowLocation_Index").Value = objData("BorrowLocation_Index").ToString
                .Cells("col_Borrow_Name").Value = objData("Borrow_Name").ToString()
                .Cells("col_Borrow_No").Value = objData("Borrow_No").ToString()

                ' หา Qty คงเหลือ เพื่อมา Update Reserve==================

                Dim dblAdjust As Double = 0
                Dim dblReturn As Double = 0
                Dim dblLoss As Double = 0
                Dim dblReter As Double = 0

                Dim objPick As New PICKING
                ' The call receives the asset balance key, the value 1 and four zeroed Double
                ' variables. The method's return value is not used.
                Call objPick.UPDATE_RESERV_ASSETLOCATIONBALANCE(objData("AssetLocationBalance_Index").ToString, 1, dblAdjust, dblReturn, dblLoss, dblReter)


                '==========================================================
            End With


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region " Print "
    ''' <summary>
    ''' Fills cboPrint with the report names configured for the given process id. Each item shows
    ''' Description and returns Report_Name as its SelectedValue.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objconfig As New config_Report
        Dim dtName As New DataTable
        Try
            objconfig.GetListReportName(Process_Id)
            dtName = objconfig.DataTable
            Dim o_combobox As ComboBox
            o_combobox = cboPrint
            ' DisplayMember and ValueMember are set before DataSource, so the list binds to the
            ' right columns as soon as the table is attached.
            With o_combobox
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dtName
            End With
            o_combobox = Nothing

        Catch ex As Exception
            Throw ex
        Finally
            objconfig = Nothing
            ' This only clears the local variable. The combo box keeps its own reference to the
            ' table it is bound to.
            dtName = Nothing
        End Try
    End Sub
#End Region

#Region " Data Information "

    ''' <summary>
    ''' Copies the first header row of the document into the header controls. If no row is found,
    ''' the controls keep their current values.
    ''' </summary>
    Private Sub GetBorrowReturnHeader(ByVal pstrBorrowReturn_Index As String)
        Dim objData As New BorrowReturnTransaction

        Dim dtBorrowReturn As New DataTable

        Try
            objData.GetBorrowReturnHeader(pstrBorrowReturn_Index)
            dtBorrowReturn = objData.DataTable

            If dtBorrowReturn.Rows.Count > 0 Then
                ' The customer name shown is the title and the name joined with a single space.
                txtCustomer_Name.Text = dtBorrowReturn.Rows(0)("Title").ToString & " " & dtBorrowReturn.Rows(0)("Customer_Name").ToString

                With dtBorrowReturn
                    txtBorrowReturn_No.Text = .Rows(0)("BorrowReturn_No").ToString
                    ' BorrowReturn_Index is set again from the stored row, so the form tracks the
                    ' key the database holds.
                    BorrowReturn_Index = .Rows(0)("BorrowReturn_Index").ToString
                    txtComment.Text = .Rows(0)("Comment").ToString
                    txtEmail.Text = .Rows(0)("Email").ToString
                    txtTel.Text = .Rows(0)("Tel").ToString

                    ' The text box shows the department ID in Text and keeps the department index
                    ' in Tag. getDepartment reads that Tag to look the department up.
                    txtDepartment_Id.Text = .Rows(0)("Department_ID").ToString
                    txtDepartment_Id.Tag = .Rows(0)("Department_Index").ToString
                    txtDepartment_Name.Text = .Rows(0)("Department_name").ToString

                    txtBorrowReturnName.Text = .Rows(0)("BorrowReturn_Name").ToString

                    txtCustomer_Id.Tag = .Rows(0)("Customer_Index").ToString
                    txtCustomer_Id.Text = .Rows(0)("Customer_Id").ToString

                    dtpBorrowReturn_Date.Value = CDate(.Rows(0)("BorrowReturn_Date").ToString)

                    ' The selection only takes effect if DocumentType_Index matches a value in the
                    ' combo's ValueMember column.
                    cboDocumentType.SelectedValue = .Rows(0)("DocumentType_Index").ToString

                End With
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objData = Nothing
            dtBorrowReturn = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid directly to the stored lines, then adjusts each row depending on whether it
    ''' carries an asset balance key, and finally renumbers the sequence column.
    ''' </summary>
    Private Sub GetBorrowReturnLocation(ByVal pstrBorrowReturn_Index As String)
        Try
            Dim objData As New BorrowReturnTransaction
            objData.GetBorrowReturnLocation(pstrBorrowReturn_Index)
            Dim dtBorrowReturnLocation As New DataTable
            dtBorrowReturnLocation = objData.DataTable
            grdBorrowReturnLocation.DataSource = dtBorrowReturnLocation

            Select Case DocumentStatusValue
                ' For confirmed documents the remaining-quantity column is hidden.
                Case enuBorrowReturn_Status.Confirm
                    grdBorrowReturnLocation.Columns("Col_Remain_Qty").Visible = False
            End Select

            Dim inti As Integer
            ' Grid row inti is treated as the row built from table row inti, which relies on the
            ' grid having just been bound to this table.
            For inti = 0 To dtBorrowReturnLocation.Rows.Count - 1
                With grdBorrowReturnLocation.Rows(inti)
                    If dtBorrowReturnLocation.Rows(inti)("AssetLocationBalance_Index").ToString <> "" Then
                        .Cells("col_serial_No").Value = dtBorrowReturnLocation.Rows(inti)("AssetSerial_No").ToString
                        .Cells("col_serial_No").ReadOnly = True
                        .Cells("col_serial_No").Style.BackColor = System.Drawing.Color.Gainsboro


                        .Cells("col_Asset_No").Value = dtBorrowReturnLocation.Rows(inti)("Asset_No").ToString
                        ' On asset lines the serial number stays locked but the asset number is
                        ' opened for editing, and both cells are restyled to show this.
                        .Cells("col_Asset_No").ReadOnly = False
                        .Cells("col_Asset_No").Style.BackColor = System.Drawing.Color.White

                        ' An expiry date on or before the document date is shown in pink. Example:
                        ' with a document date of 10 March, an expiry of 10 March is highlighted
                        ' and one of 11 March is not.
                        If dtpBorrowReturn_Date.Value >= dtBorrowReturnLocation.Rows(inti)("Exp_Date") Then
                            .Cells("Col_Exp_Date").Style.BackColor = System.Drawing.Color.Pink
                        End If
                    Else
                        ' Lines without an asset balance key have both asset cells blanked.
                        .Cells("col_serial_No").Value = ""
                        .Cells("col_Asset_No").Value = ""
                    End If
                End With
            Next

            Dim intSeq As Integer
            For intSeq = 0 To grdBorrowReturnLocation.Rows.Count - 1
                With grdBorrowReturnLocation.Rows(intSeq)
                    .Cells("colseq").Value = intSeq + 1
                End With
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the borrowed and moved quantity columns over all grid rows and shows both totals in
    ''' the summary text boxes.
    ''' </summary>
    Private Sub Cal()

        Dim dblBorrow_Total_Qty As Double = 0
        Dim dblMove_Total_Qty As Double = 0

        Dim intRow As Integer
        For intRow = 0 To grdBorrowReturnLocation.Rows.Count - 1
            ' CDbl turns a Nothing cell into 0, but an empty string cell raises an exception.
            dblBorrow_Total_Qty = dblBorrow_Total_Qty + CDbl(grdBorrowReturnLocation.Rows(intRow).Cells("Col_Borrow_Total_Qty").Value)
            dblMove_Total_Qty = dblMove_Total_Qty + CDbl(grdBorrowReturnLocation.Rows(intRow).Cells("Col_Move_Total_Qty").Value)
        Next

        ' The format uses thousands separators and two decimals. Example: 1234.5 is shown as
        ' 1,234.50.
        txtBorrow_Total_Qty.Text = Format(dblBorrow_Total_Qty, "#,##0.00")
        txtMove_Total_Qty.Text = Format(dblMove_Total_Qty, "#,##0.00")

    End Sub

    ''' <summary>
    ''' Looks up the department whose index is held in txtDepartment_Id.Tag and fills in its ID and
    ''' description, or clears both fields when no department matches.
    ''' </summary>
    Private Sub getDepartment()
        ' หา Department
        Dim objDepartment As New ms_Department(ms_Department.enuOperation_Type.Read_Master)
        Dim dtDepartment As New DataTable
        Try
            ' Any single quote in the index is doubled before the value is placed inside the
            ' quoted SQL literal.
            objDepartment.getPopup_Search(" AND Department_Index = '" & Replace(CStr(txtDepartment_Id.Tag), "'", "''") & "'")
            dtDepartment = objDepartment.DataTable

            If dtDepartment.Rows.Count > 0 Then
                txtDepartment_Id.Text = dtDepartment.Rows(0)("Department_Id").ToString
                txtDepartment_Name.Text = dtDepartment.Rows(0)("Description").ToString
            Else
                txtDepartment_Id.Text = ""
                txtDepartment_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objDepartment = Nothing
            dtDepartment = Nothing
        End Try
    End Sub

#End Region

#End Region

#Region " From Picking "

    ''' <summary>
    ''' Searches asset balances with the caller's WHERE fragment, passed on unchanged, and uses only
    ''' the first match. A single unit of that asset is then picked into the grid.
    ''' </summary>
    Private Function PickByAsset_Serial(ByVal pstrSQLWhere As String) As Boolean

        Try
            Dim objPicking As New PICKING(PICKING.enmPicking_Type.Reserv_Reserv_SerialCar)
            Dim strSQLWhere As String = pstrSQLWhere

            Dim dtResult As New DataTable
            dtResult = objPicking.SEARCHASSETLOCATIONBALANCE_PICKING(strSQLWhere)

            ' False is returned when nothing matches, so the caller can tell that no asset was
            ' found.
            If dtResult.Rows.Count > 0 Then

                Dim strSku_Index As String = dtResult.Rows(0)("Sku_Index").ToString
                Dim strPackage_Index As String = dtResult.Rows(0)("Package_Index").ToString
                Dim strLocationBalance_Index As String = dtResult.Rows(0)("LocationBalance_Index").ToString

                ' The asset fields are stored on the form before the balance check runs, so they
                ' remain set even when the check fails.
                Me._AssetLocationBalance_Index = dtResult.Rows(0)("AssetLocationBalance_Index").ToString
                Me._Asset_No = dtResult.Rows(0)("Asset_No").ToString
                Me._AssetSerial_No = dtResult.Rows(0)("AssetSerial_No").ToString

                ' The picker is rebuilt for the matched asset with a quantity of 1, using the
                ' matched balance, SKU and package.
                objPicking = New PICKING(PICKING.enmPicking_Type.Reserv_Reserv_SerialCar, Me._AssetLocationBalance_Index, strLocationBalance_Index, strSku_Index, strPackage_Index, 1, "")

                If objPicking.CHEK_QTY_BALANCE_Asset = False Then
                    ' Exit Function returns the default value False, and nothing is added to the
                    ' grid.
                    Exit Function
                End If

                ' The picked rows from fnPICKING are added through the same routine that
                ' btnAddItem uses.
                setDataSoucreItemLocation(objPicking.fnPICKING)
                Return True

            Else
                Return False

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function


#End Region

#Region " AddItem "
    ''' <summary>
    ''' Requires a customer to be chosen, then opens the picking dialog for that customer, document
    ''' type and date, and adds the rows it returns to the grid before refreshing the totals.
    ''' </summary>
    Private Sub btnAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddItem.Click

        Try
            ' The customer is recognised by its index in Tag, not by the ID text.
            If txtCustomer_Id.Tag = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            Dim objPick As New frmPicking_Reserv(cboDocumentType.SelectedValue.ToString)
            Dim dtSKU_Package As New DataTable()

            objPick.Customer_Id = txtCustomer_Id.Text
            objPick.Customer_Index = txtCustomer_Id.Tag
            objPick.Customer_Name = txtCustomer_Name.Text
            objPick.WithDraw_Date = dtpBorrowReturn_Date.Value

            ' The dialog is modal, so its result table is read only after the user has closed it.
            objPick.ShowDialog()

            dtSKU_Package = objPick.objTmpWithDrawItem
            objPick.Dispose()
            ' A Nothing result means the dialog produced no rows, and the grid is left unchanged.
            If dtSKU_Package Is Nothing Then Exit Sub

            ' AcceptChanges marks the returned rows as unchanged before they are added.
            dtSKU_Package.AcceptChanges()
            ' The asset fields that PickByAsset_Serial sets are cleared before rows from the
            ' dialog are added.
            Me._AssetLocationBalance_Index = ""
            Me._Asset_No = ""
            Me._AssetSerial_No = ""
            setDataSoucreItemLocation(dtSKU_Package)

            Call Cal()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

#End Region

End Class
