' Copies a DataGridView into a new, visible Excel workbook, and also handles a few search controls
' on the stock card form. ExportToExcel writes a title and a customer line, then a grey header
' row, then one worksheet row per grid row. The grid's Name picks one of three layouts: the
' transaction grid, the stock-by-location grid, or any other grid, which is treated as pending
' put-away. In each layout, chosen columns are written as numbers or dates and everything else as
' text. The handlers keep the tag checkbox in step with its textbox, run a search on Enter, and
' set the reference filter from the show mode.
Imports WMS_SM_Formula.W_Language
Imports Microsoft.Office.Interop
Imports System.Globalization
Imports System.Threading

Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are columns of the transaction grid. The export finds them by name strings such as
    ''' "Qty_In", so a grid column's Name must match those strings for its numeric or date handling
    ''' to apply.
    ''' </summary>
    Friend WithEvents Tran_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Per_Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Bal_Begin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total_Qtv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Price_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Price_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Price_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Price_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Balance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Balance As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Export Excel"
    ''' <summary>
    ''' ColIndex is used as the worksheet row number. The title goes in row 2, the customer line in
    ''' row 3 and headers in row 4, and data starts at row 5. A grid with three rows therefore fills
    ''' rows 5 to 7.
    ''' </summary>
    Private Sub ExportToExcel(ByVal grdExport As DataGridView)
        Try

            Dim X As String, Y As String
            Dim RowIndex As Integer = 0
            Dim ColIndex As Integer = 2

            Dim ExcApp As New Excel.Application
            Dim currentThread As Thread

            currentThread = System.Threading.Thread.CurrentThread
            ' IsNumeric, IsDate, CDbl and CDate below parse cell text with this culture, so date
            ' strings are read day first. The thread keeps this culture after the export returns.
            currentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")

            '... Khai báo các biến sử dụng trong chương trình
            Dim ExcBook As Excel.Workbook
            Dim ExcSheet As Excel.Worksheet
            ' The window is shown before the sheet is filled, and the workbook is left open and
            ' unsaved for the user.
            ExcApp.Visible = True
            ExcBook = ExcApp.Workbooks.Add
            ExcSheet = ExcBook.Worksheets(1)
            RowIndex = 0
            ColIndex = 2
            With ExcSheet
                ' Every column of the sheet gets width 22, whatever its content.
                .Columns.ColumnWidth = 22
                ' Names are compared upper-cased, so the grid's Name matches in any letter case.
                ' The same test picks the cell layout further down.
                If grdExport.Name.ToUpper = "GRDTRAN" Then
                    .Range("D" & ColIndex.ToString).Value = "Summary Transaction"
                Else
                    If grdExport.Name.ToUpper = "GRDSUMSTOCK" Then
                        .Range("D" & ColIndex.ToString).Value = "Summary Transaction By Location"
                    Else
                        .Range("D" & ColIndex.ToString).Value = "Summary Put-Away Pending"
                    End If

                End If
                .Range("D" & ColIndex.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & ColIndex.ToString).Font.Bold = True
                .Range("D" & ColIndex.ToString).Font.Size = 14
                ColIndex += 1
                ' The customer line joins Label1's caption with the customer ID textbox.
                .Range("B" & ColIndex.ToString).Value = Label1.Text & " : " & txtCustomerID.Text.ToString
                .Range("B" & ColIndex.ToString).Font.Color = RGB(0, 0, 0)
                .Range("B" & ColIndex.ToString).Font.Bold = True
                .Range("B" & ColIndex.ToString).Font.Size = 14
                ColIndex += 1

                ''DUYET CAC CAP TIEU DE CUA GRID
                Dim CK As Integer = 0
                X = "A"
                Dim Pos As Integer = 1
                ' Pos advances only for visible columns, so hidden columns leave no gap. If column
                ' 0 is hidden and columns 1 and 2 are visible, their headers land in A and B. X is
                ' computed before the visibility test but is unused when the column is skipped.
                For CK = 0 To grdExport.ColumnCount - 1
                    X = ExcelColNonRec(Pos)
                    If grdExport.Columns(CK).Visible = False Then Continue For
                    .Range(X & ColIndex.ToString).Value = grdExport.Columns(CK).HeaderText
                    .Range(X & ColIndex.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(X & ColIndex.ToString).Font.Size = 9
                    .Range(X & ColIndex.ToString).Font.Bold = True
                    .Range(X & ColIndex.ToString).Interior.Color = RGB(192, 192, 192)
                    Pos += 1
                Next

                'DUYET CAC GIA TRI TRONG GRID
                ColIndex += 1

                Dim Row As Integer

                Dim CT As Integer
                Dim DT As New DataTable

                DT = grdExport.DataSource
                ' Data rows follow the same visible-column mapping as the headers, so each value
                ' sits under its header.
                For Row = 0 To grdExport.RowCount - 1
                    X = "A"
                    Pos = 1
                    For CK = 0 To grdExport.ColumnCount - 1
                        X = ExcelColNonRec(Pos)
                        If grdExport.Columns(CK).Visible = False Then Continue For
                        Y = ""

                        ' A cell with no value is exported as an empty string. In the numeric
                        ' columns that empty string then becomes 0.
                        If Not grdExport.Rows(Row).Cells(CK).Value Is Nothing Then
                            Y = grdExport.Rows(Row).Cells(CK).Value.ToString
                        Else
                            Y = ""
                        End If


                        If grdExport.Name.ToUpper = "GRDTRAN" Then

                            ' CT is the cell's own column index, which is the same as CK. It is
                            ' compared against column indexes looked up by name.
                            CT = grdExport.Rows(Row).Cells(CK).ColumnIndex
                            ' These transaction columns are written as Double so Excel treats them
                            ' as numbers. Text that does not parse becomes 0, and
                            ' col_Qty_Bal_Begin appears twice in the test with no effect.
                            If CT = grdExport.Columns.Item("col_Qty_Bal_Begin").Index OrElse CT = grdExport.Columns.Item("Qty_In").Index OrElse CT = grdExport.Columns.Item("Qty_out").Index OrElse CT = grdExport.Columns.Item("total_Qtv").Index OrElse CT = grdExport.Columns.Item("Weight_Per_Unit").Index OrElse CT = grdExport.Columns.Item("Volume_Unit").Index OrElse CT = grdExport.Columns.Item("col_Qty_Bal_Begin").Index OrElse CT = grdExport.Columns.Item("OrderItem_Price_BF").Index OrElse CT = grdExport.Columns.Item("OrderItem_Price_In").Index OrElse CT = grdExport.Columns.Item("OrderItem_Price_Out").Index OrElse CT = grdExport.Columns.Item("OrderItem_Price_Bal").Index OrElse CT = grdExport.Columns.Item("Weight_BF").Index OrElse CT = grdExport.Columns.Item("Weight_In").Index OrElse CT = grdExport.Columns.Item("Weight_Out").Index OrElse CT = grdExport.Columns.Item("Weight_Balance").Index OrElse CT = grdExport.Columns.Item("Volume_BF").Index OrElse CT = grdExport.Columns.Item("Volume_In").Index OrElse CT = grdExport.Columns.Item("Volume_Out").Index OrElse CT = grdExport.Columns.Item("Volume_Balance").Index Then
                                If Not IsNumeric(Y) Then Y = 0
                                .Range(X & ColIndex.ToString).Value = CDbl(Y)
                            ElseIf CT = grdExport.Columns.Item("Tran_Date").Index Then
                                If IsDate(Y) Then
                                    .Range(X & ColIndex.ToString).Value = CDate(Y)
                                    ' A parsed date is stored as a real Excel date shown as
                                    ' dd/mm/yyyy.
                                    .Range(X & ColIndex.ToString).NumberFormat = "dd/mm/yyyy"
                                Else
                                    ' The leading apostrophe makes Excel keep the value as text,
                                    ' so a string like "00123" keeps its leading zeros.
                                    .Range(X & ColIndex.ToString).Value = "'" & Y
                                End If
                            Else
                                .Range(X & ColIndex.ToString).Value = "'" & Y
                                .Range(X & ColIndex.ToString).Font.Size = 9
                            End If
                        ElseIf grdExport.Name.ToUpper = "GRDSUMSTOCK" Then

                            CT = grdExport.Rows(Row).Cells(CK).ColumnIndex
                            ' Begin quantity, balance quantity and pallet quantity are written as
                            ' plain numbers in the by-location layout.
                            If CT = grdExport.Columns.Item("ColQtyBegin").Index OrElse CT = grdExport.Columns.Item("Qty_Bal").Index OrElse CT = grdExport.Columns.Item("Pallet_Qty").Index Then
                                If Not IsNumeric(Y) Then Y = 0
                                .Range(X & ColIndex.ToString).Value = CDbl(Y)
                            ElseIf CT = grdExport.Columns.Item("col_NetWeight").Index OrElse CT = grdExport.Columns.Item("Weight_Bal").Index OrElse CT = grdExport.Columns.Item("Volume_Bal").Index Then
                                If Not IsNumeric(Y) Then Y = 0
                                ' FormatNumber rounds to four decimals and returns text, for
                                ' example 2.5 gives "2.5000". The number format then shows four
                                ' decimals with thousands separators.
                                .Range(X & ColIndex.ToString).Value = FormatNumber(CDbl(Y), 4)
                                .Range(X & ColIndex.ToString).NumberFormat = "#,##0.0000"
                            ElseIf CT = grdExport.Columns.Item("ExpDate").Index OrElse CT = grdExport.Columns.Item("Order_Date").Index OrElse CT = grdExport.Columns.Item("Order_Date").Index Then
                                If IsDate(Y) Then
                                    .Range(X & ColIndex.ToString).Value = CDate(Y)
                                    .Range(X & ColIndex.ToString).NumberFormat = "dd/mm/yyyy"
                                Else
                                    .Range(X & ColIndex.ToString).Value = "'" & Y
                                End If
                            Else
                                .Range(X & ColIndex.ToString).Value = "'" & Y
                                .Range(X & ColIndex.ToString).Font.Size = 9
                            End If
                        Else
                            ' This branch covers every grid whose name is neither GRDTRAN nor
                            ' GRDSUMSTOCK. Such a grid must have the columns named below, since
                            ' their indexes are looked up for every cell.
                            CT = grdExport.Rows(Row).Cells(CK).ColumnIndex

                            If CT = grdExport.Columns.Item("ColQty").Index OrElse CT = grdExport.Columns.Item("ColPalletQty").Index Then
                                If Not IsNumeric(Y) Then Y = 0
                                .Range(X & ColIndex.ToString).Value = CDbl(Y)
                            ElseIf CT = grdExport.Columns.Item("ColOrder_Date").Index OrElse CT = grdExport.Columns.Item("ColExp").Index OrElse CT = grdExport.Columns.Item("ColMfg").Index Then
                                If IsDate(Y) Then
                                    .Range(X & ColIndex.ToString).Value = CDate(Y)
                                    .Range(X & ColIndex.ToString).NumberFormat = "dd/mm/yyyy"
                                Else
                                    .Range(X & ColIndex.ToString).Value = "'" & Y
                                End If
                            Else
                                .Range(X & ColIndex.ToString).Value = "'" & Y
                                .Range(X & ColIndex.ToString).Font.Size = 9
                            End If
                        End If

                        Pos += 1
                    Next

                    ' Moves to the next worksheet row once all columns of the grid row are
                    ' written.
                    ColIndex += 1

                Next
            End With

            'Doan nay rat quan trong, giup giai phong bo nho
            ExcSheet = Nothing
            ExcBook = Nothing
            ExcApp = Nothing

        Catch ex As Exception
            ' The caller receives the exception, and Throw ex starts its stack trace here. Rows
            ' already written stay in the open workbook.
            Throw ex
        End Try
    End Sub
#End Region

    Private Sub txtTag_No_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTag_No.TextChanged
        ' Text that is only whitespace counts as empty, so it clears the checkbox; any other text
        ' ticks it.
        If txtTag_No.Text.Trim = "" Then
            chkTag_no.Checked = False
        Else
            chkTag_no.Checked = True
        End If
    End Sub

    'Nhan enter thi tu dong tim kiem
    Private Sub txtTag_No_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTag_No.KeyDown
        ' Enter runs the same search as the button, passing the key event arguments as plain
        ' EventArgs.
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub


    'Thay doi phuong phap khi chon che do hien thi
    Private Sub cbShowMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbShowMode.SelectionChangeCommitted
        Try
            ' Index 0 sets the reference filter to "-11", and any other index sets
            ' "PROCESS_IN_OUT". Errors are shown through W_MSG_Error rather than thrown.
            Select Case cbShowMode.SelectedIndex
                Case 0 ' Phieu nhap xuat
                    cboReference.SelectedValue = "-11"
                Case Else ' An ca phieu nhap xuat
                    cboReference.SelectedValue = "PROCESS_IN_OUT"
            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
