' Lists location reservations that still have a reserved amount and lets the user release part of
' them. getdata builds a filter from the SO number, lot and SKU name boxes, loads matching rows
' through clsPrintBarcode and binds that DataTable to the grid. The SKU popup only fills the SKU
' name box. On save, the ticked rows in the bound table are checked and then applied through
' FncLocationReserve and UpdateTmpResever, and the grid is reloaded.
Imports WMS_STD_Master.clsColor

Imports WMS_STD_Master.W_Language

Public Class frmUnLocationReserve_V2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            getdata()
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each fragment begins with " AND ", so an empty text box adds nothing. Quotes are doubled so
    ''' they stay literal in the pattern: SO "A'1" gives " AND SO_NO Like '%A''1%' ".
    ''' </summary>
    Private Sub getdata()

        Try
            Dim objClearPrintBarcode As New clsPrintBarcode

            Dim strWhere As String = String.Empty

            If txtSONO.Text.Trim <> "" Then
                strWhere &= " AND SO_NO Like '%" & txtSONO.Text.Trim.Replace("'", "''") & "%' "
            End If
            If txtLotNo.Text.Trim <> "" Then
                strWhere &= " AND Lot_No Like '%" & txtLotNo.Text.Trim.Replace("'", "''") & "%' "
            End If
            If txtSKU_Name.Text.Trim <> "" Then
                strWhere &= " AND SKU_NAME Like '%" & txtSKU_Name.Text.Trim.Replace("'", "''") & "%' "
            End If
            ' This is always added, so rows with nothing reserved never appear.
            strWhere &= " AND Amount_Reserv > 0"

            objClearPrintBarcode.geTmpClearResever(strWhere)

            ' btnSave casts this DataSource back to a DataTable and reads its chk, QtyClear,
            ' Amount_Reserv, Type_Pallet and LocationReserv_Index columns.
            grdList.DataSource = objClearPrintBarcode.DataTable

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnPopup_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopup_SKU.Click
        Try
            ' ShowDialog does not dispose the form, so Sku_Des_th is read before the explicit
            ' Dispose.
            Dim frm As New frmProduct_Popup_Update(frmProduct_Popup_Update.enuOperation_Type.SEARCH, "")
            frm.ShowDialog()
            txtSKU_Name.Text = frm.Sku_Des_th
            frm.Dispose()
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub frmUnLocationReserve_V2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Only the columns defined on the grid are shown.
            grdList.AutoGenerateColumns = False
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If grdList.Rows.Count > 0 Then


                ' A single over-limit ticked row blocks the whole save. For example, Amount_Reserv
                ' 5 with QtyClear 7 shows a message and nothing is updated.
                Dim Listcheck() As DataRow = CType(grdList.DataSource, DataTable).Select(" chk = 1 AND QtyClear > Amount_Reserv ")
                If Listcheck.Length > 0 Then
                    W_MSG_Information("ไม่สามารถคืนค่าเกินจำนวนจองได้")
                    Exit Sub
                End If


                Dim objReserve As New clsPrintBarcode
                Dim Listcheck2() As DataRow = CType(grdList.DataSource, DataTable).Select(" chk = 1 ")
                If Listcheck2.Length <= 0 Then
                    W_MSG_Information("กรุณาเลือกรายการ")
                    Exit Sub
                End If
                For Each dr As DataRow In Listcheck2
                    ' Non-numeric and non-positive amounts are caught here, before the loop below
                    ' applies them.
                    If Not IsNumeric(dr.Item("QtyClear")) OrElse CInt(dr.Item("QtyClear")) <= 0 Then
                        W_MSG_Information("กรุณากรอกตัวเลขเท่านั้น")
                        Exit Sub

                    End If
                Next

                ' Both checks finish before any update, so a bad row stops the save early. Type
                ' "200" passes 1 as the first argument and "400" passes 0. Any other type skips
                ' both calls for that row.
                For Each dr As DataRow In Listcheck2
                    Select Case dr.Item("Type_Pallet")
                        Case "200"
                            objReserve.FncLocationReserve(1, 1, CInt(dr.Item("QtyClear")))
                            objReserve.UpdateTmpResever(CStr(dr.Item("LocationReserv_Index")), CStr(dr.Item("QtyClear")))
                        Case "400"
                            objReserve.FncLocationReserve(0, 1, CInt(dr.Item("QtyClear")))
                            objReserve.UpdateTmpResever(CStr(dr.Item("LocationReserv_Index")), CStr(dr.Item("QtyClear")))
                    End Select
                Next
            End If
            ' The reload keeps the current filters, so rows cleared down to zero drop out.
            getdata()
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
