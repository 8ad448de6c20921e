' Prints QR-coded box stickers and keeps the form's order, SKU and weight inputs consistent. The
' box-print handler splits a total weight into full boxes and one partial box. It builds one data
' row and one pipe-delimited QR payload per sticker and sends the rows to a Crystal report on the
' configured printer. It reads fields such as _SO_No, _LotNo, _Sku_Index, _Package_Index and
' _Ratio, which the SKU lookup and package selection set beforehand. Key-press handlers limit the
' weight and quantity boxes to numeric input through Check_NumberText.
Imports System.Configuration
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports ThoughtWorks.QRCode.Codec
Imports WMS_STD_Configuration.clsFile
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master_Datalayer.ms_SKU
Imports WMS_STD_OUTB_Reserv_Datalayer.td_Order

Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

#Region "Eventstamp"
    Private Sub BtnPrintStickerBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintStickerBox.Click
        Try
            ' Returns at once when box validation fails, so no dialog or report is created.
            If Not ValidateDataBox() Then Exit Sub
            If W_MSG_Confirm("ต้องการพิมพ์ Barcode กล่องใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then


                ' The Using block disposes the report document after printing, or when an
                ' exception leaves the block.
                Using report As New ReportDocument

                    ' The report path is a configured relative path appended to the application's
                    ' startup folder.
                    report.Load(Application.StartupPath & appSet.GetValue("PathReport_Box", GetType(System.String)))


                    Dim strItem As String = ""

                    Dim Source As New dsBarcodeBox
                    Dim ds As New DataSet
                    Dim _PackageName As String
                    ' The package name comes from the "Package" column of the bound row; the
                    ' selected value also refreshes the shared _Package_Index written into every
                    ' payload.
                    _PackageName = DirectCast(cboPackage.SelectedItem, System.Data.DataRowView).Item("Package")
                    _Package_Index = cboPackage.SelectedValue
                    Dim dt As DataTable = New DataTable
                    Dim dr As DataRow
                    Dim _totalQTYBox As Double = 0
                    ' Clone copies only the typed dataset table's schema, so rows added here match
                    ' the report's expected columns.
                    dt = Source.Tables(0).Clone()
                    Dim _TotalWeight As Double = 0
                    ' The text is converted implicitly to Double; non-numeric input throws and is
                    ' reported by the Catch at the end.
                    _TotalWeight = txtWeightTotal.Text.Trim
                    ' One sticker is made per requested count; each pass decides full or partial
                    ' box from the weight still remaining.
                    For i As Integer = 0 To CInt(txtStickerBox.Text.Trim) - 1
                        ' Flooring the quotient counts the full boxes left in the remaining weight.
                        ' For example, 25 / 10 floors to 2, and 5 / 10 floors to 0, which selects
                        ' the partial-box branch.
                        _totalQTYBox = Math.Floor(_TotalWeight / CDbl(txtWeightBox.Text.Trim()))


                        ' Partial-box branch. Example: remaining 5, box weight 10, unit weight
                        ' 0.5, ratio 1 gives _qty 0.5, _totalqty 10, _qty 0.5*(10/0.5/1)=10, and
                        ' _WeightAll 10*0.5=5. _TotalWeight is not reduced here, so any later
                        ' passes repeat these same values.
                        If _totalQTYBox <= 0 Then

                            Dim _qty As Double = 0
                            Dim _totalqty As Double = 0
                            Dim _WeightAll As Double = 0
                            _qty = _TotalWeight / txtWeightBox.Text.Trim
                            _totalqty = _TotalWeight / txtWeightUnit.Text.Trim
                            _qty = _qty * (txtWeightBox.Text / txtWeightUnit.Text / _Ratio)
                            _WeightAll = _totalqty * txtWeightUnit.Text.Trim

                            dr = dt.NewRow
                            dr.Item("SO_NO") = _SO_No
                            dr.Item("Lot_NO") = _LotNo
                            dr.Item("SKU_Name") = _SKU_NAME
                            dr.Item("QTY") = Format(_qty, "#,##0.0000")
                            dr.Item("Total_QTY") = Format(_totalqty, "#,##0.0000")
                            dr.Item("SKU_ID") = _SKU_ID
                            If chkMfgDate.Checked = True Then
                                dr.Item("MFG_Date") = _MfgDate
                            Else
                                dr.Item("MFG_Date") = "None"
                            End If

                            If chkExpDate.Checked = True Then
                                dr.Item("EXP_Date") = _ExpDate
                            Else
                                dr.Item("EXP_Date") = "None"
                            End If
                            dr.Item("Ratio") = _Ratio
                            'BarCode
                            Dim _str As String = "0|0|0|" & _SO_No & "|" & _LotNo & "|" & _Ref1 & "|" & _Ref2 & "|" & _Sku_Index & "|" & _Package_Index & "|" & Format(_qty, "#0.0000") & "|" & Format(_totalqty, "#0.0000") & "|" & Format(_WeightAll, "#0.0000") & "|" & Format(dtpMfgDate.Value, "dd/MM/yyyy") & "|" & Format(dtpExpDate.Value, "dd/MM/yyyy") & "|"

                            ' A dashless GUID makes each sticker's payload distinct even when all
                            ' other fields match; the last two fields are 1 or 0 for whether each
                            ' date was ticked.
                            Dim pStr As String = _str & Guid.NewGuid().ToString.Replace("-", "") & "|" & IIf(chkMfgDate.Checked = True, 1, 0) & "|" & IIf(chkExpDate.Checked = True, 1, 0)

                            strItem = pStr
                            dr.Item("Barcode") = GenQRCodeToByte(strItem)
                            dr.Item("Package_Name") = _PackageName
                            dr.Item("Total_Weight") = _WeightAll

                            dt.Rows.Add(dr)
                        Else
                            dr = dt.NewRow
                            dr.Item("SO_NO") = _SO_No
                            dr.Item("Lot_NO") = _LotNo
                            dr.Item("SKU_Name") = _SKU_NAME
                            ' A full box shows items per box as QTY and items times _Ratio as
                            ' Total_QTY; for example, 12 items with ratio 6 give 72.
                            dr.Item("QTY") = Format(CDbl(txtItemPerBox.Text.Trim), "#,##0.0000")
                            dr.Item("Total_QTY") = Format(txtItemPerBox.Text.Trim * _Ratio, "#,##0.0000")
                            dr.Item("SKU_ID") = _SKU_ID
                            If chkMfgDate.Checked = True Then
                                dr.Item("MFG_Date") = _MfgDate
                            Else
                                dr.Item("MFG_Date") = "None"
                            End If
                            If chkExpDate.Checked = True Then
                                dr.Item("EXP_Date") = _ExpDate
                            Else
                                dr.Item("EXP_Date") = "None"
                            End If
                            dr.Item("Ratio") = _Ratio
                            'BarCode
                            Dim _str As String = "0|0|0|" & _SO_No & "|" & _LotNo & "|" & _Ref1 & "|" & _Ref2 & "|" & _Sku_Index & "|" & _Package_Index & "|" & Format(CDbl(txtItemPerBox.Text.Trim), "#,##0.0000") & "|" & Format(txtItemPerBox.Text.Trim * _Ratio, "#,##0.0000") & "|"

                            Dim pStr As String = _str & Format(CDbl(txtWeightBox.Text.Trim) & "|" & Format(dtpMfgDate.Value, "dd/MM/yyyy") & "|" & Format(dtpExpDate.Value, "dd/MM/yyyy") & "|" & Guid.NewGuid().ToString.Replace("-", ""), "") & "|" & IIf(chkMfgDate.Checked = True, 1, 0) & "|" & IIf(chkExpDate.Checked = True, 1, 0)

                            strItem = pStr
                            dr.Item("Barcode") = GenQRCodeToByte(strItem)
                            dr.Item("Package_Name") = _PackageName
                            dr.Item("Total_Weight") = CDbl(txtWeightBox.Text.Trim)
                            dt.Rows.Add(dr)
                            ' Deducting one box weight is what eventually makes the floored
                            ' quotient reach zero and switch to the partial branch.
                            _TotalWeight -= txtWeightBox.Text.Trim
                        End If
                        ' Each payload is appended to strBox in the same order the rows are
                        ' printed.
                        strBox.Add(strItem)
                    Next

                    ds.Tables.Add(dt)

                    ' The printer name is the second element returned by GetNamePrinter.
                    report.PrintOptions.PrinterName = GetNamePrinter()(1)
                    report.SetDataSource(ds)


                    ' Prints one copy, uncollated; start and end pages of 0 print the whole
                    ' report.
                    report.PrintToPrinter(1, False, 0, 0)

                End Using

            End If

        Catch ex As Exception
            ' Any failure, including conversion or QR errors, shows its message; if it happens
            ' before printing, nothing is printed.
            W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' A failure is passed to the caller, which shows the message and prints nothing.
    ''' </summary>
    Private Function GenQRCodeToByte(ByVal pText As String) As Byte()
        Try
            Dim encoder As New QRCodeEncoder

            ' Byte mode encodes the payload text as raw bytes.
            encoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
            ' Scale and version are read as strings from configuration and converted implicitly to
            ' the encoder's numeric properties.
            encoder.QRCodeScale = appSet.GetValue("QRCodeScale", GetType(System.String))
            encoder.QRCodeVersion = appSet.GetValue("QRCodeVersion", GetType(System.String))

            Dim img As System.Drawing.Image = encoder.Encode(pText)
            ' The type converter for the image class turns the bitmap into a byte array that can
            ' be stored in the report's Barcode column.
            Dim converter = System.ComponentModel.TypeDescriptor.GetConverter(img.GetType())
            Dim ImageSave As Byte() = CType(converter.ConvertTo(img, GetType(Byte())), Byte())
            ' The image is disposed once its bytes are obtained.
            img.Dispose()
            Return ImageSave
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace for the caller's handler.
            Throw
        End Try

    End Function

#End Region
    ''' <summary>
    ''' One handler serves both pallet-weight boxes, so it reads the text from the sender rather
    ''' than a named control.
    ''' </summary>
    Private Sub txtUnitWeight_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightPallet.KeyPress, txtWeightPallet200.KeyPress
        Try
            ' Check_NumberText returns True to reject the keystroke.
            e.Handled = Check_NumberText(0, e, DirectCast(sender, System.Windows.Forms.TextBox).Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chbReserveLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbReserveLocation.CheckedChanged
        Try
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Calculation fields are cleared before the header, then focus returns to the first input.
        ClearDataCalc()
        ClearDataHeader()
        txtRef1.Focus()
    End Sub
    ''' <summary>
    ''' Only the visible header controls are reset; fields such as _SKU_ID and _Sku_Index keep their
    ''' last values until the next SKU lookup.
    ''' </summary>
    Private Sub ClearDataHeader()
        txtSO_No.Text = ""
        txtRef1.Text = ""
        txtSKU_ID.Text = ""
        txtLot.Text = ""
        txtSKU_Name.Text = ""
        dtpMfgDate.Value = Now
        dtpExpDate.Value = Now


    End Sub

    Private Sub btnAutolot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutolot.Click
        ' The lot is "01" followed by the manufacture date as two-digit day, month and year, eight
        ' characters in all.
        txtLot.Text = "01" & Format(dtpMfgDate.Value, "ddMMyy")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub chkAutoCal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoCal.CheckedChanged
        Try
            ' While auto-calculation is on, the pallet checkboxes are locked so the user cannot
            ' change them.
            chkUsePallet400.Enabled = Not chkAutoCal.Checked
            chkUsePallet200.Enabled = Not chkAutoCal.Checked

            If chkAutoCal.Checked Then
                ' Setting Checked raises the pallet CheckedChanged handlers, which enable both
                ' boxes-per-pallet fields.
                chkUsePallet400.Checked = True
                chkUsePallet200.Checked = True

                ReadOnLyControl(True)
            Else
                ReadOnLyControl(False)
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the SKU field looks up the SKU and fills the shared fields the barcode and weight
    ''' calculations use.
    ''' </summary>
    Private Sub txtSKU_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSKU_ID.Leave
        Try
            Dim sku As New ms_SKU(enuOperation_Type.Load)
            Dim dt As New DataTable

            sku.getSKU_Detail_BySKU_ID(txtSKU_ID.Text.Trim)

            dt = sku.DataTable
            If dt.Rows.Count > 0 Then

                ' The name shown and printed is taken from the Str1 column.
                _SKU_ID = dt.Rows.Item(0).Item("Sku_Id").ToString
                _Sku_Index = dt.Rows.Item(0).Item("Sku_Index").ToString
                _SKU_NAME = dt.Rows.Item(0).Item("Str1").ToString
                txtSKU_Name.Text = _SKU_NAME
                ' _Sku_Index is set first because both the weight and ratio lookups take it as
                ' their key.
                Call GetWeigthSku(_Sku_Index)

                Call GetRatioSKU(_Sku_Index)

                ' When no row is found, the earlier SKU fields stay unchanged and focus is not
                ' moved to the lot field.
                txtLot.Focus()

            End If

        Catch ex As Exception
            W_MSG_Error("yyyy" & ex.Message)
        End Try
    End Sub

    Private Sub chkUsePallet400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUsePallet400.CheckedChanged
        Try
            ' The boxes-per-pallet input is usable only while its pallet size is selected.
            If chkUsePallet400.Checked Then
                txtBoxPerPallet.Enabled = True
            Else
                txtBoxPerPallet.Enabled = False

            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkUsePallet200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUsePallet200.CheckedChanged
        Try
            If chkUsePallet200.Checked Then
                txtBoxPerPallet200.Enabled = True
            Else
                txtBoxPerPallet200.Enabled = False
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtQTY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQTY.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtQTY.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtItemPerBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItemPerBox.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtItemPerBox.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtWeightUnit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightUnit.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtWeightUnit.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtWeightTotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightTotal.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtWeightTotal.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtWeightBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightBox.KeyPress
        Try
            e.Handled = Check_NumberText(0, e, txtWeightBox.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True to block a key. Format 0 accepts digits, Backspace and a single dot; format 1
    ''' accepts digits and Backspace. Any other format value falls through to the default False,
    ''' accepting every key.
    ''' </summary>
    Public Function Check_NumberText(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal value As String) As Boolean
        Try
            Select Case format
                Case 0
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then
                        ' A dot is blocked only when the text already has one; a first dot matches
                        ' no Return and falls out of the Select, so the default False accepts it.
                        If e.KeyChar = "." Then
                            If value.IndexOf(".") >= 0 Then
                                Return True
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If
                Case 1
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
                        Return False
                    End If
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Sub cboPackage_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cboPackage.SelectedValueChanged
        ' Focus returns whether focus could be moved to the combo. Only then are the box and
        ' pallet weights recalculated.
        If cboPackage.Focus() Then
            _Package_Index = cboPackage.SelectedValue

            ' The ratio label is refreshed after this call so it shows _Ratio as it stands once
            ' the package lookup has run.
            Call GetPackageSku(_Sku_Index, _Package_Index)

            lblRatio.Text = "x" & _Ratio

            ' Each recalculation runs only when all its inputs are numeric; otherwise the target
            ' box keeps its old text. Example: 12 items per box, ratio 6, unit weight 0.5 gives a
            ' box weight of 36.
            If IsNumeric(txtItemPerBox.Text.Trim) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                'QTY ต่อกล่อง ต้องใส่ค่า
                txtWeightBox.Text = CDbl((CDbl(txtItemPerBox.Text.Trim) * _Ratio)) * CDbl(txtWeightUnit.Text)

            End If
            If IsNumeric(txtBoxPerPallet.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                ' Example: 40 boxes per pallet with the figures above gives 40*12*6*0.5 = 1440.
                txtWeightPallet.Text = ((CDbl(txtBoxPerPallet.Text) * CDbl(txtItemPerBox.Text) * _Ratio)) * CDbl(txtWeightUnit.Text)
            End If
            If IsNumeric(txtBoxPerPallet200.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightPallet200.Text = ((CDbl(txtBoxPerPallet200.Text) * CDbl(txtItemPerBox.Text) * _Ratio)) * CDbl(txtWeightUnit.Text)
            End If

        Else
            ' Without focus, only the package index and ratio label are updated, and only once the
            ' combo has a data source bound; the weights are left as they are.
            If Not cboPackage.DataSource Is Nothing Then
                _Package_Index = cboPackage.SelectedValue

                Call GetPackageSku(_Sku_Index, _Package_Index)

                lblRatio.Text = "x" & _Ratio
            End If
        End If
    End Sub


End Class
