' Loads billing transactions for the chosen customer, date range and service charge group into the
' calculation grid. The load button first checks that a group is selected and that its
' configuration loads. Search_Data then builds the SQL filter in _strCondition, narrowed by a
' cross-docking order popup and by product filters from the configuration rows, and starts
' BackgroundWorker1. EnableCal locks the form while the worker runs, and RunWorkerCompleted binds
' _dtDataSource to the grid and unlocks the form whether or not the work failed.
Imports System.ComponentModel
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports System.Data.SqlClient
Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    Private Sub btnLoadTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadTransaction.Click
        Dim boolRes As Boolean
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาตรวจสอบ : " & lblServiceChargeGroup.Text)
                Return
            End If
            ' A False result ends the load here, and the grid keeps its current rows.
            boolRes = LoadStorageCharge_Config()
            If boolRes = False Then
                Exit Sub
            Else
                Search_Data()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub Search_Data()
        Dim frm As frmStorageChargeCrossDouckOrder_Popup
        Dim dr As DataRow
        Try
            ' This is cleared before anything else, so even a cancelled popup below makes Save ask
            ' for a new calculation.
            _boolCalculate = False
            _strCondition = " AND svdb.Customer_Index = '" & _Customer_Index & "'"
            ' Only the date part of each picker is sent, as invariant yyyy/MM/dd text, and BETWEEN
            ' includes both end days.
            _strCondition &= " AND svdb.add_date Between '" & dtpBegindate.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "' AND '" & dtpEndDate.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            ' These lists are reset so that a load without cross-docking carries none over from an
            ' earlier run.
            _OrderOROrderItem_Indexs = ""
            _Order_Nos = ""
            _Ref_Nos = ""
            If chkCrossdocking.Checked = True Then
                frm = New frmStorageChargeCrossDouckOrder_Popup
                frm.strCondition = _strCondition
                frm.dtpBegindate.Value = dtpBegindate.Value
                frm.dtpEndDate.Value = dtpEndDate.Value
                frm.txtCustomer_Id.Text = txtCustomer_Id.Text
                frm.txtCustomer_Name.Text = txtCustomer_Name.Text
                frm.ShowDialog()
                ' Cancelling the popup returns before EnableCal and the worker run, so the buttons
                ' stay enabled and the grid is unchanged.
                If frm.Confrim = False Then
                    Return
                Else
                    _boolOnlyCalStockOut = frm.chkOnlyCalOut.Checked
                    _OrderOROrderItem_Indexs = frm.OrderOROrderItem_Indexs
                    _Order_Nos = frm.Order_Nos
                    _Ref_Nos = frm.Ref_Nos
                    _DtWithDrawOut = frm.dtWithDrawOut
                    _DtDocRefCharge = frm.DtDocRefCharge
                    ' Confirming the popup with no orders picked also ends the load without
                    ' searching.
                    If _OrderOROrderItem_Indexs = "" Then
                        Exit Sub
                    End If
                End If
            End If
            _boolPallet_Location = False
            ' A Str4 of 1 turns on pallet-location mode and shows the overflow columns. Any other
            ' value hides them.
            Dim Str4 As Integer = CInt(_odrStorageCharge_Config("Str4"))
            If Str4 = 1 Then
                _boolPallet_Location = True
                Total_Qty_OverFlow.Visible = True
                Weight_OverFlow.Visible = True
                Volume_OverFlow.Visible = True
                RT_OverFlow.Visible = True
                Pallet_OverFlow.Visible = True
                OverFlow_Rental_Unit_Charge_desc.Visible = True
            Else
                Total_Qty_OverFlow.Visible = False
                Weight_OverFlow.Visible = False
                Volume_OverFlow.Visible = False
                RT_OverFlow.Visible = False
                Pallet_OverFlow.Visible = False
                OverFlow_Rental_Unit_Charge_desc.Visible = False
            End If
            ' Only configuration rows with Unit_Index "-11" add a filter. Its kind comes from Str8
            ' of the current config row, and its value comes from Str9 of each matching row, so
            ' two matching rows add two ANDed conditions. An unknown Str8 adds nothing.
            For Each dr In _odtStorageCharge_Config.Rows
                If dr("Unit_Index").ToString = "-11" Then
                    Select Case _odrStorageCharge_Config("Str8").ToUpper
                        Case "PRODUCTCLASS"
                            _strCondition &= " AND (ms_Sku.ProductClass_Index = '" & dr("Str9").ToString & "')"
                        Case "PACKAGE"
                            _strCondition &= " AND (ms_Package.Description = '" & dr("Str9").ToString.Replace("'", "''") & "')"
                        Case "PRODUCT"
                            _strCondition &= " AND (ms_Sku.Sku_Index = '" & dr("Str9").ToString & "')"
                        Case "PRODUCTTYPE"
                            _strCondition &= " AND (ms_Product.ProductType_Index = '" & dr("Str9").ToString & "')"
                    End Select
                End If
            Next
            ' The controls are locked before the worker starts, so no second load, calculation or
            ' save can run alongside it.
            EnableCal(False)
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            Throw ex
        Finally
            ' frm is created only when cross-docking is checked, so it may still be Nothing here.
            If frm IsNot Nothing Then
                frm.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' False locks the grid tools, the four buttons and GroupBox2, shows the progress panel and
    ''' sets the wait cursor. True reverses all of these.
    ''' </summary>
    Private Sub EnableCal(ByVal boolEnable As Boolean)
        BntGridMng1.Enabled = boolEnable
        btnCalculateRate.Enabled = boolEnable
        btnSave.Enabled = boolEnable
        btnLoadTransaction.Enabled = boolEnable
        If boolEnable = True Then
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
        End If
        pnlProgressBar.Visible = Not boolEnable
        GroupBox2.Enabled = boolEnable
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ' Every progress report only keeps the marquee moving; the reported percentage is not
            ' used.
            ProgressBar1.MarqueeAnimationSpeed = 100
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On success the grid is rebound, and an empty result only shows a warning. On error
            ' the grid keeps its previous source. The controls are unlocked in both cases.
            If e.Error Is Nothing Then
                ProgressBar1.MarqueeAnimationSpeed = 0
                _dtDataSource.AcceptChanges()
                grdStorageCharge_Calculate.DataSource = _dtDataSource
                If grdStorageCharge_Calculate.RowCount = 0 Then
                    W_Language.W_MSG_Information("ไม่พบข้อมูลการคิดเงิน กรุณาตรวจสอบการปิดยอด !")
                End If
                EnableCal(True)
                Me.Cursor = Cursors.Default
            Else
                MsgBox(String.Format("Work fail with error: {0}", e.Error.Message))
                ProgressBar1.MarqueeAnimationSpeed = 0
                EnableCal(True)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            ' The cursor is also reset here, so it returns to normal even if showing a message
            ' throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
