' Builds a list of stock lines for a withdrawal from scanned barcodes. It works in one of two
' modes fixed at construction: PLAN, where each scan adds a SKU line with the typed quantity,
' plot, status and package, or PICKING, where each scan asks the picking layer for
' location-balance rows and adds the rows it returns. Pressing Enter in the barcode, quantity or
' plot box runs the mode's load routine, which checks stock balance before adding to the grid's
' bound table. Pressing Select groups the grid rows by location balance, SKU, plot and item status
' through four nested Group methods that share tmpDataSource, and puts one summed row per group
' into the DataTable property. Closing any other way in PICKING mode calls
' DELETE_RESERVLOCATIONBALANCE for every grid row that has a location index.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OutB_Datalayer
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Datalayer.PICKING
Public Class frmWithDraw_Barcode

    ''' <summary>
    ''' Chosen once in the constructor. Each Enter handler, btnDel, GroupStatus and FormClosing
    ''' branch on it, and none of those Select Case blocks has an Else, so any other value does
    ''' nothing.
    ''' </summary>
    Enum WithDraw_Mode
        PICKING
        PLAN
    End Enum
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Result read by the caller. It has no columns until Select is first pressed, then gets one
    ''' row per location/SKU/plot/status group. It is set to Nothing when a PICKING form closes
    ''' without Select.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Optional filter for PLAN lookups. When it is non-empty, LoadBarcodeDetail restricts the
    ''' SKU-barcode search to this customer with single quotes doubled; PICKING lookups never read
    ''' it.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Stays True unless Select is pressed, so the cancel button and the window's own close box
    ''' both count as cancelling; FormClosing reads it to decide whether to release PICKING rows.
    ''' </summary>
    Private Cancel As Boolean = True
    Private objStatus As WithDraw_Mode
    Public Sub New(ByVal Operation_Type As WithDraw_Mode)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Only the constructor writes objStatus, so the mode cannot change for the life of the
        ' form.
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Set to the grid's bound table when Select is pressed, and read by all four Group methods,
    ''' which filter it again at each level instead of passing rows down.
    ''' </summary>
    Private tmpDataSource As New DataTable
    Private _USE_BARCODE_PACKAGE As Boolean
    ''' <summary>
    ''' Chooses between SKU-barcode and package-barcode lookups in both modes. frmBarcode_Load
    ''' overwrites it from configuration, so a value set before the form loads does not survive.
    ''' </summary>
    Public Property USE_BARCODE_PACKAGE() As Boolean
        Get
            Return _USE_BARCODE_PACKAGE
        End Get
        Set(ByVal value As Boolean)
            _USE_BARCODE_PACKAGE = value
        End Set
    End Property

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Try
            ' Setting Handled to True drops the keystroke, so txtQty keeps only the characters for
            ' which CurrencyOnly returns False.
            e.Handled = CurrencyTextBox.CurrencyOnly(txtQty, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Function GetUSE_BARCODE_PACKAGE() As Boolean
        Dim objConfig_CustomSetting As config_CustomSetting
        Try
            objConfig_CustomSetting = New config_CustomSetting
            ' If the lookup throws, the error is shown and the function ends without a Return, so
            ' it yields False and package-barcode mode stays off.
            Return objConfig_CustomSetting.getConfig_Key_USE("USE_BARCODE_PACKAGE")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function

    Private Sub frmBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objW_Language As W_Language
            objW_Language = New W_Language(enmLanguage.TH)
            objW_Language.SwitchLanguage(Me, -10)
            objW_Language.SW_Language_Column(Me, grdSku_Detail, -10)

            ' Runs first. An exception here or in getItemStatus jumps to the handler and skips the
            ' remaining steps, including reading the package flag.
            SetUSE_BARCODE_PACKAGE()

            grdSku_Detail.AutoGenerateColumns = False

            getItemStatus()

            ' Uses a different config call from the one that set the column's visibility, so the
            ' column's visibility and the lookup mode are decided separately.
            USE_BARCODE_PACKAGE = GetUSE_BARCODE_PACKAGE()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub SetUSE_BARCODE_PACKAGE()
        Dim objConfig_CustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Try
            ' Visibility depends only on whether any config row matches the key with Config_Value
            ' = 1, not on what that row contains.
            objConfig_CustomSetting.GetConfig_Value("USE_BARCODE_PACKAGE", " AND Config_Value = 1 ")
            dt = objConfig_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                grdSku_Detail.Columns("col_BarcodePackage").Visible = True
            Else
                grdSku_Detail.Columns("col_BarcodePackage").Visible = False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objConfig_CustomSetting = Nothing
        End Try
    End Sub
    Private Sub getItemStatus()
        Dim objItemStatus As ms_ItemStatus = New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Status)
        Dim data As New DataTable

        Try
            ' Binds the status combo so that its SelectedValue is ItemStatus_Index and its Text is
            ' the description; setDataSource copies both into each PLAN row.
            objItemStatus.getItemStatus()
            data = objItemStatus.DataTable
            With cboStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = data
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objItemStatus = Nothing
            data = Nothing
        End Try
    End Sub

    Private Sub getgrdpackage()
        Dim objBarcode As ms_SKU = New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' Reads the barcode still in txtBarCode, so it must run before LoadBarcodeDetail
            ' clears the box; the package flag selects how the barcode is matched.
            objBarcode.getPackage_ByBarcode(txtBarCode.Text, USE_BARCODE_PACKAGE)
            dt = objBarcode.DataTable
            With cbo_Pack
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = dt
            End With
            ' Both combos get the same table, so their lists always hold the same packages;
            ' setDataSource takes the package for new rows from cbo_Pack's SelectedValue.
            With cbo_Package
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objBarcode = Nothing
            dt = Nothing
        End Try

    End Sub
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' With an empty grid the form stays open and the result is left untouched.
            If grdSku_Detail.RowCount <= 0 Then
                Exit Sub
            End If
            tmpDataSource = grdSku_Detail.DataSource
            ' The schema is copied only on the first Select, so _dataTable's column order matches
            ' the grid table and the ItemArray copies in GroupStatus line up by position.
            If _dataTable.Columns.Count = 0 Then
                For i As Integer = 0 To tmpDataSource.Columns.Count - 1
                    _dataTable.Columns.Add(tmpDataSource.Columns(i).ColumnName, tmpDataSource.Columns(i).DataType)
                Next
            End If
            'Group LocationBalance To New Row
            Dim dtLocationBalance As DataRow()
            Dim tmpSLocationBalance_Index As String
            ' Rows with an empty Sku_Index are left out. Sorting by location first makes all rows
            ' of one location adjacent, so passing the previous location lets GroupLocationBalance
            ' skip each repeat. Example: for rows L1, L1, L2, location L1 is grouped from the
            ' first row and L2 from the third.
            dtLocationBalance = tmpDataSource.Select("Sku_Index <> ''", "LocationBalance_Index,Sku_Index,Plot,ItemStatus_Index ASC")
            ' The placeholder only has to differ from the first row's location so that row is
            ' processed. PLAN rows all carry an empty location index from setDataSource, so they
            ' form a single location group.
            tmpSLocationBalance_Index = "tmp"
            For Each dr As DataRow In dtLocationBalance
                Dim LocationBalance_Index As String = dr("LocationBalance_Index").ToString
                GroupLocationBalance(LocationBalance_Index, tmpSLocationBalance_Index)
                tmpSLocationBalance_Index = LocationBalance_Index
            Next

            Cancel = False
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub GroupLocationBalance(ByVal LocationBalance_Index As String, ByVal tmpSLocationBalance_Index As String)
        Try
            Dim drSku As DataRow()
            ' Selects this location's rows sorted by SKU, plot and status. When the location
            ' equals the previous one, the second condition empties the result and the call ends.
            drSku = tmpDataSource.Select("LocationBalance_Index='" & LocationBalance_Index & "' and LocationBalance_Index <> '" & tmpSLocationBalance_Index & "'", "Sku_Index,Plot,ItemStatus_Index ASC")
            If drSku.Length = 0 Then
                Exit Sub
            End If
            ' Starting empty means that rows with an empty Sku_Index, which this select still
            ' includes, return nothing in GroupSku, matching the filter in btn_select_Click.
            Dim tmpSku_Index As String = ""
            For Each dr As DataRow In drSku
                Dim Sku_Index As String = dr("Sku_Index").ToString
                GroupSku(Sku_Index, tmpSku_Index, LocationBalance_Index)
                tmpSku_Index = Sku_Index
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GroupSku(ByVal Sku_Index As String, ByVal tmpSku_Index As String, ByVal LocationBalance_Index As String)
        Try
            Dim drSku As DataRow()
            ' The caller sorts the location's rows by SKU, so every repeat of a SKU comes right
            ' after the first and is skipped here.
            drSku = tmpDataSource.Select("Sku_Index='" & Sku_Index & "' and Sku_Index <> '" & tmpSku_Index & "' and LocationBalance_Index='" & LocationBalance_Index & "'")
            If drSku.Length = 0 Then
                Exit Sub
            End If
            ' GroupSku's select has no sort order, so comparing with the previous plot skips only
            ' plots repeated on consecutive rows; the placeholder lets the first plot through.
            Dim tmpPlot As String = "temp"
            For Each dr As DataRow In drSku
                Dim Plot As String = dr("Plot").ToString
                GroupPLot(Sku_Index, Plot, tmpPlot, LocationBalance_Index)
                tmpPlot = Plot
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GroupPLot(ByVal Sku_Index As String, ByVal Plot As String, ByVal tmpPlot As String, ByVal LocationBalance_Index As String)
        Try
            Dim drPLot As DataRow()
            ' Narrows to one SKU and plot within the location; a plot equal to the previous one
            ' returns nothing and ends the call.
            drPLot = tmpDataSource.Select("Sku_Index='" & Sku_Index & "' and Plot='" & Plot & "' and Plot <> '" & tmpPlot & "' and LocationBalance_Index='" & LocationBalance_Index & "'")
            If drPLot.Length = 0 Then
                Exit Sub
            End If
            ' The placeholder differs from the first status so that status is processed; later
            ' rows pass their predecessor's status, so a status repeated on consecutive rows is
            ' skipped.
            Dim TempStatus As String = "TempStatus"
            For Each dr As DataRow In drPLot
                Dim Status As String = dr("ItemStatus_Index").ToString
                GroupStatus(Sku_Index, Plot, Status, TempStatus, LocationBalance_Index)
                TempStatus = Status
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub GroupStatus(ByVal Sku_Index As String, ByVal Plot As String, ByVal Status As String, ByVal tmpStatus As String, ByVal LocationBalance_Index As String)
        Try
            Dim dr As DataRow()
            ' Finds the group's rows. Only the first is kept and receives the totals, so the other
            ' rows' values in columns that are not summed do not reach the result.
            dr = tmpDataSource.Select("Sku_Index='" & Sku_Index & "' and Plot='" & Plot & "' AND ItemStatus_Index='" & Status & "' and ItemStatus_Index <> '" & tmpStatus & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")

            If dr.Length = 0 Then
                Exit Sub
            End If

            Dim SumQty As Double = 0
            Dim SumTotalQty As Double = 0
            Dim QtyItemOut As Double = 0
            Dim Price_Out As Double = 0
            Dim Weight As Double = 0
            Dim Volume As Double = 0

            Dim tmp As Integer = 1
            ' Both branches write the sums into the first row of the grid's own table before
            ' copying its values, so afterwards the grid also shows that row with group totals.
            ' Example: three PLAN rows with Qty 2, 3 and 5 for the same SKU, plot, status and
            ' location give one result row with Qty 10.
            Select Case objStatus
                Case WithDraw_Mode.PLAN
                    SumQty = tmpDataSource.Compute("Sum(Qty)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    dr(0).Item("Qty") = SumQty
                    _dataTable.Rows.Add(dr(0).ItemArray)

                Case WithDraw_Mode.PICKING
                    SumQty = tmpDataSource.Compute("Sum(Qty)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    ' PICKING also totals Total_Qty, QtyItemOut, WeightOut, VolumeOut and
                    ' Price_Out over the same filter, so each measure in the result row covers the
                    ' whole group, not just its first row.
                    SumTotalQty = tmpDataSource.Compute("Sum(Total_Qty)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    QtyItemOut = tmpDataSource.Compute("Sum(QtyItemOut)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    Weight = tmpDataSource.Compute("Sum(WeightOut)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    Volume = tmpDataSource.Compute("Sum(VolumeOut)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    Price_Out = tmpDataSource.Compute("Sum(Price_Out)", "Sku_Index='" & Sku_Index & "'  AND Plot='" & Plot & "' and ItemStatus_Index='" & Status & "'  and LocationBalance_Index='" & LocationBalance_Index & "'")
                    dr(0).Item("Qty") = SumQty
                    dr(0).Item("Total_Qty") = SumTotalQty
                    dr(0).Item("QtyItemOut") = QtyItemOut
                    dr(0).Item("WeightOut") = Weight
                    dr(0).Item("VolumeOut") = Volume
                    dr(0).Item("Price_Out") = Price_Out
                    _dataTable.Rows.Add(dr(0).ItemArray)

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            ' Setting Cancel before Close makes FormClosing release the PICKING rows.
            Cancel = True
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub txtBarCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarCode.KeyDown
        Try
            ' Key code 13 is Enter. The barcode, quantity and plot boxes all dispatch the same
            ' way, so entry can be finished from any of them.
            If e.KeyCode = 13 Then
                Select Case objStatus
                    Case WithDraw_Mode.PLAN
                        LoadBarcodeDetail()

                    Case WithDraw_Mode.PICKING
                        LoadBarcodeDetail_PICKING()

                End Select
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadBarcodeDetail_PICKING()
        Dim Cancel As Boolean = True
        Try
            ' Nothing happens without a barcode, even when Enter is pressed in the quantity or
            ' plot box.
            If txtBarCode.Text = "" Then
                Exit Sub
            End If

            Dim objWithDraw As New tb_WithdrawItem
            Dim dt As New DataTable
            Dim GetQTY As Double = Val(txtQty.Text)
            Dim SKU_Index As String = ""
            Dim Package_Index As String = ""
            Dim LocationBalance_Index As String = ""
            Dim Total_Qty_Balance As Double = 0
            ' Val yields 0 for text that does not start with a number, and the Qty <= 0 check
            ' below rejects that.
            Dim Qty As Double = Val(txtQty.Text)

            Dim SUM_Qty As Double = 0
            Dim tmp_DT As New DataTable
            ' In SKU-barcode mode the typed quantity is passed in. In package mode, Qty is
            ' replaced after the lookup by the withdraw object's _DBLQTY_WITHDRAW.
            Select Case USE_BARCODE_PACKAGE
                Case False
                    objWithDraw.getSKU_BarcodeForPICK(txtBarCode.Text, "", "", SKU_Index, Qty)
                Case True
                    objWithDraw.getPackage_BarcodeForPICK(txtBarCode.Text, SKU_Index, Qty)
                    Qty = objWithDraw._DBLQTY_WITHDRAW
            End Select
            dt = objWithDraw.GetDataTable
            ' When no row matches, message 300046 is shown and the barcode stays in the box.
            If dt.Rows.Count <= 0 Then
                W_Language.W_MSG_Information(W_Language.GetMessage_Data("300046"))
                Exit Sub
            End If
            tmp_DT = grdSku_Detail.DataSource

            If Not dt.Rows(0).Item("Sku_Index") Is Nothing Then
                SKU_Index = dt.Rows(0).Item("Sku_Index").ToString
                Package_Index = dt.Rows(0).Item("Package_Index").ToString

                Dim Where_Condition As String
                ' Filter handed to the picking layer: the found SKU, the typed plot if any with
                ' quotes doubled, and only balances with Qty_Bal above zero.
                Where_Condition = " AND SKU_Index ='" & SKU_Index & "' "

                If txtPlot.Text <> "" Then
                    Where_Condition &= " AND Plot ='" & Replace(txtPlot.Text, "'", "''") & "' "
                End If
                Where_Condition &= " AND Qty_Bal > 0  "
                Dim objPickingCheck As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.PICKING)
                ' A zero or negative quantity, whether typed or derived from the package, is
                ' refused with message 300011 and the barcode box is cleared.
                If Qty <= 0 Then
                    W_Language.W_MSG_Information_ByIndex("300011")
                    txtBarCode.Text = ""
                    Exit Sub
                End If
                ' The WITHDRAW-type picking object gets the SKU, package, quantity and filter.
                ' When CHEK_QTY_BALANCE returns False the scan is dropped and the barcode cleared;
                ' otherwise fnPICKING supplies the rows added to the grid.
                Dim objPICKING As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.WITHDRAW, SKU_Index, Package_Index, Qty, Where_Condition)

                If Not objPICKING.CHEK_QTY_BALANCE Then
                    txtBarCode.Text = ""
                    Exit Sub
                End If

                Dim dtPICK As New DataTable
                dtPICK = objPICKING.fnPICKING
                setDataSource_PICK(dtPICK)
                txtBarCode.Text = ""


            Else
                W_Language.W_MSG_Information_ByIndex("300040")
                txtBarCode.Text = ""
                Exit Sub
            End If
        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    Private Sub setDataSource_PICK(ByVal odtSku As DataTable)
        Try
            If odtSku.Rows.Count = 0 Then
                Exit Sub
            End If

            ' The first result table becomes the grid's data source. Later results are copied row
            ' by row into it through ItemArray, so every picking result must keep the first one's
            ' column order.
            If grdSku_Detail.RowCount <= 0 Then
                grdSku_Detail.DataSource = odtSku
                Exit Sub
            Else

                Dim dtPick As New DataTable
                dtPick = grdSku_Detail.DataSource
                For i As Integer = 0 To odtSku.Rows.Count - 1
                    Dim dt As New DataTable
                    dt = grdSku_Detail.DataSource
                    Dim dr As DataRow
                    dr = dt.NewRow
                    dr.ItemArray = odtSku.Rows(i).ItemArray.Clone
                    dt.Rows.Add(dr)
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub LoadBarcodeDetail()
        Dim Cancel As Boolean = True
        Try
            If txtBarCode.Text = "" Then
                Exit Sub
            End If

            Dim objSku As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
            Dim objWithDraw As New tb_Withdraw
            Dim dt As New DataTable
            Dim GetQTY As Double = Val(txtQty.Text)
            Dim Where_Condition As String = ""
            ' The customer filter reaches only the SKU-barcode lookup; the package lookup receives
            ' just the barcode.
            If _Customer_Index <> "" Then
                Where_Condition = " AND Customer_Index ='" & Replace(_Customer_Index, "'", "''") & "'"
            End If

            Select Case USE_BARCODE_PACKAGE
                Case False
                    objSku.getSKU_Detail_ByCode(txtBarCode.Text, "", "", Where_Condition)
                Case True
                    objSku.getSKU_Detail_ByCode_Package(txtBarCode.Text)
            End Select


            dt = objSku.GetDataTable
            ' When no SKU is found the method ends without a message and leaves the barcode in the
            ' box.
            If dt.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim SKU_Index As String = ""
            Dim Package_Index As String = ""
            Dim LocationBalance_Index As String = ""
            Dim Total_Qty_Balance As Double = 0
            Dim Total_Qty As Double = Val(txtQty.Text)

            'Check SKU with location Balance
            Dim SUM_Qty As Double = 0
            Dim tmp_DT As New DataTable
            ' The data source is Nothing on the first scan, or after btnDel unbinds an emptied
            ' PLAN grid; in that case only the typed quantity is checked against the balance.
            tmp_DT = grdSku_Detail.DataSource

            If Not dt.Rows(0).Item("Sku_Index") Is Nothing Then
                SKU_Index = dt.Rows(0).Item("Sku_Index").ToString

                Dim Where_Total_Condition As String
                Where_Total_Condition = " AND SKU_Index ='" & SKU_Index & "' "

                If txtPlot.Text <> "" Then
                    Where_Total_Condition &= " AND Plot ='" & Replace(txtPlot.Text, "'", "''") & "' "
                End If
                Dim objPickingBalance As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.PICKING)

                If Not tmp_DT Is Nothing Then
                    Dim count As Double = 0
                    If txtPlot.Text <> "" Then
                        count = tmp_DT.Compute("count(Sku_Index)", "Sku_Index='" & SKU_Index & "' and Plot ='" & Replace(txtPlot.Text, "'", "''") & "'")
                    Else
                        count = tmp_DT.Compute("count(Sku_Index)", "Sku_Index='" & SKU_Index & "'")
                    End If

                    ' Counting first matters because Compute's Sum over no rows returns DBNull,
                    ' which cannot be assigned to a Double.
                    If count <> 0 Then
                        If txtPlot.Text <> "" Then
                            SUM_Qty = tmp_DT.Compute("sum(Qty)", "Sku_Index='" & SKU_Index & "' and Plot ='" & Replace(txtPlot.Text, "'", "''") & "'")
                        Else
                            SUM_Qty = tmp_DT.Compute("sum(Qty)", "Sku_Index='" & SKU_Index & "'")
                        End If
                        ' Total_Qty becomes the typed quantity plus what the grid already holds
                        ' for the same SKU and, if given, the same plot, so separate scans cannot
                        ' together pass the balance.
                        Total_Qty = Total_Qty + SUM_Qty
                    End If
                End If

                Total_Qty_Balance = objPickingBalance.CHEK_SUMQTY_BALANCE(Where_Total_Condition)
                ' Example: a balance of 100, 60 already in the grid and 50 typed give 110 > 100,
                ' so the scan is refused and the message ends with 40, the amount still free.
                If Total_Qty > Total_Qty_Balance Then
                    W_Language.W_MSG_Information(W_Language.GetMessage_Data("300046") & W_Language.GetMessage_Data("300059") & CStr(Total_Qty_Balance - SUM_Qty))
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            'Load DataSource
            setDataSource(dt, GetQTY)

            ' Cleared only after setDataSource, because its getgrdpackage call still reads the
            ' barcode.
            txtBarCode.Text = ""
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub setDataSource(ByVal odtSku As DataTable, ByVal dblQty As Double)
        Try
            If odtSku.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Refreshes the package combos for this barcode and shows the grid's package column
            ' before the new rows take cbo_Pack's SelectedValue.
            getgrdpackage()
            grdSku_Detail.Columns("cbo_Package").Visible = True
            ' These five columns are added without a check, so the lookup table must not already
            ' contain them; Package is added only when it is missing.
            odtSku.Columns.Add(New DataColumn("Qty", GetType(Double)))
            odtSku.Columns.Add(New DataColumn("ItemStatus_Index", GetType(String)))
            odtSku.Columns.Add(New DataColumn("ItemStatus_Description", GetType(String)))
            odtSku.Columns.Add(New DataColumn("Plot", GetType(String)))
            odtSku.Columns.Add(New DataColumn("LocationBalance_Index", GetType(String)))
            If Not odtSku.Columns.Contains("Package") Then
                odtSku.Columns.Add(New DataColumn("Package", GetType(String)))
            End If

            ' The first batch becomes the grid's data source. Later batches are copied by
            ' ItemArray into the bound table, which relies on each lookup returning the same
            ' column order.
            If grdSku_Detail.RowCount <= 0 Then

                For Each dr As DataRow In odtSku.Rows
                    dr("Qty") = dblQty
                    dr("Plot") = txtPlot.Text
                    dr("ItemStatus_Index") = cboStatus.SelectedValue
                    dr("ItemStatus_Description") = cboStatus.Text
                    ' An empty location index makes btn_select_Click treat all PLAN rows as one
                    ' location and group them only by SKU, plot and status.
                    dr("LocationBalance_Index") = ""
                    dr("Package") = cbo_Pack.SelectedValue
                Next
                grdSku_Detail.DataSource = odtSku

            Else
                Dim dt As New DataTable
                dt = grdSku_Detail.DataSource
                For i As Integer = 0 To odtSku.Rows.Count - 1
                    Dim dt2 As New DataTable
                    dt2 = grdSku_Detail.DataSource
                    Dim dr As DataRow
                    dr = dt2.NewRow

                    odtSku.Rows(i).Item("Qty") = dblQty
                    odtSku.Rows(i).Item("Plot") = txtPlot.Text
                    odtSku.Rows(i).Item("ItemStatus_Index") = cboStatus.SelectedValue
                    odtSku.Rows(i).Item("ItemStatus_Description") = cboStatus.Text
                    odtSku.Rows(i).Item("LocationBalance_Index") = ""
                    odtSku.Rows(i).Item("Package") = cbo_Pack.SelectedValue
                    ' Values are filled into odtSku first and then copied, so the new grid row
                    ' receives them by position.
                    dr.ItemArray = odtSku.Rows(i).ItemArray.Clone

                    dt2.Rows.Add(dr)
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Try
            Select Case objStatus
                Case WithDraw_Mode.PLAN
                    If grdSku_Detail.RowCount <= 0 Then
                        Exit Sub
                    End If
                    grdSku_Detail.Rows.RemoveAt(grdSku_Detail.CurrentRow.Index)
                    ' Removing the last row unbinds the grid, so the next scan binds a fresh table
                    ' and LoadBarcodeDetail skips the grid-sum check.
                    If grdSku_Detail.RowCount = 0 Then
                        grdSku_Detail.DataSource = Nothing
                    End If
                Case WithDraw_Mode.PICKING
                    If grdSku_Detail.RowCount <= 0 Then
                        Exit Sub
                    End If
                    ' For a row with a location index, its quantity, weight, volume, item quantity
                    ' and price are read and passed to DELETE_RESERVLOCATIONBALANCE; this must
                    ' happen before RemoveAt takes the row away.
                    If Not grdSku_Detail.CurrentRow.Cells("col_LocationBalance_Index").Value Is Nothing Then
                        Dim objPICK As New PICKING(enmPicking_Type.PICKING)

                        Dim LocationBalance_Index As String = grdSku_Detail.CurrentRow.Cells("col_LocationBalance_Index").Value.ToString
                        Dim Qty As Double = Val(grdSku_Detail.CurrentRow.Cells("Col_Qty").Value)
                        Dim Weight As Double = Val(grdSku_Detail.CurrentRow.Cells("Col_Weight").Value)
                        Dim Volume As Double = Val(grdSku_Detail.CurrentRow.Cells("Col_Volume").Value)
                        Dim Total_Qty As Double = Val(grdSku_Detail.CurrentRow.Cells("col_ItemQty").Value)
                        Dim Price As Double = Val(grdSku_Detail.CurrentRow.Cells("col_Price").Value)
                        objPICK.DELETE_RESERVLOCATIONBALANCE(LocationBalance_Index, Qty, Weight, Volume, Total_Qty, Price)
                    End If
                    grdSku_Detail.Rows.RemoveAt(grdSku_Detail.CurrentRow.Index)
            End Select


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        Try
            If e.KeyCode = 13 Then
                Select Case objStatus
                    Case WithDraw_Mode.PLAN
                        LoadBarcodeDetail()

                    Case WithDraw_Mode.PICKING
                        LoadBarcodeDetail_PICKING()

                End Select
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtPlot_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlot.KeyDown
        Try
            If e.KeyCode = 13 Then
                Select Case objStatus
                    Case WithDraw_Mode.PLAN
                        LoadBarcodeDetail()

                    Case WithDraw_Mode.PICKING
                        LoadBarcodeDetail_PICKING()

                End Select
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmWithDraw_Barcode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Cancel is still True unless Select was pressed, so this runs for the cancel button
            ' and for the window's close box alike.
            If Cancel Then
                Select Case objStatus
                    Case WithDraw_Mode.PICKING
                        ' Each grid row with a location index is released with its own measures,
                        ' the same way btnDel releases a single row.
                        For r As Integer = 0 To grdSku_Detail.RowCount - 1
                            If Not grdSku_Detail.Rows(r).Cells("col_LocationBalance_Index").Value Is Nothing Then
                                Dim objPICK As New PICKING(enmPicking_Type.PICKING)

                                Dim LocationBalance_Index As String = grdSku_Detail.Rows(r).Cells("col_LocationBalance_Index").Value.ToString
                                Dim Qty As Double = Val(grdSku_Detail.Rows(r).Cells("Col_Qty").Value)
                                Dim Weight As Double = Val(grdSku_Detail.Rows(r).Cells("Col_Weight").Value)
                                Dim Volume As Double = Val(grdSku_Detail.Rows(r).Cells("Col_Volume").Value)
                                Dim Total_Qty As Double = Val(grdSku_Detail.Rows(r).Cells("col_ItemQty").Value)
                                Dim Price As Double = Val(grdSku_Detail.Rows(r).Cells("col_Price").Value)
                                objPICK.DELETE_RESERVLOCATIONBALANCE(LocationBalance_Index, Qty, Weight, Volume, Total_Qty, Price)
                            End If
                        Next
                        ' Set to Nothing only in PICKING mode; a cancelled PLAN form leaves the
                        ' table as it was.
                        _dataTable = Nothing
                End Select
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
