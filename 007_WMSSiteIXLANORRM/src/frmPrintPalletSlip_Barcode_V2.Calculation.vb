' Partial form logic that turns a product's total weight into pallet sticker rows and sticker
' counts, and enables pallet printing when the figures pass. btnCalc_Click drives the flow:
' ValidateCalculate, then a product check, then ValidateTxtForCal, then ClearTextBox, then one row
' per pallet added to table 0 of dsBarcode. Each row's values come from the text boxes together
' with the fields _SKU_NAME, _SKU_ID and _Ratio. Weight is taken off the total one pallet at a
' time until it reaches zero, and the last row carries whatever is left. The sticker totals can
' then be compared with blank storage locations. Calc and ClearDataCalc work on the same text
' boxes and store their results in form fields.
Imports WMS_STD_Master
Imports WMS_STD_Master.clsMaster
Imports WMS_STD_OUTB.clsOUTB_Data
Imports WMS_STD_OUTB_Transport_Datalayer.clsTransportnData
Imports WMS_STD_INB_Barcode.clsInbBarcode
Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the boxes in a fixed order and stops at the first bad one, which gets focus with its
    ''' text selected so the user can retype it. Values only need to be numeric here, so zero and
    ''' negative numbers pass.
    ''' </summary>
    Public Function ValidateTxtForCal() As Boolean
        Try
            If IsNumeric(txtQTY.Text.Trim) = True And txtQTY.Text.Trim <> "" Then
            Else
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้าที่ผลิต")
                txtQTY.Focus()
                txtQTY.SelectAll()
                Return False
            End If
            If IsNumeric(txtItemPerBox.Text.Trim) = True And txtItemPerBox.Text.Trim <> "" Then
            Else
                W_Language.W_MSG_Information("กรุณาระบุจำนวนสินค้า/กล่อง")
                txtItemPerBox.Focus()
                txtItemPerBox.SelectAll()
                Return False
            End If
            If IsNumeric(txtWeightUnit.Text.Trim) = True And txtWeightUnit.Text.Trim <> "" Then
            Else
                W_Language.W_MSG_Information("กรุณาระบุจำนวนน้ำหนัก/หน่วย")
                txtWeightUnit.Focus()
                txtWeightUnit.SelectAll()
                Return False
            End If
            If IsNumeric(txtWeightTotal.Text.Trim) = True And txtWeightTotal.Text.Trim <> "" Then
            Else
                W_Language.W_MSG_Information("กรุณาระบุจำนวนน้ำหนักรวม")
                txtWeightTotal.Focus()
                txtWeightTotal.SelectAll()
                Return False
            End If
            If IsNumeric(txtWeightBox.Text.Trim) = True And txtWeightBox.Text.Trim <> "" Then
            Else
                W_Language.W_MSG_Information("กรุณาระบุจำนวนน้ำหนัก/กล่อง")
                txtWeightBox.Focus()
                txtWeightBox.SelectAll()
                Return False
            End If
            ' The two pallet fields for each pallet size are checked only when that size is
            ' ticked, so an unticked size's boxes may hold anything.
            If chkUsePallet400.Checked Then
                If IsNumeric(txtBoxPerPallet.Text.Trim) = True And txtBoxPerPallet.Text.Trim <> "" Then
                Else
                    W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่อง/พาเลท 400")
                    txtBoxPerPallet.Focus()
                    txtBoxPerPallet.SelectAll()
                    Return False
                End If
                If IsNumeric(txtWeightPallet.Text.Trim) = True And txtWeightPallet.Text.Trim <> "" Then
                Else
                    W_Language.W_MSG_Information("กรุณาระบุจำนวนน้ำหนัก/พาเลท 400")
                    txtWeightPallet.Focus()
                    txtWeightPallet.SelectAll()
                    Return False
                End If
            End If
            If chkUsePallet200.Checked Then
                If IsNumeric(txtBoxPerPallet200.Text.Trim) = True And txtBoxPerPallet200.Text.Trim <> "" Then
                Else
                    W_Language.W_MSG_Information("กรุณาระบุจำนวนกล่อง/พาเลท 200")
                    txtBoxPerPallet200.Focus()
                    txtBoxPerPallet200.SelectAll()
                    Return False
                End If
                If IsNumeric(txtWeightPallet200.Text.Trim) = True And txtWeightPallet200.Text.Trim <> "" Then
                Else
                    W_Language.W_MSG_Information("กรุณาระบุจำนวนน้ำหนัก/พาเลท 200")
                    txtWeightPallet200.Focus()
                    txtWeightPallet200.SelectAll()
                    Return False
                End If
            End If
            ' Every check passed, so the caller may convert each checked box with CDbl without an
            ' exception.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Rejects an empty or non-numeric weight, a zero in any value the calculation divides by,
    ''' and a pallet weight of zero or less.
    ''' </summary>
    Private Function ValidateCalculate() As Boolean
        Try
            ' Pallet weights must be greater than zero, but the other values only need to be
            ' non-zero, so a negative unit weight, box weight or items per box passes this check.
            If Not IsNumeric(txtWeightUnit.Text.Trim) OrElse CDbl(txtWeightUnit.Text.Trim) = 0 Then
                txtWeightUnit.Focus()
                txtWeightUnit.SelectAll()
                W_Language.W_MSG_Information("กรุณากรอกข้อมูลให้ถูกต้อง")
                Return False
            End If
            If Not IsNumeric(txtWeightPallet.Text.Trim) OrElse CDbl(txtWeightPallet.Text.Trim) <= 0 Then
                txtWeightPallet.Focus()
                txtWeightPallet.SelectAll()
                W_Language.W_MSG_Information("กรุณากรอกข้อมูลให้ถูกต้อง")
                Return False
            End If
            If Not IsNumeric(txtWeightPallet200.Text.Trim) OrElse CDbl(txtWeightPallet200.Text.Trim) <= 0 Then
                txtWeightPallet200.Focus()
                txtWeightPallet200.SelectAll()
                W_Language.W_MSG_Information("กรุณากรอกข้อมูลให้ถูกต้อง")
                Return False
            End If
            If Not IsNumeric(txtWeightBox.Text.Trim) OrElse CDbl(txtWeightBox.Text.Trim) = 0 Then
                txtWeightBox.Focus()
                txtWeightBox.SelectAll()
                W_Language.W_MSG_Information("กรุณากรอกข้อมูลให้ถูกต้อง")
                Return False
            End If
            If Not IsNumeric(txtItemPerBox.Text.Trim) OrElse CDbl(txtItemPerBox.Text.Trim) = 0 Then
                txtItemPerBox.Focus()
                txtItemPerBox.SelectAll()
                W_Language.W_MSG_Information("กรุณากรอกข้อมูลให้ถูกต้อง")
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds the sticker rows and counts for the selected product. The print button is enabled
    ''' only on the path that reaches the end. Each early return leaves the button as it was.
    ''' </summary>
    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        Try
            ' This runs before the numeric checks. It needs both pallet weights to be above zero,
            ' and the box weight, the unit weight and items per box to be non-zero, even when only
            ' one pallet size is ticked.
            If Not ValidateCalculate() Then Return
            ' Old rows are removed only after ValidateCalculate passes, so a rejected input keeps
            ' the previous result. A missing product or failed field check leaves the table empty.
            If dsBarcode.Tables(0).Rows.Count > 0 Then
                dsBarcode.Tables(0).Rows.Clear()
            End If
            ' Both the product name and ID must be empty to be rejected. If either one is set, the
            ' calculation continues.
            If _SKU_NAME = "" And _SKU_ID = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกสินค้า")
                Return
            End If
            If ValidateTxtForCal() = True Then
                ' Resets the four result boxes so stale counts are not shown if a later step
                ' fails.
                ClearTextBox()
                Dim drow As DataRow
                Dim StickerTotalPallet As Double = 0
                Dim StickerTotalPallet200 As Double = 0
                ' If no package is selected, the cast yields Nothing and indexing it throws, so
                ' the catch at the end shows the error and no rows are built.
                Dim Package_Name As String = CType(cboPackage.SelectedItem, DataRowView)("Package")
                If chkUsePallet400.Checked = True And chkUsePallet200.Checked = True Then
                    ' The \ operator rounds both weights to whole numbers and divides without a
                    ' remainder. A total of 300 with a 400 pallet weight gives 0, so only small
                    ' pallets are used.
                    StickerTotalPallet = CDbl(txtWeightTotal.Text.Trim) \ CDbl(txtWeightPallet.Text.Trim)
                    If StickerTotalPallet <= 0 Then
                        Dim WeightTotal As Double = CDbl(txtWeightTotal.Text.Trim)
                        ' Each pass adds one small-pallet row and takes one small pallet weight
                        ' off the total, so the count equals the number of rows.
                        Do While WeightTotal > 0
                            StickerTotalPallet200 += 1
                            ' A full small-pallet row is used only while at least one whole
                            ' small pallet weight remains.
                            ' Otherwise the last row carries the leftover weight, with boxes
                            ' rounded up: 100 left at 30 per box gives 4 boxes.
                            If WeightTotal >= CDbl(txtWeightPallet200.Text.Trim) Then
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                ' QTY divides the pallet weight by the unit weight times _Ratio,
                                ' while Total_QTY divides by the unit weight alone. Both are
                                ' stored as formatted text with thousands separators.
                                drow("QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((CDbl(txtWeightPallet200.Text.Trim)), "#,##0.0000")
                                drow("BoxPerPallet") = Format((CDbl(txtBoxPerPallet200.Text.Trim)), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            Else
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((WeightTotal / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((WeightTotal / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((WeightTotal), "#,##0.0000")
                                drow("BoxPerPallet") = Format((Math.Ceiling(WeightTotal / CDbl(txtWeightBox.Text.Trim))), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            End If
                            ' The full small pallet weight is subtracted even after a leftover
                            ' row, which drives the total to zero or below and ends the loop.
                            WeightTotal -= CDbl(txtWeightPallet200.Text.Trim)
                        Loop
                    Else
                        ' The count from the integer division is discarded and rebuilt by counting
                        ' large-pallet rows as they are added.
                        Dim WeightTotal As Double = CDbl(txtWeightTotal.Text.Trim)
                        StickerTotalPallet = 0
                        Do While WeightTotal > 0
                            ' Large pallets are filled while at least one whole large pallet
                            ' weight remains, and the rest goes onto small pallets. With 1000
                            ' total, 400 large and 200 small, this gives 400, 400 and one full
                            ' 200, so 2 large and 1 small. With 1100 total, the 300 left becomes a
                            ' full 200 and a 100 leftover, so 2 large and 2 small.
                            If (WeightTotal - CDbl(txtWeightPallet.Text.Trim)) >= 0 Then
                                StickerTotalPallet += 1
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((CDbl(txtWeightPallet.Text.Trim) / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((CDbl(txtWeightPallet.Text.Trim) / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((CDbl(txtWeightPallet.Text.Trim)), "#,##0.0000")
                                drow("BoxPerPallet") = Format((CDbl(txtBoxPerPallet.Text.Trim)), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                                WeightTotal -= CDbl(txtWeightPallet.Text.Trim)
                            Else
                                ' Only small-pallet rows add to this counter, so the two counts
                                ' stay separate for the location check below.
                                StickerTotalPallet200 += 1
                                If WeightTotal >= CDbl(txtWeightPallet200.Text.Trim) Then
                                    drow = dsBarcode.Tables(0).NewRow
                                    drow("SKU_Name") = _SKU_NAME
                                    drow("QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                    drow("Total_QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                    drow("SKU_ID") = _SKU_ID
                                    drow("Total_Weight") = Format((CDbl(txtWeightPallet200.Text.Trim)), "#,##0.0000")
                                    drow("BoxPerPallet") = Format((CDbl(txtBoxPerPallet200.Text.Trim)), "#,##0")
                                    drow("Package_Name") = Package_Name
                                    dsBarcode.Tables(0).Rows.Add(drow)
                                Else
                                    drow = dsBarcode.Tables(0).NewRow
                                    drow("SKU_Name") = _SKU_NAME
                                    drow("QTY") = Format((WeightTotal / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                    drow("Total_QTY") = Format((WeightTotal / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                    drow("SKU_ID") = _SKU_ID
                                    drow("Total_Weight") = Format((WeightTotal), "#,##0.0000")
                                    drow("BoxPerPallet") = Format((Math.Ceiling(WeightTotal / CDbl(txtWeightBox.Text.Trim))), "#,##0")
                                    drow("Package_Name") = Package_Name
                                    dsBarcode.Tables(0).Rows.Add(drow)
                                End If
                                WeightTotal -= CDbl(txtWeightPallet200.Text.Trim)
                            End If


                        Loop
                    End If
                Else
                    ' Resets the result boxes again on the single-size path. If neither size is
                    ' ticked, no rows are built and both counts stay zero.
                    ClearTextBox()
                    If chkUsePallet400.Checked = True And Not chkUsePallet200.Checked Then

                        Dim Weight400 As Double = CDbl(txtWeightTotal.Text.Trim)
                        StickerTotalPallet = 0
                        ' The counter rises on every pass, so the partial last pallet is counted.
                        ' A total of 900 with a 400 pallet weight gives rows of 400, 400 and 100,
                        ' which is 3 stickers.
                        Do While Weight400 > 0
                            StickerTotalPallet += 1
                            If Weight400 >= CDbl(txtWeightPallet.Text.Trim) Then
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((CDbl(txtWeightPallet.Text.Trim) / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((CDbl(txtWeightPallet.Text.Trim) / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((CDbl(txtWeightPallet.Text.Trim)), "#,##0.0000")
                                drow("BoxPerPallet") = Format((CDbl(txtBoxPerPallet.Text.Trim)), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            Else
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((Weight400 / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((Weight400 / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((Weight400), "#,##0.0000")
                                drow("BoxPerPallet") = Format((Math.Ceiling(Weight400 / CDbl(txtWeightBox.Text.Trim))), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            End If
                            Weight400 -= CDbl(txtWeightPallet.Text.Trim)
                        Loop
                    End If
                    ' Mirrors the large-pallet-only loop using the small pallet's weight and boxes
                    ' per pallet. The last row holds the leftover weight with its box count
                    ' rounded up.
                    If Not chkUsePallet400.Checked And chkUsePallet200.Checked Then
                        Dim Weight200 As Double = CDbl(txtWeightTotal.Text.Trim)
                        Do While Weight200 > 0
                            StickerTotalPallet200 += 1
                            If Weight200 >= CDbl(txtWeightPallet200.Text.Trim) Then
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((CDbl(txtWeightPallet200.Text.Trim) / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((CDbl(txtWeightPallet200.Text.Trim)), "#,##0.0000")
                                drow("BoxPerPallet") = Format((CDbl(txtBoxPerPallet200.Text.Trim)), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            Else
                                drow = dsBarcode.Tables(0).NewRow
                                drow("SKU_Name") = _SKU_NAME
                                drow("QTY") = Format((Weight200 / (CDbl(txtWeightUnit.Text.Trim) * _Ratio)), "#,##0.0000")
                                drow("Total_QTY") = Format((Weight200 / CDbl(txtWeightUnit.Text.Trim)), "#,##0.0000")
                                drow("SKU_ID") = _SKU_ID
                                drow("Total_Weight") = Format((Weight200), "#,##0.0000")
                                drow("BoxPerPallet") = Format((Math.Ceiling(Weight200 / CDbl(txtWeightBox.Text.Trim))), "#,##0")
                                drow("Package_Name") = Package_Name
                                dsBarcode.Tables(0).Rows.Add(drow)
                            End If
                            Weight200 -= CDbl(txtWeightPallet200.Text.Trim)
                        Loop

                    End If
                End If
                ' The Double counts are converted implicitly to text. The location check below
                ' reads them back from these boxes.
                txtStickPallet.Text = StickerTotalPallet
                txtStickPallet200.Text = StickerTotalPallet200
                ' Box stickers are based on the item quantity, not the weight. For example, 1000
                ' items at 24 per box with a _Ratio of 1 gives 41.67, which rounds up to 42.
                txtStickerBox.Text = Math.Ceiling((CDbl(txtQTY.Text.Trim) / (CDbl(txtItemPerBox.Text.Trim) * _Ratio)))
                ' Both counts are already whole numbers, so the total is simply the sum of large
                ' and small pallet stickers.
                txtTotal.Text = Math.Ceiling(CDbl(txtStickPallet.Text.Trim) + CDbl(txtStickPallet200.Text.Trim))
                ' When reserving locations is ticked, the first row of the blank-location table
                ' must offer at least as many LocationHI spaces as large pallets and as many
                ' LocationLow spaces as small pallets. An empty table makes Rows(0) throw, and the
                ' catch then shows the error.
                If chbReserveLocation.Checked Then
                    Dim cls As New clsPrintBarcode
                    Dim dt As New DataTable
                    cls.GetLocationBlank()
                    dt = cls.DataTable
                    ' On a shortfall, the rows and counts stay on screen but printing is disabled
                    ' and the method returns before re-enabling it.
                    If CInt(dt.Rows(0)("LocationHI").ToString) < CInt(txtStickPallet.Text) Then
                        W_Language.W_MSG_Information("พื้นที่ไม่พอจัดเก็บ")
                        txtStickPallet.Focus()
                        txtStickPallet.SelectAll()
                        btnPrintStickerPallet.Enabled = False
                        Return
                    End If
                    ' Small pallets are checked only after the large pallets fit, so the message
                    ' points at whichever count fails first.
                    If CInt(dt.Rows(0)("LocationLow").ToString) < CInt(txtStickPallet200.Text) Then
                        W_Language.W_MSG_Information("พื้นที่ไม่พอจัดเก็บ")
                        txtStickPallet200.Focus()
                        txtStickPallet200.SelectAll()
                        btnPrintStickerPallet.Enabled = False
                        Return
                    End If
                End If

            Else
                Return
            End If
            ' Reached only after a full calculation with no location shortfall, so printing is
            ' allowed only for the rows just built.
            btnPrintStickerPallet.Enabled = True
        Catch ex As Exception
            ' Any exception, including a bad cast or a missing location row, is shown as an error
            ' message, and the print button keeps its previous state.
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Resets only the four output boxes. The input boxes and the rows in dsBarcode are left
    ''' unchanged.
    ''' </summary>
    Public Sub ClearTextBox()
        Try
            txtStickPallet.Text = "0"
            txtStickPallet200.Text = "0"
            txtTotal.Text = "0"
            txtStickerBox.Text = "0"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Derives per-pallet figures from the text boxes into form fields, then writes some of them
    ''' back to the boxes. Non-numeric input counts as zero through IIf.
    ''' </summary>
    Private Sub Calc()
        Try
            _BoxPerPallet = IIf(IsNumeric(txtBoxPerPallet.Text), txtBoxPerPallet.Text, 0)
            _ItemPerBox = IIf(IsNumeric(txtItemPerBox.Text), txtItemPerBox.Text, 0)
            ' _UsePallet is read here but not set, so _TotalItem depends on whatever value it
            ' already holds.
            _TotalItem = (_UsePallet * (_BoxPerPallet * (_ItemPerBox * _Ratio)))
            ' _WeightBox is taken from the total-weight box, and the same value is written back to
            ' that box further down.
            _WeightBox = IIf(IsNumeric(txtWeightTotal.Text), txtWeightTotal.Text, 0)
            ' With 40 boxes per pallet, 12 items per box and 6 in the total-weight box,
            ' _UntiWeight is 6 / 12 = 0.5 and _WeightPallet is 40 × 6 = 240.
            _UntiWeight = (_WeightBox / _ItemPerBox)
            _WeightPallet = (_BoxPerPallet * _WeightBox)
            _StickerBox = (_BoxPerPallet * _UsePallet)
            _TotalItemBox = (_ItemPerBox * _Ratio)
            _TotalItemPallet = (_BoxPerPallet * (_ItemPerBox * _Ratio))
            _ItemPerBoxInPallet = (_ItemPerBox * _BoxPerPallet)
            ' _WeightPallet goes into txtWeightBox and _UntiWeight into txtWeightPallet, so these
            ' boxes hold values the other routines read as box weight and pallet weight.
            txtWeightBox.Text = Format((_WeightPallet), "#,##0.0000")
            txtWeightTotal.Text = Format((_WeightBox), "#,##0.0000")
            txtStickerBox.Text = Format((_StickerBox), "#,##0")
            txtWeightPallet.Text = Format((_UntiWeight), "#,##0.0000")
            txtStickPallet.Text = Format((_UsePallet), "#,##0")
        Catch ex As Exception
            ' The match is on the exact English overflow message text. Any other wording falls
            ' through to showing the raw message.
            Dim sMsg As String = ex.Message
            If sMsg = "Arithmetic operation resulted in an overflow." Then
                W_Language.W_MSG_Error("จำนวนที่คำนวนมากเกินไป")
            Else
                W_Language.W_MSG_Error(ex.Message)
            End If

        End Try
    End Sub



    ''' <summary>
    ''' Sets every input and result box to zero. After this, ValidateCalculate rejects a calculation
    ''' until the weights and items per box are entered again.
    ''' </summary>
    Private Sub ClearDataCalc()
        Me.txtBoxPerPallet.Text = 0
        Me.txtItemPerBox.Text = 0
        Me.txtWeightBox.Text = "0"
        Me.txtWeightTotal.Text = "0"
        Me.txtStickerBox.Text = 0
        Me.txtQTY.Text = 0
        Me.txtBoxPerPallet200.Text = 0
        Me.txtWeightUnit.Text = "0"
        Me.txtWeightPallet.Text = "0"
        Me.txtWeightPallet200.Text = "0"
        Me.txtStickPallet.Text = "0"
        Me.txtStickPallet200.Text = "0"
        Me.txtTotal.Text = "0"
        Me.txtStickerBox.Text = "0"
    End Sub

End Class
