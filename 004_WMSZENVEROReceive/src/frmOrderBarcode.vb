' Collects scanned barcodes into a grid and, on Select, condenses them into one row per SKU, plot
' and status that the caller reads through DataTable. Pressing Enter in the barcode, quantity or
' plot box looks the code up either as a package barcode or as a plain SKU code, depending on the
' USE_BARCODE_PACKAGE setting read at load. setDataSource then appends the result with Qty, Plot
' and Status taken from the form. btn_select_Click sorts the grid's table and walks it through
' GroupSku, GroupPLot and GroupStatus, which share tmpDataSource and write summed rows into
' _dataTable. Cancel leaves DataTable as Nothing.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmOrderBarcode
    ''' <summary>
    ''' Result table that the caller reads after the form closes; it takes its columns from the
    ''' grid's table on Select and is set to Nothing by Cancel.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _Customer_Index As String = ""
    ''' <summary>
    ''' Decides which lookup Enter runs; Load overwrites it from configuration, so a value set
    ''' through the property before loading does not survive.
    ''' </summary>
    Private _USE_BARCODE_PACKAGE As Boolean
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Property USE_BARCODE_PACKAGE() As Boolean
        Get
            Return _USE_BARCODE_PACKAGE
        End Get
        Set(ByVal value As Boolean)
            _USE_BARCODE_PACKAGE = value
        End Set
    End Property

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Try
            ' Handled takes the result of CurrencyOnly, so any key that CurrencyOnly rejects never
            ' reaches the quantity box.
            e.Handled = CurrencyTextBox.CurrencyOnly(txtQty, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' ------Check USE BARCODE PACKAGE-----

            Call SetUSE_BARCODE_PACKAGE()

            ' alway call first
            Dim obj_lang As New W_Language
            obj_lang.SwitchLanguage(Me)

            ' Only the columns defined on the grid are shown, so columns of the bound tables that
            ' have no matching grid column stay hidden.
            grdSku_Detail.AutoGenerateColumns = False
            getItemStatus()


            cbo_Pack.Hide()
            getgrdItemStatus()
            getgrdpackage()
            ' Read again even though SetUSE_BARCODE_PACKAGE queried the same key; this value, not
            ' the column visibility, decides which lookup Enter triggers.
            _USE_BARCODE_PACKAGE = GetUSE_BARCODE_PACKAGE()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' If reading the setting throws, the error is shown and the function falls off its end,
    ''' returning False, so the plain SKU lookup is used.
    ''' </summary>
    Private Function GetUSE_BARCODE_PACKAGE() As Boolean
        Try
            Dim config As New config_CustomSetting
            Return config.getConfig_Key_USE("USE_BARCODE_PACKAGE")


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function

    Private Sub getgrdpackage()
        Dim oms_Package As New ms_Package(ms_Package.enuOperation_Type.Receive)
        Dim odt As New DataTable
        Try
            ' Searched with two empty arguments; the resulting table supplies Description as text
            ' and Package_Index as value.
            oms_Package.SearchData_Click("", "")
            odt = oms_Package.DataTable
            With cbo_Package
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = odt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oms_Package = Nothing
            odt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Errors are rethrown to frmBarcode_Load, which shows them.
    ''' </summary>
    Private Sub getgrdItemStatus()
        Dim oms_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Receive)
        Dim odt As New DataTable
        Try
            oms_ItemStatus.getItemStatus()
            odt = oms_ItemStatus.DataTable
            With cbo_ItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = odt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oms_ItemStatus = Nothing
            odt = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' Same query as getgrdItemStatus, but bound to cboStatus, whose selected value becomes the
    ''' Status of each scanned row.
    ''' </summary>
    Private Sub getItemStatus()
        Dim oms_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Receive)
        Dim odt As New DataTable
        Try
            oms_ItemStatus.getItemStatus()
            odt = oms_ItemStatus.DataTable
            With cboStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = odt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oms_ItemStatus = Nothing
            odt = Nothing

        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' With nothing scanned, the form stays open and _dataTable is left unchanged.
            If grdSku_Detail.RowCount <= 0 Then Exit Sub
            tmpDataSource = CType(grdSku_Detail.DataSource, DataTable)

            ' Column names and types are copied only while _dataTable has no columns, so it
            ' mirrors the grid's table layout.
            If _dataTable.Columns.Count = 0 Then
                For i As Integer = 0 To tmpDataSource.Columns.Count - 1
                    _dataTable.Columns.Add(tmpDataSource.Columns(i).ColumnName, tmpDataSource.Columns(i).DataType)
                Next
            End If

            ' Sorting by Sku_Index, Plot and Status puts equal values next to each other, which
            ' the grouping methods rely on to skip repeats; rows with an empty Sku_Index are left
            ' out.
            Dim rowSku() As DataRow = tmpDataSource.Select("Sku_Index <> ''", "Sku_Index,Plot,Status ASC")
            Dim tmpSku_Index As String = ""
            For Each row As DataRow In rowSku
                Dim Sku_Index As String = row("Sku_Index").ToString
                ' tmpSku_Index holds the previous SKU, so GroupSku finds nothing and returns for
                ' the second and later rows of the same SKU.
                GroupSku(Sku_Index, tmpSku_Index)
                tmpSku_Index = Sku_Index
            Next
            ' Closes only after every group has been written; an exception skips the close and
            ' shows the error instead.
            Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub GroupSku(ByVal Sku_Index As String, ByVal tmpSku_Index As String)
        Try

            ' Rows must equal Sku_Index and differ from tmpSku_Index, so the result is empty when
            ' both are the same, which is how a repeated SKU is skipped; quotes are doubled to
            ' keep the filter valid.
            Dim rowSkuDetail() As DataRow = tmpDataSource.Select("Sku_Index='" & Sku_Index.Replace("'", "''") & "' and Sku_Index <> '" & tmpSku_Index.Replace("'", "''") & "'", "Plot,Status ASC")
            If rowSkuDetail.Length = 0 Then
                Exit Sub
            End If
            ' Starts with a placeholder so the first plot of this SKU is not compared against any
            ' earlier value.
            Dim tmpPlot As String = "temp"

            For Each row As DataRow In rowSkuDetail
                Dim Plot As String = row("Plot").ToString
                GroupPLot(Sku_Index, Plot, tmpPlot)
                tmpPlot = Plot
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub GroupPLot(ByVal Sku_Index As String, ByVal Plot As String, ByVal tmpPlot As String)
        Try
            ' Same skip-repeat filter one level down: returns this SKU's rows for the plot only
            ' when it differs from the previous plot.
            Dim rowSkuDetail() As DataRow = tmpDataSource.Select("Sku_Index='" & Sku_Index.Replace("'", "''") & "' and Plot='" & Plot.Replace("'", "''") & "' and Plot <> '" & tmpPlot.Replace("'", "''") & "'", "Status ASC")
            If rowSkuDetail.Length = 0 Then
                Exit Sub
            End If

            Dim tmpStatus As String = "TempStatus"
            For Each row As DataRow In rowSkuDetail
                Dim Status As String = row("Status").ToString
                GroupStatus(Sku_Index, Plot, Status, tmpStatus)
                tmpStatus = Status
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub GroupStatus(ByVal Sku_Index As String, ByVal Plot As String, ByVal Status As String, ByVal tmpStatus As String)
        Try

            ' Empty when Status equals tmpStatus, so each SKU, plot and status combination is
            ' summed only once.
            Dim rowSkuDetail() As DataRow = tmpDataSource.Select("Sku_Index='" & Sku_Index.Replace("'", "''") & "' and Plot='" & Plot.Replace("'", "''") & "' AND Status='" & Status.Replace("'", "''") & "' and Status <> '" & tmpStatus.Replace("'", "''") & "' ")
            If rowSkuDetail.Length = 0 Then
                Exit Sub
            End If
            Dim IntQty As Double = 0
            Dim i As Integer = 1
            ' Example: rows (A, P1, S1, 2), (A, P1, S1, 3) and (A, P2, S1, 1) give 5 for A/P1/S1
            ' and 1 for A/P2/S1.
            IntQty = CType(tmpDataSource.Compute("Sum(Qty)", "Sku_Index='" & Sku_Index.Replace("'", "''") & "'  AND Plot='" & Plot.Replace("'", "''") & "' and Status='" & Status.Replace("'", "''") & "' "), Double)

            ' The first row of the group carries the total before its values are copied; this also
            ' changes that row's Qty in the grid's table.
            rowSkuDetail(0)("Qty") = IntQty


            ' Positional copy, valid because _dataTable got its columns from tmpDataSource.
            _dataTable.Rows.Add(rowSkuDetail(0).ItemArray)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            ' A caller reading DataTable after Cancel gets Nothing rather than a table.
            _dataTable = Nothing
            Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtBarCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarCode.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ' Same branching as the quantity and plot boxes, so Enter in any of the three runs
                ' the lookup.
                Select Case _USE_BARCODE_PACKAGE
                    Case False

                        LoadBarcodeDetail()
                        'GOTO SET BARCODE Detail 
                    Case True

                        LoadBarcodePackageDetail()
                        ' call function check
                End Select

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadBarcodePackageDetail()
        Try
            If txtBarCode.Text = "" Then Exit Sub
            Dim oTb_Order As New tb_Order
            Dim odt As New DataTable
            ' Val reads the leading number of the text and gives 0 when there is none, so rows are
            ' added with Qty 0.
            Dim DblQty As Double = Val(txtQty.Text)
            Dim Sku_Index As String = ""
            oTb_Order.getSKU_Detail_ByCode_Package(txtBarCode.Text)
            odt = oTb_Order.GetDataTable
            ' With no match, message 300040 is shown and the box is cleared so the next scan
            ' starts empty.
            If odt.Rows.Count = 0 Then
                W_Language.W_MSG_Information_ByIndex(300040)
                txtBarCode.Text = ""
                Exit Sub
            End If
            setDataSource(odt, DblQty)
            txtBarCode.Text = ""

        Catch ex As Exception
            ' Errors go back to the key handler, which shows them.
            Throw ex
        End Try
    End Sub
    Private Sub LoadBarcodeDetail()
        Try
            If txtBarCode.Text = "" Then Exit Sub
            Dim oms_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Receive)
            Dim odt As New DataTable
            Dim DblQty As Double = Val(txtQty.Text)
            Dim Sku_Index As String = ""
            ' Looks the code up as a SKU code, with the other two filter arguments empty.
            oms_SKU.getSKU_Detail_ByCode(txtBarCode.Text, "", "", Sku_Index)
            odt = oms_SKU.GetDataTable
            If odt.Rows.Count = 0 Then
                W_Language.W_MSG_Information_ByIndex("300040")
                txtBarCode.Text = ""
                Exit Sub
            End If
            setDataSource(odt, DblQty)
            txtBarCode.Text = ""

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The grid's table, captured by btn_select_Click and read by the grouping methods.
    ''' </summary>
    Dim tmpDataSource As New DataTable
    Private Sub setDataSource(ByVal odtSku As DataTable, ByVal dblQty As Double)
        Try
            ' Each lookup returns a fresh table, so these three columns are added before any row
            ' is filled; the table must also contain Ratio.
            odtSku.Columns.Add(New DataColumn("Qty", GetType(Double)))
            odtSku.Columns.Add(New DataColumn("Status", GetType(String)))
            odtSku.Columns.Add(New DataColumn("Plot", GetType(String)))
            If grdSku_Detail.RowCount <= 0 Then
                For Each row As DataRow In odtSku.Rows
                    ' Qty is the entered quantity times the row's Ratio, e.g. 2 scanned at a Ratio
                    ' of 12 gives 24.
                    row("Qty") = dblQty * row("Ratio")
                    row("Plot") = txtPlot.Text
                    row("Status") = cboStatus.SelectedValue
                Next
                ' The first scan binds its own table to the grid; later scans add rows to that
                ' table instead.
                grdSku_Detail.DataSource = odtSku
            Else

                Dim odt As New DataTable
                odt = CType(grdSku_Detail.DataSource, DataTable)
                For i As Integer = 0 To odtSku.Rows.Count - 1
                    Dim odtDetail As New DataTable
                    odtDetail = CType(grdSku_Detail.DataSource, DataTable)
                    Dim nRow As DataRow = odtDetail.NewRow
                    odtSku.Rows(i)("Qty") = dblQty * odtSku.Rows(i)("Ratio")
                    odtSku.Rows(i)("Plot") = txtPlot.Text
                    odtSku.Rows(i)("Status") = cboStatus.SelectedValue
                    cbo_Pack.SelectedItem = odtSku.Rows(i)("Package_Index")
                    ' ItemArray is assigned by position, so each scanned table's columns must line
                    ' up with the bound table's, as they do when every scan comes from the same
                    ' lookup.
                    nRow.ItemArray = CType(odtSku.Rows(i).ItemArray.Clone, Object())
                    odtDetail.Rows.Add(nRow)
                Next


            End If

        Catch ex As Exception

            Throw ex
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Try

            If grdSku_Detail.RowCount <= 0 Then Exit Sub
            grdSku_Detail.Rows.RemoveAt(grdSku_Detail.CurrentRow.Index)
            ' Unbinding the emptied grid sends the next scan down the first-scan branch of
            ' setDataSource, which binds a new table.
            If grdSku_Detail.RowCount = 0 Then grdSku_Detail.DataSource = Nothing
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case USE_BARCODE_PACKAGE
                    Case False

                        LoadBarcodeDetail()
                        'GOTO SET BARCODE Detail 
                    Case True

                        LoadBarcodePackageDetail()
                        ' call function check
                End Select
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtPlot_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlot.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case USE_BARCODE_PACKAGE
                    Case False

                        LoadBarcodeDetail()
                        'GOTO SET BARCODE Detail 
                    Case True

                        LoadBarcodePackageDetail()
                        ' call function check
                End Select

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub SetUSE_BARCODE_PACKAGE()
        Dim oConfig_CustomSetting As New config_CustomSetting
        Dim odt As New DataTable
        Try
            ' A row comes back only when the setting's value is 1, and that alone decides whether
            ' the package barcode column is shown.
            oConfig_CustomSetting.GetConfig_Value("USE_BARCODE_PACKAGE", " AND Config_Value = 1 ")
            odt = oConfig_CustomSetting.DataTable
            If odt.Rows.Count > 0 Then
                grdSku_Detail.Columns("col_BarcodePackage").Visible = True
            Else
                grdSku_Detail.Columns("col_BarcodePackage").Visible = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            odt = Nothing
            oConfig_CustomSetting = Nothing
        End Try
    End Sub

    Private Sub grdSku_Detail_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdSku_Detail.CellBeginEdit
        Try
            ' Column names are compared in upper case, so only the package column reaches the
            ' lookup.
            Select Case grdSku_Detail.Columns(e.ColumnIndex).Name.ToUpper
                Case "CBO_PACKAGE"
                    Dim StrSku_Index As String = CStr(grdSku_Detail.Rows(e.RowIndex).Cells("col_Sku_Index").Value)
                    Dim StrPackage_Index As String = CStr(grdSku_Detail.Rows(e.RowIndex).Cells("CBO_PACKAGE").Value)

                    Dim oms_SKU As New ms_SKU(ms_SKU.enuOperation_Type.Receive)
                    Dim odt As New DataTable
                    ' Packages are looked up for this row's SKU and current package, so each row's
                    ' drop-down offers options for its own SKU.
                    oms_SKU.getSKU_PackageReceive(StrSku_Index, StrPackage_Index)
                    odt = oms_SKU.DataTable
                    Dim oCbo As New DataGridViewComboBoxCell
                    With oCbo
                        .DisplayMember = "Package"
                        .ValueMember = "Package_Index"
                        .DataSource = odt
                    End With
                    ' The new cell replaces the row's package cell before editing begins, so the
                    ' drop-down shows the list just loaded.
                    W_Function.SetGridCell(grdSku_Detail.Rows(e.RowIndex), "CBO_PACKAGE", oCbo)
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
