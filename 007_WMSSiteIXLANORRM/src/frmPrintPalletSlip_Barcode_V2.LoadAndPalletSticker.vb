' Lets the user look up a product by code and print pallet QR stickers, with an option to reserve
' storage locations first. Pressing Enter in the product box fills the shared SKU fields, and
' editing that box afterwards clears them, so validation forces a fresh lookup. The print button
' runs ValidateData, optionally reserves locations, and writes a pipe-delimited payload and its QR
' image into each row of dsBarcode. Each payload is also logged against a reservation header, and
' the rows are then sent to a Crystal report. GetLocationBlank refreshes the free-location labels
' on load, after printing and after un-reserving.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Report
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Datalayer
Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports System.IO

Imports WMS_STD_TMM_Report
Imports WMS_STD_OUTB

Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

#Region "Constance "

#End Region

#Region "Attributes "

#End Region

    ''' <summary>
    ''' Any edit to an already resolved product code discards the resolved SKU, package, ratio and
    ''' weight, so a stale index cannot reach printing.
    ''' </summary>
    Private Sub txtSKU_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSKU_ID.TextChanged
        Try
            ' Focus() tries to give the box focus and returns whether it succeeded. Only a focused
            ' box clears the state.
            If txtSKU_ID.Focus = True Then
                ' When _Sku_Index is already empty, nothing was resolved yet and there is nothing
                ' to clear.
                If _Sku_Index <> "" Then
                    cboPackage.DataSource = Nothing
                    lblRatio.Text = "x0"
                    _Sku_Index = ""
                    _Ratio = 0
                    _UntiWeight = 0
                    _Package_Index = ""
                    txtSKU_Name.Text = ""
                    ClearDataCalc()
                    txtSKU_ID.Focus()

                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Enter key triggers a lookup. Ordinary typing falls through to the TextChanged
    ''' handler.
    ''' </summary>
    Private Sub txtSKU_ID_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSKU_ID.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                If txtSKU_ID.Text.Trim <> "" Then
                    Dim clsSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
                    Dim dtb_Sku As New DataTable


                    ' The lookup fills clsSKU.DataTable, and only its first row is used when
                    ' several rows match.
                    clsSKU.getSKU_Detail_BySKU_ID(txtSKU_ID.Text.Trim)
                    dtb_Sku = clsSKU.DataTable
                    If dtb_Sku.Rows.Count > 0 Then
                        ' These shared fields are read later by ValidateData and by the print
                        ' routine to build the QR payload.
                        _SKU_ID = dtb_Sku.Rows(0).Item("Sku_Id").ToString
                        _Sku_Index = dtb_Sku.Rows(0).Item("Sku_Index").ToString
                        _SKU_NAME = dtb_Sku.Rows(0).Item("Str1").ToString
                        txtSKU_Name.Text = _SKU_NAME

                        ' The weight and ratio helpers run only after _Sku_Index is set, because
                        ' both take it as their key.
                        GetWeigthSku(_Sku_Index)
                        GetRatioSKU(_Sku_Index)
                        txtLot.Focus()

                    Else

                        ' When no product matches, the code is selected so the user can retype it
                        ' at once.
                        W_Language.W_MSG_Information("ไม่พบรหัสสินค้า")
                        txtSKU_ID.SelectAll()
                        txtSKU_ID.Focus()
                    End If
                Else
                    W_Language.W_MSG_Information("กรุณากรอกรหัสสินค้า")
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error("xxx" + ex.Message)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Call GetLocationBlank()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first row of the blank-location query into the high and low location labels. When
    ''' the query returns no rows, the labels keep their previous text.
    ''' </summary>
    Private Sub GetLocationBlank()
        Try
            Dim cls As New clsPrintBarcode
            Dim dtb As New DataTable
            Call cls.GetLocationBlank()
            dtb = cls.DataTable
            If dtb.Rows.Count > 0 Then


                lblLocationHI.Text = CType(dtb.Rows.Item(0)("LocationHI"), String)
                lblLocationLow.Text = CType(dtb.Rows.Item(0)("LocationLOW"), String)
                lblLocationIsUseHi.Text = CType(dtb.Rows.Item(0)("LocationIsUseHi"), String)
                lblLocationIsUseLow.Text = CType(dtb.Rows.Item(0)("LocationIsUseLow"), String)

                lblLocationAllHi.Text = CType(dtb.Rows.Item(0)("LocationAllHi"), String)
                lblLocationAllLow.Text = CType(dtb.Rows.Item(0)("LocationAllLow"), String)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs at form load: it shows the free-location counts, locks the derived fields, and reads
    ''' the settings the print path needs.
    ''' </summary>
    Private Sub frmPrintPalletSlip_Barcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call GetLocationBlank()
            Call ReadOnLyControl(True)

            Dim config As New config_CustomSetting

            ' The reserve option starts ticked only when the config value is exactly "1". Any
            ' other value leaves it unticked.
            If config.getConfig_Key_USE("USE_RESERVE_LOCATION") = "1" Then
                chbReserveLocation.Checked = True
            Else
                chbReserveLocation.Checked = False
            End If

            ' _FormatDate_Pallet is used later by ValidateData to format the MFG and EXP dates
            ' shown on the pallet report.
            _FormatDate_Box = appSet.GetValue("FormatDate_Box", GetType(System.String))
            _FormatDate_Pallet = appSet.GetValue("FormatDate_Pallet", GetType(System.String))
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passing True makes the quantity and weight fields read-only and tints them pale yellow.
    ''' Passing False makes them editable and white again.
    ''' </summary>
    Sub ReadOnLyControl(ByVal Bol As Boolean)
        Try


            txtSKU_Name.ReadOnly = Bol
            txtItemPerBox.ReadOnly = Bol
            txtBoxPerPallet.ReadOnly = Bol
            txtBoxPerPallet200.ReadOnly = Bol
            txtWeightUnit.ReadOnly = Bol
            txtWeightUnit.ReadOnly = Bol
            txtQTY.ReadOnly = Bol

            If Bol = True Then
                Dim clsColor As New Color
                clsColor = Color.FromArgb(255, 255, 192)

                txtItemPerBox.BackColor = clsColor
                txtBoxPerPallet.BackColor = clsColor
                txtBoxPerPallet200.BackColor = clsColor
                txtWeightUnit.BackColor = clsColor
                txtWeightBox.BackColor = clsColor
                txtWeightPallet.BackColor = clsColor
                txtWeightUnit.BackColor = clsColor
                txtWeightPallet200.BackColor = clsColor
                txtWeightTotal.BackColor = clsColor
                txtQTY.BackColor = clsColor
            Else
                Dim clsColor As New Color
                clsColor = Color.FromArgb(255, 255, 255)

                txtItemPerBox.BackColor = clsColor
                txtBoxPerPallet.BackColor = clsColor
                txtBoxPerPallet200.BackColor = clsColor
                txtWeightUnit.BackColor = clsColor
                txtWeightUnit.BackColor = clsColor
                txtQTY.BackColor = clsColor

            End If
        Catch ex As Exception
            ' Exceptions are rethrown so the calling handler shows the message.
            Throw ex
        End Try


    End Sub
    ''' <summary>
    ''' Copies the form inputs into the shared fields used for printing, then checks them in order
    ''' and stops at the first failure with a message. If an exception occurs, the error is shown
    ''' and the function returns the default False, so printing does not go ahead.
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
            ' CDbl raises an exception on empty or non-numeric text, which the Catch below turns
            ' into an error message.
            If CDbl(txtItemPerBox.Text.Trim) <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้าต่อกล่อง")
                Return False
            End If
            If CDbl(txtBoxPerPallet.Text.Trim) <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่องต่อพาเลท400")
                Return False
            End If
            If CDbl(txtBoxPerPallet200.Text.Trim) <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่องต่อพาเลท200")
                Return False
            End If

            ' When reserving, the free-location count from GetLocationBlank(0) must cover
            ' _UsePallet. For example, 3 free locations and _UsePallet = 5 fails, and the labels
            ' are refreshed to show the current counts.
            If chbReserveLocation.Checked = True Then


                Dim Qty As Int32 = 0
                Dim cls As New clsPrintBarcode
                Qty = cls.GetLocationBlank(0)
                If Qty < _UsePallet Then
                    W_Language.W_MSG_Information("จำนวนพื้นที่ว่างไม่พอ จำนวนคงเหลือคือ  " & Qty & "")
                    Call GetLocationBlank()
                    Return False
                End If
            End If

            ' A 200-size pallet heavier than 170 kg is rejected. The same 170 kg boundary decides,
            ' during printing, which reservation header a sticker belongs to.
            If CDbl(txtWeightPallet200.Text) > 170 Then
                W_Language.W_MSG_Information("น้ำหนักพาเลท 200 เกินกำหนด 170 Kg.")
                Return False
            End If

            Return True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Validates, asks for confirmation, optionally reserves locations, then builds one QR payload
    ''' per dsBarcode row and prints the whole set as a single report.
    ''' </summary>
    Private Sub btnPrintStickerPallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintStickerPallet.Click
        Try
            Dim _qty As Integer = 0

            If ValidateData() = False Then Exit Sub

            If W_Language.W_MSG_Confirm("ต้องการพิมพ์ Barcode พาเลทใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then

                Dim ReserveChk As String = "0"
                ' lst(0) holds the header returned for the 200 reservation and lst(1) the one for
                ' the 400 reservation. Both stay "0" when nothing is reserved, and items are then
                ' logged against header 0.
                Dim lst As New List(Of String)
                lst.Add(0)
                lst.Add(0)
                If chbReserveLocation.Checked = True Then

                    ' Yes reserves locations and marks the payload with ReserveChk = "1". No
                    ' prints without reserving. Cancel aborts before anything is printed.
                    Select Case MessageBox.Show("ต้องการจองพื้นที่ใช่หรือไม่?", "Msg", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                        Case Windows.Forms.DialogResult.Yes
                            Dim cls As New clsPrintBarcode
                            Dim RunNo As Integer = 0
                            ' The first argument, 0 or 1, selects the 400 or the 200 reservation,
                            ' and the last is the sticker count typed for that size.
                            Call cls.FncLocationReserve(0, 0, CInt(txtStickPallet.Text.Trim))
                            Call cls.FncLocationReserve(1, 0, CInt(txtStickPallet200.Text.Trim))
                            If CInt(txtStickPallet200.Text.Trim) > 0 Then
                                lst(0) = cls.InsertTmpResever(txtSO_No.Text.Trim, txtLot.Text.Trim,
                                                    _SKU_NAME, CInt(200), txtStickPallet200.Text.Trim, _Sku_Index)
                            End If
                            If CInt(txtStickPallet.Text.Trim) > 0 Then
                                lst(1) = cls.InsertTmpResever(txtSO_No.Text.Trim, txtLot.Text.Trim,
                                                  _SKU_NAME, CInt(400), txtStickPallet.Text.Trim, _Sku_Index)
                            End If
                            ReserveChk = "1"
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub

                    End Select

                End If

                ' The selected package index goes into every payload, so a package must be chosen
                ' before printing.
                _Package_Index = CType(cboPackage.SelectedValue, String)


                Dim cr As CrystalDecisions.CrystalReports.Engine.ReportDocument
                cr = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                Try

                    ' The report path is the setting appended directly to the startup folder, so
                    ' the setting must begin with a path separator.
                    cr.Load(Application.StartupPath & appSet.GetValue("PathReport_Pallet", GetType(System.String)))


                    Dim str_Package As String
                    str_Package = (CType(cboPackage.SelectedItem, DataRowView)("Package"))

                    Dim strdata As String
                    strdata = ""


                    ' An empty dsBarcode means nothing has been calculated yet. The user is asked
                    ' to recalculate and the method exits, while Finally still disposes the
                    ' report.
                    If dsBarcode.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To dsBarcode.Tables(0).Rows.Count - 1


                            Dim cls As New clsPrintBarcode
                            dsBarcode.Tables(0).Rows(i).Item("SO_NO") = _SO_No
                            dsBarcode.Tables(0).Rows(i).Item("Ref1") = _Ref1
                            dsBarcode.Tables(0).Rows(i).Item("Ref2") = _Ref2
                            If chkMfgDate.Checked = True Then
                                dsBarcode.Tables(0).Rows(i).Item("MFG_Date") = _MfgDate
                            Else
                                dsBarcode.Tables(0).Rows(i).Item("MFG_Date") = "None"
                            End If
                            If chkExpDate.Checked = True Then
                                dsBarcode.Tables(0).Rows(i).Item("EXP_Date") = _ExpDate
                            Else
                                dsBarcode.Tables(0).Rows(i).Item("EXP_Date") = "None"
                            End If

                            dsBarcode.Tables(0).Rows(i).Item("Ratio") = _Ratio
                            dsBarcode.Tables(0).Rows(i).Item("Lot_NO") = _LotNo

                            ' Builds the payload as pipe-separated fields: 1, 0, the reserve flag,
                            ' SO, lot, Ref1, Ref2, SKU index, package index, QTY, Total_QTY,
                            ' Total_Weight, then the MFG date. Quantities use four decimals, so a
                            ' QTY of 12.5 becomes "12.5000".
                            Dim strData1 As String = "1|0|" + ReserveChk + "|" +
                                                    _SO_No + "|" +
                                                    _LotNo + "|" +
                                                    _Ref1 + "|" +
                                                    _Ref2 + "|" +
                                                    _Sku_Index + "|" +
                                                    _Package_Index + "|" +
                                                    Format(CType(dsBarcode.Tables(0).Rows(i).Item("QTY"), Double), "#0.0000") + "|" +
                                                    Format(CType(dsBarcode.Tables(0).Rows(i).Item("Total_QTY"), Double), "#0.0000") + "|" +
                                                    Format(CType(dsBarcode.Tables(0).Rows(i).Item("Total_Weight"), Double), "#0.0000") + "|" +
                                                    Format(dtpMfgDate.Value, "dd/MM/yyyy") + "|"

                            strdata = strData1
                            ' Adds the EXP date, a GUID with its hyphens removed (32 hex
                            ' characters) so each sticker is unique, and the MFG and EXP tick
                            ' flags as 1 or 0. The dates are always included, even when their flag
                            ' is 0.
                            strdata = strdata & Format(dtpExpDate.Value, "dd/MM/yyyy") & "|" & Guid.NewGuid.ToString().Replace("-", "") & "|" & _
                                                IIf(chkMfgDate.Checked = True, 1, 0) & "|" & IIf(chkExpDate.Checked = True, 1, 0)

                            ' The QR image is stored as bytes in the Barcode column, which the report
                            ' prints. A failed encoding stops the print.
                            dsBarcode.Tables(0).Rows(i).Item("Barcode") = GenQRCodeToByte(strdata)

                            ' Rows weighing 170 kg or less are logged under the 200 header and
                            ' heavier rows under the 400 header.
                            If CDbl(dsBarcode.Tables(0).Rows(i).Item("Total_Weight")) <= 170 Then
                                cls.InsertTmpReseverItem(CInt(lst(0)), strdata)
                            Else
                                cls.InsertTmpReseverItem(CInt(lst(1)), strdata)
                            End If

                            ' Every printed payload is also appended to strPallet.
                            strPallet.Add(strdata)

                        Next

                    Else
                        W_Language.W_MSG_Information("กรุณากดปุ่มคำนวณใหม่อีกครั้ง")
                        Exit Sub
                    End If

                    ' Uses entry 0 of GetNamePrinter, which is the pallet printer.
                    cr.PrintOptions.PrinterName = GetNamePrinter()(0)

                    cr.SetDataSource(dsBarcode)
                    ' Prints one copy of all pages at once, then refreshes the free-location
                    ' labels so they reflect any reservations just made.
                    cr.PrintToPrinter(1, False, 0, 0)

                    Call GetLocationBlank()
                Finally
                    ' Disposes the report whether the method prints, exits early or throws.
                    cr.Dispose()
                End Try

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both box-per-pallet boxes and rejects keystrokes that Check_NumberText
    ''' marks as handled.
    ''' </summary>
    Private Sub txtBoxPerPallet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBoxPerPallet.KeyPress, txtBoxPerPallet200.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtBoxPerPallet.Text)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub txtUsePallet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the pallet-type choice invalidates the calculated figures, so they are cleared.
    ''' </summary>
    Private Sub rdbPalletHI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearDataCalc()
    End Sub

    Private Sub rdbPalletLow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearDataCalc()
    End Sub

    ''' <summary>
    ''' Opens the un-reserve dialog modally, then refreshes the counts because locations may have
    ''' been released.
    ''' </summary>
    Private Sub btnUnReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnReserve.Click

        Try

            Dim frm As New frmUnLocationReserve_V2
            frm.ShowDialog()
            GetLocationBlank()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the first four ValidateData checks only. Pallet counts, free-location and weight checks
    ''' are skipped, and an exception makes it return False.
    ''' </summary>
    Private Function ValidateDataBox() As Boolean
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
            If CDbl(txtItemPerBox.Text.Trim) <= 0 Then
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้าต่อกล่อง")
                Return False
            End If
            Return True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the pallet printer at index 0 and the box printer at index 1. ConfigPrinter.xml
    ''' takes priority when it exists, and the app settings are used otherwise.
    ''' </summary>
    Function GetNamePrinter() As List(Of String)
        Dim lst As New List(Of String)
        If IO.File.Exists(Application.StartupPath & "/ConfigPrinter.xml") Then
            Dim ds As New DataSet
            ds.ReadXml(Application.StartupPath & "/ConfigPrinter.xml")
            ' Only the first row of the XML is read. When that row is missing, the list comes back
            ' empty.
            If ds.Tables(0).Rows.Count > 0 Then
                lst.Add(ds.Tables(0).Rows(0).Item("PALLET"))
                lst.Add(ds.Tables(0).Rows(0).Item("BOX"))
            End If
        Else
            lst.Add(appSet.GetValue("Printer_Name_Pallet", GetType(System.String)))
            lst.Add(appSet.GetValue("Printer_Name_Box", GetType(System.String)))
        End If
        Return lst
    End Function

End Class
