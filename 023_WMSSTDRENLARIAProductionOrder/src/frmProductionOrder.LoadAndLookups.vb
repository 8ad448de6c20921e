' Prepares the production order screen and controls which of its buttons and grid columns can be
' used. On Load it switches the captions to Thai, fills the lookup combos and default customer,
' resets the numeric text boxes, and then acts on SaveType: 0 fetches a fresh index for a new
' order, and 1 reads the header and details of the order whose index is already set.
' fn_status_buttom reads the status property and sets the form to match it. The small lookup
' routines each query a datalayer object and bind its DataTable to one combo box or grid column.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports BarcodeNETCore
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports System.Data.SqlClient
Imports WMS_STD_INB_Receive_Datalayer

Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backs _status, which fn_status_buttom reads, so it must be set before that method is called.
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
    ''' When SaveType is 1, Load reads the header and detail for this index, so it must be set
    ''' before the form is shown; when SaveType is 0, Load overwrites it.
    ''' </summary>
    Public Property ProductionOrder_Index() As String
        Get
            Return _ProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrder_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Every call first disables all action buttons, txtNumproduct and the withdraw column, then
    ''' enables only what the current status allows. A status not listed below, such as 7, leaves
    ''' everything disabled.
    ''' </summary>
    Sub fn_status_buttom()
        Try
            'Status =0 'Plan 
            'Status =1 'Submit 'Button Confirm is Available
            'Status =2 'Confirm 'Button Comlete is Available
            'Status =3 'Operating Check 
            'Status =4 'Complete 'Button Withdraw is Available
            'Status =5 'Withdraw 
            'Status =6 'Submit withdraw 'Button Deliveryis not Available
            'Status =-1 'Remove
            col_Qty_WithDraw.Visible = False

            btnPrint.Enabled = False
            btn_Cancel.Enabled = False
            btnConfirm.Enabled = False
            btnSave.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnSubmitWithDraw.Enabled = False
            txtNumproduct.Enabled = False

            ' The match is on the string form of the number. For example, status 2 becomes "2",
            ' which enables Print and Cancel, shows the withdraw quantity column and locks the SKU
            ' and unit cells.
            Select Case status.ToString
                Case "0" 'Plan 
                    btnSave.Enabled = True

                ' Removed orders get no buttons back; only the grid's SKU popup and unit column
                ' are locked.
                Case "-1" ' 'Remove
                    grdItemPRO.Columns("btn_Sku_Popup").Visible = False
                    grdItemPRO.Columns("ColUnit").ReadOnly = True
                    grdItemPRO.Columns("ColUnit").ReadOnly = True

                ' Submit is the only status that re-enables Edit, Confirm and the product count
                ' box.
                Case "1" 'Submit
                    btnPrint.Enabled = True
                    btn_Cancel.Enabled = True
                    btnConfirm.Enabled = True
                    btnEdit.Enabled = True
                    txtNumproduct.Enabled = True

                Case "2" 'Confirm 'Button Comlete is Available
                    btnPrint.Enabled = True
                    btn_Cancel.Enabled = True
                    col_Qty_WithDraw.Visible = True

                    grdItemPRO.Columns("btn_Sku_Popup").Visible = False
                    grdItemPRO.Columns("ColUnit").ReadOnly = True
                    grdItemPRO.Columns("ColUnit").ReadOnly = True

                ' Operating check, complete and withdraw allow nothing but printing.
                Case "3", "4", "5"
                    btnPrint.Enabled = True
                    col_Qty_WithDraw.Visible = True

                    grdItemPRO.Columns("btn_Sku_Popup").Visible = False
                    grdItemPRO.Columns("ColUnit").ReadOnly = True
                    grdItemPRO.Columns("ColUnit").ReadOnly = True

                ' Only this status enables SubmitWithDraw; it also makes the quantity column
                ' read-only and shades it grey.
                Case "6" 'Submit withdraw 'Button Deliveryis not Available
                    btnSubmitWithDraw.Enabled = True
                    btnPrint.Enabled = True
                    col_Qty_WithDraw.Visible = True
                    ColQty.ReadOnly = True

                    grdItemPRO.Columns("btn_Sku_Popup").Visible = False
                    grdItemPRO.Columns("ColUnit").ReadOnly = True
                    grdItemPRO.Columns("ColUnit").ReadOnly = True
                    ColQty.DefaultCellStyle.BackColor = Drawing.Color.FromArgb(224, 224, 224)

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Load"
    ''' <summary>
    ''' The order matters: captions and column headers are switched before the lookups are bound,
    ''' and the text boxes are reset before an existing order is read, so values read afterwards
    ''' replace the defaults. The same 202 is passed to the language calls and to getDocumentType.
    ''' </summary>
    Private Sub frmPacking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim objLanguage As New W_Language(W_Module.enmLanguage.Thai)
            objLanguage.SwitchLanguage(Me, 202)
            objLanguage.SW_Language_Column(Me, Me.grdItemPRO, 202)

            ' If a default customer is found, this also calls getCustomer.
            SetDEFAULT_CUSTOMER_INDEX()
            getDocumentType(202)
            ' getPackingStatus and getItemStatus run the same item status query but bind it to two
            ' different combos, cboItemStatus and cbo_ItemStatus.
            getPackingStatus()
            getItemStatus()
            getCurrency()


            SetTextBox()

            GetPlant()
            GetShift()

            ' TabPage3 is taken off tabWithdraw on every load, whatever the SaveType.
            tabWithdraw.TabPages.Remove(TabPage3)

            ' Any SaveType other than 0 or 1 skips both branches, leaving no index assigned and no
            ' order data loaded.
            Select Case SaveType
                Case 0 ' Add New Data

                    rbtNum.Enabled = False
                    rbtTime.Enabled = False
                    gbInOut.Enabled = False
                    gbWork.Enabled = False

                    rbtNum.Checked = False
                    rbtTime.Checked = False
                    btnEdit.Enabled = False

                    Dim sys As New Sy_AutoNumber
                    ' The new order's index comes from Sy_AutoNumber under the key
                    ' "ProductionOrder_Index" before anything has been saved.
                    _ProductionOrder_Index = sys.getSys_Value("ProductionOrder_Index")
                    sys = Nothing
                Case 1
                    getProductionOrderHeader(_ProductionOrder_Index)
                    getProductionOrderDetail(_ProductionOrder_Index)
            End Select


        Catch ex As Exception
            ' An error at any step is shown as a message and the rest of Load is skipped, so the
            ' form opens only partly filled.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each row gives a control Name and its text. Find returns an array, so a Name that matches no
    ''' control makes the index fail, and the rethrown exception stops the loop for all remaining
    ''' rows.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim i As Integer
            Dim txtName, txt As String

            i = 0
            For i = 0 To dtLanguage.Rows.Count - 1
                txtName = dtLanguage.Rows(i)("Name").ToString
                txt = dtLanguage.Rows(i)("txt").ToString
                ' The search covers the whole control tree, so a Name inside a panel or tab is
                ' found too.
                Me.Controls.Find(txtName, True)(0).Text = txt
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SetTextBox()
        Try

            ' The product count starts at 1 and every other numeric box starts at "0"; only
            ' txtTypeQuantity is left empty.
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

#Region "SearchData"
    ''' <summary>
    ''' Binds the whole ColUnit column to every package. getSKU_Package can later replace single
    ''' cells with a narrower list.
    ''' </summary>
    Private Sub getUnit()
        With Me

            Dim objUnit As New ms_Package(ms_Package.enuOperation_Type.SearchData)
            Dim dt As New DataTable
            Try
                objUnit.SearchData_Click("", "")
                dt = objUnit.DataTable

                With ColUnit
                    .DisplayMember = "Description"
                    .ValueMember = "Package_Index"
                    .DataSource = dt
                End With

            Catch ex As Exception
                Throw ex
            Finally
                objUnit = Nothing
                dt = Nothing
            End Try
        End With
    End Sub


    ''' <summary>
    ''' With an empty Package_Index, it lists every package of the SKU; otherwise it asks for the
    ''' receive packages that match both keys. On success it swaps that row's unit cell for a new
    ''' combo cell and returns 1. It returns -1 when nothing is found or an error occurs, and shows
    ''' the error instead of rethrowing it.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal Package_Index As String, ByVal RowIndex As Integer) As Integer
        Try

            Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.SearchData)
            Dim dt As New DataTable
            If Package_Index = "" Then
                objSKU.getSKU_Package(Sku_Index)
                dt = objSKU.DataTable
            Else
                objSKU.getSKU_PackageReceive(Sku_Index, Package_Index)
                dt = objSKU.DataTable
            End If

            If dt.Rows.Count > 0 Then
                Dim cbo As New DataGridViewComboBoxCell

                ' The per-row cell shows the "Package" field, while the column-level list from
                ' getUnit shows "Description".
                cbo.DisplayMember = "Package"
                cbo.ValueMember = "Package_Index"
                cbo.DataSource = dt
                grdItemPRO.Rows(RowIndex).Cells("ColUnit") = cbo
                getSKU_Package = 1

            Else
                ' The row keeps its previous unit cell when no package rows are found.
                getSKU_Package = -1
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            getSKU_Package = -1
        End Try
    End Function
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        With Me
            Dim objinbDocType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SearchData)
            Dim dt As New DataTable
            Try
                objinbDocType.getDocumentType(Process_Id)
                dt = objinbDocType.DataTable

                With cboDocumentType
                    ' BeginUpdate and EndUpdate hold back redrawing while the display member,
                    ' value member and data source are set.
                    .BeginUpdate()
                    .DisplayMember = "Description"
                    .ValueMember = "DocumentType_Index"
                    .DataSource = dt
                    .EndUpdate()
                End With


            Catch ex As Exception
                Throw ex
            Finally
                objinbDocType = Nothing
                dt = Nothing
            End Try
        End With
    End Sub
    Private Sub getPackingStatus()
        With Me
            Dim objPk As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SearchData)
            Dim dt As New DataTable
            Try
                objPk.getItemStatus()
                dt = objPk.DataTable

                With cboItemStatus
                    .DisplayMember = "ItemStatus"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dt
                End With

            Catch ex As Exception
                Throw ex
            Finally
                objPk = Nothing
                dt = Nothing
            End Try
        End With
    End Sub

    Private Sub getItemStatus()
        With Me
            Dim objPk As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SearchData)
            Dim dt As New DataTable
            Try
                objPk.getItemStatus()
                dt = objPk.DataTable

                With cbo_ItemStatus
                    .DisplayMember = "ItemStatus"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dt
                End With

            Catch ex As Exception
                Throw ex
            Finally
                objPk = Nothing
                dt = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Only the first returned row is used. The customer index goes into the Tag, and the id and
    ''' name go into the text boxes.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        With Me
            Dim objConfig As New config_CustomSetting
            Dim dtCustomer As New DataTable
            Try

                objConfig.GetDEFAULT_CUSTOMER_INDEX()
                dtCustomer = objConfig.DataTable

                If dtCustomer.Rows.Count > 0 Then
                    txtCustomer_Id.Tag = dtCustomer.Rows(0)("Customer_Index").ToString
                    txtCustomer_Id.Text = dtCustomer.Rows(0)("Customer_Id").ToString
                    txtCustomer_Name.Text = dtCustomer.Rows(0)("Customer_Name").ToString
                    getCustomer()
                End If

            Catch ex As Exception
                ' The error is shown here rather than rethrown, so Load goes on to the remaining
                ' lookups even if the default customer cannot be read.
                MessageBox.Show(ex.Message)
            Finally
                dtCustomer = Nothing
                objConfig = Nothing
            End Try
        End With
    End Sub

#End Region

End Class
