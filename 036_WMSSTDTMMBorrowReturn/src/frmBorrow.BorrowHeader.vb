' Runs the header side of a borrow form by filling lookups, applying defaults and gathering header
' fields into a tb_Borrow for saving. On Load, frmBorrow_Load sets the grid layout, then the
' default customer, then the document types. Only after that does it set the item status and
' location defaults, because those depend on the selected document type. Popup buttons write each
' picked record's index into a TextBox Tag and its code or name into Text.
' DefineValue_To_BorrowHeader later reads those Tags back, so the Tag values are shared state
' between the pickers and the save path.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_Formula
Partial Public Class frmBorrow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the borrow document being edited. frmBorrow_Load reads the backing field
    ''' _Borrow_Index in edit mode, so set it before the form is shown.
    ''' </summary>
    Public Property Borrow_Index() As String
        Get
            Return _Borrow_Index
        End Get
        Set(ByVal value As String)
            _Borrow_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Binds document types for _intDefaultProcess_ID to the combo, showing Description and keeping
    ''' DocumentType_Index as the value.
    ''' </summary>
    Private Sub LoadDocumentType()
        Dim objDocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Show)
        Dim dtb As DataTable
        Try
            objDocumentType.getDocumentType(_intDefaultProcess_ID)
            dtb = objDocumentType.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtb
            End With
            ' Needs at least one row. If the table is empty, setting index 0 on the ComboBox
            ' raises an exception, which is rethrown to frmBorrow_Load.
            cboDocumentType.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Takes default item status and location from the first row returned for the selected document
    ''' type. Extra rows are ignored.
    ''' </summary>
    Private Sub LoadDefalt_ItemStautsAndLocation()
        ' Returns early with no selection or a blank value, so earlier defaults stay as they were.
        If cboDocumentType.SelectedValue Is Nothing Then Return
        If cboDocumentType.SelectedValue.ToString.Trim = "" Then Return
        Dim strDocumentType_index As String = cboDocumentType.SelectedValue
        Dim objDocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Show)
        Dim dtb_ItemStatus As DataTable
        Try
            objDocumentType.getStatusAndLocationByDocumentType(_intDefaultProcess_ID, strDocumentType_index)
            dtb_ItemStatus = objDocumentType.GetDataTable
            ' With no rows, the four default fields keep whatever values they already held.
            If dtb_ItemStatus.Rows.Count > 0 Then
                _strDefaultStatus_Index = dtb_ItemStatus.Rows(0)("ItemStatus_Index").ToString
                _strDefaultItemStatus = dtb_ItemStatus.Rows(0)("ItemStatusDes").ToString
                _strDefaultLocation_Index = dtb_ItemStatus.Rows(0)("Location_Index").ToString
                _strDefaultLocation_Alias = dtb_ItemStatus.Rows(0)("Location_Alias").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objDocumentType = Nothing
            dtb_ItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' An empty Department_index after the dialog, including a cancel, clears the ID Tag, the ID
    ''' text and the name together. Otherwise the Tag gets the index and the Text gets the
    ''' department ID.
    ''' </summary>
    Private Sub btnSeachDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
        Dim frm As New WMS_STD_Master.frmDepartment_Popup
        Call frm.ShowDialog()
        If frm.Department_index = "" Then
            txtDepartment_Id.Tag = ""
            txtDepartment_Id.Text = ""
            txtDepartment_Name.Text = ""
        Else
            txtDepartment_Id.Tag = frm.Department_index
            txtDepartment_Id.Text = frm.Department_ID
            txtDepartment_Name.Text = frm.Department_Name
        End If
        frm.Close()
    End Sub
    Private Sub LoadItemStatus()
        Dim dtb As DataTable
        Try
            Dim objItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Show)
            dtb = New DataTable
            objItemStatus.SearchData_Click("", "")
            dtb = objItemStatus.GetDataTable

            With Col_New_ItemStatus_Des
                .DisplayMember = "Description"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dtb
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the department picker: an empty Customer_Index clears the fields, and otherwise the
    ''' Tag holds the index while the Text shows the customer code.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frmCustomer As New WMS_STD_Master.frmCustmer_Popup
            Call frmCustomer.ShowDialog()
            If frmCustomer.Customer_Index = "" Then
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            Else
                txtCustomer_Id.Tag = frmCustomer.Customer_Index
                txtCustomer_Id.Text = frmCustomer.strCustomer_Name_Id
                txtCustomer_Name.Text = frmCustomer.customerName
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Copies the employee's values without checking for an empty result. It also overwrites
    ''' txtDepartment_Id.Tag with the employee's department index but leaves the department ID and
    ''' name text unchanged.
    ''' </summary>
    Private Sub btnSeachEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachEmployee.Click
        Try
            Dim frm As New WMS_STD_Master.frmEmployee_Popup
            Call frm.ShowDialog()
            txtBorrowName.Tag = frm.Employee_Index
            txtBorrowName.Text = frm.Employee_name
            txtEmail.Text = frm.Email
            txtTel.Text = frm.Tel
            txtDepartment_Id.Tag = frm.Department_Index
            frm.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The order matters. Layout and default customer come first. Document types must be bound
    ''' before LoadDefalt_ItemStautsAndLocation reads SelectedValue. In edit mode the header and
    ''' detail are loaded before rows are numbered and before Config_BorrowLocation and Cal run.
    ''' </summary>
    Private Sub frmBorrow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objLanguage As New W_Language(enmLanguage.Thai)
            objLanguage.SwitchLanguage(Me, 13)
            objLanguage.SW_Language_Column(Me, grdBorrowLocation, 13)
            objLanguage = Nothing

            grdBorrowLocation.AutoGenerateColumns = False
            CheckCustomConfig_Use_Serial()
            SetDEFAULT_CUSTOMER_INDEX()
            LoadDocumentType()
            GetItemStatus_To_Gridview()
            LoadDefalt_ItemStautsAndLocation()
            ' Default expected return is tomorrow, i.e. today's date plus one day.
            dtpExpectedReturn_Date.Text = Now.Date.AddDays(1)
            getReportName(13)
            If statusFrm = enuOperation_Type.EDIT Then
                GetBorrowHeader(_Borrow_Index)
                GetBorrow_Detail(_Borrow_Index)
                cboPrint.Enabled = True
                btnPrint.Enabled = True
            End If

            ' Numbers rows from 1, so the third row (i = 2) shows 3. It runs after
            ' GetBorrow_Detail so that loaded detail rows are included.
            For i As Integer = 0 To grdBorrowLocation.Rows.Count - 1
                Dim r As DataGridViewRow = grdBorrowLocation.Rows(i)
                r.Cells("colseq").Value = i + 1
                r = Nothing
            Next
            ' Status "-1", "2", "3" or "4" locks the header, the grid and the item and save
            ' buttons. "1" enables save. Any other value leaves the controls as the designer set
            ' them.
            Select Case DocumentStatusValue
                Case "-1", "2", "3", "4"
                    grbBorrow.Enabled = False
                    btnAddItem.Enabled = False
                    btnDeleteItem.Enabled = False
                    grdBorrowLocation.ReadOnly = True
                    btnSave.Enabled = False
                Case "1"
                    btnSave.Enabled = True
            End Select
            Config_BorrowLocation()
            Cal()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and shows a message when any grid row already holds the value in the serial or
    ''' asset column, and True when none does. The column label is matched case-insensitively, so
    ''' "Serial No" maps to col_serial_No.
    ''' </summary>
    Private Function CheckDuplicateAsset(ByVal pstrColumns As String, ByVal Asset As String) As Boolean
        Try
            Dim colName As String = ""
            Select Case pstrColumns.ToLower
                Case "serial no"
                    colName = "col_serial_No"
                Case "asset no"
                    colName = "col_Asset_No"
            End Select
            For i As Integer = 0 To grdBorrowLocation.Rows.Count - 1
                If grdBorrowLocation.Rows(i).Cells(colName).Value = Asset Then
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
    ''' This is the item status binding that frmBorrow_Load uses. It shows the ItemStatus field and
    ''' keeps ItemStatus_Index as the cell value.
    ''' </summary>
    Private Sub GetItemStatus_To_Gridview()
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Show)
        Dim dtb As New DataTable
        Try
            objItemStatus.getItemStatus()
            dtb = objItemStatus.DataTable
            With Col_New_ItemStatus_Des
                .DataSource = dtb
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objItemStatus = Nothing
            dtb = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Resets twelve cells of row iRow to empty strings. The row itself stays in the grid.
    ''' </summary>
    Private Function Clear(ByVal iRow As Integer) As Boolean
        Try
            With Me.grdBorrowLocation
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
    ''' Builds the header from form controls. Customer and department indexes come from the TextBox
    ''' Tags set by the pickers or the default customer. Both dates are formatted as four-digit
    ''' year, month and day joined by slashes. Ref_No1, Ref_No2, Str2 and Times are always blank.
    ''' </summary>
    Private Function DefineValue_To_BorrowHeader() As tb_Borrow
        Dim cls As New tb_Borrow
        With cls
            .Borrow_Index = Borrow_Index
            .Borrow_No = txtBorrow_No.Text
            .Borrow_Date = dtpBorrow_Date.Value.ToString("yyyy/MM/dd")
            .Customer_Index = txtCustomer_Id.Tag
            .Ref_No1 = ""
            .Ref_No2 = ""
            .Str2 = ""
            .Times = ""
            .Comment = txtComment.Text
            .DocumentType_Index = cboDocumentType.SelectedValue
            .Email = txtEmail.Text.Trim
            .Borrow_Name = txtBorrowName.Text.Trim
            .Tel = txtTel.Text.Trim
            .Department_Index = txtDepartment_Id.Tag
            .Department_name = txtDepartment_Name.Text.Trim
            .ExpectedReturn_Date = dtpExpectedReturn_Date.Value.ToString("yyyy/MM/dd")
        End With
        Return cls
    End Function

    ''' <summary>
    ''' Checks one row in order: move quantity, then destination alias, then whether the location
    ''' exists, then capacity. It stops at the first failure with a message and returns False.
    ''' </summary>
    Private Function CheckData(ByVal pirow As Integer) As Boolean
        Try
            With Me.grdBorrowLocation.Rows(pirow)
                ' Val yields 0 for an empty or non-numeric cell, so such a row is rejected.
                ' "12abc" reads as 12 and passes.
                If Val(.Cells("Col_Move_Total_Qty").Value) = 0 Then
                    W_Language.W_MSG_Information("กรุณาป้อนจำนวนสินค้าที่ย้าย")
                    Return False
                End If
                If .Cells("Col_To_Location_Alias").Value Is Nothing Then
                    W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งให้ครบตามที่เลือก")
                    Return False
                End If
                Dim cls As New ms_Location(ms_Location.enuOperation_Type.Show)
                Dim strLocation_Index As String = cls.getLocation_Index(.Cells("Col_To_Location_Alias").Value)
                ' The resolved index is written into the row before it is checked, so an unknown
                ' alias leaves an empty Col_To_Location_Index.
                .Cells("Col_To_Location_Index").Value = strLocation_Index
                If strLocation_Index = "" Then
                    W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งใหม่ ไม่พบตำแหน่งที่ระบุ  " & .Cells("Col_To_Location_Alias").Value)
                    Return False
                End If
                ' The capacity test uses the same Val quantity as the first check. For example, a
                ' cell of "5" asks whether 5 units fit at the destination alias.
                If cls.isOverFlow_Qty(.Cells("Col_To_Location_Alias").Value, Val(.Cells("Col_Move_Total_Qty").Value)) Then
                    W_Language.W_MSG_Information("ตำแหน่งใหม่ " & .Cells("Col_To_Location_Alias").Value & " พื้นที่ว่างไม่เพียงพอ " & vbCrLf & " กรุณาป้อนตำแหน่งใหม่")
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Fills the customer fields from the first configured default row. Errors only show a message,
    ''' so loading continues without a default.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim cls As New config_CustomSetting
        Dim dtb As New DataTable
        Try
            cls.GetDEFAULT_CUSTOMER_INDEX()
            dtb = cls.DataTable
            If dtb.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dtb.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dtb.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dtb.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtb = Nothing
            cls = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' When Use_Serial is 0 or missing, the grid sits at y = 19 with height 350. Otherwise it sits
    ''' at y = 64 with height 305. Both layouts end at y = 369, so only the top edge moves, making
    ''' room above the grid.
    ''' </summary>
    Public Sub CheckCustomConfig_Use_Serial()
        Dim cls As New config_CustomSetting
        Dim dtb As New DataTable
        Try
            cls.GetConfig_Value("Use_Serial", "")
            dtb = cls.DataTable
            If dtb.Rows.Count > 0 Then
                ' The string is compared with the number 0 through VB conversion, so "0" matches.
                ' Any failure is caught below and shown as a message.
                If dtb.Rows(0)("Config_Value").ToString = 0 Then
                    Me.grdBorrowLocation.Location = New System.Drawing.Point(6, 19)
                    Me.grdBorrowLocation.Size = New System.Drawing.Size(939, 350)
                Else
                    Me.grdBorrowLocation.Location = New System.Drawing.Point(6, 64)
                    Me.grdBorrowLocation.Size = New System.Drawing.Size(939, 305)
                End If
            Else
                Me.grdBorrowLocation.Location = New System.Drawing.Point(6, 19)
                Me.grdBorrowLocation.Size = New System.Drawing.Size(939, 350)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtb = Nothing
            cls = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
