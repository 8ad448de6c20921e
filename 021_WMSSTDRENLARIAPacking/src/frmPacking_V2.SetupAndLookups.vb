' Sets up the packing form: it fills its combo boxes and grid unit lists from master-data lookups,
' resets the entry fields, and enables or disables the buttons and grid columns by document
' status. On load, it translates the form and binds the document type and item status lists. It
' then either takes a new packing number from the auto-number table (SaveType 0) or loads the
' header and detail for the current Packing_Index (SaveType 1). Each lookup copies a search
' object's DataTable into a control's DataSource, with DisplayMember and ValueMember set before
' the binding. Status must be set before fn_status_buttom is called, and Packing_Index must be set
' before the form loads when editing an existing document.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient

Partial Public Class frmPacking_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The document status read by fn_status_buttom; each value selects which buttons and columns
    ''' are usable.
    ''' </summary>
    Public Property status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal value As Integer)
            _status = value
        End Set
    End Property
    ''' <summary>
    ''' Key of the packing document; the load handler reads it when SaveType is 1 and overwrites it
    ''' with a new auto number when SaveType is 0.
    ''' </summary>
    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(ByVal value As String)
            _Packing_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Disables every action first, then re-enables only what the current status allows. For
    ''' example, status 4 goes to the "3", "4", "5" case, which enables only Print and shows the
    ''' withdraw quantity column. A status with no matching case leaves everything disabled.
    ''' </summary>
    Public Sub fn_status_buttom()
        Try
            btnMemo.Enabled = True
            col_Qty_WithDraw.Visible = False
            btnPrint.Enabled = False
            btn_Cancel.Enabled = False
            btnConfirm.Enabled = False
            btnSave.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnSubmitWithDraw.Enabled = False
            btnMemo.Enabled = False
            txtNumproduct.Enabled = False
            ' Status is compared as text, so -1 matches "-1" through Integer.ToString.
            Select Case status.ToString

                Case "0"
                    btnSave.Enabled = True
                    btnMemo.Enabled = False

                ' Column changes made in this and later cases (hidden SKU popup, read-only unit,
                ' read-only grey quantity) are not undone by the reset above, so they stay in
                ' place if the status is later changed and this method runs again.
                Case "-1"
                    grdItem.Columns("btn_Sku_Popup").Visible = False
                    grdItem.Columns("ColUnit").ReadOnly = True
                    grdItem.Columns("ColUnit").ReadOnly = True

                Case "1"
                    btnPrint.Enabled = True
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = True
                    btnEdit.Enabled = True
                    txtNumproduct.Enabled = True

                Case "2"
                    btnPrint.Enabled = True
                    btn_Cancel.Enabled = True
                    col_Qty_WithDraw.Visible = True
                    grdItem.Columns("btn_Sku_Popup").Visible = False
                    grdItem.Columns("ColUnit").ReadOnly = True
                    grdItem.Columns("ColUnit").ReadOnly = True

                Case "3", "4", "5"
                    btnPrint.Enabled = True
                    col_Qty_WithDraw.Visible = True
                    grdItem.Columns("btn_Sku_Popup").Visible = False
                    grdItem.Columns("ColUnit").ReadOnly = True
                    grdItem.Columns("ColUnit").ReadOnly = True

                ' Only this status enables submitting the withdrawal; quantity is locked and
                ' greyed so that only the withdraw quantity is edited.
                Case "6"
                    btnSubmitWithDraw.Enabled = True
                    btnPrint.Enabled = True
                    col_Qty_WithDraw.Visible = True
                    ColQty.ReadOnly = True
                    grdItem.Columns("btn_Sku_Popup").Visible = False
                    grdItem.Columns("ColUnit").ReadOnly = True
                    grdItem.Columns("ColUnit").ReadOnly = True
                    ColQty.DefaultCellStyle.BackColor = Color.FromArgb(224, 224, 224)

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Errors during load are shown to the user here instead of being rethrown, so the form still
    ''' opens.
    ''' </summary>
    Private Sub frmPacking_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim _Language As New W_Language
            _Language.SwitchLanguage(Me, W_Module.enmPacking.Withdraw_Return_Process)
            _Language.SW_Language_Column(Me, grdItem, W_Module.enmPacking.Withdraw_Return_Process)

            ' Lookups are bound before any header is loaded, so the loaded values can select
            ' matching items in the combo boxes.
            getDocumentType(W_Module.enmPacking.Withdraw_Return_Process)
            getPackingStatus()
            getItemStatus()
            getCurrency()
            SetTextBox()
            tabWithdraw.TabPages.Remove(TabPage3)

            '*** Billing Memo ***
            Dim _config As New config_CustomSetting
            ' The memo button is only made visible here; whether it can be clicked is still
            ' decided by the SaveType case below and by fn_status_buttom.
            If _config.getConfig_Key_USE("USE_BILLING_MEMO") = True Then
                btnMemo.Visible = True
            End If
            '*** Billing Memo ***

            Select Case SaveType
                ' A new document: the memo, work-type and in/out controls stay locked until a
                ' packing index exists.
                Case 0 '**A

                    btnMemo.Enabled = False
                    rbtNum.Enabled = False
                    rbtTime.Enabled = False

                    gbInOut.Enabled = False
                    gbWork.Enabled = False

                    rbtNum.Checked = False
                    rbtTime.Checked = False

                    btnEdit.Enabled = False

                    Dim _auto As New Sy_AutoNumber
                    ' Reserves the next packing number from the system auto-number key
                    ' "Packing_Index".
                    _Packing_Index = _auto.getSys_Value("Packing_Index")
                    _auto = Nothing
                ' An existing document: the header is read before the detail grid, both by the
                ' index set by the caller.
                Case 1 '**M
                    getPackingHeader(_Packing_Index)
                    getPackingDetail(_Packing_Index)

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets control captions from a table with "Name" and "txt" columns. Controls(NameControl)
    ''' searches only the form's direct children, so a name that is not a direct child yields
    ''' Nothing, and the resulting exception is rethrown.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim i As Integer = 0
            Dim NameControl As String
            Dim txtControl As String

            For i = 0 To dtLanguage.Rows.Count - 1
                NameControl = dtLanguage.Rows(i)("Name").ToString
                txtControl = dtLanguage.Rows(i)("txt").ToString
                Controls(NameControl).Text = txtControl
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Restores the defaults for a blank document: one product, an empty quantity type, and zero
    ''' for every measure, time, staff and cost field, including the totals.
    ''' </summary>
    Private Sub SetTextBox()
        Try

            txtNumproduct.Text = "1"
            txtValume.Text = "0"
            txtValumeX.Text = "0"
            txtValumeY.Text = "0"
            txtValumeZ.Text = "0"
            txtWeight.Text = "0"
            txtWeightTotal.Text = "0"

            txtTypeQuantity.Text = ""

            txtNumQuantity.Text = "0"
            txtCostperwork.Text = "0"
            txtCostworktotal.Text = "0"

            txtTimework1.Text = "0"
            txtTimework2.Text = "0"
            txtTimework3.Text = "0"
            txtTimetotal.Text = "0"

            txtNumEm1.Text = "0"
            txtNumEm2.Text = "0"
            txtNumEm3.Text = "0"
            txtNumEmtotal.Text = "0"

            txtHperEm1.Text = "0"
            txtHperEm2.Text = "0"
            txtHperEm3.Text = "0"
            txtHperEmtotal.Text = "0"

            txtCosttotal1.Text = "0"
            txtCosttotal2.Text = "0"
            txtCosttotal3.Text = "0"
            txtCosttotal.Text = "0"

            txtTimetotal.Text = "0"
            txtNumEmtotal.Text = "0"
            txtHperEmtotal.Text = "0"
            txtCosttotal.Text = "0"


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the full package list to the whole unit column, showing Description and storing
    ''' Package_Index; individual rows can later receive narrower lists from getSKU_Package.
    ''' </summary>
    Private Sub getUnit()
        Dim ms_package As New ms_Package(ms_Package.enuOperation_Type.singleSearchByName)
        Dim dt As New DataTable
        Try
            ms_package.SearchData_Click("", "")
            dt = ms_package.DataTable

            With ColUnit
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ms_package = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the packages valid for one SKU into the unit cell of grid row RowIndex.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal Package_Index As String, ByVal RowIndex As Integer) As Integer
        Try
            Dim singleSearch As New ms_SKU(ms_SKU.enuOperation_Type.singleSearchByName)
            Dim dt As New DataTable

            ' With no package chosen, all of the SKU's packages are listed. Otherwise the receive
            ' lookup is filtered by both the SKU and the given package.
            If Package_Index = "" Then
                singleSearch.getSKU_Package(Sku_Index)

                dt = singleSearch.DataTable
            Else
                singleSearch.getSKU_PackageReceive(Sku_Index, Package_Index)
                dt = singleSearch.DataTable
            End If

            If dt.Rows.Count > 0 Then
                ' The cell list uses "Package" as its display column, whereas the column-wide list
                ' from getUnit displays "Description".
                Dim CC As DataGridViewComboBoxCell = CType(grdItem.Rows(RowIndex).Cells("ColUnit"), DataGridViewComboBoxCell)

                With CC
                    .DisplayMember = "Package"
                    .ValueMember = "Package_Index"
                    .DataSource = dt
                End With

                ' The row's own unit cell gets this SKU's list, separate from the list bound to the
                ' column (it is not replaced: Mono's cell collection inserts on assignment).
                ' Returns 1 when the row got a list. Returns -1 when the SKU has no packages
                ' or the lookup failed, and a failure has already been shown to the user.
                Return 1
            Else
                Return -1
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Fills the document type combo with the types for the given process id.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim MS_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.singleSearchByName)
        Dim DT As New DataTable
        Try
            MS_DocumentType.getDocumentType(Process_Id)
            DT = MS_DocumentType.DataTable
            ' BeginUpdate/EndUpdate keep the combo from repainting while its DataSource is
            ' replaced.
            cboDocumentType.BeginUpdate()
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = DT
            End With
            cboDocumentType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            MS_DocumentType = Nothing
            DT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds item statuses from ms_ItemStatus to cboItemStatus; getItemStatus runs the same query
    ''' for cbo_ItemStatus.
    ''' </summary>
    Private Sub getPackingStatus()
        Dim ms_packingstatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.singleSearchByName)
        Dim dt As New DataTable
        Try
            ms_packingstatus.getItemStatus()
            dt = ms_packingstatus.DataTable

            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ms_packingstatus = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as getPackingStatus, bound to the separate cbo_ItemStatus combo.
    ''' </summary>
    Private Sub getItemStatus()
        Dim ms_packingstatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.singleSearchByName)
        Dim dt As New DataTable
        Try
            ms_packingstatus.getItemStatus()
            dt = ms_packingstatus.DataTable

            With cbo_ItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ms_packingstatus = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the customer fields from the configured default customer, taking only the first row.
    ''' The Tag holds Customer_Index for saving, and the Text fields show the id and name.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim FN_CUSTOMER As New config_CustomSetting
        Dim dt As New DataTable

        Try
            FN_CUSTOMER.GetDEFAULT_CUSTOMER_INDEX()
            dt = FN_CUSTOMER.DataTable
            ' With no default configured, the customer fields keep whatever they held before.
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
            End If

        Catch ex As Exception
            ' Failures are shown in a plain message box and not rethrown, so callers continue
            ' without a default customer.
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            FN_CUSTOMER = Nothing
        End Try
    End Sub

End Class
