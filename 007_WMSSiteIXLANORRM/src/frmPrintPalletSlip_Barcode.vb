' Drives a screen that prints QR-coded stickers for a product lot, one per pallet or one per box.
' The user picks a product, either from a popup or by typing its ID and pressing Enter, which
' loads its box weight and its package list; choosing a package loads the ratio. Calc turns the
' typed counts into totals held in form fields, and each print handler runs Calc and then a
' validation function that reads those fields before it builds report rows. Pallet printing can
' first reserve empty HI or LOW locations, and each QR payload is a pipe-joined record ending in a
' fresh GUID.
Imports WMS_STD_OUTB.clsOutbound
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_OUTB.clsOutb_Reserv
Imports WMS_STD_OUTB_WithDraw
Imports WMS_STD_OUTB_WithDraw.clsWithDraw
Imports WMS_STD_OUTB_Reserv
Imports System.Configuration
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB

Public Class frmPrintPalletSlip_Barcode

    ''' <summary>
    ''' Reads app.config keys: the date formats, report paths, printer names and QR scale and
    ''' version.
    ''' </summary>
    Dim appSet As New AppSettingsReader

    Dim _Sku_Index As String = ""
    Dim _Package_Index As String = ""
    ''' <summary>
    ''' Multiplier taken from the SKU ratio row for the selected package; it is set only in
    ''' GetPackageSku, and ClearDataCalc leaves it as it is.
    ''' </summary>
    Dim _Ratio As Double = 0
    ''' <summary>
    ''' Weight of one item, derived in Calc as box weight divided by items per box; ValidateData
    ''' rejects the print when it is zero or less.
    ''' </summary>
    Dim _UntiWeight As Double = 0
    Dim _UsePallet As Integer = 0
    Dim _BoxPerPallet As Integer = 0
    Dim _ItemPerBox As Integer = 0
    Dim _TotalItem As Integer = 0
    Dim _WeightBox As Double = 0
    Dim _WeightPallet As Double = 0
    ''' <summary>
    ''' Number of box stickers, boxes per pallet times pallets; the box print loop makes this many
    ''' rows.
    ''' </summary>
    Dim _StickerBox As Integer = 0
    Dim _TotalItemBox As Double = 0
    Dim _TotalItemPallet As Double = 0
    ''' <summary>
    ''' Items per box times boxes per pallet, without the ratio; it is the QTY shown on pallet
    ''' stickers.
    ''' </summary>
    Dim _ItemPerBoxInPallet As Integer = 0

    Dim _SO_No As String = ""
    Dim _LotNo As String = ""
    Dim _SKU_ID As String = ""
    Dim _SKU_NAME As String = ""
    Dim _Ref1 As String = ""
    Dim _Ref2 As String = ""
    Dim _MfgDate As String = ""
    Dim _ExpDate As String = ""
    ''' <summary>
    ''' Date format strings from config, applied to the MFG and EXP text on box and pallet labels;
    ''' the QR payload always uses dd/MM/yyyy instead.
    ''' </summary>
    Dim _FormatDate_Box As String = ""
    Dim _FormatDate_Pallet As String = ""
    Private Sub btnPopup_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopup_SKU.Click
        Try
            Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.SKU, "")
            frm.ShowDialog()

            ' Resets the quantities before the new SKU loads, so totals from the previous SKU
            ' cannot be printed.
            ClearDataCalc()

            _SKU_ID = frm.Sku_ID
            ' Setting the text raises txtSKU_ID_TextChanged, which may clear the old SKU state;
            ' _Sku_Index is assigned only after this, so that reset cannot wipe the new index.
            txtSKU_ID.Text = _SKU_ID
            _Sku_Index = frm.Sku_Index
            _SKU_NAME = frm.Sku_Des_th
            txtSKU_Name.Text = _SKU_NAME

            GetWeigthSku(_Sku_Index)
            GetRatioSKU(_Sku_Index)
            txtLot.Focus()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the box weight for the SKU into txtWeightBox at four decimals. Calc later reads the
    ''' weight back from that text box, so the rounded or user-edited text is what the totals use.
    ''' </summary>
    Private Sub GetWeigthSku(ByVal pSku_index As String)

        Try
            Dim cls As New clsPrintBarcode
            Dim dt As New DataTable
            _WeightBox = cls.GetUntiWeight_BYSku_index(pSku_index)
            txtWeightBox.Text = Format(_WeightBox, "#,##0.0000")

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the SKU's packages to cboPackage and shows the selected package name. _Ratio and
    ''' _Package_Index are filled only when cboPackage_SelectedIndexChanged runs; an empty index
    ''' clears the combo and sets the ratio to zero.
    ''' </summary>
    Private Sub GetRatioSKU(ByVal pSku_index As String)
        Try
            Dim cls As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.All)
            Dim dt As New DataTable
            If pSku_index <> "" Then
                cls.getSKU_Package(pSku_index)
                dt = cls.DataTable
                If dt.Rows.Count > 0 Then
                    With Me.cboPackage
                        .DisplayMember = "Package"
                        .ValueMember = "Package_Index"
                        .DataSource = dt
                    End With

                End If

                lblPackage.Text = CType(cboPackage.SelectedItem, DataRowView)("Package")
            Else
                Me.cboPackage.DataSource = Nothing
                lblRatio.Text = "x0"
                _Ratio = 0

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the ratio for the SKU and package pair; with no ratio row the ratio becomes 0,
    ''' which makes every total in Calc zero and fails validation.
    ''' </summary>
    Private Sub GetPackageSku(ByVal pSKU_Index As String, ByVal pPackage_Index As String)

        Try
            ' Tests the field and not the parameter; both callers pass the same value.
            If _Sku_Index = "" Then
                Exit Sub
            End If

            If pPackage_Index = "" Then
                Exit Sub
            End If

            Dim cls As New WMS_STD_Master_Datalayer.ms_SKURatio(WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.All)
            Dim dt As New DataTable

            cls.SelectData_ByPackage(pSKU_Index, pPackage_Index)
            dt = cls.DataTable
            If dt.Rows.Count > 0 Then
                _Ratio = dt.Rows(0).Item("Ratio")
            Else
                _Ratio = 0
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtUsePallet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsePallet.TextChanged
        Try
            ' IIf evaluates both branches, but the text is only converted to Integer when it is
            ' numeric, so blank or non-numeric text counts as zero pallets.
            _UsePallet = IIf(IsNumeric(txtUsePallet.Text), txtUsePallet.Text, 0)
            txtStickPallet.Text = Format(_UsePallet, "#,##0")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cboPackage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPackage.SelectedIndexChanged
        Try
            ' Focus() tries to move input focus to the combo and returns whether it succeeded, so
            ' the ratio refresh runs only when the combo can take focus.
            If cboPackage.Focus = True Then
                _Package_Index = cboPackage.SelectedValue
                GetPackageSku(_Sku_Index, _Package_Index)
                lblRatio.Text = "x" & _Ratio
                If cboPackage.DataSource Is Nothing Then
                    lblPackage.Text = ""
                Else
                    lblPackage.Text = CType(cboPackage.SelectedItem, DataRowView)("Package")
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Try
            Calc()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Derives every total from the three typed counts, the box weight text and _Ratio. Example: 2
    ''' pallets, 40 boxes per pallet, 12 items per box, ratio 6 and box weight 12.5 give a total of
    ''' 2×40×72 = 5760, pallet weight 500.0000, 80 box stickers, unit weight 1.0417, 72 per box with
    ''' the ratio and 2880 per pallet.
    ''' </summary>
    Private Sub Calc()
        Try


            _UsePallet = IIf(IsNumeric(txtUsePallet.Text), txtUsePallet.Text, 0)
            _BoxPerPallet = IIf(IsNumeric(txtBoxPerPallet.Text), txtBoxPerPallet.Text, 0)
            _ItemPerBox = IIf(IsNumeric(txtItemPerBox.Text), txtItemPerBox.Text, 0)
            ' The product is a Double; assigning it to the Integer field rounds it, and a result
            ' above Integer.MaxValue raises the overflow handled below.
            _TotalItem = _UsePallet * (_BoxPerPallet * (_ItemPerBox * _Ratio))
            _WeightBox = IIf(IsNumeric(txtWeightBox.Text), txtWeightBox.Text, 0)
            ' With zero items per box this Double division gives Infinity or NaN and does not
            ' throw; the validation functions reject items per box of zero or less before they
            ' reach the weight check.
            _UntiWeight = _WeightBox / _ItemPerBox

            _WeightPallet = _BoxPerPallet * _WeightBox
            _StickerBox = (_BoxPerPallet * _UsePallet)
            _TotalItemBox = _ItemPerBox * _Ratio
            _TotalItemPallet = _BoxPerPallet * (_ItemPerBox * _Ratio)
            _ItemPerBoxInPallet = (_ItemPerBox * _BoxPerPallet)

            txtTotalItem.Text = Format(_TotalItem, "#,##0")
            txtWeightPallet.Text = Format(_WeightPallet, "#,##0.0000")
            txtWeightBox.Text = Format(_WeightBox, "#,##0.0000")
            txtStickerBox.Text = Format(_StickerBox, "#,##0")
            txtUntiWeight.Text = Format(_UntiWeight, "#,##0.0000")
            txtStickPallet.Text = Format(_UsePallet, "#,##0")

        Catch ex As Exception
            ' The overflow is recognised by its exact message text and rethrown as an
            ' OverflowException with a Thai message; any other error is rethrown unchanged to the
            ' caller's handler.
            Select Case ex.Message
                Case "Arithmetic operation resulted in an overflow."
                    Throw New OverflowException("จำนวนที่คำนวนมากเกินไป", ex)
                Case Else
                    Throw
            End Select

        End Try
    End Sub
    ''' <summary>
    ''' Resets the calculator fields to one pallet and zero counts; setting txtUsePallet also
    ''' updates txtStickPallet through its TextChanged handler. Unit weight and _Ratio are not reset
    ''' here.
    ''' </summary>
    Private Sub ClearDataCalc()
        txtUsePallet.Text = 1
        txtBoxPerPallet.Text = 0
        txtItemPerBox.Text = 0
        txtWeightPallet.Text = 0
        txtWeightBox.Text = 0
        txtTotalItem.Text = 0
        txtStickerBox.Text = 0
    End Sub
    Private Sub txtSKU_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSKU_ID.TextChanged
        Try
            ' Runs only when the ID box can take focus and a SKU was already chosen. Editing the
            ' ID then drops the old index, ratio, package and totals, so a label cannot pair the
            ' new ID text with the old SKU.
            If txtSKU_ID.Focus = True Then
                If _Sku_Index <> "" Then

                    Me.cboPackage.DataSource = Nothing
                    lblRatio.Text = "x0"
                    _Sku_Index = ""
                    _Ratio = 0
                    _UntiWeight = 0
                    _Package_Index = ""
                    txtSKU_Name.Text = ""
                    lblPackage.Text = ""
                    ClearDataCalc()
                    txtSKU_ID.Focus()

                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub txtSKU_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSKU_ID.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtSKU_ID.Text.Trim <> "" Then
                    Dim cls As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.All)
                    Dim dt As New DataTable

                    ' Looks up the typed ID; the first row gives the ID, index and name (from
                    ' Str1), then the weight and packages load the same way as after the popup.
                    cls.getSKU_Detail_BySKU_ID(txtSKU_ID.Text.Trim)
                    dt = cls.DataTable
                    If dt.Rows.Count > 0 Then
                        _SKU_ID = dt.Rows(0).Item("Sku_Id").ToString
                        _Sku_Index = dt.Rows(0).Item("Sku_Index").ToString
                        _SKU_NAME = dt.Rows(0).Item("Str1").ToString
                        txtSKU_Name.Text = _SKU_NAME
                        GetWeigthSku(_Sku_Index)
                        GetRatioSKU(_Sku_Index)
                        txtLot.Focus()
                    Else
                        W_Language.W_MSG_Information("ไม่พบรหัสสินค้า")
                        txtSKU_ID.SelectAll()
                        txtSKU_ID.Focus()
                    End If
                Else
                    W_Language.W_MSG_Information("กรุณากรอกรหัสสินค้า")
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            GetLocationBlank()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the counts of empty HI and LOW locations from the first row clsPrintBarcode returns;
    ''' with no rows the labels keep their previous text.
    ''' </summary>
    Private Sub GetLocationBlank()

        Try
            Dim cls As New clsPrintBarcode
            Dim dtLocationEmpty As New DataTable
            cls.GetLocationBlank()
            dtLocationEmpty = cls.DataTable
            If dtLocationEmpty.Rows.Count > 0 Then
                lblPalletHi.Text = dtLocationEmpty.Rows(0).Item("LocationHI")
                lblPalletLow.Text = dtLocationEmpty.Rows(0).Item("LocationLOW")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
    Private Sub frmPrintPalletSlip_Barcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            GetLocationBlank()
            ' Reservation starts unchecked and disabled, so the reservation branches in
            ' ValidateData and the pallet print run only once the checkbox is enabled and checked.
            chbReserveLocation.Checked = False
            chbReserveLocation.Enabled = False
            _FormatDate_Box = appSet.GetValue("FormatDate_Box", GetType(String))
            _FormatDate_Pallet = appSet.GetValue("FormatDate_Pallet", GetType(String))

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Captures the header fields, formats the dates with the pallet format and checks the values
    ''' set by the last Calc, in order, stopping at the first failure with a message. If an
    ''' exception is caught, the function ends without a Return and gives False, so printing stops.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Try

            _SO_No = txtSO_No.Text.Trim
            _LotNo = txtLot.Text.Trim
            _Ref1 = txtRef1.Text.Trim
            _Ref2 = ""
            _MfgDate = Format(dtpMfgDate.Value, _FormatDate_Pallet)
            _ExpDate = Format(dtpExpDate.Value, _FormatDate_Pallet)


            If _SO_No = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ SO NO")
                Return False
            End If
            If _Sku_Index = "" Then
                W_Language.W_MSG_Information("กรุณาระบุรหัสสินค้า")
                Return False
            End If

            If _LotNo = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ Lot สินค้า")
                Return False
            End If
            If _ItemPerBox <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้าต่อกล่อง")
                Return False
            End If
            If _BoxPerPallet <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่องต่อพาเลท")
                Return False
            End If
            If _UsePallet <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนพาเลทที่ใช้")
                Return False
            End If
            If _TotalItem <= 0 Then
                W_Language.W_MSG_Information("จำนวนสินค้าน้อยกว่า 0")
                Return False
            End If
            If _UntiWeight <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุน้ำหนักของสินค้า")
                Return False
            End If
            ' With reservation on, the one-argument GetLocationBlank returns the free count for HI
            ' (0) or LOW (1). Fewer free locations than pallets blocks the print and refreshes the
            ' shown counts.
            If chbReserveLocation.Checked = True Then
                Dim _locationblank As Integer = 0
                Dim cls As New clsPrintBarcode
                Dim _pel As Integer = 0
                If rdbPalletLow.Checked = True Then
                    _pel = 1
                End If
                _locationblank = cls.GetLocationBlank(_pel)

                If _locationblank < _UsePallet Then
                    W_Language.W_MSG_Information("จำนวนพื้นที่ว่างไม่พอ จำนวนคงเหลือคือ  " & _locationblank & "")
                    GetLocationBlank()
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Calc runs first because the validation reads the fields it sets; running them the other way
    ''' round would check stale or zero totals.
    ''' </summary>
    Private Sub btnPrintStickerPallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintStickerPallet.Click
        Try
            Calc()
            Dim _ReserveLocation As String = "0"
            If ValidateData() = False Then
                Exit Sub
            End If

            If chbReserveLocation.Checked = True Then
                Dim lresult As DialogResult = MessageBox.Show("ต้องการจองพื้นที่ใช่หรือไม่?", _
                                                    "Msg", _
                                                    MessageBoxButtons.YesNoCancel, _
                                                    MessageBoxIcon.Information)
                ' Yes reserves one location per pallet on the chosen level and marks the payload's
                ' third field "1"; No prints without reserving; Cancel stops before anything
                ' prints.
                Select Case lresult
                    Case DialogResult.Yes
                        Dim cls As New clsPrintBarcode
                        Dim _pel As Integer = 0
                        If rdbPalletHI.Checked = True Then
                            _pel = 0
                        ElseIf rdbPalletLow.Checked = True Then
                            _pel = 1
                        End If

                        cls.FncLocationReserve(_pel, 0, _UsePallet)
                        _ReserveLocation = "1"
                    Case DialogResult.Cancel
                        Exit Sub
                End Select
            End If

            Using ds As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                ' The config path is appended to the startup folder with no separator added, so
                ' the config value must begin with one.
                ds.Load(Application.StartupPath & appSet.GetValue("PathReport_Pallet", GetType(String)))

                Dim _Package_name As String = ""
                Dim dsReport As New dsBarcodePallet
                _Package_name = CType(cboPackage.SelectedItem, DataRowView)("Package")
                ' One row per pallet; the report is printed once as a single copy, so the number
                ' of rows sets the number of stickers.
                For index As Integer = 0 To _UsePallet - 1


                    Dim dr_report As DataRow
                    dr_report = dsReport.Tables(0).NewRow
                    dr_report("SO_NO") = _SO_No
                    dr_report("Lot_NO") = _LotNo
                    dr_report("SKU_Name") = _SKU_NAME
                    dr_report("QTY") = Format(_ItemPerBoxInPallet, "#,##0")
                    dr_report("SKU_ID") = _SKU_ID
                    dr_report("Total_Weight") = Format(_WeightPallet, "#,##0.0000")
                    dr_report("MFG_Date") = _MfgDate
                    dr_report("EXP_Date") = _ExpDate

                    ' Payload fields: 1 for a pallet, 0, reserve flag, SO, lot, Ref1, Ref2, SKU
                    ' index, package index, item count, ratio-weighted count, weight, the two
                    ' dates and a 32-character GUID. The GUID makes each sticker's code unique
                    ' even when the other data matches, and a "|" typed into SO, lot or Ref1 would
                    ' shift the later fields.
                    dr_report("Barcode") = Me.GenQRCodeToByte("1|0|" & _ReserveLocation & "|" & _SO_No & "|" & _LotNo & "|" & _Ref1 & "|" & _Ref2 & _
                              "|" & _Sku_Index & "|" & _Package_Index & "|" & _ItemPerBoxInPallet & "|" & Format(_TotalItemPallet, "#0.0000") & "|" & Format(_WeightPallet, "#0.0000") & "|" & Format(dtpMfgDate.Value, "dd/MM/yyyy") & "|" & Format(dtpExpDate.Value, "dd/MM/yyyy") & "|" & Guid.NewGuid.ToString.Replace("-", ""))
                    dr_report("Ref1") = _Ref1
                    dr_report("Ref2") = _Ref2
                    dr_report("Ratio") = _Ratio
                    dr_report("BoxPerPallet") = Format(_BoxPerPallet, "#,##0")
                    dr_report("Package_Name") = _Package_name
                    dsReport.Tables(0).Rows.Add(dr_report)
                Next

                ds.PrintOptions.PrinterName = appSet.GetValue("Printer_Name_Pallet", GetType(String))

                ds.SetDataSource(dsReport)
                ds.PrintToPrinter(1, False, 0, 0)
            End Using
            ' Refreshes the free-location counts, which a reservation may have reduced.
            GetLocationBlank()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub txtItemPerBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItemPerBox.KeyPress
        Try
            e.Handled = CurrencyTextBox.NumbericOnly(txtItemPerBox, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtBoxPerPallet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBoxPerPallet.KeyPress
        Try
            e.Handled = CurrencyTextBox.NumbericOnly(txtBoxPerPallet, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtUsePallet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUsePallet.KeyPress

        Try
            e.Handled = CurrencyTextBox.NumbericOnly(txtUsePallet, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub rdbPalletHI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPalletHI.CheckedChanged
        ClearDataCalc()

    End Sub

    Private Sub rdbPalletLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPalletLow.CheckedChanged
        ClearDataCalc()
    End Sub

    Private Sub btnUnReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnReserve.Click
        Try
            Dim frm As New frmUnLocationReserve
            frm.ShowDialog()
            GetLocationBlank()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Performs the same checks as ValidateData, with the box date format and without the location
    ''' check, since box printing never reserves anything.
    ''' </summary>
    Private Function ValidateDataBox() As Boolean
        Try

            _SO_No = txtSO_No.Text.Trim
            _LotNo = txtLot.Text.Trim
            _MfgDate = Format(dtpMfgDate.Value, _FormatDate_Box)
            _ExpDate = Format(dtpExpDate.Value, _FormatDate_Box)
            _Ref1 = txtRef1.Text.Trim
            _Ref2 = ""

            If _SO_No = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ SO NO")
                Return False
            End If
            If _Sku_Index = "" Then
                W_Language.W_MSG_Information("กรุณาระบุรหัสสินค้า")
                Return False
            End If

            If _LotNo = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ Lot สินค้า")
                Return False
            End If
            If _ItemPerBox <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้าต่อกล่อง")
                Return False
            End If
            If _BoxPerPallet <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่องต่อพาเลท")
                Return False
            End If
            If _UsePallet <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนพาเลทที่ใช้")
                Return False
            End If
            If _TotalItem <= 0 Then
                W_Language.W_MSG_Information("จำนวนสินค้าน้อยกว่า 0")
                Return False
            End If
            If _UntiWeight <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุน้ำหนักของสินค้า")
                Return False
            End If

            Return True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Function

    Private Sub BtnPrintStickerBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintStickerBox.Click
        Try

            Calc()

            If ValidateDataBox() = False Then
                Exit Sub
            End If

            Using ds As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                ds.Load(Application.StartupPath & appSet.GetValue("PathReport_Box", GetType(String)))

                Dim _Package_name As String = ""

                Dim dsReport As New dsBarcodeBox
                _Package_name = CType(cboPackage.SelectedItem, DataRowView)("Package")
                ' _StickerBox is boxes per pallet times pallets, so 40 boxes on 2 pallets give 80
                ' rows.
                For index As Integer = 0 To _StickerBox - 1


                    Dim dr_report As DataRow
                    dr_report = dsReport.Tables(0).NewRow
                    dr_report("SO_NO") = _SO_No
                    dr_report("Lot_NO") = _LotNo
                    dr_report("SKU_Name") = _SKU_NAME
                    dr_report("QTY") = Format(_ItemPerBox, "#,##0")
                    dr_report("SKU_ID") = _SKU_ID
                    dr_report("MFG_Date") = _MfgDate
                    dr_report("EXP_Date") = _ExpDate
                    dr_report("Ratio") = _Ratio
                    ' Box payload: it starts "0|0|0", so it is marked as a box with no
                    ' reservation, and it carries items per box, the ratio-weighted box count and
                    ' the box weight.
                    dr_report("Barcode") = Me.GenQRCodeToByte("0|0|0|" & _SO_No & "|" & _LotNo & "|" & _Ref1 & "|" & _Ref2 & "|" & _Sku_Index & "|" & _Package_Index & "|" & _ItemPerBox & "|" & Format(_TotalItemBox, "#0.0000") & "|" & Format(_WeightBox, "#0.0000") & "|" & Format(dtpMfgDate.Value, "dd/MM/yyyy") & "|" & Format(dtpExpDate.Value, "dd/MM/yyyy") & "|" & Guid.NewGuid.ToString.Replace("-", ""))
                    dr_report("Package_Name") = _Package_name
                    ' The pallet rows store a formatted string in Total_Weight, but box rows store
                    ' the raw Double.
                    dr_report("Total_Weight") = _WeightBox
                    dsReport.Tables(0).Rows.Add(dr_report)
                Next
                ds.PrintOptions.PrinterName = appSet.GetValue("Printer_Name_Box", GetType(String))

                ds.SetDataSource(dsReport)
                ds.PrintToPrinter(1, False, 0, 0)
            End Using
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Encodes the text in byte mode with the scale and version from config (strings converted
    ''' implicitly), then turns the image into a byte array through its TypeConverter. The image is
    ''' disposed after conversion, so the caller gets only the bytes for the report's Barcode
    ''' column.
    ''' </summary>
    Private Function GenQRCodeToByte(ByVal pText As String) As Byte()
        Try

            Dim qrCodeEncoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
            qrCodeEncoder.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            qrCodeEncoder.QRCodeScale = appSet.GetValue("QRCodeScale", GetType(String))
            qrCodeEncoder.QRCodeVersion = appSet.GetValue("QRCodeVersion", GetType(String))

            Dim img As System.Drawing.Image = qrCodeEncoder.Encode(pText)

            Dim imgtype As System.Type = img.GetType()
            Dim tc As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(imgtype)
            Dim xByte As Byte() = tc.ConvertTo(img, GetType(Byte()))
            img.Dispose()
            Return xByte
        Catch ex As Exception
            ' On failure the exception is passed to the caller, which shows the message and
            ' prints nothing.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Whatever is typed here is replaced on the next Calc, which derives unit weight from the box
    ''' weight.
    ''' </summary>
    Private Sub txtUnitWeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUntiWeight.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtUntiWeight, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chbReserveLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbReserveLocation.CheckedChanged
        Try
            If chbReserveLocation.Checked = True Then
                ReadonlyReserve(True)
            Else
                ReadonlyReserve(False)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the HI or LOW choice, the count labels, refresh and unreserve only while reservation
    ''' is checked.
    ''' </summary>
    Private Sub ReadonlyReserve(ByVal boo As Boolean)
        rdbPalletHI.Enabled = boo
        lblPalletHi.Enabled = boo
        rdbPalletLow.Enabled = boo
        lblPalletLow.Enabled = boo
        btnRefresh.Enabled = boo
        btnUnReserve.Enabled = boo
    End Sub



    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearDataCalc()
        ClearDataHeader()
        txtSO_No.Focus()
    End Sub
    ''' <summary>
    ''' Clearing txtSKU_ID raises its TextChanged handler, which drops the SKU state only under that
    ''' handler's focus and index conditions; both dates reset to the current time.
    ''' </summary>
    Private Sub ClearDataHeader()
        txtSO_No.Text = ""
        txtRef1.Text = ""
        txtSKU_ID.Text = ""
        txtLot.Text = ""
        dtpMfgDate.Value = Now
        dtpExpDate.Value = Now
    End Sub

    Private Sub dtpMfgDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpMfgDate.ValueChanged
    End Sub

    Private Sub btnAutolot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutolot.Click
        ' Builds an 8-character lot: "01" followed by the manufacture date's two-digit day, month
        ' and year.
        txtLot.Text = "01" & Format(dtpMfgDate.Value, "ddMMyy")
    End Sub
End Class
