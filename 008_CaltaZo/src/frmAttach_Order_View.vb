' The form lists order items with their attachment details, filters them by order date or by a
' text prefix, and opens dialogs to add, edit, view or delete attachments. getAttachment builds a
' WHERE fragment from whichever search option is checked and gets rows from
' tb_Attachment.getAttachmentOrderView. It then refills the grid one row at a time, and the grid's
' row events keep the count label in step. The add, edit and delete actions each call
' getAttachment again when they finish, so the grid is reloaded after every change.
Imports GarteMex
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports BELLENEX_Formula


Public Class frmAttach_Order_View
    ''' <summary>
    ''' The dialogs opened below are given frmAttach_Order's enum of the same name, not this one.
    ''' </summary>
    Public Enum enmOperation_Type
        ADDNEW = 0
        UPDATE = 1
        NULL = 2
    End Enum
    Private Sub btnNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewOrder.Click
        ' Without rows, CurrentRow would be Nothing and the cell reads below would fail.
        If grdAttachment.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The dialog gets the current row's order, item, SKU, supplier and dates, but no
        ' attachment index, since a new attachment is being added.
        Dim f As New frmAttach_Order
        f._Status = frmAttach_Order.enmOperation_Type.ADDNEW
        f.StrAttachmentID = grdAttachment.CurrentRow.Cells("col_OrderNO").Value

        f.strPLOT = grdAttachment.CurrentRow.Cells("Col_PLOT").Value
        f.strAttachmentItem = grdAttachment.CurrentRow.Cells("Col_OrderItem_Index").Value
        f.strSkuIndex = grdAttachment.CurrentRow.Cells("Col_skuIndex").Value
        f.strSkuName = grdAttachment.CurrentRow.Cells("Col_Sku_Name").Value
        f.strSupplierIndex = grdAttachment.CurrentRow.Cells("Col_SupplierIndex").Value
        f.strSupplierName = grdAttachment.CurrentRow.Cells("Col_SupplierName").Value

        ' getAttachment stored these cells as dd/MM/yyyy text, so CDate parses them back under the
        ' current culture before they are formatted again.
        f._Mfg_Date = CDate(grdAttachment.CurrentRow.Cells("col_Mfg_Date").Value).ToString("dd/MM/yyyy")
        f._Exp_Date = CDate(grdAttachment.CurrentRow.Cells("col_Exp_Date").Value).ToString("dd/MM/yyyy")
        f.ShowDialog()
        ' The dialog is modal, so the reload runs only after it closes and picks up anything it
        ' saved.
        getAttachment()
    End Sub
    Private Sub frmAttach_Receive_View_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fLang As W_Language
        ' Captions and grid column headers are switched before the first load fills the grid.
        fLang = New W_Language(W_Language.enmLanguage.Thai)
        fLang.SwitchLanguage(Me)
        fLang.SW_Language_Column(Me, Me.grdAttachment)
        getAttachment()

    End Sub
    Public Sub SetnumRows()
        Dim r As Integer = 0
        r = grdAttachment.Rows.Count
        If r > 0 Then
            ' Both counts are r because the grid holds every row that was loaded; with 12 rows the
            ' label reads found 12 items, showing 12 items, and with none it reads no items found.
            lbCountRows.Text = "พบจำนวน " & r & " รายการ แสดง " & r & " รายการ"
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

    ''' <summary>
    ''' getAttachment adds rows one at a time, so this runs once per row; Rows.Clear raises
    ''' RowsRemoved, which resets the label.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdAttachment.RowsAdded
        SetnumRows()
    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdAttachment.RowsRemoved
        SetnumRows()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getAttachment()
            btnSearch.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Each checked option replaces strWhere rather than adding to it. If none is checked, strWhere
    ''' stays empty and the query gets no extra filter. Exceptions are rethrown to the caller.
    ''' </summary>
    Private Sub getAttachment()
        Dim objTb_Att As New tb_Attachment
        Dim dtt As New DataTable
        Dim strWhere As String = ""
        Try

            If rdbOrder_Date.Checked = True Then
                Dim _day As Integer
                Dim mon As Integer
                Dim year As Integer
                _day = (dtpDate.Value).Day
                mon = (dtpDate.Value).Month
                year = (dtpDate.Value).Year
                ' Only the DatePart filter below uses the shifted year; for example, 2553 becomes
                ' 2010.
                If year > 2500 Then
                    year = year - 543
                End If

                '21072553


                If dtpDate.Text.Trim = dateEnd.Text.Trim Then
                    ' Runs when both pickers show the same text, so a single day is matched on its
                    ' year, month and day parts.
                    strWhere = " AND DatePart(yyyy,Order_Date)=" & year & "  AND  DatePart(MM,Order_Date)=" & mon & "  AND  DatePart(dd,Order_Date)=" & _day & "  "
                Else

                    Dim strDateStart As String
                    Dim strDateEnd As String

                    ' The range bounds are written month first with a midnight time, the end bound
                    ' being the day after the end date. They are taken straight from the picker
                    ' values, without the year shift above.
                    strDateStart = Format(dtpDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
                    strDateEnd = Format(dateEnd.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
                    ' Start is inclusive and end is exclusive, so an end date of day 5 gives a
                    ' bound of midnight on day 6, and every order on day 5 is kept.
                    strWhere = "  AND Order_Date >= '" & strDateStart & "' and Order_Date < '" & strDateEnd & "'"
                End If

            End If

            If rdbOrder_No.Checked = True Then
                ' Doubling single quotes keeps the typed text inside one SQL literal. The trailing
                ' % makes this a prefix match, so PO1 matches any order number starting with PO1,
                ' and empty text matches every non-null value.
                strWhere = " AND Order_No Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            If rdbCustomer.Checked = True Then
                strWhere = " AND Customer_Name  Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            If rdbSupplier.Checked = True Then
                strWhere = " AND supplier_name  Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            If rdbDepartment.Checked = True Then
                strWhere = "  AND department_name  Like '" & txtKeySearch.Text.Replace("'", "''") & "%' "
            End If

            ' The query's results are read back from objTb_Att.DataTable.
            objTb_Att.getAttachmentOrderView(strWhere)
            dtt = objTb_Att.DataTable
            ' The grid is cleared first, so the loop index r is always the index of the row that
            ' Rows.Add just appended.
            grdAttachment.Rows.Clear()
            grdAttachment.Refresh()

            For r As Integer = 0 To dtt.Rows.Count - 1
                With grdAttachment
                    grdAttachment.Rows.Add()
                    .Rows(r).Cells("Col_OrderIndex").Value = dtt.Rows(r).Item("Order_Index").ToString
                    ' Dates are stored as dd/MM/yyyy text, and btnNewOrder_Click parses that text
                    ' back.
                    .Rows(r).Cells("Col_OrderDate").Value = Format(CDate(dtt.Rows(r).Item("Order_Date")), "dd/MM/yyyy").ToString
                    .Rows(r).Cells("col_OrderNO").Value = dtt.Rows(r).Item("Order_No").ToString
                    .Rows(r).Cells("Col_OrderItem_Index").Value = dtt.Rows(r).Item("OrderItem_Index").ToString
                    .Rows(r).Cells("Col_skuIndex").Value = dtt.Rows(r).Item("sku_Index").ToString
                    .Rows(r).Cells("Col_Sku_Id").Value = dtt.Rows(r).Item("sku_id").ToString
                    ' The SKU name column is filled from the Str1 field.
                    .Rows(r).Cells("Col_Sku_Name").Value = dtt.Rows(r).Item("Str1").ToString
                    .Rows(r).Cells("Col_PLOT").Value = dtt.Rows(r).Item("PLOT").ToString
                    .Rows(r).Cells("Col_SupplierIndex").Value = dtt.Rows(r).Item("Supplier_Index").ToString
                    .Rows(r).Cells("Col_SupplierName").Value = dtt.Rows(r).Item("Supplier_Name").ToString
                    .Rows(r).Cells("col_Mfg_Date").Value = Format(CDate(dtt.Rows(r).Item("Mfg_Date")), "dd/MM/yyyy").ToString
                    .Rows(r).Cells("Col_Exp_Date").Value = Format(CDate(dtt.Rows(r).Item("Exp_Date")), "dd/MM/yyyy").ToString

                    ' The text is converted to a number for the comparison, and items that already
                    ' have a positive attachment quantity get a pink order-number cell.
                    If dtt.Rows(r).Item("Qty_Attachment").ToString > 0 Then
                        .Rows(r).Cells("col_OrderNO").Style.BackColor = Color.Pink
                    End If
                End With

            Next

        Catch ex As Exception
            ' btnSearch_Click and txtKeySearch_KeyDown catch this and show the message.
            Throw ex
        Finally
            objTb_Att = Nothing
            dtt = Nothing
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If grdAttachment.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim f As New frmAttach_Order
        f._Status = frmAttach_Order.enmOperation_Type.UPDATE
        ' Unlike the add path, the edit path passes the attachment index and both reference
        ' numbers and leaves the dates out.
        f._CurrentAttach_Index = grdAttachment.CurrentRow.Cells("col_Attach_Index").Value
        f.StrAttachmentID = grdAttachment.CurrentRow.Cells("col_OrderNO").Value
        f.strPLOT = grdAttachment.CurrentRow.Cells("Col_PLOT").Value
        f.strAttachmentItem = grdAttachment.CurrentRow.Cells("Col_OrderItem_Index").Value
        f.strSkuIndex = grdAttachment.CurrentRow.Cells("Col_skuIndex").Value
        f.strSkuName = grdAttachment.CurrentRow.Cells("Col_Sku_Name").Value
        f.strSupplierIndex = grdAttachment.CurrentRow.Cells("Col_SupplierIndex").Value
        f.strSupplierName = grdAttachment.CurrentRow.Cells("Col_SupplierName").Value

        f.strRef1 = grdAttachment.CurrentRow.Cells("col_RefNo1").Value
        f.strRef2 = grdAttachment.CurrentRow.Cells("col_RefNo2").Value

        f.ShowDialog()
        getAttachment()

    End Sub

    Private Sub grdAttachment_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellDoubleClick
        ' A double-click opens the add dialog, not the edit dialog, for the clicked row.
        btnNewOrder_Click(sender, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If grdAttachment.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Attach_Index As String = ""
        Try
            If grdAttachment.Rows.Count = 0 Then
                W_Language.W_MSG_Error_ByIndex(76)
                Exit Sub
            End If

            ' The delete runs only on Yes, but the grid reloads on either answer.
            If W_Language.W_MSG_Confirm_ByIndex(5) = DialogResult.Yes Then
                Dim objTbAtt As New tb_Attachment
                ' The attachment to delete is found by the index in the current row's
                ' Col_Attach_Index cell.
                Attach_Index = grdAttachment.Rows(grdAttachment.CurrentRow.Index).Cells("Col_Attach_Index").Value.ToString()

                objTbAtt.Delete_Attach(Attach_Index)
            End If
            getAttachment()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New frmImage_Attach
        ' The image viewer receives the stored file name of the current row's attachment.
        f.Parameter_Image = grdAttachment.CurrentRow.Cells("Col_Attach_FileName").Value.ToString
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' A picked customer or supplier puts its name in txtKeySearch.Text and its index in Tag; an
    ''' empty index clears both. getAttachment filters on the Text only.
    ''' </summary>
    Private Sub btnPop_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If rdbCustomer.Checked = True Then
                Dim f As New frmCustmer_Popup
                f.ShowDialog()
                Dim CustomerIndex As String = ""
                CustomerIndex = f.Customer_Index
                If CustomerIndex <> "" Then
                    txtKeySearch.Text = f.customerName
                    txtKeySearch.Tag = f.Customer_Index
                Else
                    txtKeySearch.Text = ""
                    txtKeySearch.Tag = ""
                End If
                ' Close runs only after ShowDialog has returned, so the popup's selected values
                ' are read first.
                f.Close()
            End If
            If rdbSupplier.Checked = True Then
                Dim f As New frmSupplier_Popup
                f.ShowDialog()
                Dim SupplierIndex As String = ""
                SupplierIndex = f.Supplier_Index
                If SupplierIndex <> "" Then
                    txtKeySearch.Text = f.SupplierName_eng
                    txtKeySearch.Tag = f.Supplier_Index
                Else
                    txtKeySearch.Text = ""
                    txtKeySearch.Tag = ""
                End If
                f.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Each text-based option hides the date pickers and shows an empty key box, so a value left
    ''' from the previous option is not reused.
    ''' </summary>
    Private Sub rdbOrder_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbOrder_No.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCustomer.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSupplier.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDepartment.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' The layout switch is the same as for the options above; this handler has no Handles clause.
    ''' </summary>
    Private Sub rdbReferent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdbPo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    Private Sub rdb_Sku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Enter runs the same search as the Search button, and errors from getAttachment are shown as
    ''' a message.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                getAttachment()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
