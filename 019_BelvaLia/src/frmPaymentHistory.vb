' Shows payment records in grdPaymentHistory and lets the user filter them. On load,
' getPaymentHistory asks tb_Invoice_Payment for every record by passing an empty filter. The
' search button passes a filter instead, built from whichever radio button is checked as an extra
' " AND ..." condition on VIEW_PaymentHistory. Both paths copy each DataTable row into the grid,
' with display values in cells and index keys in cell Tags. The radio handlers switch between the
' date pickers and the text box, and the view button opens frmPayment for the row using the Tag
' stored in colPay_No.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer
Imports WMS_STD_CONFIGURATION
Public Class frmPaymentHistory

    ''' <summary>
    ''' กด btnExit ให้ฟอร์มปิดตัว
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()

        Catch ex As Exception
            ' Errors are shown to the user through W_Language.W_MSG_Error rather than passed on;
            ' every event handler here follows this pattern.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' คลิกหน้าฟอร์มโหลดมา ให้เรียกใช้ method getPaymentHistory เพื่อ select ข้อมูลการชำระเงินทั้งหมดนำมาแสดง
    ''' </summary>
    Private Sub frmPaymentHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' getPaymentHistory rethrows its errors, so a failed query or row conversion ends up
            ' in this handler's message box.
            getPaymentHistory()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' select ข้อมูลการชำระเงินทั้งหมด
    ''' </summary>
    Public Sub getPaymentHistory()
        Dim oPayment As New tb_Invoice_Payment
        Dim KeyType As String = ""
        Try
            ' An empty filter adds no condition, so every payment row is returned.
            oPayment.getPaymentHistory("")
            Dim dtgetpayment As New DataTable
            ' The result is read only after the call, because the query fills oPayment.DataTable.
            dtgetpayment = oPayment.DataTable
            If dtgetpayment.Rows.Count > 0 Then
                grdPaymentHistory.Update()
                ' Clearing first makes grid row i line up with table row i in the loop below.
                grdPaymentHistory.Rows.Clear()
                Dim i As Integer = 0
                Dim oRow As DataRow
                ' The counter i pairs grid row i with table row i, and each new grid row is the
                ' last one added.
                For Each oRow In dtgetpayment.Rows
                    grdPaymentHistory.Rows.Add()
                    With grdPaymentHistory
                        .Rows(i).Cells("colPay_No").Value = dtgetpayment.Rows(i).Item("Payment_No").ToString
                        ' Payment_Index is kept in the Tag of colPay_No because btnLook_Click
                        ' reads it from there to open the payment.
                        .Rows(i).Cells("colPay_No").Tag = dtgetpayment.Rows(i).Item("Payment_Index").ToString
                        .Rows(i).Cells("colPay_InvoiceNo").Value = dtgetpayment.Rows(i).Item("Invoice_No").ToString
                        .Rows(i).Cells("colPay_InvoiceNo").Tag = dtgetpayment.Rows(i).Item("Invoice_Index").ToString
                        ' The date goes through CDate and is shown as day/month/year, so 5 March
                        ' 2024 appears as 05/03/2024; a value CDate cannot convert throws and
                        ' stops the fill.
                        .Rows(i).Cells("colPay_Date").Value = Format(CDate(dtgetpayment.Rows(i).Item("Payment_date")), "dd/MM/yyyy").ToString
                        .Rows(i).Cells("colPay_Customer").Value = dtgetpayment.Rows(i).Item("Customer_Name").ToString
                        .Rows(i).Cells("colPay_Customer").Tag = dtgetpayment.Rows(i).Item("Customer_Index").ToString
                        .Rows(i).Cells("colPay_Addby").Value = dtgetpayment.Rows(i).Item("add_by").ToString
                        .Rows(i).Cells("ColPay_Pay").Value = dtgetpayment.Rows(i).Item("Payment_Amount").ToString
                        .Rows(i).Cells("ColPay_AmountInvoice").Value = dtgetpayment.Rows(i).Item("Invoice_Amount").ToString
                        .Rows(i).Cells("colPay_Type").Value = dtgetpayment.Rows(i).Item("Description").ToString
                        .Rows(i).Cells("colPay_Detail").Value = dtgetpayment.Rows(i).Item("Comment").ToString

                    End With
                    i = i + 1
                Next
            Else
                ' An empty result still clears the grid, so rows from an earlier load or search do
                ' not stay on screen.
                grdPaymentHistory.Rows.Clear()
            End If

            grdPaymentHistory.Refresh()
            grdPaymentHistory.Update()

        Catch ex As Exception
            ' The exception is passed to the calling handler, which shows it.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' กด ค้นหา
    ''' </summary>
    Private Sub btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' SearchPacking builds the filter from the current radio choice and refills the grid.
            SearchPacking()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ค้นหาข้อมูลการชำระเงินตามเงื่อนไข
    ''' </summary>
    Private Sub SearchPacking()
        Dim oPayment As New tb_Invoice_Payment
        Dim dtgetPayment As New DataTable
        Dim KeyType As String = ""
        Dim KeySearch As String = ""
        Dim oRow As DataRow
        Try
            'เช็คที่รับเข้ามา กำหนดเงือนไข where
            If radDate.Checked = True Then

                ' Day, month and year come from the begin date only and are used only by the
                ' same-day branch.
                Dim d, m, y As Integer
                d = dtpBegindate.Value.Day
                m = dtpBegindate.Value.Month
                y = dtpBegindate.Value.Year

                'ตรวจถ้าเป็น พ.ศ. จะแปลงเป็น ค.ศ.
                If y > 2500 Then
                    ' A year written in the Buddhist era is shifted by 543, for example 2567
                    ' becomes 2024.
                    y = y - 543
                End If

                ' InvariantCulture fixes the month/day/year layout and the Gregorian calendar
                ' whatever the user's locale is, for example 5 March 2024 gives "03/05/2024".
                Dim begindate As String = dtpBegindate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                Dim endDate As String = dtpEndDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)

                'ถ้าเป็นวันเดียวกัาน
                If dtpBegindate.Text.Trim = dtpEndDate.Text.Trim Then
                    ' The branch choice compares the pickers' displayed text. For 5 March 2024 the
                    ' condition matches year 2024, month 3 and day 5 as separate DatePart tests.
                    KeySearch = " AND DatePart(yyyy,VIEW_PaymentHistory.Payment_date)=" & y & "  AND  DatePart(MM,VIEW_PaymentHistory.Payment_date)=" & m & "  AND  DatePart(dd,VIEW_PaymentHistory.Payment_date)=" & d & "  "
                Else  'ถ้าต่างกัน
                    ' The range covers the whole end day. A begin of 5 March and an end of 7 March
                    ' give between '03/05/2024 00:00:00 ' and '03/07/2024 23:59:59'.
                    KeySearch = "  AND VIEW_PaymentHistory.Payment_date between '" & begindate & " 00:00:00 ' and  '" & endDate & " 23:59:59'"
                End If


            ElseIf radNo.Checked = True Then ' ค้นหาจากเลขที่ใบแจ้งหนี้
                ' Empty text leaves KeySearch empty, so the search returns every row, the same as
                ' on load.
                If txtKeySearch.Text <> "" Then
                    ' Single quotes are doubled so that a value like O'Neil stays inside the
                    ' string literal. The match is exact, not partial.
                    KeySearch = " AND VIEW_PaymentHistory.Invoice_No ='" & txtKeySearch.Text.Replace("'", "''") & "'"
                End If
            ElseIf radPay_No.Checked = True Then ' ค้นหาจากเลขที่ใบชำระเงิน
                If txtKeySearch.Text <> "" Then
                    KeySearch = " AND VIEW_PaymentHistory.Payment_No ='" & txtKeySearch.Text.Replace("'", "''") & "'"
                End If
            ElseIf radCusName.Checked = True Then 'ค้นหาจาก ชื่อลูกค้า
                If txtKeySearch.Text <> "" Then
                    KeySearch = " AND VIEW_PaymentHistory.Customer_Name='" & txtKeySearch.Text.Replace("'", "''") & "'"
                End If

            ElseIf radCusId.Checked = True Then 'ค้นหาจาก รหัสลูกค้า
                If txtKeySearch.Text <> "" Then
                    KeySearch = " AND VIEW_PaymentHistory.Customer_Id='" & txtKeySearch.Text.Replace("'", "''") & "'"
                End If
            End If

            ' This is the same data call as getPaymentHistory; only the filter string differs.
            oPayment.getPaymentHistory(KeySearch)
            dtgetPayment = oPayment.DataTable
            ' The grid fill repeats getPaymentHistory exactly, so a column change has to be made
            ' in both places.
            If dtgetPayment.Rows.Count > 0 Then
                grdPaymentHistory.Update()
                grdPaymentHistory.Rows.Clear()
                Dim i As Integer = 0
                For Each oRow In dtgetPayment.Rows
                    grdPaymentHistory.Rows.Add()
                    With grdPaymentHistory
                        .Rows(i).Cells("colPay_No").Value = dtgetPayment.Rows(i).Item("Payment_No").ToString
                        .Rows(i).Cells("colPay_No").Tag = dtgetPayment.Rows(i).Item("Payment_Index").ToString
                        .Rows(i).Cells("colPay_InvoiceNo").Value = dtgetPayment.Rows(i).Item("Invoice_No").ToString
                        .Rows(i).Cells("colPay_InvoiceNo").Tag = dtgetPayment.Rows(i).Item("Invoice_Index").ToString
                        .Rows(i).Cells("colPay_Date").Value = Format(CDate(dtgetPayment.Rows(i).Item("Payment_date")), "dd/MM/yyyy").ToString
                        .Rows(i).Cells("colPay_Customer").Value = dtgetPayment.Rows(i).Item("Customer_Name").ToString
                        .Rows(i).Cells("colPay_Customer").Tag = dtgetPayment.Rows(i).Item("Customer_Index").ToString
                        .Rows(i).Cells("colPay_Addby").Value = dtgetPayment.Rows(i).Item("add_by").ToString
                        .Rows(i).Cells("ColPay_Pay").Value = dtgetPayment.Rows(i).Item("Payment_Amount").ToString
                        .Rows(i).Cells("ColPay_AmountInvoice").Value = dtgetPayment.Rows(i).Item("Invoice_Amount").ToString
                        .Rows(i).Cells("colPay_Type").Value = dtgetPayment.Rows(i).Item("Description").ToString
                        .Rows(i).Cells("colPay_Detail").Value = dtgetPayment.Rows(i).Item("Comment").ToString

                    End With
                    i = i + 1
                Next
            Else
                grdPaymentHistory.Rows.Clear()
            End If

            grdPaymentHistory.Refresh()
            grdPaymentHistory.Update()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Hides the date pickers and shows the text box. It clears the text so a key typed under
    ''' another search mode is not reused.
    ''' </summary>
    Private Sub radNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNo.CheckedChanged
        Try
            'ให้ dtp เป็นfalse เปิดTextbox ค้นหา
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same text-box layout as radNo, for searching by customer name.
    ''' </summary>
    Private Sub radCusName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCusName.CheckedChanged
        Try
            'ให้ dtp เป็นfalse เปิดTextbox ค้นหา
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same text-box layout as radNo, for searching by customer id.
    ''' </summary>
    Private Sub radCusId_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCusId.CheckedChanged
        Try
            'ให้ dtp เป็นfalse เปิดTextbox ค้นหา
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the reverse of the text-mode handlers: it shows both pickers and the "to" label and
    ''' hides and clears the text box.
    ''' </summary>
    Private Sub radDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate.CheckedChanged
        Try
            'ให้ dtp เป็นtrue ให้TextBox เป็น false
            dtpBegindate.Visible = True
            dtpEndDate.Visible = True
            txtKeySearch.Visible = False
            txtKeySearch.Text = ""
            lblto.Visible = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same text-box layout as radNo, for searching by payment number.
    ''' </summary>
    Private Sub radPay_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPay_No.CheckedChanged
        Try
            'ให้ dtp เป็นfalse เปิดTextbox ค้นหา
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPaymentHistory_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPaymentHistory.CellClick
        ' Leaves early when the grid is empty; the handler does nothing else.
        If grdPaymentHistory.Rows.Count <= 0 Then
            Exit Sub
        End If
    End Sub

    Private Sub btnLook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLook.Click
        Try
            ' With no rows there is no current row whose Tag could be read, so nothing is opened.
            If grdPaymentHistory.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim ofrmPayment As New frmPayment
            ' frmPayment receives SaveType 1 and the payment index before it is shown.
            ofrmPayment.SaveType = 1
            ' The Payment_Index string stored by the grid fill is taken from colPay_No in the
            ' selected row.
            ofrmPayment.Payment_index = grdPaymentHistory.Rows(grdPaymentHistory.CurrentRow.Index).Cells("colPay_No").Tag.ToString
            ' The form opens modally, and the grid is not reloaded after it closes.
            ofrmPayment.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
