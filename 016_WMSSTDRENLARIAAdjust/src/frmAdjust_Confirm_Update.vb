' Shows the items of one stock adjustment document in a grid, where the user enters adjusted
' quantities for counted rows, saves them, closes the document, unlocks locations and exports to
' Excel. Load and Refresh call getAdjustItemDetail, which binds data through
' AdjustTransaction_Update and then runs CalSubtotalAmount to fill the unbound difference, status
' and action columns and colour the rows. The same recalculation runs after a sort and after each
' edit of col_Adjust_Qty. Rows whose col_adjuststatus is -9 are the counted ones, and
' chk_AdjustQTY, which requires every row to be counted, gates both the quantity save and the
' status change. Adjust_Index and _ForReadOnly must be set before the form loads, because Load
' reads them once, and the handlers pass data to each other through the grid's cells.
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_RENLARIA_Report
Public Class frmAdjust_Confirm_Update
    Dim _objHeaderAdjust As New tb_Adjust
    ''' <summary>
    ''' When True, Load and Refresh make the grid read-only and disable both save buttons, leaving
    ''' only printing enabled. It is a public field, so the caller sets it before showing the form.
    ''' </summary>
    Public _ForReadOnly As Boolean
    ''' <summary>
    ''' Document key used by Load and Refresh to fetch the items and by the status update. It must
    ''' be set through Adjust_Index before the form loads, otherwise the fetch receives Nothing.
    ''' </summary>
    Private _adjust_index As String
    Private _count_amount As Integer
    Public Property Adjust_Index() As String
        Get
            Return _adjust_index
        End Get
        Set(ByVal value As String)
            _adjust_index = value
        End Set
    End Property

    Public Property Count_Amount() As Integer
        Get
            Return _count_amount
        End Get
        Set(ByVal value As Integer)
            _count_amount = value
        End Set
    End Property
    Public Property ObjHeaderAdjust() As tb_Adjust
        Get
            Return _objHeaderAdjust
        End Get
        Set(ByVal value As tb_Adjust)
            _objHeaderAdjust = value
        End Set
    End Property

    ''' <summary>
    ''' Fetches the items of one document in Display mode, binds them and recalculates the unbound
    ''' columns. It then reports the row count, or shows a message when nothing was found.
    ''' </summary>
    Private Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim oAdjust As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Display)
        Dim dt As New DataTable
        Try

            ' The fetch fills oAdjust.DataTable, which is then bound. CalSubtotalAmount must run
            ' after binding because it writes to the grid rows that binding creates.
            oAdjust.getAdjustItemDetail(Adjust_Index)
            dt = oAdjust.DataTable
            grdAdjustItem.DataSource = dt
            Call CalSubtotalAmount()

            ' An empty result still binds an empty grid, and the count label keeps whatever text
            ' it had before, since only the other branch writes it.
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            Else
                Dim i As Integer = 0

                ' The same grid row count fills both numbers in the label, so 12 rows gives 12
                ' found and 12 shown.
                i = grdAdjustItem.Rows.Count
                If i > 0 Then
                    lbCountRows.Text = "พบจำนวน " & i & " รายการ" & " " & "แสดง " & i & " รายการ"

                Else
                    lbCountRows.Text = "ไม่พบรายการ"

                End If
            End If
        Catch ex As Exception
            ' Errors go back to the caller, and Load and Refresh display them.
            Throw ex
        Finally
            oAdjust = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub btnAdjust_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust_Confirm.Click
        Try
            Dim oAdjust As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Edit)
            Dim i_AdjustQTY As Integer
            Dim str_AdjustItem_Iindex As String = ""


            ' Saving is refused unless every row is counted. Passing the check also enables the
            ' status confirm and print buttons before any row is written.
            If chk_AdjustQTY() = True Then
                btnConfirn_Adjust.Enabled = True
                btnPrint_Adjust.Enabled = True
            Else
                W_Language.W_MSG_Information("ยังมีรายการที่ไม่ได้ตรวจนับ ไม่บันทึกข้อมูลได้")
                Exit Sub
            End If

            ' Only rows with a non-zero col_Adjust_Qty are written, with one Update_Adjust_QTY
            ' call per row keyed by col_index. An entry of 0 leaves that row's stored quantity
            ' untouched.
            For i As Integer = (0) To (grdAdjustItem.Rows.Count - 1)

                If grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value <> 0 Then

                    ' Assigning to an Integer rounds a fractional entry with Visual Basic's
                    ' integer conversion, so 3.6 becomes 4.
                    i_AdjustQTY = grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value
                    str_AdjustItem_Iindex = grdAdjustItem.Rows(i).Cells("col_index").Value
                    ' The loop stops at the first failed row and shows a message. Rows already
                    ' written by this loop are not undone here, and later rows are skipped.
                    If oAdjust.Update_Adjust_QTY(str_AdjustItem_Iindex, i_AdjustQTY) = False Then
                        W_Language.W_MSG_Information("บันทึกข้อมูลผิดพลาดกรุณาตรวจสอบข้อมูล")

                        Exit Sub
                    End If
                End If

            Next
            W_Language.W_MSG_Information("บันทึกรายการเรียบร้อยแล้ว")
        Catch ex As Exception

            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a signed text difference between the counted and balance quantities, then copies the
    ''' counted quantity into Adjust_Qty. Val reads a leading number from the cell text and gives 0
    ''' for empty or non-numeric text. For example, balance 10 with count 12 gives "+ 2", balance 10
    ''' with count 7 gives "- 3", and equal values give 0.
    ''' </summary>
    Private Sub CalDiffQty(ByVal Row_Index As Integer)
        Dim DiffQty As Double
        Dim dblBalQty As Double
        Dim dblCountQty As Double
        Try
            With grdAdjustItem
                DiffQty = 0
                dblBalQty = Val(.Rows(Row_Index).Cells("Qty_Bal").Value)
                dblCountQty = Val(.Rows(Row_Index).Cells("Count_1st_Total_Qty").Value)
                If dblCountQty = dblBalQty Then
                    .Rows(Row_Index).Cells("DiffQty").Value = 0
                End If
                If dblCountQty > dblBalQty Then
                    DiffQty = dblCountQty - dblBalQty
                    .Rows(Row_Index).Cells("DiffQty").Value = "+ " & DiffQty.ToString
                End If
                If dblCountQty < dblBalQty Then
                    DiffQty = dblBalQty - dblCountQty
                    .Rows(Row_Index).Cells("DiffQty").Value = "- " & DiffQty.ToString
                End If
                .Rows(Row_Index).Cells("Adjust_Qty").Value = Val(.Rows(Row_Index).Cells("Count_1st_Total_Qty").Value)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub frmAdjust_Confirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lang As New W_Language : lang.SwitchLanguage(Me, -10)
            lang.SW_Language_Column(Me, grdAdjustItem, -10)

            ' Auto-generation is turned off before binding, so binding fills only the designer
            ' columns that the rest of the form addresses by name.
            grdAdjustItem.AutoGenerateColumns = False
            getAdjustItemDetail(_adjust_index)
            ' When every row is counted, or there are no rows at all, the status confirm button is
            ' enabled; otherwise this line leaves it unchanged.
            If chk_AdjustQTY() Then
                btnConfirn_Adjust.Enabled = True
            End If

            If _ForReadOnly Then
                grdAdjustItem.ReadOnly = True
                btnConfirn_Adjust.Enabled = False
                btnAdjust_Confirm.Enabled = False
                btnPrint_Adjust.Enabled = True
            Else
                ' This runs after CalSubtotalAmount made col_Adjust_Qty read-only on uncounted
                ' rows, so it reopens the cell on every row. grdAdjustItem_CellEndEdit_1 then
                ' rejects edits on uncounted rows by resetting them to 0.
                For i As Integer = (0) To (grdAdjustItem.Rows.Count - 1)
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").ReadOnly = False

                Next
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the text difference for the edited row. RowIndex -1 is the header row, so it is
    ''' skipped.
    ''' </summary>
    Private Sub grdAdjustItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            If e.RowIndex > -1 Then
                Dim Index_Row As Integer = e.RowIndex
                Call CalDiffQty(Index_Row)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the unbound columns and the row colours for every row. It runs after loading,
    ''' after a sort and after each edit of col_Adjust_Qty. Each run fills col_Adjust_Qty on counted
    ''' rows with the counted quantity while it is still empty or 0.
    ''' </summary>
    Private Sub CalSubtotalAmount()
        Dim Qty As Double
        Dim Total_Qty As Double
        Try
            Qty = 0
            Total_Qty = 0
            With grdAdjustItem
                Dim i As Integer
                For i = 0 To grdAdjustItem.Rows.Count - 1 Step 1
                    ' Cells with no value hold Nothing and become 0, so the later CInt calls and
                    ' comparisons have a number. DBNull in col_Adjust_Qty is handled separately
                    ' further down.
                    If .Rows(i).Cells("col_SUM_QTY").Value Is Nothing Then .Rows(i).Cells("col_SUM_QTY").Value = 0
                    If .Rows(i).Cells("col_Adjust_Qty").Value Is Nothing Then .Rows(i).Cells("col_Adjust_Qty").Value = 0
                    If .Rows(i).Cells("col_Count_1st").Value Is Nothing Then .Rows(i).Cells("col_Count_1st").Value = 0


                    ' Status -9 marks a counted row; any other value is treated as still waiting
                    ' for a count.
                    If .Rows(i).Cells("col_adjuststatus").Value = -9 Then
                        .Rows(i).Cells("col_AdjustItem_Status").Value = "ตรวจนับแล้ว"
                        .Rows(i).Cells("Location_Alias").Style.BackColor = System.Drawing.Color.GreenYellow
                        .Rows(i).Cells("col_AdjustItem_Status").Style.BackColor = System.Drawing.Color.GreenYellow
                        .Rows(i).Cells("Sku_Id").Style.BackColor = System.Drawing.Color.GreenYellow
                        .Rows(i).Cells("col_Count_1st").Style.BackColor = System.Drawing.Color.GreenYellow
                        .Rows(i).Cells("col_DiffQty").Style.BackColor = System.Drawing.Color.GreenYellow
                        .Rows(i).Cells("col_SUM_QTY").Style.BackColor = System.Drawing.Color.GreenYellow
                        ' The difference is counted minus system quantity, each side rounded by
                        ' CInt first, so a count of 8 against a SUM of 10 gives -2.
                        .Rows(i).Cells("col_DiffQty").Value = CInt(.Rows(i).Cells("col_Count_1st").Value) - CInt(.Rows(i).Cells("col_SUM_QTY").Value)

                        ' A non-zero quantity the user entered is kept across recalculations, and
                        ' only empty or 0 values are replaced by the count. Entering 0 therefore
                        ' reverts the cell to the counted quantity on the next run.
                        If IsDBNull(.Rows(i).Cells("col_Adjust_Qty").Value) OrElse .Rows(i).Cells("col_Adjust_Qty").Value = 0 Then

                            .Rows(i).Cells("col_Adjust_Qty").Value = .Rows(i).Cells("col_Count_1st").Value

                        End If

                        ' The action text depends only on the difference. A difference of -2
                        ' yields the outbound label with 2, and 0 yields the inbound label with 0.
                        getAction(.Rows(i).Cells("col_DiffQty").Value, .Rows(i).Cells("col_Adjust_Qty").Value, i)

                        ' A non-zero difference replaces the green of the difference cell with
                        ' OrangeRed, so only mismatches stand out.
                        If CDbl(.Rows(i).Cells("col_DiffQty").Value) <> 0 Then
                            .Rows(i).Cells("col_DiffQty").Style.BackColor = System.Drawing.Color.OrangeRed
                        End If
                    Else
                        .Rows(i).Cells("col_AdjustItem_Status").Value = "รอตรวจนับ"
                        ' Uncounted rows get grey (224, 224, 224) and locked quantity and detail
                        ' cells, and all three numbers are forced to 0. A stray quantity therefore
                        ' never reaches the save loop, which skips zero quantities.
                        .Rows(i).Cells("col_Adjust_Qty").Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
                        .Rows(i).Cells("col_Detail").Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
                        .Rows(i).Cells("col_Adjust_Qty").ReadOnly = True
                        .Rows(i).Cells("col_Detail").ReadOnly = True
                        .Rows(i).Cells("col_Adjust_Qty").Value = 0
                        .Rows(i).Cells("col_Count_1st").Value = 0
                        .Rows(i).Cells("col_DiffQty").Value = 0
                    End If


                Next
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes the action label into col_Detail. A negative difference gets one label and a zero or
    ''' positive difference gets the other, each followed by the absolute value, so -3 becomes the
    ''' outbound label with 3.
    ''' </summary>
    Private Sub getAction(ByVal Diff_Qty As Double, ByVal Adjust_QTY As Double, ByVal grdrow As Integer)


        Try
            If Diff_Qty < 0 Then
                grdAdjustItem.Rows(grdrow).Cells("col_Detail").Value = "เบิกออก " & System.Math.Abs(Diff_Qty)
            Else
                grdAdjustItem.Rows(grdrow).Cells("col_Detail").Value = "รับเข้า " & System.Math.Abs(Diff_Qty)
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub



    ''' <summary>
    ''' Sets the document status to "3" once every row is counted. The buttons below are disabled
    ''' only when Update_Adjust_Status succeeds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirn_Adjust.Click
        Try
            Dim oAdjust As AdjustTransaction_Update
            ' The same all-counted rule as the quantity save applies before the document status is
            ' changed.
            If chk_AdjustQTY() = False Then
                W_Language.W_MSG_Information("มีรายการที่ยังไม่ได้ใส่ยอดที่ต้องการปรับ")
            Else
                oAdjust = New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Edit)
                ' Only the document status is written here. The per-row quantities are saved
                ' separately by btnAdjust_Confirm, and this handler does not check whether that
                ' save happened.
                Dim blnResult As Boolean = oAdjust.Update_Adjust_Status(Adjust_Index, "3")
                If blnResult = True Then
                    W_Language.W_MSG_Information("บันทึกการปรับยอดเรียบร้อย")
                Else
                    W_Language.W_MSG_Information("บันทึกข้อมูลผิดพลาดกรุณาตรวจสอบข้อมูล")
                    Exit Sub
                End If
                btnAdjust_Confirm.Enabled = False
                btnConfirn_Adjust.Enabled = False
                btnPrint_Adjust.Enabled = True
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns False at the first row whose col_adjuststatus is not -9, and returns True for an
    ''' empty grid. The comparison is late-bound on the cell's Object value.
    ''' </summary>
    Private Function chk_AdjustQTY() As Boolean
        Try
            For i As Integer = (0) To (grdAdjustItem.Rows.Count - 1)
                If grdAdjustItem.Rows(i).Cells("col_adjuststatus").Value <> -9 Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Recomputes the unbound values and colours for the new row order after a sort.
    ''' </summary>
    Private Sub grdAdjustItem_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAdjustItem.Sorted
        Try
            Call CalSubtotalAmount()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on edits of col_Adjust_Qty. It reads CurrentRow rather than e.RowIndex, so it
    ''' relies on the edited row still being current when the event fires.
    ''' </summary>
    Private Sub grdAdjustItem_CellEndEdit_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAdjustItem.CellEndEdit

        Try
            If grdAdjustItem.RowCount <= 0 Then Exit Sub
            Dim index_col As Integer = e.ColumnIndex
            If index_col = grdAdjustItem.CurrentRow.Cells("col_Adjust_Qty").ColumnIndex Then
                ' Uncounted rows can be edited because Load reopens the column. This check undoes
                ' such an edit by zeroing the quantity and clearing the detail.
                If CInt(grdAdjustItem.CurrentRow.Cells("col_adjuststatus").Value) <> -9 Then
                    W_Language.W_MSG_Information("รายการนี้ยังไม่ได้ทำการตรวจนับ")
                    grdAdjustItem.CurrentRow.Cells("col_Adjust_Qty").Value = 0
                    grdAdjustItem.CurrentRow.Cells("col_Detail").Value = ""
                    Exit Sub

                End If
                ' The recalculation covers every row, not just the edited one.
                Call CalSubtotalAmount()

            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnPrint_Adjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_Adjust.Click
        Try
            ExportToExcel(grdAdjustItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub ExportToExcel(ByVal grdExport As DataGridView)
        Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim oApp As Microsoft.Office.Interop.Excel.Application
            Dim oBook As Microsoft.Office.Interop.Excel.Workbook
            Dim oResearchSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim row As Integer = 0
            Dim row_number As Integer = 2
            Dim c As Integer


            ' Each call creates a new visible Excel instance, and the workbook is left open and
            ' unsaved for the user.
            oApp = New Microsoft.Office.Interop.Excel.Application

            Dim thread As System.Threading.Thread = System.Threading.Thread.CurrentThread()
            ' Excel interop calls can fail when the thread culture does not match the Office
            ' language, hence en-US. The previous culture is restored when the export ends.
            thread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            oApp.Visible = True
            oBook = oApp.Workbooks.Add
            oResearchSheet = oBook.Worksheets(1)
            oResearchSheet.Columns.ColumnWidth = 22
            row = 0
            row_number = 2

            With oResearchSheet

                .Range("D" & row_number.ToString).Value = "สรุปรายการตรวจนับ"
                .Range("D" & row_number.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & row_number.ToString).Font.Bold = True
                .Range("D" & row_number.ToString).Font.Size = 14

                row_number += 1
                .Range("A" & row_number.ToString).Value = "รายการที่ต้องรับเข้า"

                .Range("A" & row_number.ToString).Font.Color = RGB(0, 0, 0)
                .Range("A" & row_number.ToString).Font.Bold = True
                .Range("A" & row_number.ToString).Font.Size = 12
                row_number += 1
                row = 0
                Dim rowcol As String = "A"
                Dim ich As Integer = 65 'โดยที่ A = 65
                ' The letter advances only for visible columns, so visible grid columns pack into
                ' A, B, C and so on in order. Letters come from Chr(65 + n), so the third visible
                ' column goes to C.
                For c = 0 To grdExport.ColumnCount - 1

                    rowcol = Chr(ich)

                    If grdExport.Columns(c).Visible = False Then
                    Else
                        .Range(rowcol & row_number.ToString).Value = grdExport.Columns(c).HeaderText
                        .Range(rowcol & row_number.ToString).Font.Color = RGB(0, 0, 0)
                        .Range(rowcol & row_number.ToString).Font.Size = 9
                        .Range(rowcol & row_number.ToString).Font.Bold = True
                        .Range(rowcol & row_number.ToString).Interior.Color = RGB(255, 255, 128)
                        ich = ich + 1
                    End If

                Next
                row_number += 1

                Dim oData As New DataTable
                Dim cellData As String = ""
                oData = grdExport.DataSource
                Dim r_Cal As Integer
                r_Cal = 0
                For r_Cal = 0 To (grdExport.RowCount - 1)

                    rowcol = "A"
                    ich = 65 'โดยที่ A = 65
                    c = 0
                    ' This first section holds rows whose cell at index 11 is greater than zero;
                    ' zero or negative rows are skipped here.
                    If grdExport.Rows(r_Cal).Cells(11).Value <= 0 Then

                    Else
                        For c = 0 To grdExport.ColumnCount - 1
                            rowcol = Chr(ich)
                            If grdExport.Columns(c).Visible = False Then
                            Else
                                cellData = ""
                                ' A value of Nothing becomes an empty cell. Any other value,
                                ' including DBNull, is written through ToString.
                                If grdExport.Rows(r_Cal).Cells(c).Value IsNot Nothing Then
                                    cellData = grdExport.Rows(r_Cal).Cells(c).Value.ToString
                                Else
                                    cellData = ""
                                End If

                                .Range(rowcol & row_number.ToString).Value = cellData
                                .Range(rowcol & row_number.ToString).Font.Size = 9

                                ich = ich + 1
                            End If
                        Next
                        row_number += 1
                    End If

                Next
                ' A blank row separates the two sections.
                row_number += 1
                .Range("A" & row_number.ToString).Value = "รายการที่ต้องเบิกออก"

                .Range("A" & row_number.ToString).Font.Color = RGB(0, 0, 0)
                .Range("A" & row_number.ToString).Font.Bold = True
                .Range("A" & row_number.ToString).Font.Size = 12
                row_number += 1
                row = 0
                rowcol = "A"
                ich = 65 'โดยที่ A = 65
                For c = 0 To grdExport.ColumnCount - 1
                    rowcol = Chr(ich)
                    If grdExport.Columns(c).Visible = False Then
                    Else
                        .Range(rowcol & row_number.ToString).Value = grdExport.Columns(c).HeaderText
                        .Range(rowcol & row_number.ToString).Font.Color = RGB(0, 0, 0)
                        .Range(rowcol & row_number.ToString).Font.Size = 9
                        .Range(rowcol & row_number.ToString).Font.Bold = True
                        .Range(rowcol & row_number.ToString).Interior.Color = RGB(255, 255, 128)
                        ich = ich + 1
                    End If

                Next
                row_number += 1
                For r_Cal = 0 To (grdExport.RowCount - 1)

                    rowcol = "A"
                    ich = 65 'โดยที่ A = 65
                    c = 0
                    ' The second section takes only rows whose cell at index 11 is negative, so
                    ' rows equal to zero appear in neither section.
                    If grdExport.Rows(r_Cal).Cells(11).Value >= 0 Then

                    Else
                        For c = 0 To grdExport.ColumnCount - 1
                            rowcol = Chr(ich)
                            If grdExport.Columns(c).Visible = False Then
                            Else
                                cellData = ""
                                If grdExport.Rows(r_Cal).Cells(c).Value IsNot Nothing Then
                                    cellData = grdExport.Rows(r_Cal).Cells(c).Value.ToString
                                Else
                                    cellData = ""
                                End If

                                .Range(rowcol & row_number.ToString).Value = cellData
                                .Range(rowcol & row_number.ToString).Font.Size = 9

                                ich = ich + 1
                            End If
                        Next
                        row_number += 1
                    End If

                Next
            End With

        Catch ex As Exception
            Throw ex
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
        End Try
    End Sub

    ''' <summary>
    ''' Repeats Load's steps except the language switch and column setup, so the re-fetched rows get
    ''' the same editability and button state.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Call getAdjustItemDetail(_adjust_index)
            ' This handler only ever enables the confirm button and never disables it, so a
            ' refresh that finds uncounted rows leaves the button as it was.
            If chk_AdjustQTY() Then
                btnConfirn_Adjust.Enabled = True
            End If

            If _ForReadOnly Then
                grdAdjustItem.ReadOnly = True
                btnConfirn_Adjust.Enabled = False
                btnAdjust_Confirm.Enabled = False
                btnPrint_Adjust.Enabled = True
            Else
                For i As Integer = (0) To (grdAdjustItem.Rows.Count - 1)
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").ReadOnly = False

                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's chkSelect cell to the checkbox state; both unlock handlers read that
    ''' column.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            If grdAdjustItem.Rows.Count < 1 Then Exit Sub
            For i As Integer = 0 To grdAdjustItem.Rows.Count - 1
                grdAdjustItem.Rows(i).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each selected row that is counted (-9) with a zero difference, calls Update_Action_Id
    ''' with the row's old action id and location index. Any other selected row is passed over.
    ''' </summary>
    Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlock.Click
        If grdAdjustItem.Rows.Count < 1 Then Exit Sub
        Dim adj As Integer = 0
        Dim dif As Integer = -1
        Dim allOk As Boolean = True
        Dim old As Integer = 0
        Dim LocationIndex As String = ""
        Dim chk As String = ""
        For i As Integer = 0 To grdAdjustItem.Rows.Count - 1
            adj = grdAdjustItem.Rows(i).Cells("col_adjuststatus").Value
            ' col_DiffQty holds the integer difference written by CalSubtotalAmount, or 0 for
            ' uncounted rows; those rows are excluded by the status test anyway.
            dif = grdAdjustItem.Rows(i).Cells("col_DiffQty").Value

            If grdAdjustItem.Rows(i).Cells("chkSelect").Value = 1 Then
                If adj = -9 And dif = 0 Then
                    old = grdAdjustItem.Rows(i).Cells("Col_Old_Action_Id").Value
                    LocationIndex = grdAdjustItem.Rows(i).Cells("Col_Location_Index").Value

                    ' A new transaction object in Edit mode is made for each qualifying row.
                    Dim oAdjusttran As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Edit)
                    chk = oAdjusttran.Update_Action_Id(old, LocationIndex)
                    If chk <> "OK" Then allOk = False

                End If
            End If
        Next
        ' Success is reported only when every unlocked row returned OK. If no row qualified, chk
        ' stays empty and the error message is shown.
        If chk = "OK" AndAlso allOk Then
            MsgBox("Unlock Location เรียบร้อย")
        Else
            MsgBox("เกิดข้อผิดพลาด")
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnUnlock, this handler skips the counted and zero-difference checks and unlocks
    ''' every selected row. It does so only when the typed value matches the configured
    ''' Default_PasswordUnlock_Adjust setting, and any mismatch exits without a message.
    ''' </summary>
    Private Sub btnUnlockAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlockAll.Click
        If grdAdjustItem.Rows.Count < 1 Then Exit Sub
        Dim old As Integer = 0
        Dim LocationIndex As String = ""
        Dim chk As String = ""
        Dim strTitle As String = " Input Password For Unlock "
        Dim strPromt As String = "Password"
        Dim strResult As String = ""
        Dim strPassword As String = ""
        strPassword = InputBox(strTitle, strPromt, 1, 100, 100)

        Dim dt As New config_CustomSetting

        strResult = dt.getConfig_Key_DEFUALT("Default_PasswordUnlock_Adjust")

        If strPassword = strResult Then
            For i As Integer = 0 To grdAdjustItem.Rows.Count - 1
                If grdAdjustItem.Rows(i).Cells("chkSelect").Value = 1 Then
                    old = grdAdjustItem.Rows(i).Cells("Col_Old_Action_Id").Value
                    LocationIndex = grdAdjustItem.Rows(i).Cells("Col_Location_Index").Value

                    Dim oAdjusttran As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.Edit)
                    chk = oAdjusttran.Update_Action_Id(old, LocationIndex)

                End If
            Next
            ' Only the result of the last call is checked here.
            If chk = "OK" Then
                MsgBox("Unlock Location เรียบร้อย")
            Else
                MsgBox("เกิดข้อผิดพลาด")
            End If

        Else
            Exit Sub
        End If
    End Sub

    Private Sub grdAdjustItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAdjustItem.CellContentClick

    End Sub

    ''' <summary>
    ''' grd refers to the form's own grid, so ExportToExcel2 reads the displayed rows and columns.
    ''' The empty-grid guard avoids opening Excel when there is nothing to export.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try

            If grdAdjustItem.Rows.Count < 1 Then Exit Sub
            Dim grd As New DataGridView
            grd = grdAdjustItem
            ExportToExcel2(grd)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every grid row, with all visible columns, under one header row, with no split by
    ''' sign. The culture is switched to en-US and restored in the same way as in ExportToExcel.
    ''' </summary>
    Private Sub ExportToExcel2(ByVal grdExport As DataGridView)
        Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim oApp As Microsoft.Office.Interop.Excel.Application
            Dim oBook As Microsoft.Office.Interop.Excel.Workbook
            Dim oResearchSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim row As Integer = 0
            Dim row_number As Integer = 2
            Dim c As Integer
            oApp = New Microsoft.Office.Interop.Excel.Application

            Dim thread As System.Threading.Thread = System.Threading.Thread.CurrentThread()
            thread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            oApp.Visible = True
            oBook = oApp.Workbooks.Add
            oResearchSheet = oBook.Worksheets(1)
            oResearchSheet.Columns.ColumnWidth = 22
            row = 0
            row_number = 2

            With oResearchSheet

                .Range("D" & row_number.ToString).Value = "รายงานสินค้าขาออก"
                .Range("D" & row_number.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & row_number.ToString).Font.Bold = True
                .Range("D" & row_number.ToString).Font.Size = 14

                row_number += 1
                .Range("B" & row_number.ToString).Value = ""

                .Range("B" & row_number.ToString).Font.Color = RGB(0, 0, 0)
                .Range("B" & row_number.ToString).Font.Bold = True
                .Range("B" & row_number.ToString).Font.Size = 14
                row_number += 1
                row = 0
                Dim rowcol As String = "A"
                Dim ich As Integer = 65 'โดยที่ A = 65
                For c = 0 To grdExport.ColumnCount - 1
                    ' Past Z (ich 90) the column name becomes two letters, so ich 91 gives AA and
                    ' ich 92 gives AB.
                    If ich > 90 Then
                        rowcol = "A" & Chr(ich - 26) 'โดยที่ A = 65
                    Else
                        rowcol = Chr(ich)
                    End If


                    If grdExport.Columns(c).Visible = False Then
                    Else
                        .Range(rowcol & row_number.ToString).Value = grdExport.Columns(c).HeaderText
                        .Range(rowcol & row_number.ToString).Font.Color = RGB(0, 0, 0)
                        .Range(rowcol & row_number.ToString).Font.Size = 9
                        .Range(rowcol & row_number.ToString).Font.Bold = True
                        .Range(rowcol & row_number.ToString).Interior.Color = RGB(192, 192, 192)
                        ich = ich + 1
                    End If

                Next
                row_number += 1

                Dim oData As New DataTable
                Dim cellData As String = ""
                oData = grdExport.DataSource
                Dim r_Cal As Integer
                r_Cal = 0
                For r_Cal = 0 To (grdExport.RowCount - 1)
                    rowcol = "A"
                    ich = 65 'โดยที่ A = 65
                    c = 0
                    For c = 0 To grdExport.ColumnCount - 1
                        If ich > 90 Then
                            rowcol = "A" & Chr(ich - 26) 'โดยที่ A = 65
                        Else
                            rowcol = Chr(ich)
                        End If

                        If grdExport.Columns(c).Visible = False Then
                        Else
                            cellData = ""
                            If grdExport.Rows(r_Cal).Cells(c).Value IsNot Nothing Then
                                cellData = grdExport.Rows(r_Cal).Cells(c).Value.ToString
                            Else
                                cellData = ""
                            End If
                            ' Text starting with 0 gets a leading apostrophe so Excel stores it as
                            ' text and keeps the zero, so 00123 is written as '00123. Exactly "0"
                            ' is written unchanged so it stays a number, and the empty check keeps
                            ' Substring from running on an empty string.
                            If cellData = "0" Then
                                .Range(rowcol & row_number.ToString).Value = cellData
                            ElseIf cellData = "" Then
                                .Range(rowcol & row_number.ToString).Value = cellData
                            Else
                                If cellData.Substring(0, 1) = "0" Then
                                    .Range(rowcol & row_number.ToString).Value = "'" & cellData
                                Else
                                    .Range(rowcol & row_number.ToString).Value = cellData
                                End If
                            End If

                            .Range(rowcol & row_number.ToString).Font.Size = 9

                            ich = ich + 1
                        End If
                    Next
                    row_number += 1
                Next
            End With

        Catch ex As Exception
            Throw ex
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
        End Try
    End Sub
End Class
