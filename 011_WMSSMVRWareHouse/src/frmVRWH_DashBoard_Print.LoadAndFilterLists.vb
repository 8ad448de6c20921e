' Fills the dashboard's filter lists, reads display settings, then draws the graphs and loads the
' grid when the form opens. Item status, product type, reference, other-field and warehouse lists
' come from database-backed master classes and are bound to combo boxes. The item status and
' product type lists get an extra first row with index "-11", labelled show-all in the current
' language, and that row is selected by default. Layout image and colour settings come from
' config_CustomSetting. Every helper rethrows its errors, so the load handler's single catch shows
' them as one error message.
#Region "Imports"
Imports CaltaZo
Imports WMS_SM_Formula
Imports GarteMex
Imports System.Drawing.Printing
Imports C1.Win.C1Chart

#End Region

Partial Public Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on these controls can attach their event
    ''' handlers.
    ''' </summary>
    Public WithEvents chkOther1 As System.Windows.Forms.CheckBox
    Public WithEvents pnlSeach As System.Windows.Forms.Panel

    Public WithEvents lblSeach As System.Windows.Forms.Label

    Public WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents chkReserv As System.Windows.Forms.CheckBox
    Public WithEvents chkBlock As System.Windows.Forms.CheckBox
    Public WithEvents chkShutDown As System.Windows.Forms.CheckBox
    Public WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Sku_Description_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents ItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_PO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_ReserveQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_SO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Item_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Item_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Po_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Ref_No1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Ref_No2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Ref_No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Ref_No4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents col_Ref_No5 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "EVENT"
    ''' <summary>
    ''' Order matters: the warehouse list is bound before LoadLocationSummary reads
    ''' cboWareHouse.SelectedValue. The checkbox setup, the graphs and the grid load run only after
    ''' every list and setting is in place.
    ''' </summary>
    Private Sub frmVR_WareHouse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Puts the search label at the top-left corner of its container.
            lblSeach.Location = New Point(0, 0)

            SetDEFAULT_CUSTOMER_INDEX()


            getItemStatus2()

            getProductType()
            GetOther()
            GetReference()

            LoadSkuImagePath()

            SetImage_Path()


            LoadWarehouse()
            LoadLocationSummary()


            SetChkBox(sender, e)

            Graph_LocationStatus()
            Graph_ProductType()

            Graph_Customer()

            Load_Grd(SetCondition_forSearch())


            ' The search panel starts hidden once loading finishes.
            pnlSeach.Visible = False


        Catch ex As Exception
            ' The first helper that throws ends the load at that step, so none of the later lists,
            ' graphs or grid load run.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region
#Region "custom function"

    ''' <summary>
    ''' Binds cboItemStatus to all item statuses, with a show-all row placed in front of them.
    ''' </summary>
    Private Sub getItemStatus2()
        Dim _ms_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.DataBase)
        Dim _DataTable As New DataTable

        Try

            _ms_ItemStatus.getItemStatus()
            _DataTable = _ms_ItemStatus.DataTable


            '> Add ค่า -11 แสดงทั้งหมด
            Dim dr = _DataTable.NewRow

            ' "-11" is the show-all value; it goes into ItemStatus_Index, the combo's ValueMember.
            dr("ItemStatus_Index") = "-11"
            ' Only Thai and English set a caption; for any other language the show-all row's
            ' ItemStatus column is left unset.
            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    dr("ItemStatus") = "--- เลือกทั้งหมด ---"
                Case W_Language.enmLanguage.English
                    dr("ItemStatus") = "--- ShowAll ---"
            End Select
            ' Inserting at position 0 makes the show-all row the one chosen by SelectedIndex = 0
            ' below.
            _DataTable.Rows.InsertAt(dr, 0)

            ' The display and value columns are named before DataSource is assigned, so the
            ' binding uses them at once.
            cboItemStatus.DisplayMember = "ItemStatus"
            cboItemStatus.ValueMember = "ItemStatus_Index"
            cboItemStatus.DataSource = _DataTable
            cboItemStatus.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are cleared here; the DataTable stays bound to the combo
            ' box.
            _ms_ItemStatus = Nothing
            _DataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as getItemStatus2 for product types, searched with two empty arguments; the
    ''' show-all row uses ProductType_Index "-11" and the Description column.
    ''' </summary>
    Private Sub getProductType()
        Dim _ms_ProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.DataBase)
        Dim _DataTable As New DataTable

        Try

            _ms_ProductType.SearchData_Click("", "")
            _DataTable = _ms_ProductType.DataTable


            '> Add ค่า -11 แสดงทั้งหมด
            Dim dr = _DataTable.NewRow
            dr("ProductType_Index") = "-11"
            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    dr("Description") = "--- เลือกทั้งหมด ---"
                Case W_Language.enmLanguage.English
                    dr("Description") = "--- ShowAll ---"
            End Select

            _DataTable.Rows.InsertAt(dr, 0)

            cboProductType.DisplayMember = "Description"
            cboProductType.ValueMember = "ProductType_Index"
            cboProductType.DataSource = _DataTable
            cboProductType.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        Finally
            _ms_ProductType = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboReference to the reference field names that ms_DocumentType returns for key 102,
    ''' with no show-all row.
    ''' </summary>
    Private Sub GetReference()
        Dim ms_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.DataBase)
        Dim dt As New DataTable
        Try
            ms_DocumentType.getReference_Field_Name_Only(102)
            dt = ms_DocumentType.DataTable

            ' The caption column follows the current language; ValueMember is always
            ' "ValueMember".
            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    cboReference.DisplayMember = "Description_th"
                Case W_Language.enmLanguage.English
                    cboReference.DisplayMember = "Description_en"
            End Select

            cboReference.ValueMember = "ValueMember"
            cboReference.DataSource = dt
            ' SelectedIndex = 0 needs at least one row; on an empty list it throws, and the form
            ' load stops.
            cboReference.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        Finally
            ms_DocumentType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same as GetReference, but uses key 103 and fills cboOther1.
    ''' </summary>
    Private Sub GetOther()
        Dim ms_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.DataBase)
        Dim dt As New DataTable
        Try
            ms_DocumentType.getReference_Field_Name_Only(103)
            dt = ms_DocumentType.DataTable

            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    cboOther1.DisplayMember = "Description_th"
                Case W_Language.enmLanguage.English
                    cboOther1.DisplayMember = "Description_en"
            End Select

            cboOther1.ValueMember = "ValueMember"
            cboOther1.DataSource = dt
            cboOther1.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        Finally
            ms_DocumentType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Runs the location summary for the selected warehouse and room; CStr turns a Nothing
    ''' selection into Nothing before the call.
    ''' </summary>
    Private Sub LoadLocationSummary()
        Dim _Location As ms_Location
        Try
            _Location = New ms_Location(ms_Location.enuOperation_Type.DataBase)

            _Location.SearchLocation_Summary(CStr(cboWareHouse.SelectedValue), CStr(cboRoom.SelectedValue))

            For Each dr As DataRow In _Location.GetDataTable.Rows

            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binds every warehouse returned by an empty-argument search; there is no show-all row and no
    ''' explicit selection.
    ''' </summary>
    Private Sub LoadWarehouse()
        Try

            Dim _ms_Warehouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.DataBase)

            Dim dt As DataTable
            _ms_Warehouse.SearchData_Click("", "")

            dt = New DataTable
            ' The DataTable created on the line above is replaced at once by the one the search
            ' produced.
            dt = _ms_Warehouse.GetDataTable

            cboWareHouse.ValueMember = "Warehouse_Index"
            cboWareHouse.DisplayMember = "Description"
            cboWareHouse.DataSource = dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Stores the first row's Config_Value for DEFAULT_IMAGE_PATH_SKU in Sku_Image_path.
    ''' </summary>
    Private Sub LoadSkuImagePath()
        Try
            Dim _config_CustomSetting As New config_CustomSetting
            Dim dt As New DataTable

            'Sku_Image_path
            _config_CustomSetting.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
            dt = _config_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                Sku_Image_path = dt.Rows(0).Item("Config_Value").ToString

            Else
                ' When the key is missing, a message box appears, Sku_Image_path keeps its
                ' previous value and loading continues.
                MsgBox(" Can't find Config DEFAULT_IMAGE_PATH_SKU")

            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binds the rooms of the selected warehouse to cboRoom, then copies the selected warehouse and
    ''' room into _WareHouse_Index and _Room_Index.
    ''' </summary>
    Private Sub LoadRoom()
        Try
            Dim _ms_Room As New ms_Room(ms_Room.enuOperation_Type.DataBase)
            _ms_Room.SelectByWareHouse(CStr(cboWareHouse.SelectedValue))
            Dim dt As DataTable

            dt = New DataTable
            dt = _ms_Room.GetDataTable

            cboRoom.ValueMember = "Room_Index"
            cboRoom.DisplayMember = "Description"
            cboRoom.DataSource = dt


            '> Default Selected firstRow
            If dt.Rows.Count > 0 Then
                cboRoom.SelectedIndex = 0
            End If

            If cboWareHouse.SelectedValue IsNot Nothing Then
                _WareHouse_Index = cboWareHouse.SelectedValue.ToString
            End If
            If cboRoom.SelectedValue IsNot Nothing Then
                _Room_Index = cboRoom.SelectedValue.ToString
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Reads three layout settings through one config_CustomSetting instance. The DataTable is read
    ''' again after each GetConfig_Value call, because the instance's table is read fresh after each
    ''' call.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim dt As New DataTable

        Try
            'DEFAULT_IMAGE_PATH_LAYOUT
            _config_CustomSetting.GetConfig_Value("DEFAULT_IMAGE_PATH_LAYOUT", "")
            dt = _config_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_IMAGE_PATH_LAYOUT = dt.Rows(0).Item("Config_Value").ToString

            Else
                ' The fallback is the startup folder without a trailing separator.
                _DEFAULT_IMAGE_PATH_LAYOUT = System.Windows.Forms.Application.StartupPath

            End If

            'DEFAULT_LAYOUT_BG_IMAGE
            _config_CustomSetting.GetConfig_Value("DEFAULT_LAYOUT_BG_IMAGE", "")
            dt = _config_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_LAYOUT_BG_IMAGE = dt.Rows(0).Item("Config_Value").ToString

            Else
                ' This fallback adds a trailing separator, so a startup folder "App" becomes "App"
                ' followed by the separator character, ready for a file name to be appended.
                _DEFAULT_LAYOUT_BG_IMAGE = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar

            End If

            'DEFAULT_LAYOUT_BG_COLOR
            _config_CustomSetting.GetConfig_Value("DEFAULT_LAYOUT_BG_COLOR", "")
            dt = _config_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then

                ' Config_Value must convert to an Integer ARGB value; for example, -1 gives
                ' FromArgb(-1), which is opaque white, and the value is stored as the text "-1". A
                ' value that cannot be converted throws, and the error reaches the load handler.
                _DEFAULT_LAYOUT_BG_COLOR = CStr(CInt(dt.Rows(0).Item("Config_Value")))
                Me.pnlWareHouse.BackColor = System.Drawing.Color.FromArgb(CInt(dt.Rows(0).Item("Config_Value")))

            Else
                Me.pnlWareHouse.BackColor = System.Drawing.Color.White
                ' Color.White.ToArgb is -1, so the stored fallback text is "-1", in the same form
                ' as a configured value.
                _DEFAULT_LAYOUT_BG_COLOR = CStr(System.Drawing.Color.White.ToArgb)

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            _config_CustomSetting = Nothing
        End Try


    End Sub

#End Region

End Class
