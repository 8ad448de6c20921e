' Imports receive orders from a spreadsheet. The user picks an .xls file and names a worksheet,
' Import loads its rows into a preview grid, and Save turns each preview row into one order with
' one order item. On load the form fills the document type, item status and package lists, then
' applies configured defaults, including a default SKU whose index is kept in txtSku_Id.Tag.
' Import refuses a file whose bare name is already in the transfer log, and Save writes one log
' row per saved order, so a file cannot be imported again once any of its rows is saved. The
' fields _FileName and _savedRows carry state from Import to Save, so Import must run before Save.
Imports WMS_SM_Formula
Imports GarteMex
Imports CaltaZo

Public Class frmImport_Order
    ''' <summary>
    ''' Set by btnSave to the index that the last saved order's transaction returned.
    ''' </summary>
    Dim _order_index As String
    Public Property Order_Index() As String
        Get
            Return _order_index
        End Get
        Set(ByVal Value As String)
            _order_index = Value
        End Set
    End Property

    ''' <summary>
    ''' Bare name of the file last passed to Import. btnImport checks it against the transfer log,
    ''' and btnSave writes it into every log row.
    ''' </summary>
    Dim _FileName As String
    ' Number of preview rows already saved since the preview was last loaded.
    Dim _savedRows As Integer
    ''' <summary>
    ''' Set by btnSave to the order number the transaction reports after saving, and written into
    ''' that order's log row as Transfer_No.
    ''' </summary>
    Dim _order_No As String
    Public Property Order_No() As String
        Get
            Return _order_No
        End Get
        Set(ByVal Value As String)
            _order_No = Value
        End Set
    End Property

    ''' <summary>
    ''' The lists are loaded before their defaults are applied, because SelectedValue can only pick
    ''' a value from a bound list. An exception ends the remaining steps, so a failing default
    ''' leaves the later defaults unset.
    ''' </summary>
    Private Sub frmImport_Order_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim c_language As W_Language = New W_Language(W_Language.enmLanguage.ThaiLanguage)
            c_language.SwitchLanguage(Me)
            c_language.SW_Language_Column(Me, Me.grdPreviewData)
            Call LoadDocumentType()
            Call LoadItemstatus()
            Call LoadPackage()
            Call Get_Default_SKU_Index()
            Call Get_Default_ItemStatus_Index()
            Call Get_Default_Package_Index()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog's Sku_Index goes into txtSku_Id.Tag, which btnSave uses as the Sku_Index of every
    ''' order item.
    ''' </summary>
    Private Sub btnSeachSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSku.Click
        Try
            Dim f As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, "")
            f.ShowDialog()
            f.Close()

            Me.txtSku_Id.Text = f.Sku_ID
            Me.txtSku_Id.Tag = f.Sku_Index
            Me.txtSku_Name.Text = f.Sku_Des_th

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Try
            ' The worksheet name is required before a file can be chosen.
            If Me.txtWorkSheet.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ Work Sheet")

                Exit Sub
            End If


            If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then


                ' Clearing the grid here leaves Save with no rows until Import is run for the
                ' newly chosen file.
                Me.grdPreviewData.DataSource = Nothing

                Me.txtFilePath.Text = Me.OpenFileDialog1.FileName.Trim

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim strF_FileName As String
            Dim c_TranferData_Log As tb_TransferData_Log
            Dim dt_TranferData_Log As DataTable

            If Me.txtFilePath.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาเลือก File ที่จะทำการนำเข้าข้อมูลรับสินค้า")
                Me.grdPreviewData.DataSource = Nothing
                Me.btnBrowse.Focus()
                Exit Sub
            End If
            If Me.txtWorkSheet.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ Work Sheet")
                Me.grdPreviewData.DataSource = Nothing
                Me.txtWorkSheet.Focus()
                Exit Sub
            End If

            ' Only the bare name is checked, so a file with the same name in any other folder also
            ' counts as already imported.
            strF_FileName = txtFilePath.Text.Trim
            ' The file's bare name: "C:\in\a.xls" (or "/in/a.xls" where "/" parts folders) gives "a.xls".
            _FileName = IO.Path.GetFileName(strF_FileName)

            c_TranferData_Log = New tb_TransferData_Log
            ' Quotes are doubled so that a name such as "o'neil.xls" stays inside the SQL string
            ' literal.
            c_TranferData_Log.GetAllAsDataTableStaAnd(" Where FileName = '" & _FileName.Replace("'", "''") & "'")
            dt_TranferData_Log = c_TranferData_Log.GetDataTable()
            If dt_TranferData_Log.Rows.Count > 0 Then
                W_Language.W_MSG_Information(" File ที่จะทำการนำเข้าข้อมูลรับสินค้าซ้ำ")
                Me.btnBrowse.Focus()
                Exit Sub
            End If

            ' The worksheet name is passed untrimmed and sheet names are compared exactly, so any
            ' leading or trailing spaces must match the sheet's own name.
            Call Me.LoadDataFromFile(Me.txtFilePath.Text, Me.txtWorkSheet.Text)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the preview grid from one worksheet, keeping eleven columns by position and cutting
    ''' each delivery address down to its text after the marker. Errors go to the caller.
    ''' </summary>
    Sub LoadDataFromFile(ByVal pstrFileName As String, ByVal pstrWorkSheet As String)
        Try
            If pstrFileName = "" Or pstrWorkSheet = "" Then Exit Sub

            Dim ds As DataTable = New DataTable()

            ' The named worksheet of the .xls file (ExcelDataReader): its first row is the header row, each later row
            ' one data row, an empty cell DBNull.
            Using Sheet = ExcelDataReader.ExcelReaderFactory.CreateBinaryReader(IO.File.OpenRead(pstrFileName))
                ' Moves from sheet to sheet until a name matches, comparing case-sensitively. If
                ' no sheet matches, the reader stops on the last sheet and the next line throws.
                While Sheet.Name <> pstrWorkSheet AndAlso Sheet.NextResult() : End While
                ' The Read in this test uses up the header row, so the header text never enters
                ' the table. A sheet with no rows at all also throws here.
                If Sheet.Name <> pstrWorkSheet OrElse Not Sheet.Read() Then Throw New ArgumentException("Work Sheet " & pstrWorkSheet)
                ' The columns get default names and are renamed below by position.
                For c As Integer = 0 To Sheet.FieldCount - 1 : ds.Columns.Add() : Next
                While Sheet.Read()
                    ds.Rows.Add(Enumerable.Range(0, Sheet.FieldCount).Select(Function(c) Sheet.GetValue(c)).ToArray())
                End While
            End Using

            With ds
                ' Counting sheet columns from 0, this keeps 1 No, 2 Customer, 3 DocumentType, 5
                ' MAWB, 6 HAWB, 7 Qty, 8 Weight, 9 Delivery_No, 10 Delivery_Date, 11
                ' Delivery_Adress and 18 Comment, and drops 0, 4, 12 to 17 and 19. Each RemoveAt
                ' shifts the later columns left, which is why six RemoveAt(10) calls in a row drop
                ' sheet columns 12 to 17. A sheet with fewer than 20 columns makes one of these
                ' calls throw, and any columns from 20 on stay in the table.
                .Columns.RemoveAt(0)

                .Columns(0).ColumnName = "No"
                .Columns(1).ColumnName = "Customer"
                .Columns(2).ColumnName = "DocumentType"
                .Columns.RemoveAt(3)
                .Columns(3).ColumnName = "MAWB"
                .Columns(4).ColumnName = "HAWB"
                .Columns(5).ColumnName = "Qty"
                .Columns(6).ColumnName = "Weight"
                .Columns(7).ColumnName = "Delivery_No"
                .Columns(8).ColumnName = "Delivery_Date"
                .Columns(9).ColumnName = "Delivery_Adress"
                .Columns.RemoveAt(10)
                .Columns.RemoveAt(10)
                .Columns.RemoveAt(10)
                .Columns.RemoveAt(10)
                .Columns.RemoveAt(10)
                .Columns.RemoveAt(10)
                .Columns(10).ColumnName = "Comment"
                .Columns.RemoveAt(11)

            End With

            For i As Integer = 0 To ds.Rows.Count - 1

                With ds

                    If IsDBNull((.Rows(i)("Delivery_Adress").ToString)) Then
                        .Rows(i)("Delivery_Adress") = ""
                    Else
                        Dim strOriginal As String
                        Dim strModified As String
                        ' An empty cell gives empty text here, and the comparison below then
                        ' blanks it.
                        strOriginal = ds.Rows(i)("Delivery_Adress").ToString()
                        ' Only the text after the "CCR#" marker is kept. For example, "Bangkok
                        ' CCR#Dock 5" becomes "Bangkok ~Dock 5", which splits into "Bangkok " and
                        ' "Dock 5", keeping "Dock 5". If the text has no marker, the address is
                        ' blanked.
                        strModified = strOriginal.Replace("CCR#", "~").Trim()
                        If strOriginal.Trim() = strModified Then
                            ds.Rows(i)("Delivery_Adress") = ""
                        Else
                            ' With two markers, only the text between them is kept. For example,
                            ' "A CCR#B CCR#C" splits into "A ", "B " and "C", keeping "B ". A
                            ' marker at the very end leaves an empty address.
                            Dim strArray As String() = strModified.Split(New Char() {"~"c})
                            ds.Rows(i)("Delivery_Adress") = strArray(1).ToString()
                        End If
                    End If

                End With

            Next

            With Me.grdPreviewData
                .DataSource = ds
            End With
            ' A new preview starts saving again from its first row.
            _savedRows = 0
            Me.lblTotal.Text = ds.Rows.Count & " รายการ"
        Catch ex As Exception

            ' Rethrown so that btnImport's handler shows the message.
            Throw ex
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' An empty grid, as left by Browse, saves nothing.
            If Me.grdPreviewData.Rows.Count = 0 Then
                Exit Sub
            End If

            ' c_order and c_Customer are created once and reused for every row, with their fields
            ' reassigned on each pass.
            Dim c_order As New tb_Order
            Dim c_OrderItem As New tb_OrderItem
            Dim l_OrderItem As New List(Of tb_OrderItem)
            Dim c_Customer As New ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Zero)

            Dim c_PalletType_History As New tb_PalletType_History
            Dim l_PalletType_History As New List(Of tb_PalletType_History)

            Dim Temp As New Sy_Temp_AutoNumber
            Dim i As Integer = 0

            ' Each row is saved as its own order. An exception on any row ends the loop, but
            ' earlier rows' orders, new customers and log rows remain, and both buttons stay
            ' enabled. Saving again resumes at the first row not yet saved.
            For i = _savedRows To grdPreviewData.Rows.Count - 1
                ' Each row gets a fresh order index. Order_No is left empty and is read back from
                ' the transaction after saving.
                c_order.Order_Index = Temp.getSys_Value("Order_Index")
                c_order.Order_No = ""
                c_order.Order_Date = Now

                ' Customers are matched by exact name and the first match is used. Quotes are
                ' doubled as in btnImport.
                c_Customer.getPopup_Search(" AND Customer_Name = '" & Convert.ToString(grdPreviewData.Rows(i).Cells("Col_Customer").Value).Replace("'", "''") & "'")

                Dim dt As DataTable = c_Customer.GetDataTable()

                If dt.Rows.Count > 0 Then
                    c_order.Customer_Index = dt.Rows(0)("Customer_Index").ToString
                Else

                    'ADD NEW 
                    Dim c_AutoNumber As New Sy_AutoNumber
                    ' When no customer has this name, one is inserted with new index and id values
                    ' before the order that refers to it is saved.
                    c_order.Customer_Index = c_AutoNumber.getSys_Value("Customer_Index")

                    With c_Customer
                        .Customer_Index = c_order.Customer_Index

                        .Customer_Id = c_AutoNumber.getSys_Value("Customer_Id")
                        .Customer_Name = grdPreviewData.Rows(i).Cells("Col_Customer").Value
                        .Insert_Customer()
                    End With

                End If

                c_order.Supplier_Index = ""
                c_order.Department_Index = ""

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_Delivery_No").Value) Then
                    c_order.Ref_No1 = ""
                Else
                    c_order.Ref_No1 = grdPreviewData.Rows(i).Cells("Col_Delivery_No").Value
                End If

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_MAWB").Value) Then
                    c_order.Ref_No2 = ""
                Else
                    c_order.Ref_No2 = grdPreviewData.Rows(i).Cells("Col_MAWB").Value
                End If

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_HAWB").Value) Then
                    c_order.Ref_No3 = ""
                Else
                    c_order.Ref_No3 = grdPreviewData.Rows(i).Cells("Col_HAWB").Value
                End If

                ' No DBNull check is needed, because LoadDataFromFile writes a string into
                ' Delivery_Adress for every row.
                c_order.Ref_No4 = grdPreviewData.Rows(i).Cells("Col_Delivery_Adress").Value

                c_order.Ref_No5 = ""

                c_order.Str1 = ""
                c_order.Str2 = ""
                c_order.Str3 = ""
                c_order.Str4 = ""

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_DocumentType").Value) Then
                    c_order.Str5 = ""
                Else
                    c_order.Str5 = grdPreviewData.Rows(i).Cells("Col_DocumentType").Value
                End If

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_Comment").Value) Then
                    c_order.Comment = ""
                Else
                    c_order.Comment = grdPreviewData.Rows(i).Cells("Col_Comment").Value
                End If

                ' The document type, item status, package and SKU come from the form's controls,
                ' so every row in one save shares them.
                c_order.DocumentType_Index = Me.cboDocumentType.SelectedValue
                c_order.Str8 = ""

                c_order.PO_No = ""
                c_order.Invoice_No = ""
                c_order.ASN_No = ""

                ' A new item object is made for each row, so the list never holds an item from an
                ' earlier order.
                c_OrderItem = New tb_OrderItem
                Dim c_AutoNumber2 As New Sy_AutoNumber
                c_OrderItem.OrderItem_Index = c_AutoNumber2.getSys_Value("OrderItem_Index")
                c_OrderItem.Order_Index = c_order.Order_Index
                c_OrderItem.Sku_Index = Me.txtSku_Id.Tag
                c_OrderItem.Plan_Qty = 0
                c_OrderItem.Str7 = ""
                c_OrderItem.PO_No = ""
                c_OrderItem.Comment = ""
                c_OrderItem.Str1 = grdPreviewData.Rows(i).Cells("Col_Delivery_Adress").Value

                c_OrderItem.Str3 = ""
                c_OrderItem.Invoice_No = ""

                c_OrderItem.Str5 = ""
                c_OrderItem.Str2 = ""
                c_OrderItem.Str10 = ""

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_Qty").Value) Then
                    c_OrderItem.Qty = 0

                Else
                    ' Qty text that cannot be converted to a number throws, which ends the loop at
                    ' this row.
                    c_OrderItem.Qty = grdPreviewData.Rows(i).Cells("Col_Qty").Value
                End If

                'หน่วยบรรจุสินค้า
                c_OrderItem.Package_Index = Me.cboSKU_Package.SelectedValue

                'อัตราแปลง
                Dim c_SKU As New ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Zero)
                c_OrderItem.Ratio = c_SKU.getRatio(c_OrderItem.Sku_Index, c_OrderItem.Package_Index)
                c_SKU = Nothing

                'จำนวนหลัก
                c_OrderItem.Total_Qty = c_OrderItem.Qty * c_OrderItem.Ratio

                If IsDBNull(grdPreviewData.Rows(i).Cells("Col_Weight").Value) Then
                    c_OrderItem.Weight = 0
                Else
                    c_OrderItem.Weight = grdPreviewData.Rows(i).Cells("Col_Weight").Value
                End If

                c_OrderItem.Flo1 = 0
                c_OrderItem.Volume = 0
                c_OrderItem.PalletType_Index = ""
                c_OrderItem.Pallet_Qty = 0

                c_OrderItem.Plot = ""
                ' CDate throws on an empty or non-date Delivery_Date cell, which ends the loop at
                ' this row.
                c_OrderItem.Lot_No = CDate(grdPreviewData.Rows(i).Cells("Col_Delivery_Date").Value)
                c_OrderItem.ItemStatus_Index = cboItemStatus.SelectedValue
                c_OrderItem.Serial_No = ""

                c_OrderItem.Mfg_Date = Now

                ' This line is reached only after CDate above has succeeded, so Exp_date takes the
                ' cell value for every row that gets this far.
                If IsDate(CDate(grdPreviewData.Rows(i).Cells("Col_Delivery_Date").Value)) Then
                    c_OrderItem.Exp_date = grdPreviewData.Rows(i).Cells("Col_Delivery_Date").Value
                End If

                c_OrderItem.IsMfg_Date = True
                c_OrderItem.IsExp_Date = True
                c_OrderItem.ItemDefinition_Index = ""

                l_OrderItem.Add(c_OrderItem)

                'These must be last line  
                Dim c_transaction As New OrderTransaction(OrderTransaction.enuOperation_Type.ADDNEW, c_order, l_OrderItem, l_PalletType_History)

                _order_index = c_transaction.SaveData()
                _order_No = c_transaction.Order_NO
                c_transaction = Nothing
                l_OrderItem.Clear()

                '////////////// บันทึก Log Transfer Data //////////////
                Dim c_TranferData_Log As New tb_TransferData_Log
                With c_TranferData_Log
                    .TransferData_Log_Index = c_AutoNumber2.getSys_Value("TransferData_Log_Index")
                    .Transfer_Type = "Import Data"
                    .Process_ID = "1"
                    .FileName = _FileName
                    .Transfer_No = _order_No
                    ' Total_Record is the size of the whole preview, so it is the same in every
                    ' log row for the file.
                    .Total_Record = grdPreviewData.Rows.Count
                    .add_date = Now

                    .Insert()
                End With
                ' _savedRows moves on only after both the order and its log row are written. An
                ' exception between them leaves it at i, so the next Save starts again with this
                ' row.
                _savedRows = i + 1
                '////////////// End Log Transfer Data 
            Next

            W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
            ' Both buttons are disabled only after every remaining row has been saved.
            Me.btnImport.Enabled = False
            Me.btnSave.Enabled = False


        Catch ex As Exception

            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LoadDocumentType()
        Dim dt As DataTable
        Dim c_ms_DocumentType As New ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Zero)

        dt = New DataTable

        ' Each order's DocumentType_Index is taken from this list's selected DocumentType_Index.
        c_ms_DocumentType.getDocumentType(1)

        dt = c_ms_DocumentType.DataTable()
        With cboDocumentType
            .DisplayMember = "Description"
            .ValueMember = "DocumentType_Index"
            .DataSource = dt
        End With
    End Sub

    Private Sub LoadItemstatus()
        Dim dt As DataTable
        Dim c_ms_ItemStatus As New ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.Zero)
        dt = New DataTable
        ' Each order item's ItemStatus_Index is taken from this list's selected value.
        c_ms_ItemStatus.getItemStatus()

        dt = c_ms_ItemStatus.DataTable()
        With cboItemStatus
            .DisplayMember = "ItemStatus"
            .ValueMember = "ItemStatus_Index"
            .DataSource = dt
        End With
    End Sub

    Private Sub LoadPackage()
        Dim dt As DataTable = Nothing
        Dim c_SqlCommand As New SQLCommands
        ' The list leaves out the package row whose index is '-1'. Each item's Package_Index, and
        ' with it the Ratio lookup, comes from this list.
        c_SqlCommand.SQLComand("select package_index,Description from ms_package where package_index not in ('-1')")
        dt = c_SqlCommand.GetDataTable()
        With Me.cboSKU_Package
            .DataSource = dt
            .DisplayMember = "Description"
            .ValueMember = "Package_Index"
        End With
    End Sub

    ''' <summary>
    ''' Fills the SKU boxes from the SKU whose index is stored under DEFAULT_Import_SKU_Index. With
    ''' no config row, or no SKU with that index, the boxes stay empty and the Tag stays unset.
    ''' </summary>
    Private Sub Get_Default_SKU_Index()
        Dim c_Config_CustomSetting As New config_CustomSetting
        Dim c_SKU As New ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Zero)
        Dim dt As New DataTable
        Dim i_dt As New DataTable
        Try
            c_Config_CustomSetting.GetConfig_Value("DEFAULT_Import_SKU_Index", "")
            dt = c_Config_CustomSetting.DataTable

            If dt.Rows.Count > 0 Then
                c_SKU.SearchData_ByIndex(dt.Rows(0)("Config_Value").ToString.Trim)
                i_dt = c_SKU.DataTable

                If i_dt.Rows.Count > 0 Then
                    Me.txtSku_Id.Text = i_dt.Rows(0)("Sku_Id").ToString
                    Me.txtSku_Id.Tag = i_dt.Rows(0)("Sku_Index").ToString
                    ' The displayed name comes from the SKU's str1 column.
                    Me.txtSku_Name.Text = i_dt.Rows(0)("str1").ToString

                End If
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            c_Config_CustomSetting = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Preselects the item status stored under DEFAULT_Import_ItemStatus_Index. Only the first
    ''' config row is used, and its value is trimmed.
    ''' </summary>
    Private Sub Get_Default_ItemStatus_Index()
        Dim c_Config_CustomSetting As New config_CustomSetting
        Dim dt As New DataTable

        Try
            c_Config_CustomSetting.GetConfig_Value("DEFAULT_Import_ItemStatus_Index", "")
            dt = c_Config_CustomSetting.DataTable

            If dt.Rows.Count > 0 Then
                Me.cboItemStatus.SelectedValue = dt.Rows(0)("Config_Value").ToString.Trim
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            c_Config_CustomSetting = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Preselects the package stored under DEFAULT_Import_Package_Index. Only the first config row
    ''' is used, and its value is trimmed.
    ''' </summary>
    Private Sub Get_Default_Package_Index()
        Dim c_Config_CustomSetting As New config_CustomSetting
        Dim dt As New DataTable

        Try
            c_Config_CustomSetting.GetConfig_Value("DEFAULT_Import_Package_Index", "")
            dt = c_Config_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                Me.cboSKU_Package.SelectedValue = dt.Rows(0)("Config_Value").ToString.Trim
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            c_Config_CustomSetting = Nothing
        End Try
    End Sub

End Class
