' Holds the borrow form's line handling: picking stock into the grid, totalling it, saving it and
' loading it back. btnAddItem_Click gets rows from a picking dialog and hands them to
' setDataSoucreItemLocation, then renumbers the grid and recomputes totals with Cal.
' ShowDataGridView and PickByAsset_Serial add single asset lines, and ShowDataGridView also
' reserves that asset balance. btnSave_Click validates, turns each grid row into a
' tb_BorrowLocation and saves through BorrowTransaction. After a successful save it reloads the
' header and lines from storage with GetBorrowHeader and GetBorrow_Detail, switching the form to
' edit mode.
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_TMM_Report
Imports WMS_STD_OUTB
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Datalayer
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_CONFIGURATION

Partial Public Class frmBorrow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the borrow document and its lines. Checks run first, in order: grid not empty,
    ''' borrower name given, department chosen, then every row through CheckData. Nothing is built
    ''' or saved unless all of them pass.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Count - 1 < 0 is simply "the grid has no rows".
            If grdBorrowLocation.Rows.Count - 1 < 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่จะทำการบันทึก กรุณาตรวจสอบข้อมูล")
                Exit Sub
            ElseIf txtBorrowName.Text = "" Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูลผู้ยืมอุปกรณ์")
                txtBorrowName.Focus()
                Exit Sub
            ElseIf txtDepartment_Id.Text = "" Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูลแผนกผู้ยืมอุปกรณ์")
                btnSeachDepartment.Focus()
                Exit Sub
            End If
            ' Stops at the first row that fails CheckData, so a bad row anywhere blocks the whole
            ' save.
            For i = 0 To grdBorrowLocation.Rows.Count - 1
                If Not CheckData(i) Then
                    Exit Sub
                End If
            Next

            Dim objTb As New tb_Borrow
            ' VB array bounds are inclusive, so this holds exactly one element per grid row,
            ' matched by index x below.
            Dim ObjTb_bl(grdBorrowLocation.Rows.Count - 1) As tb_BorrowLocation
            Dim objms_lot As New ms_Location(ms_Location.enuOperation_Type.None)
            Dim objms_item_status As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.None)
            Dim strREF As String = ""
            Dim msg As String = ""
            objTb = DefineValue_To_BorrowHeader()

            Dim x As Integer = 0
            Dim objBorrowtran As New BorrowTransaction
            Dim strBorrowLocation_Index As String = ""
            For x = 0 To grdBorrowLocation.Rows.Count - 1
                ObjTb_bl(x) = New tb_BorrowLocation

                Dim objst As New Sy_AutoNumber
                ' Every line asks Sy_AutoNumber for its own "BorrowLocation_Index" value, so a
                ' grid of n rows makes n calls before the document is saved.
                strBorrowLocation_Index = objst.getSys_Value("BorrowLocation_Index")
                objst = Nothing
                With ObjTb_bl(x)
                    .BorrowLocation_Index = strBorrowLocation_Index
                    .To_LocationBalance_Index = grdBorrowLocation.Rows(x).Cells("Col_LocationBalance_Index").Value
                    .From_LocationBalance_Index = grdBorrowLocation.Rows(x).Cells("Col_LocationBalance_Index").Value
                    .Sku_Index = grdBorrowLocation.Rows(x).Cells("Col_SKU_Index").Value
                    .Order_Index = grdBorrowLocation.Rows(x).Cells("Col_Order_Index").Value.ToString

                    .OrderItem_Index = grdBorrowLocation.Rows(x).Cells("Col_OrderItem_Index").Value.ToString

                    .Old_ItemStatus_Index = grdBorrowLocation.Rows(x).Cells("Col_ItemStatus_Index").Value

                    .New_ItemStatus_Index = grdBorrowLocation.Rows(x).Cells("Col_New_ItemStatus_Index").Value

                    .From_Location_Index = grdBorrowLocation.Rows(x).Cells("Col_From_Location_Index").Value

                    .To_Location_Index = grdBorrowLocation.Rows(x).Cells("Col_To_Location_Index").Value

                    .Lot_No = grdBorrowLocation.Rows(x).Cells("Col_Lot_No").Value

                    .Plot = grdBorrowLocation.Rows(x).Cells("Col_Plot").Value
                    .Serial_No = ""
                    .Tag_No = grdBorrowLocation.Rows(x).Cells("Col_Tag_No").Value
                    Dim decRatio As Double = 1.0
                    Dim objms_sku As New ms_SKU(ms_SKU.enuOperation_Type.None)
                    ' getRatio converts the row's package into the base unit. The move quantity is
                    ' multiplied by it, so a move of 3 in a package with ratio 12 stores Total_Qty
                    ' 36.
                    decRatio = objms_sku.getRatio(.Sku_Index, grdBorrowLocation.Rows(x).Cells("Col_Package_Index").Value.ToString)
                    objms_sku = Nothing

                    .Total_Qty = Val(grdBorrowLocation.Rows(x).Cells("Col_Move_Total_Qty").Value) * decRatio

                    .Weight = grdBorrowLocation.Rows(x).Cells("Col_Weight").Value

                    .Volume = grdBorrowLocation.Rows(x).Cells("Col_Volume").Value
                    .Package_Index = grdBorrowLocation.Rows(x).Cells("Col_Package_Index").Value.ToString

                    .Item_Package_Index = grdBorrowLocation.Rows(x).Cells("Col_Item_Package_Index").Value.ToString

                    .Item_Qty = grdBorrowLocation.Rows(x).Cells("col_ItemQty").Value
                    .Price = grdBorrowLocation.Rows(x).Cells("col_Price").Value
                    .PalletType_Index = grdBorrowLocation.Rows(x).Cells("Col_PalletType_Index").Value
                    .Pallet_Qty = grdBorrowLocation.Rows(x).Cells("Col_Pallet_Qty").Value
                    .Serial_No = grdBorrowLocation.Rows(x).Cells("col_serial_No").Value

                    .Asset_No = grdBorrowLocation.Rows(x).Cells("col_Asset_No").Value
                    ' The grid shows dates as dd/MM/yyyy, as written by ShowDataGridView. Each
                    ' date is parsed, reformatted as yyyy/MM/dd and parsed again, so the stored
                    ' value keeps only the date part.
                    .MfgDate = CDate(CDate(grdBorrowLocation.Rows(x).Cells("Col_Mfg_Date").Value.ToString).ToString("yyyy/MM/dd"))
                    .ExpDate = CDate(CDate(grdBorrowLocation.Rows(x).Cells("Col_Exp_Date").Value.ToString).ToString("yyyy/MM/dd"))
                    .PallNo = grdBorrowLocation.Rows(x).Cells("Col_Pall_No").Value
                    .Status = 1

                    .Str1 = grdBorrowLocation.Rows(x).Cells("Col_TID").Value
                    .Str2 = grdBorrowLocation.Rows(x).Cells("Col_MID").Value
                    .Str3 = grdBorrowLocation.Rows(x).Cells("col_Str3_Sku_Name").Value
                    .Str4 = ""
                    .Str5 = ""

                    .AssetLocationBalance_Index = grdBorrowLocation.Rows(x).Cells("Col_AssetLocationBalance_Index").Value
                    .Flo1 = grdBorrowLocation.Rows(x).Cells("col_NetW").Value
                    .Flo2 = 0
                    .Flo3 = 0
                    .Flo4 = 0
                    .Flo5 = 0
                End With
            Next

            ' statusFrm decides between creating and updating. Any other value leaves strREF
            ' empty, which lands in the failure message below.
            Select Case statusFrm
                Case enuOperation_Type.INSERT
                    strREF = objBorrowtran.SaveBorrow(objTb, ObjTb_bl)

                Case enuOperation_Type.EDIT
                    strREF = objBorrowtran.UpdateBorrow(objTb, ObjTb_bl)
            End Select

            ' A non-empty strREF is taken as the saved borrow's index. The header and lines are
            ' then re-read from storage, so the grid shows what was actually saved.
            If strREF <> "" Then
                'แจ้งเด้ง msg  ภาษา
                Borrow_Index = strREF
                GetBorrowHeader(Borrow_Index)
                GetBorrow_Detail(_Borrow_Index)
                ' From here on, another save on this form goes through UpdateBorrow instead of
                ' SaveBorrow.
                statusFrm = enuOperation_Type.EDIT
                btnSave.Enabled = False
                ' Reloading through GetBorrow_Detail rebinds the grid, so the 1-based sequence
                ' column is filled in again.
                For intseq = 0 To grdBorrowLocation.Rows.Count - 1
                    With grdBorrowLocation.Rows(intseq)
                        .Cells("colseq").Value = (intseq + 1)
                    End With
                Next
                W_Language.W_MSG_Information_ByIndex(1)
                Cal()

            Else
                W_Language.W_MSG_Information("ไม่สามารถบันทึกข้อมูลได้")
            End If
            ' Runs after both the success and the failure branch, as long as no exception was
            ' thrown.
            cboPrint.Enabled = True
            btnPrint.Enabled = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Puts one asset line at the top of the grid and reserves it. Only the first row of pdtAsset
    ''' is read. Any exception is passed up to the caller.
    ''' </summary>
    Private Sub ShowDataGridView(ByVal pdtAsset As DataTable)

        Dim cnt As Integer
        cnt = 0

        Dim drow As DataRow = pdtAsset.Rows(cnt)
        Try

            ' Inserts one new row at index 0, so the newest line always appears first.
            grdBorrowLocation.Rows.Insert(0, 1)

            With grdBorrowLocation.Rows(0)
                .Cells("col_BorrowLocation_Index").Value = ""
                .Cells("Col_LocationBalance_Index").Value = drow("LocationBalance_Index").ToString()
                .Cells("Col_Sku_ID").Value = drow("Sku_Id").ToString()
                .Cells("Col_Sku_Index").Value = drow("Sku_Index").ToString()
                .Cells("Col_Sku_Description").Value = drow("Sku_Des").ToString()
                .Cells("Col_Plot").Value = drow("Plot").ToString()
                .Cells("Col_From_Location_Index").Value = drow("Location_Index").ToString()
                .Cells("Col_From_Location_Alias").Value = drow("Location_Alias").ToString()
                ' The destination location and new item status come from the form's defaults, not
                ' from the source row.
                .Cells("Col_To_Location_Index").Value = _strDefaultLocation_Index
                .Cells("Col_To_Location_Alias").Value = _strDefaultLocation_Alias
                .Cells("Col_ItemStatus_Index").Value = drow("ItemStatus_Index").ToString()
                .Cells("Col_ItemStatus_Des").Value = drow("ItemStatus_Des").ToString()
                .Cells("Col_New_ItemStatus_Index").Value = _strDefaultStatus_Index
                .Cells("Col_New_ItemStatus_Des").Value = _strDefaultStatus_Index
                .Cells("Col_Qty_Bal").Value = drow("Qty_Bal").ToString()
                ' The move quantity starts at the full balance available on that location balance.
                .Cells("Col_Move_Total_Qty").Value = drow("Qty_Bal").ToString()
                .Cells("Col_Sku_Package").Value = drow("Package_sku").ToString()
                .Cells("Col_Weight").Value = drow("Weight_Bal").ToString()
                .Cells("Col_Volume").Value = drow("Volume_Bal").ToString()
                .Cells("Col_Sku_Package").Value = drow("Package_sku").ToString()
                .Cells("Col_Weight").Value = drow("Weight_Bal").ToString()
                .Cells("Col_Volume").Value = drow("Volume_Bal").ToString()
                .Cells("Col_Pallet_Qty").Value = drow("Pallet_Qty").ToString()
                .Cells("Col_Pall_No").Value = drow("Str5").ToString()
                .Cells("Col_PalletType_Index").Value = drow("PalletType_Index").ToString()
                .Cells("Col_Tag_No").Value = drow("Tag_No").ToString()
                .Cells("Col_Customer_Name").Value = drow("Customer_Name").ToString()
                .Cells("Col_CustomerIndex").Value = drow("Customer_Index").ToString()
                ' Dates are shown as dd/MM/yyyy, the format btnSave_Click parses back when saving.
                .Cells("Col_Mfg_Date").Value = CDate(drow("Mfg_Date").ToString()).ToString("dd/MM/yyyy")
                .Cells("Col_Exp_Date").Value = CDate(drow("Exp_Date").ToString()).ToString("dd/MM/yyyy")
                .Cells("Col_Order_Index").Value = drow("Order_Index").ToString()
                .Cells("Col_OrderItem_Index").Value = drow("OrderItem_Index").ToString()
                .Cells("Col_Lot_No").Value = drow("Lot_No").ToString()
                .Cells("col_serial_No").Value = drow("serial_No").ToString()
                ' Serial numbers of asset lines come from the balance and are locked and greyed so
                ' they can't be edited in the grid.
                .Cells("col_serial_No").ReadOnly = True
                .Cells("col_serial_No").Style.BackColor = Color.Gainsboro
                .Cells("col_Asset_No").Value = drow("Asset_No").ToString()
                .Cells("col_AssetLocationBalance_Index").Value = drow("AssetLocationBalance_Index").ToString()
                .Cells("col_Brand").Value = drow("Brand_Des").ToString()
                .Cells("col_Model").Value = drow("Model_Des").ToString()
                .Cells("col_TID").Value = drow("Str1").ToString()
                .Cells("col_MID").Value = drow("Str2").ToString()

            End With

            ' ''Reserv pick
            Dim Adjust_BaseQty As Double = 0
            Dim Adjust_UnitQty As Double = 0
            Dim Adjust_TagQty As Double = 0
            Dim Adjust_WeightQty As Double = 0

            Dim objPick As New PICKING
            ' Reserves the asset balance through PICKING, passing 1 with all the adjustment
            ' quantities at zero.
            objPick.UPDATE_RESERV_ASSETLOCATIONBALANCE(drow("AssetLocationBalance_Index").ToString(), 1, Adjust_BaseQty, Adjust_UnitQty, Adjust_TagQty, Adjust_WeightQty)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads one borrow header and fills the header controls. Department and customer keep their
    ''' index in Tag and their code in Text.
    ''' </summary>
    Private Sub GetBorrowHeader(ByVal pstrBorrow_Index As String)
        Dim objBT As New BorrowTransaction
        Dim dt As New DataTable
        Try
            objBT.GetBorrowHeader((pstrBorrow_Index))
            dt = objBT.DataTable
            Dim strRef As String = ""
            ' strRef is built from the first row's title and customer name.
            strRef = dt.Rows(0)("Title").ToString + " " + dt.Rows(0)("Customer_Name").ToString
            If dt.Rows.Count > 0 Then
                txtBorrow_No.Text = dt.Rows(0)("Borrow_No").ToString
                Borrow_Index = dt.Rows(0)("Borrow_Index").ToString
                txtComment.Text = dt.Rows(0)("Comment").ToString
                txtBorrowName.Text = dt.Rows(0)("Borrow_Name").ToString
                dtpBorrow_Date.Value = CDate(dt.Rows(0)("Borrow_Date").ToString)
                dtpExpectedReturn_Date.Value = CDate(dt.Rows(0)("ExpectedReturn_Date").ToString)
                ' getDepartment later reads this Tag value to look up the department.
                txtDepartment_Id.Tag = dt.Rows(0)("Department_index").ToString
                txtDepartment_Id.Text = dt.Rows(0)("Department_ID").ToString
                txtDepartment_Name.Text = dt.Rows(0)("Department_Name").ToString
                txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtEmail.Text = dt.Rows(0)("Email").ToString
                txtTel.Text = dt.Rows(0)("Tel").ToString
                ' Setting SelectedValue picks the document type whose value matches this index.
                cboDocumentType.SelectedValue = dt.Rows(0)("DocumentType_Index").ToString
            End If


        Catch ex As Exception
            Throw ex
        Finally
            objBT = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the saved lines of one borrow into the grid by binding the returned table. It then
    ''' adjusts cell styles row by row.
    ''' </summary>
    Private Sub GetBorrow_Detail(ByVal pstrBorrow_Index As String)
        Try
            Dim objBorrowtran As New BorrowTransaction
            Dim dtb As DataTable
            objBorrowtran.GetBorrowLocation((pstrBorrow_Index))

            dtb = New DataTable
            dtb = objBorrowtran.DataTable

            ' Binding replaces the grid's rows, so grid row i matches table row i in the loop
            ' below.
            Me.grdBorrowLocation.DataSource = dtb

            For i = 0 To dtb.Rows.Count - 1
                With grdBorrowLocation.Rows(i)
                    ' A non-empty AssetLocationBalance_Index marks an asset-tracked line. Its
                    ' serial comes from AssetSerial_No and is locked, while its asset number stays
                    ' editable.
                    If dtb.Rows(i)("AssetLocationBalance_Index").ToString <> "" Then
                        .Cells("col_serial_No").Value = dtb.Rows(i)("AssetSerial_No").ToString
                        .Cells("col_serial_No").ReadOnly = True
                        .Cells("col_serial_No").Style.BackColor = Color.Gainsboro
                        .Cells("col_Asset_No").Value = dtb.Rows(i)("Asset_No").ToString
                        .Cells("col_Asset_No").ReadOnly = False
                        .Cells("col_Asset_No").Style.BackColor = Color.White

                        ' A line whose expiry date is on or before the borrow date is highlighted
                        ' pink. The same day counts as expired.
                        If dtpBorrow_Date.Value >= dtb.Rows(i)("Exp_Date") Then
                            .Cells("Col_Exp_Date").Style.BackColor = Color.Pink
                        End If
                    Else
                        .Cells("col_serial_No").Value = ""
                        .Cells("col_Asset_No").Value = ""
                    End If
                    ' For document status values "-1", "2", "3" and "4", the price cell is shaded
                    ' grey.
                    Select Case DocumentStatusValue
                        Case "-1", "2", "3", "4"
                            .Cells("col_Price").Style.BackColor = Color.Gainsboro
                    End Select
                End With
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills the print combo with the reports set up for the given process id. Each entry shows
    ''' Description and returns Report_Name as its value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objcfg As New config_Report
        Dim dt As New DataTable
        Try
            objcfg.GetListReportName(Process_Id)
            dt = objcfg.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objcfg = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the department whose index is stored in txtDepartment_Id.Tag and fills its code and
    ''' name. If no department matches, both boxes are cleared.
    ''' </summary>
    Private Sub getDepartment()
        Dim objm As New ms_Department(ms_Department.enuOperation_Type.None)
        Dim dt As New DataTable
        Try

            ' Single quotes are doubled so the index stays inside the quoted literal of the filter
            ' string.
            objm.getPopup_Search(" AND Department_Index = '" & Replace(CStr(txtDepartment_Id.Tag), "'", "''") & "'")
            dt = objm.DataTable
            If dt.Rows.Count > 0 Then
                txtDepartment_Id.Text = dt.Rows(0)("Department_Id").ToString
                txtDepartment_Name.Text = dt.Rows(0)("Description").ToString
            Else
                txtDepartment_Id.Text = ""
                txtDepartment_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objm = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Adds up move quantity, price and net weight over all grid rows. Each total is shown with two
    ''' decimals and a thousands separator.
    ''' </summary>
    Private Sub Cal()
        ' A Double set to Nothing starts at 0, so an empty grid shows 0.00 in every total.
        Dim QTY As Double = Nothing
        Dim Total As Double = Nothing
        Dim NW As Double = Nothing

        For i = 0 To grdBorrowLocation.Rows.Count - 1
            QTY += CDbl(grdBorrowLocation.Rows(i).Cells("Col_Move_Total_Qty").Value)
            Total += CDbl(grdBorrowLocation.Rows(i).Cells("col_Price").Value)
            NW += CDbl(grdBorrowLocation.Rows(i).Cells("col_NetW").Value)
        Next
        ' Example: moves of 1000 and 234.5 display as "1,234.50".
        Me.txtSumQty.Text = Format(QTY, "#,##0.00")
        ' The price total goes into txtSumVolum.
        Me.txtSumVolum.Text = Format(Total, "#,##0.00")
        Me.txtNW.Text = Format(NW, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Finds an asset balance matching the given filter and, if its quantity checks out, adds the
    ''' picked result to the grid. Returns True only when a line was added.
    ''' </summary>
    Private Function PickByAsset_Serial(ByVal pstrSQLWhere As String) As Boolean
        Try
            Dim objPick As New PICKING(PICKING.enmPicking_Type.ByAsset_Serial)
            Dim strSQLAssetLocationBalance As String = pstrSQLWhere
            Dim dtLocationBalance As New DataTable
            ' Only the first matching balance row is used, even if the filter matches several.
            dtLocationBalance = objPick.SEARCHASSETLOCATIONBALANCE_PICKING(strSQLAssetLocationBalance)

            If dtLocationBalance.Rows.Count > 0 Then


                Dim strSku_Index As String = dtLocationBalance.Rows(0).Item("Sku_Index").ToString
                Dim strPackage_Index As String = dtLocationBalance.Rows(0).Item("Package_Index").ToString
                Dim strLocationBalance_Index As String = dtLocationBalance.Rows(0).Item("LocationBalance_Index").ToString
                ' These form-level fields hold the found asset. btnAddItem_Click clears them again
                ' before its own rows go to setDataSoucreItemLocation.
                _AssetLocationBalance_Index = dtLocationBalance.Rows(0).Item("AssetLocationBalance_Index").ToString
                _Asset_No = dtLocationBalance.Rows(0).Item("Asset_No").ToString
                _AssetSerial_No = dtLocationBalance.Rows(0).Item("AssetSerial_No").ToString

                '' Check Qty = Total ?
                objPick = New PICKING(PICKING.enmPicking_Type.ByAsset_Serial, _AssetLocationBalance_Index, strLocationBalance_Index, strSku_Index, strPackage_Index, 1, "")
                ' When the quantity check fails, Exit Function leaves the function's default
                ' return value, False, and nothing is added.
                If objPick.CHEK_QTY_BALANCE_Asset = False Then
                    Exit Function
                End If

                ' fnPICKING runs the pick for quantity 1. Its result table is passed on to
                ' setDataSoucreItemLocation.
                setDataSoucreItemLocation(objPick.fnPICKING)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds items picked in the reservation dialog to the grid. A customer must be chosen first,
    ''' because the dialog is filtered by that customer and the borrow date.
    ''' </summary>
    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Try
            ' The customer is checked through its index in Tag, which GetBorrowHeader also fills.
            If txtCustomer_Id.Tag = "" Then

                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")

                Exit Sub
            End If

            Dim objfrmPickHead As New frmPicking_Reserv(cboDocumentType.SelectedValue.ToString)
            Dim dtWithDraw As New DataTable
            objfrmPickHead.Customer_Id = txtCustomer_Id.Text
            objfrmPickHead.Customer_Index = txtCustomer_Id.Tag
            objfrmPickHead.Customer_Name = txtCustomer_Name.Text
            objfrmPickHead.WithDraw_Date = dtpBorrow_Date.Value

            ' ShowDialog blocks until the dialog closes. Its result table is read before Dispose
            ' is called.
            objfrmPickHead.ShowDialog()
            dtWithDraw = objfrmPickHead.objTmpWithDrawItem
            objfrmPickHead.Dispose()


            ' Nothing here means the dialog returned no table, so the grid is left unchanged.
            If dtWithDraw Is Nothing Then Exit Sub

            ' AcceptChanges marks all the returned rows as unchanged before they are handed on.
            dtWithDraw.AcceptChanges()

            ' Clears the asset fields PickByAsset_Serial may have set, so they don't carry an
            ' earlier asset pick into these rows.
            _AssetLocationBalance_Index = ""
            _Asset_No = ""
            _AssetSerial_No = ""
            setDataSoucreItemLocation(dtWithDraw)

            ' Renumbers the whole grid from 1, since the added rows change the row positions.
            For intseq = 0 To grdBorrowLocation.Rows.Count - 1
                With grdBorrowLocation.Rows(intseq)
                    .Cells("colseq").Value = (intseq + 1)
                End With
            Next
            Call Cal()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
