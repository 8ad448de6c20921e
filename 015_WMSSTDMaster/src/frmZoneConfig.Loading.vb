' Sets up a zone configuration form that shows, for each category (customer, document type,
' product type, item status, SKU), a left grid of candidates and a right grid of the rows linked
' to the current zone. The caller must set Zone_Index, Zone_ID and Description before the form
' loads, because Load and every Showgrd routine read them. Load translates the UI, resolves the
' user's default customer, fills the grid pairs, sets each "all" checkbox from Check_isAll, and
' then removes the package tab. The helper routines rethrow their errors, so Load's single handler
' reports any failure.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Partial Public Class frmZoneConfig
    Inherits System.Windows.Forms.Form

#Region "Filed"
#End Region
#Region "Property"
    ''' <summary>
    ''' Every zone link query below filters on this value, so it must be assigned before the form is
    ''' shown.
    ''' </summary>
    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(ByVal value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property Zone_ID() As String
        Get
            Return _Zone_ID
        End Get
        Set(ByVal value As String)
            _Zone_ID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Translation runs before any data is bound. Any exception raised while loading is shown as an
    ''' error message rather than thrown, so the form still opens, possibly with some grids left
    ''' empty.
    ''' </summary>
    Private Sub frmZoneConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim Lang As New W_Language

        Lang.SwitchLanguage(Me)

        Lang.SW_Language_Column(Me, grdCustomer_L)
        Lang.SW_Language_Column(Me, grdCustomer_R)
        Lang.SW_Language_Column(Me, grdDocType_L)
        Lang.SW_Language_Column(Me, grdDocType_R)
        Lang.SW_Language_Column(Me, grdPackage_L)
        Lang.SW_Language_Column(Me, grdPackage_R)
        Lang.SW_Language_Column(Me, grdProductType_L)
        Lang.SW_Language_Column(Me, grdProductType_R)
        Lang.SW_Language_Column(Me, grdStatusProduct_L)
        Lang.SW_Language_Column(Me, grdStatusProduct_R)


        grdCustomer_L.AutoGenerateColumns = False
        grdDocType_L.AutoGenerateColumns = False
        grdProductType_L.AutoGenerateColumns = False
        grdStatusProduct_L.AutoGenerateColumns = False
        grdPackage_L.AutoGenerateColumns = False
        grdDocType_R.AutoGenerateColumns = False

        Try
            ' The default customer is resolved first, so txtCustomer_Id holds its Tag and Text
            ' before the grids are filled.
            SET_DEFAULT_CUSTOMER_BYUSER()
            txtZoneID.Text = Zone_ID
            txtZoneDes.Text = Description

            ShowgrdgrdCustomer()
            ShowgrdgrdDocType()
            ShowgrdgrdProductType()
            ShowgrdgrdStatusProduct()

            ShowgrdSku()


            ' Each call passes a zone link table name and its index column, together with the
            ' current zone. The Boolean result sets the matching "all" checkbox.
            Dim objZone As New ms_Zone()
            chkAll_Customer.Checked = objZone.Check_isAll("tb_Zone_Customer", "Customer_Index", Zone_Index)
            chkAll_DocumentType.Checked = objZone.Check_isAll("tb_Zone_DocumentType", "DocumentType_Index", Zone_Index)
            chkAll_ProductType.Checked = objZone.Check_isAll("tb_Zone_ProductType", "ProductType_Index", Zone_Index)
            chkAll_Status.Checked = objZone.Check_isAll("tb_Zone_ItemStatus", "ItemStatus_Index", Zone_Index)
            chkAll_Package.Checked = objZone.Check_isAll("tb_Zone_Package", "Package_Index", Zone_Index)
            chkAll_Sku.Checked = objZone.Check_isAll("tb_Zone_SKU", "Sku_Index", Zone_Index)

            ' The left SKU grid is filled here from the SKU configuration search, while ShowgrdSku
            ' fills only the right SKU grid and the row count.
            Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.SearchByCriteria)
            objSKU.GetSku_Config()
            grdSku_L.DataSource = objSKU.DataTable

            ' The package tab is removed at runtime. Its grids were still translated and its
            ' checkbox was still set above.
            tab.Controls.Remove(tabPagekage)


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the default customer for the logged-in user (WV_User_Index). A non-empty result is
    ''' stored in the Tag and expanded by getCustomer. An empty result clears the Tag, so
    ''' getCustomer can always call ToString on a Tag that is set.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try


            Dim objconfig_UserByCustomer As New config_UserByCustomer(config_UserByCustomer.enuOperation_Type.GetCustomerDefault)
            objconfig_UserByCustomer.GetCustomerDefault(WV_User_Index)


            Dim mStrCustomerDefault As String
            mStrCustomerDefault = objconfig_UserByCustomer.ScalarOutput

            If mStrCustomerDefault <> "" Then
                txtCustomer_Id.Tag = mStrCustomerDefault
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Looks up the customer whose index is in txtCustomer_Id.Tag. The first row found overwrites
    ''' the Tag with Customer_Index and the Text with Customer_Id. If no row is found, both are
    ''' cleared, so the Tag and Text never keep a stale or partial value.
    ''' </summary>
    Private Sub getCustomer()
        Dim mObjCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SearchByCriteria)
        Dim mDtb As New DataTable
        Try

            mObjCustomer.selectCustomerInfo(Me.txtCustomer_Id.Tag.ToString, " ")
            mDtb = mObjCustomer.DataTable

            If mDtb.Rows.Count > 0 Then
                txtCustomer_Id.Tag = mDtb.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = mDtb.Rows(0)("Customer_Id").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""

            End If

        Catch ex As Exception
            Throw ex
        Finally

            mObjCustomer = Nothing
            mDtb = Nothing
        End Try

    End Sub

#Region "Customer"

    ''' <summary>
    ''' Left grid: customers from GetCustomerZoneConfig for this zone. Right grid: tb_Zone_Customer
    ''' rows for this zone. Single quotes in Zone_Index are doubled so the value stays inside the
    ''' SQL literal; for example, A'B becomes 'A''B'.
    ''' </summary>
    Public Sub ShowgrdgrdCustomer()

        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SearchByCriteria)
        Dim objZone As New tb_Zone_Customer
        Try

            objCustomer.GetCustomerZoneConfig(Zone_Index)
            objZone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            grdCustomer_L.DataSource = objCustomer.DataTable
            grdCustomer_R.DataSource = objZone.DataTable

        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
        End Try
    End Sub


#End Region
#Region "Sku"
    ''' <summary>
    ''' Binds the zone's SKU links to the right grid, then refreshes the count label. This order
    ''' matters because SetnumRows reads the grid's row count.
    ''' </summary>
    Public Sub ShowgrdSku()
        Dim objzone As New tb_Zone_SKU
        Try
            objzone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")
            grdSku_R.DataSource = objzone.DataTable
            SetnumRows()
        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' The label reads message 400028 followed by the row count with no decimals. For example, 1234
    ''' rows appends FormatNumber(1234, 0), which gives "1,234" under a culture that groups
    ''' thousands with commas. An empty grid shows message 400031 instead.
    ''' </summary>
    Public Sub SetnumRows()
        Try
            Dim Rows As Integer = 0
            Rows = grdSku_R.Rows.Count
            If Rows > 0 Then
                lbCountRows.Text = W_Language.GetMessage_Data(400028) & FormatNumber(Rows, 0)
            Else

                lbCountRows.Text = W_Language.GetMessage_Data(400031)

            End If
        Catch ex As Exception
            Throw ex
        End Try


    End Sub
#End Region
#Region "Document type"
    ''' <summary>
    ''' Follows the customer pattern: candidate document types from GetDocTypeZoneConfig on the
    ''' left, and this zone's tb_Zone_DocumentType rows on the right.
    ''' </summary>
    Public Sub ShowgrdgrdDocType()

        Dim objDocument As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SearchByCriteria)
        Dim objZone As New tb_Zone_DocumentType
        Try

            objDocument.GetDocTypeZoneConfig(Zone_Index)
            objZone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            grdDocType_L.DataSource = objDocument.DataTable
            grdDocType_R.DataSource = objZone.DataTable


        Catch ex As Exception
            Throw ex
        Finally
            objDocument = Nothing
        End Try
    End Sub
#End Region
#Region "ProductType  "
    ''' <summary>
    ''' Candidate product types from GetProductTypeZoneConfig go on the left, and this zone's
    ''' tb_Zone_ProductType rows go on the right.
    ''' </summary>
    Public Sub ShowgrdgrdProductType()

        Dim objProduct As New ms_ProductType(ms_ProductType.enuOperation_Type.SearchByCriteria)
        Dim objZone As New tb_Zone_ProductType
        Try

            objProduct.GetProductTypeZoneConfig(Zone_Index)
            objZone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            grdProductType_L.DataSource = objProduct.DataTable
            grdProductType_R.DataSource = objZone.DataTable


        Catch ex As Exception
            Throw ex
        Finally
            objProduct = Nothing
        End Try
    End Sub
#End Region
#Region "StatusProduct "
    ''' <summary>
    ''' Item statuses are loaded by calling GetProductTypeZoneConfig on ms_ItemStatus. This zone's
    ''' tb_Zone_ItemStatus rows fill the right grid.
    ''' </summary>
    Public Sub ShowgrdgrdStatusProduct()

        Dim objStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SearchByCriteria)
        Dim objZone As New tb_Zone_ItemStatus
        Try

            objStatus.GetProductTypeZoneConfig(Zone_Index)
            objZone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            grdStatusProduct_L.DataSource = objStatus.DataTable
            grdStatusProduct_R.DataSource = objZone.DataTable

        Catch ex As Exception
            Throw ex
        Finally
            objStatus = Nothing
        End Try
    End Sub
#End Region
End Class
