' Imports invoice lines into sales-order processing and lets the user run ad hoc SQL and export
' the results to Excel. The import button builds an AND-prefixed filter, either a date range from
' the two pickers or a single invoice number, chosen by whichever radio button is checked. The
' filter goes to clsPostgreSQL.GetDataIV_Datatable, and any rows it returns are passed to
' interface_SOTrasaction.InterfaceSO_RM. The SQL button runs the text box query into
' DataGridView1, and the export button copies that grid's visible columns into a new Excel
' workbook through late-bound COM calls.
Imports WMS_STD_Master

Public Class frmImportInvoice
    Private Sub frmImportInvoice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The end picker starts one day after the start, and its MinDate stops the user from
        ' picking an end before the start.
        dtpStart.Value = Now
        dtpEnd.Value = DateAdd(DateInterval.Day, 1, dtpStart.Value)
        dtpEnd.MinDate = dtpStart.Value
        ' The sample query uses the same "Where 1=1" form as the filter that btnImport_Click
        ' builds, so every condition can begin with AND.
        txtSQL.Text = "SELECT  Document_Type_ID,Owner_ID,Invoice_No,Sales_Order_No," & _
                    "dateinvoiced as Sales_Order_Date,line as Seq_Item,Delivery_Date," & _
                    "Sold_To_ID,Sold_To_Name,Ship_To_ID,Ship_To_Name,Ship_To_Address,Remark,SKU_ID,Qty,Lot,Creator_By " & _
                    "FROM  c_invoice_header_wms " & _
                    "Where 1=1  " & _
                    " AND dateinvoiced >='2015-05-05 00:00:00' AND dateinvoiced <='2015-05-06 23:59:59' " & _
                    " Order BY  Invoice_No,Seq_Item"
    End Sub

    Private Sub dtpStart_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpStart.ValueChanged
        ' The end date's lower bound follows every change to the start date.
        dtpEnd.MinDate = dtpStart.Value
    End Sub

    Private Sub txtInvoice_No_Enter(sender As Object, e As System.EventArgs) Handles txtInvoice_No.Enter
        ' Focusing a filter field checks its radio button, so the import uses the filter the user
        ' last touched.
        rdbInvoice.Checked = True
    End Sub

    Private Sub dtpStart_Enter(sender As Object, e As System.EventArgs) Handles dtpStart.Enter
        rdbDelivery.Checked = True
    End Sub

    Private Sub dtpEnd_Enter(sender As Object, e As System.EventArgs) Handles dtpEnd.Enter
        rdbDelivery.Checked = True
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub txtInvoice_No_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInvoice_No.KeyPress
        ' Character code 32 is a space, so spaces cannot be typed into the invoice number.
        If Asc(e.KeyChar) = 32 Then e.Handled = True
    End Sub

    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Try
            Dim dt As New DataTable
            Dim db As New clsPostgreSQL
            Dim _where As String = ""
            Dim SOVT As interface_SOTrasaction
            If rdbDelivery.Checked = True Then
                ' The range covers whole days. A start on the 3rd and an end on the 5th give
                ' bounds from 00:00:00 on the 3rd to 23:59:59 on the 5th.
                _where = String.Format(" AND dateinvoiced >='{0} {1}' " _
                                  & "AND dateinvoiced <='{2} {3}' " _
                                , Format(dtpStart.Value, "yyyy-MM-dd"), "00:00:00" _
                                , Format(dtpEnd.Value, "yyyy-MM-dd"), "23:59:59")
            Else
                ' The length check runs on the untrimmed text. The value placed in the filter is
                ' trimmed, and any single quote is doubled so it stays inside the SQL string
                ' literal.
                If txtInvoice_No.Text.Length > 0 Then
                    _where = String.Format(" AND Invoice_No ='{0}' ", txtInvoice_No.Text.Trim().Replace("'", "''"))
                Else
                    ' With no invoice number, an error asks for one and the import stops before
                    ' any query runs.
                    W_Language.W_MSG_Error("กรุณากรอกเลขที่ Invoice") : Exit Sub
                End If
            End If
            dt = db.GetDataIV_Datatable(_where)
            If dt.Rows.Count > 0 Then
                ' InterfaceSO_RM returns True or False, and that result picks the success or error
                ' message. Any exception on this path is shown through the Catch.
                SOVT = New interface_SOTrasaction(SOTransaction_Update.enuOperation_Type.NULL)
                If SOVT.InterfaceSO_RM(dt) = True Then
                    W_Language.W_MSG_Information("นำเข้าข้อมูลเรียบร้อย")
                Else
                    W_Language.W_MSG_Error("เกิดข้อผิดพลาด")
                End If
            Else
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSQL_Click(sender As System.Object, e As System.EventArgs) Handles btnSQL.Click
        Try
            Dim dt As New DataTable
            Dim db As New clsPostgreSQL
            dt = db.GetDataIV_Datatable2(txtSQL.Text)
            ' The grid is rebound only when rows come back, so an empty result leaves the previous
            ' rows on screen.
            If dt.Rows.Count > 0 Then
                DataGridView1.DataSource = dt
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cmdExport_NoLocation_Click(sender As System.Object, e As System.EventArgs) Handles cmdExport_NoLocation.Click

        Try
            Dim grdExport As New DataGridView
            ' grdExport is pointed at DataGridView1, so the export copies whatever the SQL button
            ' last loaded.
            grdExport = DataGridView1
            ExportToExcel(grdExport)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub ExportToExcel(ByVal grdExport As DataGridView)
        Dim oldCulture As System.Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim i, r As Integer
            Dim r_Excel As Integer = 0
            Dim c_Excel As Integer = 2
            Dim c_chr As String = ""
            Dim v_line As String = ""
            ' Excel calls run under en-US whatever the user's culture is. The Finally restores the
            ' thread's original culture, even when the export throws.
            Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
            Dim xlApp As Object = CreateObject("Excel.Application")
            Dim xlWB As Object = xlApp.Workbooks.Add 'เรียก Work book ขึ้นมา
            Dim xlws As Object = xlWB.Worksheets(1) ' เรียก worksheet ขึ้นมา
            xlApp.Visible = False
            '##################################################################################
            '########################### Report Header ########################################
            '##################################################################################
            r_Excel = 0
            ' c_Excel holds the worksheet row number: the title goes in row 2, the column headers
            ' in row 4 and the data from row 5 on.
            c_Excel = 2
            xlws.Columns.ColumnWidth = 22

            '###### Report Name ########
            xlws.Range("D" & c_Excel.ToString).Value = "Export"
            xlws.Range("D" & c_Excel.ToString).Font.Color = RGB(0, 0, 0)
            xlws.Range("D" & c_Excel.ToString).Font.Bold = True
            xlws.Range("D" & c_Excel.ToString).Font.Size = 14
            c_Excel += 1
            c_Excel += 1
            '##################################################################################
            '############################# Detail Header ######################################
            '##################################################################################
            r_Excel = 0
            c_chr = "A"
            Dim c_Acsi As Integer = 65
            For r_Excel = 0 To (grdExport.ColumnCount - 1)
                ' c_Acsi - 64 gives a 1-based index, and the returned letter is used in Range
                ' addresses. c_Acsi moves on only for visible columns, so hidden grid columns
                ' leave no gap. For example, if grid column 1 is hidden, grid column 2 uses index
                ' 2.
                c_chr = frmExcel_Calc_Location_By_Customer.ColumnIndexToColumnLetter(c_Acsi - 64)
                If grdExport.Columns(r_Excel).Visible = False Then
                    '--Do Notthing
                Else

                    xlws.Range(c_chr & c_Excel.ToString).Value = grdExport.Columns(r_Excel).HeaderText
                    xlws.Range(c_chr & c_Excel.ToString).Font.Color = RGB(0, 0, 0)
                    xlws.Range(c_chr & c_Excel.ToString).Font.Size = 9
                    xlws.Range(c_chr & c_Excel.ToString).Font.Bold = True
                    xlws.Range(c_chr & c_Excel.ToString).Interior.Color = RGB(192, 192, 192)
                    c_Acsi += 1
                End If
            Next
            c_Excel += 1
            '##################################################################################
            '############################# Detail ######################################
            '##################################################################################
            '+++++++++++++++++++++++
            '+++ Get Data Export ++++
            '+++++++++++++++++++++++
            Dim ds As New DataTable
            ds = grdExport.DataSource
            '+++Read Data Export From Row 0 ++++
            For i = 0 To (grdExport.RowCount - 1)
                c_chr = "A"
                c_Acsi = 65
                r_Excel = 0
                For r_Excel = 0 To (grdExport.ColumnCount - 1)
                    c_chr = frmExcel_Calc_Location_By_Customer.ColumnIndexToColumnLetter(c_Acsi - 64)
                    If grdExport.Columns(r_Excel).Visible = False Then
                        '--Do Notthing
                    Else
                        v_line = ""
                        ' A Nothing cell is written as an empty string, so ToString is never
                        ' called on Nothing.
                        If grdExport.Rows(i).Cells(r_Excel).Value Is Nothing = False Then
                            v_line = grdExport.Rows(i).Cells(r_Excel).Value.ToString
                        Else
                            v_line = ""
                        End If
                        Select Case c_chr
                            ' A leading apostrophe makes Excel store these letter columns as text
                            ' rather than converting them, for example keeping leading zeros.
                            ' Because letters count only visible columns, hiding a column changes
                            ' which data gets this treatment.
                            Case "A", "B", "C", "D", "E", "H", "K"
                                xlws.Range(c_chr & c_Excel.ToString).Value = "'" & v_line
                                xlws.Range(c_chr & c_Excel.ToString).Font.Size = 9
                            Case Else
                                xlws.Range(c_chr & c_Excel.ToString).Value = v_line
                                xlws.Range(c_chr & c_Excel.ToString).Font.Size = 9
                        End Select
                        c_Acsi += 1
                    End If
                Next
                c_Excel += 1
            Next
            '*************************************
            xlws = Nothing
            ' The workbook is shown only after all cells are filled and is left open for the user.
            ' The local references are then dropped.
            xlApp.Visible = True
            xlWB = Nothing
            xlApp = Nothing
            '***************************************
        Catch ex As Exception
            Throw ex
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = oldCulture
        End Try
    End Sub
End Class
