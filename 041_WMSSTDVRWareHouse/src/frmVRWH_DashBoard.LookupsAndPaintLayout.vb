' Fills the warehouse dashboard form's lookup combo boxes and location summary boxes from
' master-data search objects, reads layout image and colour settings from custom configuration,
' and rebuilds the layout panel. LoadWarehouse fills cboWareHouse. LoadRoom reads that selection
' to fill cboRoom and to record _WareHouse_Index and _Room_Index. LoadLocationSummary and
' PaintLayout then read both selections. PaintLayout uses _DEFAULT_LAYOUT_BG_IMAGE, which
' SetImage_Path sets, so SetImage_Path has to run first for a background image to be found. Each
' method rethrows any exception to its caller.
Imports WMS_STD_Master
Imports WMS_STD_Master.ms_Account
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Config
Imports WMS_STD_Formula.W_Module
Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds cboReference to the rows returned for reference code 102, with ValueMember as the
    ''' value column and the display column chosen by the current language.
    ''' </summary>
    Private Sub GetReference()
        Dim cls As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            cls.getReference_Field_Name_Only(102)
            dt = cls.DataTable
            ' Only Thai and English are handled; any other language leaves DisplayMember as it
            ' was.
            Select Case WV_Language.Current_Language
                Case enmLanguage.Thai
                    cboReference.DisplayMember = "Description_th"
                Case enmLanguage.English
                    cboReference.DisplayMember = "Description_en"
            End Select
            cboReference.ValueMember = "ValueMember"
            cboReference.DataSource = dt
            cboReference.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are cleared here; the combo box still holds the table as
            ' its DataSource.
            cls = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as GetReference, but uses reference code 103 and fills cboOther1.
    ''' </summary>
    Private Sub GetOther()
        Dim cls As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            cls.getReference_Field_Name_Only(103)
            dt = cls.DataTable
            Select Case WV_Language.Current_Language
                Case enmLanguage.Thai
                    cboOther1.DisplayMember = "Description_th"
                Case enmLanguage.English
                    cboOther1.DisplayMember = "Description_en"
            End Select
            cboOther1.ValueMember = "ValueMember"
            cboOther1.DataSource = dt
            cboOther1.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            cls = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the location count boxes from the summary for the selected warehouse and room. Each
    ''' row overwrites every box, so with several rows the last one wins, and with no rows the
    ''' previous text stays.
    ''' </summary>
    Private Sub LoadLocationSummary()
        Dim mbls_locat As ms_Location
        Dim drw As DataRow
        Try
            mbls_locat = New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            mbls_locat.SearchLocation_Summary(cboWareHouse.SelectedValue, cboRoom.SelectedValue)
            For Each drw In mbls_locat.GetDataTable.Rows
                ' Each value goes through a string and CDbl and is then shown with thousands
                ' separators, so 12345 becomes "12,345". A null column gives an empty string,
                ' which makes CDbl throw, and that exception is rethrown.
                txtLocation_Num.Text = Format(CDbl(drw.Item("Num_Location").ToString()), "#,##0")
                txtLocation_Use.Text = Format(CDbl(drw.Item("Num_Use").ToString()), "#,##0")
                txtLocation_Block.Text = Format(CDbl(drw.Item("isBlock").ToString()), "#,##0")
                txtLocation_Empty.Text = Format(CDbl(drw.Item("Num_Empty").ToString()), "#,##0")
                txtLocation_Reserv.Text = Format(CDbl(drw.Item("isReserv").ToString()), "#,##0")
                txtLocation_Close.Text = Format(CDbl(drw.Item("isNonActive").ToString()), "#,##0")
                txt_Location_active.Text = Format(CDbl(drw.Item("Action_Id").ToString()), "#,##0")
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadWarehouse()
        Try
            Dim mdl As ms_Warehouse
            ' Searches with empty criteria and binds the result to cboWareHouse by Warehouse_Index
            ' and Description.
            mdl = New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
            mdl.SearchData_Click("", "")
            Dim dt As New DataTable
            dt = mdl.GetDataTable
            cboWareHouse.ValueMember = "Warehouse_Index"
            cboWareHouse.DisplayMember = "Description"
            cboWareHouse.DataSource = dt
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first row's Config_Value into Sku_Image_path. If the setting has no row, a
    ''' message is shown and the path is left unchanged.
    ''' </summary>
    Private Sub LoadSkuImagePath()
        Try
            Dim cls_config As New config_CustomSetting
            Dim dt As New DataTable
            cls_config.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
            dt = cls_config.DataTable
            If dt.Rows.Count > 0 Then
                Sku_Image_path = dt.Rows(0).Item("Config_Value").ToString()
            Else
                MsgBox(" Can't find Config DEFAULT_IMAGE_PATH_SKU")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadRoom()
        Try
            ' Loads the rooms of the selected warehouse into cboRoom.
            Dim mdl As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
            Dim dt As DataTable
            mdl.SelectByWareHouse(cboWareHouse.SelectedValue)
            dt = New DataTable
            dt = mdl.GetDataTable
            cboRoom.ValueMember = "Room_Index"
            cboRoom.DisplayMember = "Description"
            cboRoom.DataSource = dt
            ' The check keeps an empty room list from being given a selected index.
            If dt.Rows.Count > 0 Then
                cboRoom.SelectedIndex = 0
            End If

            ' The indexes are stored as strings only when a selection exists; otherwise they keep
            ' their earlier values.
            If cboWareHouse.SelectedValue Is Nothing = False Then
                _WareHouse_Index = cboWareHouse.SelectedValue.ToString()
            End If

            If cboRoom.SelectedValue Is Nothing = False Then
                _Room_Index = cboRoom.SelectedValue.ToString()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads three layout settings. Each one falls back to a default when its configuration row is
    ''' missing.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim oConfig As New config_CustomSetting
        Dim odtConfig As New DataTable

        Try
            'DEFAULT_IMAGE_PATH_LAYOUT
            oConfig.GetConfig_Value("DEFAULT_IMAGE_PATH_LAYOUT", "")
            odtConfig = oConfig.DataTable
            If odtConfig.Rows.Count > 0 Then
                _DEFAULT_IMAGE_PATH_LAYOUT = odtConfig.Rows(0)("Config_Value").ToString()
            Else
                _DEFAULT_IMAGE_PATH_LAYOUT = Application.StartupPath
            End If

            oConfig.GetConfig_Value("DEFAULT_LAYOUT_BG_IMAGE", "")
            odtConfig = oConfig.DataTable
            If odtConfig.Rows.Count > 0 Then
                _DEFAULT_LAYOUT_BG_IMAGE = odtConfig.Rows(0)("Config_Value").ToString()
            Else
                ' The background-image setting is used as a prefix. PaintLayout appends the
                ' warehouse and room descriptions and ".jpg" with no separator, so "D:\Layout\"
                ' with WH1 and R2 gives "D:\Layout\WH1R2.jpg".
                _DEFAULT_LAYOUT_BG_IMAGE = Application.StartupPath
            End If

            'SET BG COLOR
            oConfig.GetConfig_Value("DEFAULT_LAYOUT_BG_COLOR", "")
            odtConfig = oConfig.DataTable
            If odtConfig.Rows.Count > 0 Then
                ' The stored value is an ARGB integer. For example, -1 is opaque white, which is
                ' the same value the fallback branch stores.
                _DEFAULT_LAYOUT_BG_COLOR = CInt(odtConfig.Rows(0)("Config_Value"))
                pnlWareHouse.BackColor = Color.FromArgb(odtConfig.Rows(0)("Config_Value"))
            Else
                pnlWareHouse.BackColor = Color.White
                _DEFAULT_LAYOUT_BG_COLOR = Color.White.ToArgb()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odtConfig = Nothing
            oConfig = Nothing
        End Try
    End Sub

#Region "PaintLayout"
    Private Sub PaintLayout(ByVal room As String, ByVal Warehouse As String)
        Try
            ' The controls are copied to an array first because disposing a control removes it
            ' from the live collection, and looping over that collection would skip entries.
            Dim oldControls(pnlWareHouse.Controls.Count - 1) As Control
            pnlWareHouse.Controls.CopyTo(oldControls, 0)
            pnlWareHouse.Controls.Clear()
            For Each oldCtl As Control In oldControls
                oldCtl.Dispose()
            Next
            ' The image is detached from the panel before it is disposed, so the panel never holds
            ' a disposed image.
            Dim oldImage As Image = pnlWareHouse.BackgroundImage
            pnlWareHouse.BackgroundImage = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
            'DEFAULT_LAYOUT_BG_IMAGE
            If IO.File.Exists(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg") Then
                ' FromFile keeps the file open until the image is disposed. Copying it into a new
                ' Bitmap lets the Using block release the file while the panel keeps the copy.
                Using fileImage As Image = System.Drawing.Bitmap.FromFile(_DEFAULT_LAYOUT_BG_IMAGE & cboWareHouse.SelectedItem("Description") & cboRoom.SelectedItem("Description") & ".jpg")
                    pnlWareHouse.BackgroundImage = New Bitmap(fileImage)
                End Using
            End If

            Dim cls As New ms_Layout(ms_Layout.enuOperation_Type.SEARCH)
            cls.SelectAllObjectInLayout(room, Warehouse)
            Dim odt As New DataTable
            odt = cls.GetDataTable
            'Group Location
            ShapeContainer1 = New PowerPacks.ShapeContainer
            With ShapeContainer1
                .Parent = pnlWareHouse
                .Location = New System.Drawing.Point(0, 0)
                .Margin = New System.Windows.Forms.Padding(0)
                .Name = "ShapeContainer1"
                .Size = New System.Drawing.Size(787, 682)
                .TabIndex = 0
                .TabStop = False
            End With

            Count = 0
            For Each drw As DataRow In odt.Rows
                ' Rows whose ControlType is not RECTANGLE, CIRCLE or TEXT are skipped.
                Select Case drw("ControlType")
                    Case "RECTANGLE"
                        CreateRectangleNew(drw)
                    Case "CIRCLE"
                        CreateCircle(drw)
                    Case "TEXT"
                        CreateText(drw)
                End Select
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region


End Class
