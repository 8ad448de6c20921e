' Runs the header side of the borrow/return form. It loads the document-type list and the default
' item status and location for the chosen type, and fills the customer, employee and department
' fields from popup dialogs. It also builds a tb_BorrowReturn header object from the controls. The
' Load handler sets the startup order: grid layout from config, default customer, document types,
' the item-status grid column, then the defaults for the selected type. In EDIT mode it also loads
' the saved header and rows before numbering the rows and locking the form for some document
' statuses. The grid grdBorrowReturnLocation is the shared state that rows are checked against for
' duplicates, validated in, blanked in, and deleted from with their reservations released.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_TMM_BorrowReturn_Datalayer


Partial Public Class frmBorrowReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the key of the document being edited. The Load handler passes it to
    ''' GetBorrowReturnHeader and GetBorrowReturnLocation only when statusFrm is EDIT, so it must be
    ''' set before the form is shown.
    ''' </summary>
    Public Property BorrowReturn_Index() As String
        Get
            Return _BorrowReturn_Index
        End Get
        Set(ByVal value As String)
            _BorrowReturn_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Binds the document-type combo to the types returned for _intDefaultProcess_ID, showing
    ''' Description and keeping DocumentType_Index as the selected value.
    ''' </summary>
    Private Sub LoadDocumentType()
        '    Declare Level 1
        '   Declare Level 2
        Dim ObjDocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Use)
        Dim dtDocumentType As DataTable
        Try
            Call ObjDocumentType.getDocumentType(_intDefaultProcess_ID)
            dtDocumentType = ObjDocumentType.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtDocumentType
            End With
            ' Selecting the first entry gives LoadDefalt_ItemStautsAndLocation a value to read. On
            ' an empty list this assignment throws, and the exception reaches the Load handler.
            cboDocumentType.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies the default item status and location tied to the selected document type into the
    ''' _strDefault fields. A missing or blank selection exits early and leaves the earlier defaults
    ''' unchanged.
    ''' </summary>
    Private Sub LoadDefalt_ItemStautsAndLocation()
        'Declare Level 1
        'Declare Level 2
        Dim ObjDocType As ms_DocumentType
        Dim dtDocumentType As DataTable
        Dim pstrDocument_Type As String

        If cboDocumentType.SelectedValue Is Nothing Then
            Exit Sub
        End If
        If cboDocumentType.SelectedValue.ToString.Trim = "" Then
            Exit Sub
        End If
        pstrDocument_Type = cboDocumentType.SelectedValue
        ObjDocType = New ms_DocumentType(ms_DocumentType.enuOperation_Type.Use)
        Try
            Call ObjDocType.getStatusAndLocationByDocumentType(_intDefaultProcess_ID, pstrDocument_Type)
            dtDocumentType = ObjDocType.GetDataTable
            ' Only the first returned row is used. With no rows, all four defaults keep their
            ' previous values.
            If dtDocumentType.Rows.Count > 0 Then
                _strDefaultStatus_Index = dtDocumentType.Rows(0).Item("ItemStatus_Index").ToString()
                _strDefaultItemStatus = dtDocumentType.Rows(0).Item("ItemStatusDes").ToString()
                _strDefaultLocation_Index = dtDocumentType.Rows(0).Item("Location_Index").ToString()
                _strDefaultLocation_Alias = dtDocumentType.Rows(0).Item("Location_Alias").ToString()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ObjDocType = Nothing
            dtDocumentType = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Opens the department picker modally, then copies its choice into the department fields. An
    ''' empty Department_index from the popup clears the Tag, id and name together, so they never
    ''' disagree.
    ''' </summary>
    Private Sub btnSeachDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
        Dim objFrmDepartment_Popup As New frmDepartment_Popup
        objFrmDepartment_Popup.ShowDialog()
        If objFrmDepartment_Popup.Department_index = "" Then
            txtDepartment_Id.Tag = ""
            txtDepartment_Id.Text = ""
            txtDepartment_Name.Text = ""
        Else
            txtDepartment_Id.Tag = objFrmDepartment_Popup.Department_index
            txtDepartment_Id.Text = objFrmDepartment_Popup.Department_ID
            txtDepartment_Name.Text = objFrmDepartment_Popup.Department_Name
        End If
        ' The popup's properties have already been read by this point, so closing it loses
        ' nothing.
        objFrmDepartment_Popup.Close()
    End Sub

    ''' <summary>
    ''' Binds the new-item-status grid column to the statuses returned by SearchData_Click called
    ''' with two empty strings, showing Description and storing ItemStatus_Index.
    ''' </summary>
    Private Sub LoadItemStatus()
        'Declare Level 1
        Dim dtDataTable As DataTable
        'Declare Level 2
        Dim ObjItemStatus As ms_ItemStatus
        Try
            ObjItemStatus = New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Use)
            dtDataTable = New DataTable
            Call ObjItemStatus.SearchData_Click("", "")
            dtDataTable = ObjItemStatus.GetDataTable
            With Col_New_ItemStatus_Des
                .DisplayMember = "Description"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dtDataTable
            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the department search. An empty Customer_Index clears the
    ''' customer fields. Otherwise the Tag holds the index, the id box holds strCustomer_Name_Id and
    ''' the name box holds the name. This replaces whatever SetDEFAULT_CUSTOMER_INDEX put there at
    ''' load.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frmCustomer_Popup As New frmCustmer_Popup
            frmCustomer_Popup.ShowDialog()
            If frmCustomer_Popup.Customer_Index = "" Then
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            Else
                txtCustomer_Id.Tag = frmCustomer_Popup.Customer_Index
                txtCustomer_Id.Text = frmCustomer_Popup.strCustomer_Name_Id
                txtCustomer_Name.Text = frmCustomer_Popup.customerName
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies the chosen employee's name, email and phone into the header, and sets the department
    ''' Tag to the employee's department before getDepartment runs, so that call sees the new Tag.
    ''' There is no empty check here, so the fields take whatever the popup returns.
    ''' </summary>
    Private Sub btnSeachEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachEmployee.Click
        Try
            Dim objfrmEmployee_Popup As New frmEmployee_Popup
            objfrmEmployee_Popup.ShowDialog()
            txtBorrowReturnName.Tag = objfrmEmployee_Popup.Employee_Index
            txtBorrowReturnName.Text = objfrmEmployee_Popup.Employee_name
            txtEmail.Text = objfrmEmployee_Popup.Email
            txtTel.Text = objfrmEmployee_Popup.Tel
            txtDepartment_Id.Tag = objfrmEmployee_Popup.Department_Index
            Call getDepartment()
            objfrmEmployee_Popup.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Startup order matters here. The language switch relabels the form and the grid columns
    ''' first. The document types must be bound before LoadDefalt_ItemStautsAndLocation reads the
    ''' selected value. The saved rows are loaded before they are numbered and before Cal runs.
    ''' </summary>
    Private Sub frmAssetTransferBorrowReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '    Declare Level 1
        '    Declare Level 2
        Dim ObjLanguage As W_Language
        Dim intRow As Integer
        Try
            ObjLanguage = New W_Language(W_Module.enmLanguage.Thai)
            ObjLanguage.SwitchLanguage(Me, W_Module.W_FORM_ENM.Form_TMM_BorrowReturn)
            ObjLanguage.SW_Language_Column(Me, grdBorrowReturnLocation, W_Module.W_FORM_ENM.Form_TMM_BorrowReturn)
            ObjLanguage = Nothing
            ' Turning off AutoGenerateColumns stops any bound data source from adding columns
            ' beyond those already on the grid.
            grdBorrowReturnLocation.AutoGenerateColumns = False
            Call CheckCustomConfig_Use_Serial()
            Call SetDEFAULT_CUSTOMER_INDEX()
            Call LoadDocumentType()
            Call GetItemStatus_To_Gridview()
            Call LoadDefalt_ItemStautsAndLocation()
            Call getReportName(W_Module.W_FORM_ENM.Form_TMM_BorrowReturn)
            cboPlanBorrow_Doc.SelectedIndex = 0
            ' Only EDIT mode loads the saved header and its rows and enables the print controls.
            ' Other modes leave the grid and print controls as they are.
            If statusFrm = enuOperation_Type.EDIT Then
                Call GetBorrowReturnHeader(_BorrowReturn_Index)
                Call GetBorrowReturnLocation(_BorrowReturn_Index)
                cboPrint.Enabled = True
                btnPrint.Enabled = True
            End If

            ' Numbers the rows in colseq starting from 1; for example, three loaded rows get 1, 2
            ' and 3.
            For intRow = 0 To grdBorrowReturnLocation.Rows.Count - 1
                With grdBorrowReturnLocation.Rows(intRow)
                    .Cells("colseq").Value = intRow + 1
                End With
            Next
            ' The document statuses "-1" and "2" make the form read-only: the header group, add,
            ' delete and save are disabled and the grid is locked. Any other status leaves the
            ' controls as they are.
            Select Case DocumentStatusValue
                Case "-1", "2"
                    grbBorrowReturn.Enabled = False
                    btnAddItem.Enabled = False
                    btnDeleteItem.Enabled = False
                    grdBorrowReturnLocation.ReadOnly = True
                    btnSave.Enabled = False
            End Select
            ' These two calls run last, after the rows are loaded, numbered and possibly locked.
            Config_BorrowReturnLocation()
            Call Cal()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when Asset is not yet in the grid. On the first row whose cell matches, it
    ''' shows a message naming the column and value and returns False. pstrColumns is matched
    ''' case-insensitively: "Serial No" searches col_serial_No and "Asset No" searches col_Asset_No.
    ''' For example, ("Asset No", "A1") with a row holding A1 returns False.
    ''' </summary>
    Private Function CheckDuplicateAsset(ByVal pstrColumns As String, ByVal Asset As String) As Boolean
        'Declare Level 1
        Dim intRow As Integer
        Dim pstrSearchColumn As String
        'Declare Level 2
        Try
            pstrSearchColumn = ""
            Select Case pstrColumns.ToLower
                Case "serial no"
                    pstrSearchColumn = "col_serial_No"
                Case "asset no"
                    pstrSearchColumn = "col_Asset_No"
            End Select
            For intRow = 0 To grdBorrowReturnLocation.Rows.Count - 1
                If grdBorrowReturnLocation.Rows(intRow).Cells(pstrSearchColumn).Value = Asset Then
                    W_Language.W_MSG_Information("ข้อมูล " & pstrColumns & " : " & Asset & " ซ้ำ")
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Binds the new-item-status grid column to the getItemStatus result, displaying the ItemStatus
    ''' field and storing ItemStatus_Index. The Load handler uses this method to fill the column.
    ''' </summary>
    Private Sub GetItemStatus_To_Gridview()
        'Declare Level 1
        'Declare Level 2
        Dim ObjItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Use)
        Dim dtItemStatus As New DataTable
        Try
            Call ObjItemStatus.getItemStatus()
            dtItemStatus = ObjItemStatus.DataTable
            With Col_New_ItemStatus_Des
                .DataSource = dtItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Setting the locals to Nothing only drops these references; the column still holds
            ' the table through its DataSource.
            ObjItemStatus = Nothing
            dtItemStatus = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the SKU, serial, asset, brand, model, TID, MID, quantity, item-status and
    ''' source-location cells of row iRow. Other cells, such as the destination location and balance
    ''' indexes, are left untouched. iRow must be a valid row index.
    ''' </summary>
    Private Function Clear(ByVal iRow As Integer) As Boolean
        Try
            With grdBorrowReturnLocation
                .Rows(iRow).Cells("col_SKU_Index").Value = ""
                .Rows(iRow).Cells("col_SKU_ID").Value = ""
                .Rows(iRow).Cells("col_serial_No").Value = ""
                .Rows(iRow).Cells("col_Asset_No").Value = ""
                .Rows(iRow).Cells("col_Asset_NoType").Value = ""
                .Rows(iRow).Cells("col_Brand").Value = ""
                .Rows(iRow).Cells("col_Model").Value = ""
                .Rows(iRow).Cells("col_TID").Value = ""
                .Rows(iRow).Cells("col_MID").Value = ""
                .Rows(iRow).Cells("col_Qty").Value = ""
                .Rows(iRow).Cells("Col_ItemStatus_Des").Value = ""
                .Rows(iRow).Cells("Col_From_Location_Alias").Value = ""

            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a new tb_BorrowReturn header from the form controls. Ref_No1, Ref_No2, Str2 and Times
    ''' are always written as empty strings.
    ''' </summary>
    Private Function DefineValue_To_BorrowReturnHeader() As tb_BorrowReturn
        'Declare Level 1
        Dim ObjBorrowReturn As New tb_BorrowReturn
        With ObjBorrowReturn
            .BorrowReturn_Index = _BorrowReturn_Index
            .BorrowReturn_No = txtBorrowReturn_No.Text
            ' The date is sent as text in year/month/day order. The pattern is applied with the
            ' current culture, so that culture's calendar and date separator shape the result.
            .BorrowReturn_Date = dtpBorrowReturn_Date.Value.ToString("yyyy/MM/dd")
            ' Customer_Index comes from the Tag set either by SetDEFAULT_CUSTOMER_INDEX or by the
            ' customer picker.
            .Customer_Index = txtCustomer_Id.Tag
            .Ref_No1 = ""
            .Ref_No2 = ""
            .Str2 = ""
            .Times = ""
            .Comment = txtComment.Text
            .DocumentType_Index = cboDocumentType.SelectedValue
            .Email = txtEmail.Text.Trim
            .BorrowReturn_Name = txtBorrowReturnName.Text.Trim
            .Tel = txtTel.Text.Trim
            ' The department Tag stays Nothing until a picker or the employee search sets it, so
            ' Nothing is mapped to an empty string.
            If txtDepartment_Id.Tag Is Nothing Then
                .Department_Index = ""
            Else
                .Department_Index = CStr(txtDepartment_Id.Tag)
            End If
            .Department_name = txtDepartment_Name.Text.Trim
        End With
        Return ObjBorrowReturn
    End Function
    ''' <summary>
    ''' Validates grid row pirow for a move. The moved quantity must be non-zero, a destination
    ''' alias must be present, the alias must resolve to a location index, and that location must
    ''' not overflow with the quantity. Each failure shows a message and returns False. On success,
    ''' the resolved index is left in Col_To_Location_Index.
    ''' </summary>
    Private Function CheckData(ByVal pirow As Integer) As Boolean
        'Declare Level 1
        'Declare Level 2
        Dim ObjLocation As ms_Location
        Dim strLocation_Index As String

        Try
            With grdBorrowReturnLocation.Rows(pirow)
                ' Val turns a blank or non-numeric cell into 0, so those count as missing. For
                ' example, "abc" gives 0, while "5 pcs" gives 5.
                If Val(.Cells("Col_Move_Total_Qty").Value) = 0 Then
                    W_Language.W_MSG_Information("กรุณาป้อนจำนวนสินค้าที่ย้าย")
                    Return False
                End If
                If .Cells("Col_To_Location_Alias").Value Is Nothing Then
                    W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งให้ครบตามที่เลือก")
                    Return False
                End If

                ObjLocation = New ms_Location(ms_Location.enuOperation_Type.Use)
                strLocation_Index = ObjLocation.getLocation_Index(.Cells("Col_To_Location_Alias").Value)
                ' The index is written to the cell before it is tested, so a failed lookup also
                ' leaves its empty result in the cell.
                .Cells("Col_To_Location_Index").Value = strLocation_Index
                If strLocation_Index = "" Then
                    W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งใหม่ ไม่พบตำแหน่งที่ระบุ  " & .Cells("Col_To_Location_Alias").Value)
                    Return False
                End If

                ' The overflow test uses the alias and the same Val-converted quantity as the
                ' first check.
                If ObjLocation.isOverFlow_Qty(.Cells("Col_To_Location_Alias").Value, Val(.Cells("Col_Move_Total_Qty").Value)) Then
                    W_Language.W_MSG_Information("ตำแหน่งใหม่ " & .Cells("Col_To_Location_Index").Value & " พื้นที่ว่างไม่เพียงพอ " & vbNewLine & " กรุณาป้อนตำแหน่งใหม่")
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Prefills the customer fields from the first row of the configured default customer. Errors
    ''' are shown in a message box rather than rethrown, so the Load handler carries on.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim _configDAO As New config_CustomSetting
        Dim dt As New DataTable
        Try
            _configDAO.GetDEFAULT_CUSTOMER_INDEX()
            dt = _configDAO.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            _configDAO = Nothing
        End Try
    End Sub

    Public Sub CheckCustomConfig_Use_Serial()
        Dim _configDAO As New config_CustomSetting
        Dim dt As New DataTable
        Try
            _configDAO.GetConfig_Value("Use_Serial", "")
            dt = _configDAO.DataTable
            If dt.Rows.Count > 0 Then
                If Convert.ToDouble(dt.Rows(0)("Config_Value").ToString) = 0 Then
                    grdBorrowReturnLocation.Location = New Point(6, 19)
                    grdBorrowReturnLocation.Size = New Size(939, 334)
                End If
            Else
                grdBorrowReturnLocation.Location = New Point(6, 19)
                grdBorrowReturnLocation.Size = New Size(939, 334)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            _configDAO = Nothing

        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes the current grid row and undoes what it holds. It deletes the stored line when the
    ''' row has an index, releases the location and asset-balance reservations, and updates the
    ''' linked borrow line. Errors are shown as a message rather than rethrown.
    ''' </summary>
    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim ratio As Double
        Dim strNewLocation_Index As String
        Dim strPackage_Index As String
        Dim strSku_Index As String
        Dim objPicking As PICKING
        Dim ObjReturn As BorrowReturnTransaction
        Dim objsku As ms_SKU
        Dim dblQty As Double
        Dim dblWeight As Double
        Dim dblVolume As Double
        Dim dblItemQty As Double
        Dim dblPrice As Double
        Dim strAsset_LocationBalance_Index As String
        Dim objReturnTran As BorrowReturnTransaction

        ' An empty grid only shows a message. Otherwise the current row is the target.
        If grdBorrowReturnLocation.Rows.Count = 0 Then
            W_Language.W_MSG_Information("กรุณาเลือกรายการที่ต้องการลบ")
        Else
            Try
                If W_Language.W_MSG_Confirm("ท่านต้องการลบรายการนี้ ใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then

                    ' Rows with a blank BorrowReturnLocation index skip the database delete and go
                    ' straight to releasing reservations.
                    If grdBorrowReturnLocation.CurrentRow.Cells("col_BorrowReturnLocation_Index").Value.ToString <> "" Then
                        objReturnTran = New BorrowReturnTransaction
                        objReturnTran.Delete_BorrowReturnLocation(grdBorrowReturnLocation.CurrentRow.Cells("col_BorrowReturnLocation_Index").Value)
                        objReturnTran = Nothing
                    End If
                    'ตำแหน่งใหม่
                    objPicking = New PICKING(PICKING.enmPicking_Type.Use)
                    ' The destination balance index is used first. When it is blank, the source
                    ' balance index is used instead.
                    strNewLocation_Index = grdBorrowReturnLocation.CurrentRow.Cells("Col_To_LocationBalance_Index").Value.ToString
                    If strNewLocation_Index = "" Then
                        strNewLocation_Index = grdBorrowReturnLocation.CurrentRow.Cells("Col_LocationBalance_Index").Value.ToString
                    End If
                    dblQty = grdBorrowReturnLocation.CurrentRow.Cells("Col_Move_Total_Qty").Value

                    dblWeight = grdBorrowReturnLocation.CurrentRow.Cells("Col_Weight").Value
                    dblVolume = grdBorrowReturnLocation.CurrentRow.Cells("Col_Volume").Value
                    dblItemQty = grdBorrowReturnLocation.CurrentRow.Cells("col_ItemQty").Value
                    dblPrice = grdBorrowReturnLocation.CurrentRow.Cells("col_Price").Value
                    strPackage_Index = grdBorrowReturnLocation.CurrentRow.Cells("col_Package_Index").Value.ToString
                    strSku_Index = grdBorrowReturnLocation.CurrentRow.Cells("col_Sku_Index").Value.ToString
                    ratio = 1
                    objsku = New ms_SKU(ms_SKU.enuOperation_Type.Use)
                    ' Only the quantity is scaled by the SKU/package ratio; for example, 3
                    ' packages at a ratio of 12 release 36. Weight, volume, item quantity and
                    ' price are passed on as read from the row.
                    ratio = objsku.getRatio(strSku_Index, strPackage_Index)
                    objsku = Nothing

                    dblQty = dblQty * ratio

                    objPicking.DELETE_RESERVLOCATIONBALANCE(strNewLocation_Index, dblQty, dblWeight, dblVolume, dblItemQty, dblPrice)
                    ' The asset-balance reservation is released only when the row carries an asset
                    ' balance index.
                    If grdBorrowReturnLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value.ToString <> "" Then
                        strAsset_LocationBalance_Index = grdBorrowReturnLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value
                        objPicking.DELETE_RESERV_ASSETLOCATIONBALANCE(strAsset_LocationBalance_Index, dblQty, dblWeight, dblVolume, dblItemQty, dblPrice)
                    End If

                    ' When the row holds a borrow-location value, that index and the scaled
                    ' quantity are passed to UPDATEBORROW_ALLSTATUS with enuReturn_Borrow.Borrow.
                    If Not grdBorrowReturnLocation.CurrentRow.Cells("Col_BorrowLocation_Index").Value Is Nothing Then
                        ObjReturn = New BorrowReturnTransaction
                        ObjReturn.UPDATEBORROW_ALLSTATUS(grdBorrowReturnLocation.CurrentRow.Cells("Col_BorrowLocation_Index").Value.ToString, dblQty, BorrowReturnTransaction.enuReturn_Borrow.Borrow)
                    End If
                    ' The row leaves the grid only after every call above succeeds. An exception
                    ' earlier keeps the row, even though any calls that already ran are not
                    ' undone.
                    grdBorrowReturnLocation.Rows.RemoveAt(grdBorrowReturnLocation.CurrentRow.Index)
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message.ToString)
            End Try
        End If
    End Sub

End Class
