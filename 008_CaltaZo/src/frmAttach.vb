' Maintains attachment records that tie a SKU, a production lot, a document number and a supplier
' to a picture file, with a searchable grid and a detail panel for adding or editing them. Load
' reads the image folder and the default supplier from configuration and then fills the grid. Add
' or Edit sets Status, and Status decides whether Save inserts or updates a tb_Attachment. The
' form fields _SKU_index, _Supplier_Index, _DEFAULT_ImagePath and _CurrentAttach_Index carry the
' current selection between the lookups, the popups and Save. Save also copies the previewed
' picture into the image folder under a name built from the SKU index and the lot, then reloads
' the grid.
Imports System.IO
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmAttach

    ''' <summary>
    ''' Holds the record being edited or just inserted. GetAttachDetail and the ADDNEW branch of
    ''' Save set it; the UPDATE branch of Save and Print read it.
    ''' </summary>
    Private _CurrentAttach_Index As String = ""
    ''' <summary>
    ''' When left unset it holds ADDNEW, because ADDNEW is the first member and has value 0, so Save
    ''' inserts. With NULL, Save skips both branches but still shows the success message and reloads
    ''' the grid.
    ''' </summary>
    Private _Status As enmOperation_Type
    Private _Supplier_Index As String = ""
    Private _SKU_index As String = ""
    Private _Sku_Id As String = ""
    Private _Sku_Name As String = ""
    ''' <summary>
    ''' Folder taken from the DEFAULT_Image_Path config value at load. File names are appended to it
    ''' with no separator added, so it needs a trailing separator.
    ''' </summary>
    Private _DEFAULT_ImagePath As String = ""
    Private _Attach_FileName As String = ""
    Public Enum enmOperation_Type
        ADDNEW
        UPDATE
        [NULL]
    End Enum

    Public Property Status() As enmOperation_Type
        Get
            Return _Status
        End Get
        Set(ByVal value As enmOperation_Type)
            _Status = value
        End Set
    End Property
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal value As String)
            _Supplier_Index = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _SKU_index
        End Get
        Set(ByVal value As String)
            _SKU_index = value
        End Set
    End Property
    Public Property Sku_Id() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal value As String)
            _Sku_Id = value
        End Set
    End Property
    Public Property Sku_Name() As String
        Get
            Return _Sku_Name
        End Get
        Set(ByVal value As String)
            _Sku_Name = value
        End Set
    End Property
    Public Property DEFAULT_ImagePath() As String
        Get
            Return _DEFAULT_ImagePath
        End Get
        Set(ByVal value As String)
            _DEFAULT_ImagePath = value
        End Set
    End Property
    Public Property Attach_FileName() As String
        Get
            Return _Attach_FileName
        End Get
        Set(ByVal value As String)
            _Attach_FileName = value
        End Set
    End Property


    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try

            ' Only a confirmed choice changes anything. The preview's ImageLocation becomes the
            ' source that Save copies from.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFileName.Text = OpenFileDialog1.FileName
                LoadImage(OpenFileDialog1.FileName)
            End If

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
  
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try


            ' Both branches fill the record the same way. They differ only in where Attach_Index
            ' comes from and in the guard on the file copy.
            Select Case _Status
                Case enmOperation_Type.ADDNEW
                    Dim _tb_Attachment As New tb_Attachment
                    Dim rowIndex As DataGridViewRow
                    Dim ms_AutoNumberBLL As New Sy_AutoNumber


                    rowIndex = Me.grdAttach.CurrentRow
                    ' A new key is drawn from the system auto-number under the name Attach_Index
                    ' before the insert.
                    _tb_Attachment.Attach_Index = ms_AutoNumberBLL.getSys_Value("Attach_Index")

                    _tb_Attachment.Sku_Index = _SKU_index
                    _tb_Attachment.PLot = txtPLOT.Text
                    ' The stored name is folder, SKU index, underscore, lot and .JPG. For example,
                    ' folder D:\Img\, SKU index S01 and lot L5 give D:\Img\S01_L5.JPG. Two records
                    ' with the same SKU and lot therefore point at the same file.
                    _tb_Attachment.Attach_FileName = _DEFAULT_ImagePath & _tb_Attachment.Sku_Index & "_" & _tb_Attachment.PLot & ".JPG"
                    _tb_Attachment.Attach_Id = txtDocument_No.Text
                    _tb_Attachment.Supplier_Index = _Supplier_Index

                    _tb_Attachment.Insert()
                    ' Remembering the new key lets Print show this record right after it is saved.
                    _CurrentAttach_Index = _tb_Attachment.Attach_Index

                    If imgPreview.ImageLocation <> "" Then
                        ' Overwrite is true, so an existing picture for the same SKU and lot is
                        ' replaced.
                        File.Copy(imgPreview.ImageLocation, _DEFAULT_ImagePath & _tb_Attachment.Sku_Index & "_" & _tb_Attachment.PLot & ".JPG", True)
                    End If

                    rowIndex = Nothing

                Case enmOperation_Type.UPDATE
                    Dim _tb_Attachment As New tb_Attachment
                    Dim rowIndex As DataGridViewRow
                    Dim ms_AutoNumberBLL As New Sy_AutoNumber


                    rowIndex = Me.grdAttach.CurrentRow

                    ' Targets the record that GetAttachDetail loaded. Changing the SKU or the lot
                    ' renames the stored path, but the old file is left where it is.
                    _tb_Attachment.Attach_Index = _CurrentAttach_Index
                    _tb_Attachment.Sku_Index = _SKU_index
                    _tb_Attachment.PLot = txtPLOT.Text
                    _tb_Attachment.Attach_FileName = _DEFAULT_ImagePath & _tb_Attachment.Sku_Index & "_" & _tb_Attachment.PLot & ".JPG"
                    _tb_Attachment.Attach_Id = txtDocument_No.Text
                    _tb_Attachment.Supplier_Index = _Supplier_Index

                    _tb_Attachment.Update()

                    ' After Edit, the preview already points at the stored file. The comparison
                    ' ignores case and uses full paths, and the copy is skipped when source and
                    ' target are the same file, because File.Copy throws when a file is copied
                    ' onto itself.
                    If imgPreview.ImageLocation <> "" AndAlso String.Compare(Path.GetFullPath(imgPreview.ImageLocation), Path.GetFullPath(_tb_Attachment.Attach_FileName), True) <> 0 Then
                        File.Copy(imgPreview.ImageLocation, _DEFAULT_ImagePath & _tb_Attachment.Sku_Index & "_" & _tb_Attachment.PLot & ".JPG", True)
                    End If

                    rowIndex = Nothing
            End Select

            WMS_SM_Formula.W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
            ' Reloads with the current search key, so the saved row shows up only if it matches
            ' that filter.
            Call getSearchOrderProduct()

            ' Re-enables the controls that Add turned off.
            Me.grdAttach.Enabled = True
            Me.btnPrint.Enabled = True
            Me.btnEdit.Enabled = True
            Me.btnDelete.Enabled = True

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmAttach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the Thai captions to the form and to the grid's column headers.
        Dim ObjMultiLang As New W_Language(W_Language.enmLanguage.THAI)
        ObjMultiLang.Insert(Me)
        ObjMultiLang.Insert_config_DataGridColumn(Me, Me.grdAttach)

        ' Starts the search on the first option, which is the SKU id.
        cboSearch.SelectedIndex = 0

        ' The image folder has to be loaded before any Save builds a file name from it.
        Call SetImage_Path()

        Call SetDEFAULT_Supplier_Index()
        Call getSearchOrderProduct()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call getSearchOrderProduct()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from the database. Grid row R is filled from DataTable row R, with
    ''' each column copied as text.
    ''' </summary>
    Public Sub getSearchOrderProduct()

        Dim SelectCMD As String = ""
        Dim SearchCMD As String = ""
        Dim OrderByCMD As String = ""

        SelectCMD = " SELECT     dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, dbo.tb_Attach.Sku_Index, dbo.tb_Attach.Attach_Index, dbo.tb_Attach.PLot, dbo.tb_Attach.Attach_FileName, "
        SelectCMD += " dbo.tb_Attach.Attach_NO, dbo.tb_Attach.Supplier_Index, dbo.ms_Supplier.Supplier_Id, dbo.ms_Supplier.Supplier_Name,dbo.tb_Attach.Status"
        ' The outer joins keep every tb_Attach row even when no supplier or SKU matches. The
        ' missing columns come back as DBNull and become empty text through ToString.
        SelectCMD += "  FROM         dbo.ms_Supplier RIGHT OUTER JOIN"
        SelectCMD += "   dbo.tb_Attach ON dbo.ms_Supplier.Supplier_Index = dbo.tb_Attach.Supplier_Index LEFT OUTER JOIN"
        SelectCMD += "    dbo.ms_SKU ON dbo.tb_Attach.Sku_Index = dbo.ms_SKU.Sku_Index "
        ' Rows whose Status is -1 are left out of every search.
        SelectCMD += " where 1=1 and dbo.tb_Attach.Status <> - 1 "
        ''#Where
        If txtSearchKey.Text.Trim() <> "" Then
            ' Option 0 searches the SKU id, option 1 the description in Str1, and option 2 the
            ' lot. Each is a prefix match: single quotes are doubled and % is appended, so AB'C
            ' becomes like 'AB''C%'. Any other index adds no filter.
            Select Case cboSearch.SelectedIndex
                Case 0
                    SearchCMD = SearchCMD & " and Sku_Id like '" & txtSearchKey.Text.Trim().Replace("'", "''") & "%' "
                Case 1
                    SearchCMD = SearchCMD & " and ms_SKU.Str1 like '" & txtSearchKey.Text.Trim().Replace("'", "''") & "%' "
                Case 2
                    SearchCMD = SearchCMD & " and PLOT like '" & txtSearchKey.Text.Trim().Replace("'", "''") & "%' "
            End Select
        End If
        SelectCMD = SelectCMD & SearchCMD
        Dim SqlComand As New SQLCommands
        Dim DT As New DataTable
        SqlComand.SQLComand(SelectCMD)
        DT = SqlComand.DataTable

        ' The grid has to be emptied first so that the row just added at index R lines up with
        ' DataTable row R.
        grdAttach.Rows.Clear()
        grdAttach.Refresh()


        For R As Integer = 0 To DT.Rows.Count - 1
            With Me.grdAttach
                .Rows.Add()
                ' A pink SKU cell marks a row that has both an attachment index and a file name.
                If DT.Rows(R).Item("Attach_Index").ToString() <> "" And DT.Rows(R).Item("Attach_FileName").ToString() <> "" Then
                    .Rows(R).Cells("Col_SkuID").Style.BackColor = Color.Pink
                End If

                .Rows(R).Cells("Col_SkuIndex").Value = DT.Rows(R).Item("Sku_Index").ToString()
                .Rows(R).Cells("Col_SkuID").Value = DT.Rows(R).Item("Sku_Id").ToString()
                .Rows(R).Cells("Col_SkuDes").Value = DT.Rows(R).Item("Str1").ToString()
                .Rows(R).Cells("Col_PLOT").Value = DT.Rows(R).Item("PLot").ToString()
                .Rows(R).Cells("Col_Attach_Index").Value = DT.Rows(R).Item("Attach_Index").ToString()
                .Rows(R).Cells("Col_Attach_FileName").Value = DT.Rows(R).Item("Attach_FileName").ToString()
                .Rows(R).Cells("Col_Supplier").Value = DT.Rows(R).Item("Supplier_Name").ToString()
                .Rows(R).Cells("Col_AttachNo").Value = DT.Rows(R).Item("Attach_NO").ToString()
            End With
        Next
    End Sub
  
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Shows the picture of the record in _CurrentAttach_Index, not of the highlighted grid
        ' row. Nothing opens when that key finds no detail row.
        If grdAttach.Rows.Count > 0 Then

            Dim _tb_Attachment As New tb_Attachment
            Dim _DT As New DataTable

            _tb_Attachment.GetAttachDetail(_CurrentAttach_Index)
            _DT = _tb_Attachment.GetDataTable

            If _DT.Rows.Count > 0 Then
                Dim ofrmImage_Attach As New frmImage_Attach
                ofrmImage_Attach.Parameter_Image = _DT.Rows(0).Item("Attach_FileName").ToString
                ofrmImage_Attach.ShowDialog()
            End If
        End If
    End Sub

    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim frm As New frmSupplier_Popup

            frm.ShowDialog()
            Dim tempIndex As String = ""
            ' The popup's Supplier_Index is read after the dialog closes. An empty result clears
            ' the supplier, and any other value is resolved to an id and a name through
            ' getSupplier.
            tempIndex = frm.Supplier_Index
            If tempIndex <> "" Then
                _Supplier_Index = tempIndex
                getSupplier()
            Else
                _Supplier_Index = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""
            End If
            frm.Close()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the supplier boxes from _Supplier_Index. An index with no matching row clears all
    ''' three values. Errors go up to the caller, which shows them.
    ''' </summary>
    Private Sub getSupplier()
        If _Supplier_Index Is Nothing Then Exit Sub
        Dim _ms_Supplier As New WMS_STD_Master_Datalayer.ms_Supplier(WMS_STD_Master_Datalayer.ms_Supplier.enuOperation_Type.GET)
        Dim _DT As New DataTable

        Try
            _ms_Supplier.getSupplier_Detail(_Supplier_Index)
            _DT = _ms_Supplier.DataTable
            If _DT.Rows.Count > 0 Then

                _Supplier_Index = _DT.Rows(0).Item("Supplier_Index").ToString()
                txtSupplier_Id.Text = _DT.Rows(0).Item("Supplier_Id").ToString()
                txtSupplier_Name.Text = _DT.Rows(0).Item("Supplier_Name").ToString()

            Else

                _Supplier_Index = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""

            End If

        Catch ex As Exception
            Throw (ex)
        Finally
            _ms_Supplier = Nothing
            _DT = Nothing
        End Try


    End Sub
    ''' <summary>
    ''' Pre-selects the configured default supplier. When no default row exists, the current
    ''' supplier values are kept.
    ''' </summary>
    Public Sub SetDEFAULT_Supplier_Index()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim _DT As New DataTable

        Try
            _config_CustomSetting.GetDEFAULT_Supplier_Index()
            _DT = _config_CustomSetting.DataTable
            If _DT.Rows.Count > 0 Then

                _Supplier_Index = _DT.Rows(0).Item("Supplier_Index").ToString()
                txtSupplier_Id.Text = _DT.Rows(0).Item("Supplier_Id").ToString()
                txtSupplier_Name.Text = _DT.Rows(0).Item("Supplier_Name").ToString()

            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            _DT = Nothing
            _config_CustomSetting = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' An empty path clears the displayed image. Any other path is loaded by the picture box from
    ''' that location.
    ''' </summary>
    Private Sub LoadImage(ByVal pFilePath As String)

        If pFilePath = "" Then
            imgPreview.Image = Nothing
        Else
            imgPreview.ImageLocation = pFilePath
        End If

    End Sub
    ''' <summary>
    ''' Reads the image folder from configuration. A missing entry leaves it empty, and stored names
    ''' then contain only the SKU index, the lot and .JPG.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim _config_CustomSetting As New config_CustomSetting
        Dim _DT As New DataTable

        Try
            _config_CustomSetting.GetConfig_Value("DEFAULT_Image_Path", "")
            _DT = _config_CustomSetting.DataTable
            If _DT.Rows.Count > 0 Then
                _DEFAULT_ImagePath = _DT.Rows(0).Item("Config_Value").ToString()
            Else
                _DEFAULT_ImagePath = ""
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            _DT = Nothing
            _config_CustomSetting = Nothing
        End Try


    End Sub

    Private Sub grdAttach_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttach.CellDoubleClick
        Call EditAttachData()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub lblSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSku.Click

    End Sub
    ''' <summary>
    ''' Resolves the SKU id typed in txtSKU_ID to its index. When nothing is found, the previous
    ''' index is kept.
    ''' </summary>
    Public Sub getPackage_Sku()
        Try
            Dim _ms_SKU As New ms_SKU(ms_SKU.enuOperation_Type.GET)
            Dim _DT As New DataTable
            Dim warehouseType As String = ""
            ' Assigning the Sku_Id property stores the typed id in _Sku_Id.
            Sku_Id = Me.txtSKU_ID.Text

            _ms_SKU.getSKU_Detail(Sku_Id)
            _DT = _ms_SKU.DataTable

            If _DT.Rows.Count > 0 Then
                Sku_Index = _DT.Rows(0).Item("Sku_index").ToString()
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub
    Private Sub btnSeachSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSku.Click
        Try
            Dim _frmProduct_Popup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "")
            _frmProduct_Popup.ShowDialog()
            _frmProduct_Popup.Close()

            If _frmProduct_Popup.Sku_Index <> "" Or _frmProduct_Popup.Sku_Index Is Nothing = False Then
                _SKU_index = _frmProduct_Popup.Sku_Index
                Me.txtSKU_ID.Text = _frmProduct_Popup.Sku_ID
                Me.txtSku_Name.Text = _frmProduct_Popup.Sku_Des_eng
                ' Looks the index up again from the id that the popup returned.
                Call getPackage_Sku()
            Else
                _SKU_index = ""
                Me.txtSKU_ID.Text = ""
                Me.txtSku_Name.Text = ""
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches to insert mode and blanks the panel. The grid and the row actions stay disabled
    ''' until Save turns them back on.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Status = enmOperation_Type.ADDNEW
        Me.txtSKU_ID.Focus()
        ' ClearALL also empties the supplier, so the configured default is not applied again for
        ' the new record.
        Call ClearALL()

        btnPrint.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        grdAttach.Enabled = False
    End Sub
    ''' <summary>
    ''' Also clears _SKU_index, txtFileName and the preview. After Add, Save copies a picture only
    ''' if one is browsed.
    ''' </summary>
    Private Sub ClearALL()

        _SKU_index = ""
        txtFileName.Text = ""
        imgPreview.ImageLocation = ""
        txtSKU_ID.Text = ""
        Me.txtSku_Name.Text = ""
        txtDocument_No.Text = ""
        txtSupplier_Id.Text = ""
        txtSupplier_Name.Text = ""
        txtPLOT.Text = ""
        _Supplier_Index = ""
    End Sub
    Private Sub btnDelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Attach_Index As String = ""
        Try

            ' An empty grid stops with a message before any confirmation is asked.
            If grdAttach.Rows.Count = 0 Then
                WMS_SM_Formula.W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            If WMS_SM_Formula.W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                Dim _tb_Attachment As New tb_Attachment
                ' Deletes the record on the highlighted grid row, using the hidden attachment
                ' index column.
                Attach_Index = grdAttach.Rows(grdAttach.CurrentRow.Index).Cells("Col_Attach_Index").Value.ToString
                _tb_Attachment.Delete_Attach(Attach_Index)
            End If
            ' The grid is reloaded even when the user declines the confirmation.
            Call getSearchOrderProduct()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the panel first so that fields the lookup leaves empty do not keep values from the
    ''' previous record.
    ''' </summary>
    Private Sub EditAttachData()

        ' Does nothing when no grid row is current.
        If Me.grdAttach.CurrentRow Is Nothing Then Exit Sub

        Status = enmOperation_Type.UPDATE
        Call ClearALL()
        txtSKU_ID.Focus()
        Call GetAttachDetail()
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Call EditAttachData()
    End Sub
    ''' <summary>
    ''' Loads the highlighted row's record into the panel and also sets the preview, so Save's copy
    ''' check can tell whether a new picture was browsed.
    ''' </summary>
    Public Sub GetAttachDetail()

        Dim _tb_Attachment As New tb_Attachment
        Dim _DT As New DataTable
        Dim Attach_Index As String
        Attach_Index = grdAttach.CurrentRow.Cells("Col_Attach_Index").Value.ToString
        ' The key is stored before the lookup, so Save updates this record even if the detail
        ' query returns no row.
        _CurrentAttach_Index = Attach_Index
        Try

            _tb_Attachment.GetAttachDetail(Attach_Index)
            _DT = _tb_Attachment.DataTable
            If _DT.Rows.Count > 0 Then

                _SKU_index = _DT.Rows(0).Item("Sku_Index").ToString()
                txtSKU_ID.Text = _DT.Rows(0).Item("Sku_Id").ToString()
                txtSku_Name.Text = _DT.Rows(0).Item("Str1").ToString()
                txtDocument_No.Text = _DT.Rows(0).Item("Attach_NO").ToString()
                txtPLOT.Text = _DT.Rows(0).Item("PLot").ToString()
                _Supplier_Index = _DT.Rows(0).Item("Supplier_Index").ToString()
                txtSupplier_Id.Text = _DT.Rows(0).Item("Supplier_Id").ToString()
                txtSupplier_Name.Text = _DT.Rows(0).Item("Supplier_Name").ToString()
                txtFileName.Text = _DT.Rows(0).Item("Attach_FileName").ToString()
                ' Points the preview at the stored file itself. Save then skips the copy unless a
                ' different picture is browsed.
                imgPreview.ImageLocation = (_DT.Rows(0).Item("Attach_FileName").ToString())

            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub txtSearchKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        Try
            ' Pressing Enter in the search box runs the same search as the Search button.
            If e.KeyCode = Keys.Enter Then
                Call getSearchOrderProduct()
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
