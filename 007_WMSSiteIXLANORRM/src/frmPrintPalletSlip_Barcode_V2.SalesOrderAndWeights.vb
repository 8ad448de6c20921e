' Loads a production reference's order, SKU, lot, date and quantity data into the pallet-slip
' form, finds or creates the matching SKU master record, and derives unit, box, pallet and total
' weights from the form fields. Pressing Enter in the reference or SO box, or clicking the SO
' button, runs the lookup. The lookup fills the text boxes that the weight routines then read. The
' routines share those fields along with _Sku_Index and _Ratio and recalculate on key-up. The
' figures can be saved to the SKU master, and the box and pallet barcode lines can be exported to
' a text file.
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports VB = Microsoft.VisualBasic

Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

#Region "Member"
    '------------------------ Sku -------------------------

#End Region

    ''' <summary>
    ''' Looks up the reference in txtRef1 by FR_No and fills the header fields from the first
    ''' returned row. It then loads rows for the SO from tmp_DataGenBarcode to settle the SKU. With
    ''' more than one row the user picks from a popup limited to those SKUs; otherwise the single
    ''' SKU is used directly. Unknown SKUs are inserted first, then weights are derived and saved
    ''' through AutoUpdate. Any exception is shown as an error message and is not raised.
    ''' </summary>
    Private Sub btnSo_Click(sender As Object, e As EventArgs) Handles btnSo.Click
        Try

            ArrSku_Index = New List(Of String)
            btnPopup_SKU.Enabled = True

            DtSO = New DataTable
            Dim dt As New DataTable
            ' The IN list starts with one fixed value, so each later index can be appended with a
            ' leading comma and the clause stays well formed when nothing is appended.
            Dim StrCek As String = " AND  ms_Sku.SKU_Index In ('xx'"
            Dim Sku_Index As String
            Dim clsPos As New clsPostgreSQL
            ' Single quotes in the reference are doubled before the value is embedded in the
            ' filter text.
            dt = clsPos.GetDataPO_Datatable(" AND ""FR_No"" = '" & txtRef1.Text.Trim.Replace("'", "''") & "' ")
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
                Exit Sub
            End If

            Dim strMfgDate As String = ""
            Dim strExpDate As String = ""
            With dt.Rows(0)
                txtSO_No.Text = .Item("SO_No").ToString
                txtSKU_ID.Text = .Item("SKU_ID").ToString
                txtLot.Text = .Item("Lot_No").ToString
                txtSKU_Name.Text = .Item("SKU_Name").ToString
                strMfgDate = .Item("MFG_Date").ToString
                strExpDate = .Item("EXP_Date").ToString
                ' MFG_Date is expected as two space-separated tokens, the second in ddMMyy form.
                ' For example, "01 150324" is rebuilt as 15/03/24 and parsed under the current
                ' culture's date rules. Any other shape falls back to today.
                If strMfgDate.Split(CChar(" ")).Length = 2 Then
                    Dim strDate As String = strMfgDate.Split(CChar(" "))(1) 'ดึงค่าวันเวลามา 
                    If strDate.Length = 6 AndAlso IsDate(strDate.Substring(0, 2) & "/" & strDate.Substring(2, 2) & "/" & strDate.Substring(4, 2)) Then 'dd/MM/YY
                        dtpMfgDate.Value = CDate(strDate.Substring(0, 2) & "/" & strDate.Substring(2, 2) & "/" & strDate.Substring(4, 2))
                    Else
                        W_Language.W_MSG_Information("รูปแบบการป้อนข้อมูล วันผลิต ไม่ถูกต้อง " & strMfgDate & " ต้องป้อนเป็น 01 ddMMyy " & vbCrLf & _
                                                "   โปรแกรมจะ Auto ค่าเริ่มต้นวันผลิตเป็นวันที่ปัจจุบัน")
                        dtpMfgDate.Value = Date.Now
                    End If
                Else
                    dtpMfgDate.Value = Date.Now
                End If
                ' Expiry is always reset to three years from now, whatever the manufacturing date
                ' is.
                dtpExpDate.Value = Date.Now.AddYears(3)
                ' Double.Parse throws if Qty is empty or not numeric, and the outer Catch reports
                ' it.
                txtQTY.Text = String.Format("{0:N2}", Double.Parse(.Item("Qty").ToString))
                chkMfgDate.Checked = True
                chkExpDate.Checked = True
                _SKU_NAME = .Item("SKU_Name").ToString
                _SKU_ID = .Item("SKU_ID").ToString
                txtItemPerBox.Text = .Item("box").ToString
            End With

            ' The sticker counters are zeroed on every new lookup.
            txtStickPallet.Text = "0"
            txtStickPallet200.Text = "0"
            txtTotal.Text = "0"
            txtStickerBox.Text = "0"

            Dim objCon As New SqlClient.SqlConnection
            Dim objCmd As New SqlClient.SqlCommand
            Dim objRead As SqlClient.SqlDataReader
            objCon.ConnectionString = WV_ConnectionString
            objCon.Open()
            objCmd.Connection = objCon
            objCmd.CommandText = "SELECT * From tmp_DataGenBarcode Where PO_No = @PO_No"
            objCmd.Parameters.AddWithValue("@PO_No", txtSO_No.Text.Trim)
            objRead = objCmd.ExecuteReader
            ' Load adds these rows to dt, which still holds the FR_No lookup rows, so the row
            ' count tested below covers both sets.
            dt.Load(objRead)
            objCon.Close()
            objCon.Dispose()
            objCmd.Dispose()

            Sku_Index = ""
            ' More than one row means several SKUs may apply. Each one is resolved to a Sku_Index
            ' and added to the IN list that filters the SKU popup.
            If dt.Rows.Count > 1 Then

                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim clsSku As New ms_SKU(ms_SKU.enuOperation_Type.SELECT_BY)
                    Sku_Index = ""
                    clsSku.getSKU_Detail_BySKU_ID(dt.Rows(i).Item("SKU_ID").ToString)
                    If clsSku.DataTable.Rows.Count > 0 Then
                        Sku_Index = clsSku.DataTable.Rows(0).Item("Sku_Index").ToString
                    Else
                        Sku_Index = ""
                    End If


                    ' A SKU_ID that is not in the master is inserted with the row's name, unit and
                    ' product type and fixed defaults for the other arguments, then re-read to get
                    ' its new index. If the insert fails, that SKU is left out of the list.
                    If Sku_Index = "" Then 'เพิ่ม SKU ใหม่
                        If clsSku.AutoInsertSKU(dt.Rows(i).Item("SKU_ID").ToString.Trim, dt.Rows(i).Item("SKU_Name").ToString.Trim, dt.Rows(i).Item("Unit").ToString.Trim, 1, _
                                dt.Rows(i).Item("ProductType_ID").ToString.Trim, "", "", 0, "", 0, 0, 0, "") Then
                            clsSku.getSKU_Detail_BySKU_ID(dt.Rows(i).Item("SKU_ID").ToString.Trim)
                            Sku_Index = clsSku.DataTable.Rows(0).Item("Sku_Index").ToString
                            StrCek += ",'" & Sku_Index & "'"
                        End If
                    Else
                        StrCek += ",'" & Sku_Index & "'"
                    End If
                Next
                StrCek += ")  "

                'SHOW_SKU ------------------------------------------
                Dim SKU_Popup As New frmProduct_Popup_Update(frmProduct_Popup_Update.enuOperation_Type.SEARCH, "")
                SKU_Popup.ConditionSql = StrCek
                SKU_Popup.ShowDialog()

                ' After the popup closes, the calculation fields are cleared and the chosen SKU's
                ' weight and ratio are loaded. The selection replaces the SKU ID and name taken
                ' from the first row.
                ClearDataCalc()
                _SKU_ID = SKU_Popup.Sku_ID
                Me.txtSKU_ID.Text = _SKU_ID
                _Sku_Index = SKU_Popup.Sku_Index
                _SKU_NAME = SKU_Popup.Sku_Des_th
                Me.txtSKU_Name.Text = _SKU_NAME

                GetWeigthSku(_Sku_Index)
                GetRatioSKU(_Sku_Index)

                ' CInt turns a fractional quantity into a whole number here, while WeightUnit and
                ' AutoCalTotalWeight later use CDbl.
                If IsNumeric(txtQTY.Text.Trim) And IsNumeric(txtWeightUnit.Text.Trim) Then
                    txtWeightTotal.Text = CDbl(txtWeightUnit.Text.Trim) * CInt(txtQTY.Text)
                End If

                txtLot.Focus()
            Else
                ' The single-row path follows the same find-or-insert rule, and it also records
                ' the resolved index in ArrSku_Index.
                Dim clsSku As New ms_SKU(ms_SKU.enuOperation_Type.SELECT_BY)
                _Sku_Index = clsSku.getSKU_Index(dt.Rows(0).Item("SKU_ID").ToString.Trim)

                If _Sku_Index = "" Then 'เพิ่ม SKU ใหม่
                    If clsSku.AutoInsertSKU(dt.Rows(0).Item("SKU_ID").ToString.Trim, dt.Rows(0).Item("SKU_Name").ToString.Trim, dt.Rows(0).Item("Unit").ToString.Trim, 1, _
                            dt.Rows(0).Item("ProductType_ID").ToString.Trim, "", "", 0, "", 0, 0, 0, "") Then
                        Me.txtSKU_ID.Text = dt.Rows(0).Item("SKU_ID").ToString.Trim
                        _Sku_Index = clsSku.getSKU_Index(dt.Rows(0).Item("SKU_ID").ToString.Trim)

                    End If
                Else
                    Me.txtSKU_ID.Text = dt.Rows(0).Item("SKU_ID").ToString
                End If

                GetWeigthSku(_Sku_Index)
                GetRatioSKU(_Sku_Index)
                txtLot.Focus()
                ArrSku_Index.Add(_Sku_Index)

            End If
            ' Unit weight comes from the first row. A "weight" of exactly "0" gives 0.00;
            ' otherwise it is the leading digits of the box value divided by the weight. For
            ' example, box "12" and weight "4" give 3.00.
            Dim GetWeightUnit As String = dt.Rows(0)("weight").ToString
            If GetWeightUnit = "0" Then
                txtWeightUnit.Text = String.Format("{0:N2}", Double.Parse(GetWeightUnit))
            Else

                txtWeightUnit.Text = String.Format("{0:N2}", CDbl(getNumber(txtItemPerBox.Text)) / CDbl(String.Format("{0:N2}", Double.Parse(GetWeightUnit))))

            End If


            ' Items per box keeps only the leading digits of the box value, so "24 PCS" becomes
            ' "24". These values are saved to the SKU before the totals are recomputed.
            txtItemPerBox.Text = getNumber(dt.Rows(0).Item("box").ToString)
            AutoUpdate(_Sku_Index, txtItemPerBox.Text, txtWeightUnit.Text)
            AutoCalTotalWeight()
            WeightUnit()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Box and Weight are Doubles, so the text passed in is converted at the call; for example,
    ''' "3.00" arrives as 3.
    ''' </summary>
    Private Sub AutoUpdate(ByVal Sku_Index As String, ByVal Box As Double, ByVal Weight As Double)
        Dim SkuTra As New cls_SKU_Transaction()
        SkuTra.UpdateSkuIxlanor(Sku_Index, Box, Weight)
    End Sub

    ''' <summary>
    ''' Returns the run of digits at the start of str and stops at the first non-digit. For example,
    ''' "12.5" yields "12" and "x12" yields an empty string. An empty input returns 0, which becomes
    ''' "0".
    ''' </summary>
    Private Function getNumber(ByVal str As String) As String
        Dim ReturnStr As String = ""
        If str.Length = 0 Then Return 0
        Try
            For i As Integer = 0 To str.Length - 1
                If IsNumeric(str(i)) Then
                    ReturnStr = ReturnStr & str(i)
                Else
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return ReturnStr
    End Function

    ''' <summary>
    ''' Enter re-runs the lookup, which reads txtRef1 and not this box.
    ''' </summary>
    Private Sub txtSO_No_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSO_No.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSo_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Writes the box and pallet barcode lines held in strBox and strPallet to
    ''' BarcodeTxt\&lt;SO&gt;.txt under the application folder, then opens the file with its default
    ''' shell handler.
    ''' </summary>
    Private Sub btnBarcodeTextfie_Click(sender As Object, e As EventArgs) Handles btnBarcodeTextfie.Click
        Dim FileName As String = Application.StartupPath & "\BarcodeTxt\" & _SO_No & ".txt"
        If IO.Directory.Exists(Application.StartupPath & "\BarcodeTxt") = False Then
            IO.Directory.CreateDirectory(Application.StartupPath & "\BarcodeTxt")
        End If
        ' If a file already exists for the same SO, the new file name gets the current time
        ' (HHmmss) as a prefix, so earlier exports are kept. The writer opens in append mode.
        If IO.File.Exists(FileName) Then
            FileName = Application.StartupPath & "\BarcodeTxt\" & Format(Now, "HHmmss") & _SO_No & ".txt"
        End If
        Dim writer As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FileName, True)
        writer.WriteLine("Barcode Box")
        For Each Ln As String In strBox
            writer.WriteLine(Ln)
        Next
        writer.WriteLine("Barcode Pallet")
        For Each Ln As String In strPallet
            writer.WriteLine(Ln)
        Next
        writer.Close()
        Process.Start(FileName)
    End Sub


    '--------------------- Caculate ----------------------------------------------
    Private Sub txtWeightUnit_KeyUp(sender As Object, e As KeyEventArgs) Handles txtWeightUnit.KeyUp
        Try
            WeightUnit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every derived weight from the current text. Total is unit × qty, box is items per
    ''' box × _Ratio × unit, and pallet is boxes per pallet × items per box × _Ratio × unit. For
    ''' example, unit 0.5, qty 100, 12 per box, ratio 1 and 40 boxes per pallet give 50.00, 6.00 and
    ''' 240.00. Each figure is written only when the values its condition checks are numeric;
    ''' otherwise the old value stays.
    ''' </summary>
    Private Sub WeightUnit()
        Try
            ' A blank unit weight leaves all derived fields untouched.
            If txtWeightUnit.Text.Trim = "" Then
                Exit Sub
            End If
            If IsNumeric(txtQTY.Text.Trim) And IsNumeric(txtWeightUnit.Text.Trim) Then
                txtWeightTotal.Text = String.Format("{0:N2}", CDbl(txtWeightUnit.Text.Trim) * CDbl(txtQTY.Text))
            End If

            If IsNumeric(txtItemPerBox.Text.Trim) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightBox.Text = String.Format("{0:N2}", CDbl(txtItemPerBox.Text.Trim) * _Ratio * CDbl(txtWeightUnit.Text))
            End If

            If IsNumeric(txtBoxPerPallet.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) Then
                txtWeightPallet.Text = String.Format("{0:N2}", CDbl(txtBoxPerPallet.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text))
            End If

            ' The same formula applies to the second pallet count in txtBoxPerPallet200.
            If IsNumeric(txtBoxPerPallet200.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) Then
                txtWeightPallet200.Text = String.Format("{0:N2}", CDbl(txtBoxPerPallet200.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text))
            End If
        Catch ex As Exception
            ' Errors are rethrown for the calling handler to report.
            Throw ex
        End Try

    End Sub

    Private Sub txtQTY_KeyUp(sender As Object, e As KeyEventArgs) Handles txtQTY.KeyUp
        Try
            AutoCalTotalWeight()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes only the total weight, assigned as a raw number without the N2 formatting that
    ''' WeightUnit applies.
    ''' </summary>
    Private Sub AutoCalTotalWeight()
        Try
            If IsNumeric(txtQTY.Text.Trim) And IsNumeric(txtWeightUnit.Text.Trim) Then
                txtWeightTotal.Text = CDbl(txtWeightUnit.Text.Trim) * CDbl(txtQTY.Text)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates the box weight and both pallet weights with the WeightUnit formulas, but leaves
    ''' the results unformatted.
    ''' </summary>
    Private Sub txtItemPerBox_KeyUp(sender As Object, e As KeyEventArgs) Handles txtItemPerBox.KeyUp
        Try
            If IsNumeric(txtItemPerBox.Text.Trim) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightBox.Text = CDbl(txtItemPerBox.Text.Trim) * _Ratio * CDbl(txtWeightUnit.Text)
            End If

            If IsNumeric(txtBoxPerPallet.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightPallet.Text = CDbl(txtBoxPerPallet.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text)
            End If

            If IsNumeric(txtBoxPerPallet200.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightPallet200.Text = CDbl(txtBoxPerPallet200.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first pallet weight depends on this field.
    ''' </summary>
    Private Sub txtBoxPerPallet_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBoxPerPallet.KeyUp
        Try

            If IsNumeric(txtBoxPerPallet.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightPallet.Text = CDbl(txtBoxPerPallet.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtBoxPerPallet200_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBoxPerPallet200.KeyUp
        Try
            If IsNumeric(txtBoxPerPallet200.Text) And IsNumeric(txtItemPerBox.Text) And IsNumeric(_Ratio) And IsNumeric(txtWeightUnit.Text) Then
                txtWeightPallet200.Text = CDbl(txtBoxPerPallet200.Text) * CDbl(txtItemPerBox.Text) * _Ratio * CDbl(txtWeightUnit.Text)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current figures into the SKU master through clsPrintBarcode, carried in existing
    ''' ms_SKU properties. Unit weight goes in UnitWeight_Index, items per box in Max_Weight, boxes
    ''' per pallet in Max_Volume, and the second pallet count in Qty_Per_Pallet. Only an exact
    ''' "PASS" result shows the success message.
    ''' </summary>
    Private Sub btnUpdateMaster_Click(sender As Object, e As EventArgs) Handles btnUpdateMaster.Click
        Try
            ' Nothing is saved until a SKU has been resolved.
            If Not _Sku_Index = "" Then
                Dim _SKU As New ms_SKU(ms_SKU.enuOperation_Type.UPDATE)
                Dim _PrintBarcode As New clsPrintBarcode()

                _SKU.Sku_Index = _Sku_Index
                _SKU.UnitWeight_Index = txtWeightUnit.Text.Trim
                _SKU.Max_Weight = txtItemPerBox.Text.Trim
                _SKU.Max_Volume = txtBoxPerPallet.Text.Trim
                _SKU.Qty_Per_Pallet = txtBoxPerPallet200.Text.Trim
                _SKU.Package_Index = _Package_Index

                If _PrintBarcode.UpdateMasterSKU(_SKU) = "PASS" Then
                    W_Language.W_MSG_Information_ByIndex(1)
                Else
                    W_Language.W_MSG_Information_ByIndex(2)
                End If

            Else
                W_Language.W_MSG_Information("กรุณาเลือกสินค้าและกำหนดค่า")
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Trims any spaces that reach the lot by paste, since typed spaces are blocked in KeyPress.
    ''' </summary>
    Private Sub txtLot_Leave(sender As Object, e As EventArgs) Handles txtLot.Leave
        Try
            txtLot.Text = txtLot.Text.Trim
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtLot_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLot.KeyPress
        ' Asc 32 is the space character; the string "32" is converted for the comparison, and the
        ' key press is discarded.
        If Asc(e.KeyChar) = "32" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The SO number also refuses typed spaces.
    ''' </summary>
    Private Sub txtSO_No_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSO_No.KeyPress
        If Asc(e.KeyChar) = "32" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the header fields and makes quantity editable only when the password popup reports
    ''' success; otherwise the form is left unchanged.
    ''' </summary>
    Private Sub btnEditAdmin_Click(sender As Object, e As EventArgs) Handles btnEditAdmin.Click
        Dim frm As New PopupEnterPassword()
        frm.ShowDialog()
        If Not frm.passwordistrue = True Then
            Exit Sub
        End If

        txtSO_No.Enabled = True
        txtSKU_ID.Enabled = True
        txtLot.Enabled = True
        txtSKU_Name.Enabled = True
        dtpMfgDate.Enabled = True
        dtpExpDate.Enabled = True
        chkMfgDate.Enabled = True
        chkExpDate.Enabled = True
        btnPopup_SKU.Enabled = True
        btnAutolot.Enabled = True


        txtQTY.ReadOnly = False
        txtQTY.BackColor = Drawing.Color.FromArgb(255, 255, 255)


    End Sub
    ''' <summary>
    ''' Enter in the reference box runs the same lookup as the SO button.
    ''' </summary>
    Private Sub txtRef1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRef1.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSo_Click(sender, e)
        End If
    End Sub

End Class
