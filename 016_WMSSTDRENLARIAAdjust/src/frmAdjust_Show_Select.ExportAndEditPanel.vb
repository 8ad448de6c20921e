' Part of the adjustment form: it copies the adjust-item grid into a new Excel workbook through
' Office interop, and it loads a clicked grid row into the edit panel. The exporters walk the
' grid's visible columns and rows and assign sheet column letters as they go. Hidden columns take
' no letter, so the sheet has no gaps. The cell-click handler first copies the row into the form's
' shared fields, then calls ValidateUpdateData, which reads ADJITEM_INDEX from those fields. It
' then compares the balance with the count to set objAdjustType and _UpdateMode and shows the
' panel.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Partial Public Class frmAdjust_Show_Select
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region


#Region "Excel_DGV"
    ''' <summary>
    ''' Builds a sheet with two sections from the same grid: rows whose column 11 value is positive,
    ''' then rows where it is negative. Each section gets its own heading row and a header row of
    ''' column titles. For example, values 5, -3 and 0 put the first row in section one, the second
    ''' in section two, and the third in neither.
    ''' </summary>
    Private Sub ExportToExcel(ByVal grdExport As DataGridView)
        Try
            ' d is the running sheet row and starts at row 2. Each heading, header row and data
            ' row advances it by one.
            Dim c As Integer = 0
            Dim d As Integer = 2

            Dim oXL As Microsoft.Office.Interop.Excel.Application
            Dim oWB As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            ' Excel is made visible before it is filled, so the user watches the sheet fill. Quit
            ' is never called, so the workbook stays open for the user when the method ends.
            oXL = New Microsoft.Office.Interop.Excel.ApplicationClass

            Dim thread As System.Threading.Thread = System.Threading.Thread.CurrentThread
            ' Switching the thread culture to en-US makes interop calls and value formatting
            ' follow that culture while the sheet is written.
            thread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            oXL.Visible = True


            oWB = oXL.Workbooks.Add
            oSheet = oWB.Worksheets(1)

            Dim i As Integer
            Dim intCol As Integer
            c = 0
            d = 2
            'Change Column Width
            With oSheet
                ' Only columns A through M are widened. Any visible grid columns past M keep
                ' Excel's default width.
                .Columns("D").ColumnWidth = 22
                .Columns("A").ColumnWidth = 22
                .Columns("B").ColumnWidth = 22
                .Columns("C").ColumnWidth = 22
                .Columns("E").ColumnWidth = 22
                .Columns("F").ColumnWidth = 22
                .Columns("G").ColumnWidth = 22
                .Columns("H").ColumnWidth = 22
                .Columns("I").ColumnWidth = 22
                .Columns("J").ColumnWidth = 22
                .Columns("K").ColumnWidth = 22
                .Columns("L").ColumnWidth = 22
                .Columns("M").ColumnWidth = 22

                'Export Head
                .Range("D" & d.ToString).Value = "สรุปรายการตรวจนับ"
                .Range("D" & d.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & d.ToString).Font.Bold = True
                .Range("D" & d.ToString).Font.Size = 14
                d = d + 1
                ' Section heading for the positive-quantity rows, placed one row below the title.
                .Range("A" & d.ToString).Value = "รายการที่ต้องรับเข้า"
                .Range("A" & d.ToString).Font.Color = RGB(0, 0, 0)
                .Range("A" & d.ToString).Font.Bold = True
                .Range("A" & d.ToString).Font.Size = 12
                d = d + 1
                'Export Column
                intCol = 0
                ' num holds the character code of the next sheet column, starting at 65 for "A".
                ' It advances only when a visible column is written. With grid columns 0 visible,
                ' 1 hidden and 2 visible, the headers land in A and B.
                Dim alpChar As String = "A"
                Dim num As Integer = 65
                For intCol = 0 To grdExport.ColumnCount - 1
                    alpChar = Chr(num)
                    If grdExport.Columns(intCol).Visible = False Then
                        Continue For
                    End If
                    .Range(alpChar & d.ToString).Value = grdExport.Columns(intCol).HeaderText
                    .Range(alpChar & d.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(alpChar & d.ToString).Font.Size = 9
                    .Range(alpChar & d.ToString).Font.Bold = True
                    .Range(alpChar & d.ToString).Interior.Color = RGB(255, 255, 128)
                    num = num + 1
                Next
                d = d + 1
                'Export Row
                Dim dataTable As New DataTable

                dataTable = CType(grdExport.DataSource, DataTable)

                ' Reads rows straight from the grid rather than from the bound table, so the rows
                ' come out in the grid's current order.
                For i = 0 To grdExport.RowCount - 1
                    alpChar = "A"
                    num = 65
                    intCol = 0
                    ' Column 11 is cast to Double and checked for sign. A zero or negative value
                    ' skips the row in this section.
                    If CType(grdExport.Rows(i).Cells(11).Value, Double) <= 0 Then
                        Continue For
                    End If

                    For intCol = 0 To grdExport.ColumnCount - 1
                        alpChar = Chr(num)
                        If grdExport.Columns(intCol).Visible = False Then
                            Continue For
                        End If

                        Dim xValue As String = ""
                        ' A null cell is written as an empty string, so ToString is never called
                        ' on Nothing.
                        If grdExport.Rows(i).Cells(intCol).Value Is Nothing = False Then
                            xValue = grdExport.Rows(i).Cells(intCol).Value.ToString
                        Else
                            xValue = ""
                        End If
                        .Range(alpChar & d.ToString).Value = xValue
                        .Range(alpChar & d.ToString).Font.Size = 9


                        num = num + 1

                    Next
                    d = d + 1
                Next

                ' The extra increment leaves one blank row between the first section and the
                ' second heading.
                d = d + 1
                .Range("A" & d.ToString).Value = "รายการที่ต้องเบิกออก"
                .Range("A" & d.ToString).Font.Color = RGB(0, 0, 0)
                .Range("A" & d.ToString).Font.Bold = True
                .Range("A" & d.ToString).Font.Size = 12
                d = d + 1
                'Export Column
                intCol = 0
                alpChar = "A"
                num = 65
                ' Repeats the header row for the second section, using the same letter scheme as
                ' the first.
                For intCol = 0 To grdExport.ColumnCount - 1
                    alpChar = Chr(num)
                    If grdExport.Columns(intCol).Visible = False Then
                        Continue For
                    End If
                    .Range(alpChar & d.ToString).Value = grdExport.Columns(intCol).HeaderText
                    .Range(alpChar & d.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(alpChar & d.ToString).Font.Size = 9
                    .Range(alpChar & d.ToString).Font.Bold = True
                    .Range(alpChar & d.ToString).Interior.Color = RGB(255, 255, 128)
                    num = num + 1
                Next
                d = d + 1
                'Export Row
                For i = 0 To grdExport.RowCount - 1
                    alpChar = "A"
                    num = 65
                    intCol = 0
                    ' The inverse test of the first section. Only rows with a strictly negative
                    ' column 11 value are written here.
                    If CType(grdExport.Rows(i).Cells(11).Value, Double) >= 0 Then
                        Continue For
                    End If

                    For intCol = 0 To grdExport.ColumnCount - 1
                        alpChar = Chr(num)
                        If grdExport.Columns(intCol).Visible = False Then
                            Continue For
                        End If

                        Dim xValue As String = ""
                        If grdExport.Rows(i).Cells(intCol).Value Is Nothing = False Then
                            xValue = grdExport.Rows(i).Cells(intCol).Value.ToString
                        Else
                            xValue = ""
                        End If
                        .Range(alpChar & d.ToString).Value = xValue
                        .Range(alpChar & d.ToString).Font.Size = 9


                        num = num + 1

                    Next
                    d = d + 1
                Next

            End With
            ' Releases the local references only. The Excel process and the workbook stay open and
            ' visible.
            oSheet = Nothing
            oWB = Nothing
            oXL = Nothing


        Catch ex As Exception
            ' Rethrows to the caller. The button handlers show the message to the user.
            Throw ex
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' Reloads the grid for the adjustment held in _adjust_index.
            getAdjustItemDetail(_adjust_index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            ' An empty grid produces no workbook at all.
            If grdAdjustItem.Rows.Count < 1 Then Exit Sub

            Dim data As New DataGridView
            ' The variable is pointed at grdAdjustItem itself, so the export reads the live grid
            ' as it is on screen.
            data = grdAdjustItem
            ExportToExcel2(data)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes every grid row in one block with a grey header row. It saves the thread culture first
    ''' and puts it back in Finally, on both success and error.
    ''' </summary>
    Private Sub ExportToExcel2(ByVal grdExport As DataGridView)
        Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim c As Integer = 0
            Dim d As Integer = 2

            ' Starts a new Excel instance on each call. Each click opens a separate window.
            Dim oXL As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass
            Dim oWB As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

            Dim thread As System.Threading.Thread = System.Threading.Thread.CurrentThread
            thread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            oXL.Visible = True


            oWB = oXL.Workbooks.Add
            oSheet = oWB.Worksheets(1)

            Dim i As Integer
            Dim intCol As Integer
            c = 0
            d = 2
            'Change Column Width
            With oSheet
                ' Widens A through Z. Visible columns from AA onward keep the default width.
                .Columns("A").ColumnWidth = 22
                .Columns("B").ColumnWidth = 22
                .Columns("C").ColumnWidth = 22
                .Columns("D").ColumnWidth = 22
                .Columns("E").ColumnWidth = 22
                .Columns("F").ColumnWidth = 22
                .Columns("G").ColumnWidth = 22
                .Columns("H").ColumnWidth = 22
                .Columns("I").ColumnWidth = 22
                .Columns("J").ColumnWidth = 22
                .Columns("K").ColumnWidth = 22
                .Columns("L").ColumnWidth = 22
                .Columns("M").ColumnWidth = 22
                .Columns("N").ColumnWidth = 22
                .Columns("O").ColumnWidth = 22
                .Columns("P").ColumnWidth = 22
                .Columns("Q").ColumnWidth = 22
                .Columns("R").ColumnWidth = 22
                .Columns("S").ColumnWidth = 22
                .Columns("T").ColumnWidth = 22
                .Columns("U").ColumnWidth = 22
                .Columns("V").ColumnWidth = 22
                .Columns("W").ColumnWidth = 22
                .Columns("X").ColumnWidth = 22
                .Columns("Y").ColumnWidth = 22
                .Columns("Z").ColumnWidth = 22


                'Export Head
                .Range("D" & d.ToString).Value = "รายงานสินค้าขาออก"
                .Range("D" & d.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & d.ToString).Font.Bold = True
                .Range("D" & d.ToString).Font.Size = 14
                d = d + 1
                ' Row 3 gets an empty bold cell. It works only as a spacer before the header row.
                .Range("B" & d.ToString).Value = ""
                .Range("B" & d.ToString).Font.Color = RGB(0, 0, 0)
                .Range("B" & d.ToString).Font.Bold = True
                .Range("B" & d.ToString).Font.Size = 14
                d = d + 1
                'Export Column
                intCol = 0
                Dim alpChar As String = "A"
                Dim num As Integer = 65
                For intCol = 0 To grdExport.ColumnCount - 1
                    ' Codes past 90 ("Z") become two letters by prefixing "A" and wrapping back
                    ' 26. The 27th visible column is code 91, which maps to "AA", and the 28th
                    ' maps to "AB".
                    If num > 90 Then
                        alpChar = "A" & Chr(num - 26)
                    Else
                        alpChar = Chr(num)
                    End If
                    If grdExport.Columns(intCol).Visible = False Then
                        Continue For
                    End If
                    .Range(alpChar & d.ToString).Value = grdExport.Columns(intCol).HeaderText
                    .Range(alpChar & d.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(alpChar & d.ToString).Font.Size = 9
                    .Range(alpChar & d.ToString).Font.Bold = True
                    .Range(alpChar & d.ToString).Interior.Color = RGB(192, 192, 192)
                    num = num + 1
                Next
                d = d + 1
                'Export Row
                Dim dataTable As New DataTable

                dataTable = CType(grdExport.DataSource, DataTable)

                ' No rows are filtered here, unlike ExportToExcel. Every grid row is exported.
                For i = 0 To grdExport.RowCount - 1
                    alpChar = "A"
                    num = 65
                    intCol = 0

                    For intCol = 0 To grdExport.ColumnCount - 1
                        ' Must match the header loop's letter scheme so each value sits under its
                        ' header.
                        If num > 90 Then
                            alpChar = "A" & Chr(num - 26)
                        Else
                            alpChar = Chr(num)
                        End If
                        If grdExport.Columns(intCol).Visible = False Then
                            Continue For
                        End If

                        Dim xValue As String = ""
                        If grdExport.Rows(i).Cells(intCol).Value Is Nothing = False Then
                            xValue = grdExport.Rows(i).Cells(intCol).Value.ToString
                        Else
                            xValue = ""
                        End If
                        ' A single "0" is written as is, so Excel stores it as the number zero.
                        If xValue = "0" Then
                            .Range(alpChar & d.ToString).Value = xValue
                        ElseIf xValue = "" Then
                            .Range(alpChar & d.ToString).Value = xValue
                        Else
                            ' A value with a leading zero, such as "00123", is prefixed with an
                            ' apostrophe so Excel keeps it as text. Otherwise Excel would turn it
                            ' into the number 123.
                            If xValue.Substring(0, 1) = "0" Then
                                .Range(alpChar & d.ToString).Value = "'" & xValue
                            Else
                                .Range(alpChar & d.ToString).Value = xValue
                            End If

                        End If

                        .Range(alpChar & d.ToString).Font.Size = 9


                        num = num + 1
                    Next
                    d = d + 1

                Next

            End With
            oSheet = Nothing
            oWB = Nothing
            oXL = Nothing


        Catch ex As Exception
            Throw ex
        Finally
            ' Restores the culture saved on entry, whether the export finished or threw.
            System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
        End Try
    End Sub
#End Region

#Region "Function Adjust Item"
    ''' <summary>
    ''' Checks that the adjust item in ADJITEM_INDEX can still be edited. The caller must set that
    ''' field first. The first failing check shows its message and returns False, and True means
    ''' both checks passed. Exceptions from the data layer go to the caller.
    ''' </summary>
    Public Function ValidateUpdateData() As Boolean
        Try
            Dim objAdjust As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.GetAdjustItemForConfirm)

            ' This check runs first, so an item that fails both checks shows only this message.
            If objAdjust.CheckAutoAdjust(ADJITEM_INDEX) = False Then
                W_Language.W_MSG_Error("เคยมีการปรับยอดแล้ว")
                Return False
            End If

            If objAdjust.CheckStatusAdjust(ADJITEM_INDEX) = False Then
                W_Language.W_MSG_Error("ยังไม่ได้ตรวจนับ")
                Return False
            End If


            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Handles clicks on the adjust button column. It copies the current row into the form's
    ''' fields, validates the item, fills the edit panel and picks the operation. The outer Finally
    ''' clears _CheckUpdateBalance on every exit, including the early Exit Sub paths and errors.
    ''' </summary>
    Private Sub grdAdjustItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAdjustItem.CellClick
        Try
            Try
                ' Header clicks give index -1 and are ignored.
                If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
                Dim sColName As String = CType(sender, DataGridView).Columns(e.ColumnIndex).Name
                Select Case sColName
                    Case "Col_BtnAdj"
                        If grdAdjustItem.Rows.Count < 1 Then
                            Exit Sub
                        End If
                        ' Every field is copied before ValidateUpdateData is called, because that
                        ' method reads ADJITEM_INDEX. A null cell in any of the named columns
                        ' throws here, and the inner Catch shows the error.
                        TAG_NO = grdAdjustItem.CurrentRow.Cells("Col_TAG_NO").Value.ToString
                        SKU_ID = grdAdjustItem.CurrentRow.Cells("Col_SKU_ID").Value.ToString
                        SKU_INDEX = grdAdjustItem.CurrentRow.Cells("Col_SKU_INDEX").Value.ToString
                        PACKAGE_INDEX = grdAdjustItem.CurrentRow.Cells("Col_PACKAGE_INDEX").Value.ToString
                        QtyAdj = CType(grdAdjustItem.CurrentRow.Cells("Col_QtyAdj").Value, Double)
                        PLOT = grdAdjustItem.CurrentRow.Cells("Col_PLOT").Value.ToString
                        ITEMSTATUS_INDEX = grdAdjustItem.CurrentRow.Cells("Col_ITEMSTATUS_INDEX").Value.ToString
                        LOCATION_INDEX = grdAdjustItem.CurrentRow.Cells("Col_LOCATION_INDEX").Value.ToString
                        LOCATION_ALIAS = grdAdjustItem.CurrentRow.Cells("Col_LOCATION_Alias").Value.ToString
                        ERP_Location = grdAdjustItem.CurrentRow.Cells("Col_ERP_Location").Value.ToString
                        REMARK = ""
                        ADJITEM_INDEX = grdAdjustItem.CurrentRow.Cells("col_index").Value.ToString
                        PACKAGE_NAME = grdAdjustItem.CurrentRow.Cells("col_Package").Value.ToString
                        ' The total equals the adjust quantity because the ratio is fixed at 1.
                        TOTAL_QTY = QtyAdj
                        RATIO = 1

                        ' QTYBAL is the stock balance and QTYCOUNT the first count. Comparing them
                        ' below chooses the operation.
                        QTYBAL = CType(grdAdjustItem.CurrentRow.Cells("col_SUM_QTY").Value, Double)
                        QTYCOUNT = CType(grdAdjustItem.CurrentRow.Cells("col_Count_1st").Value, Double)

                        If ValidateUpdateData() = False Then
                            Exit Sub
                        End If

                        ' Clears only the text boxes. The combo boxes are set again right after.
                        ClearPanel()

                        If TAG_NO <> "" Then
                            txtTAG_NO.Text = TAG_NO
                            txtSku.Text = SKU_ID
                            txtLocation.Text = LOCATION_ALIAS
                            txtPlot.Text = PLOT
                            txtQtyAdj.Text = QtyAdj
                            ' Rebinds the package list for this SKU before the package is
                            ' selected, so PACKAGE_INDEX is found among its items.
                            GetPackageBYSku(SKU_INDEX)
                            cboItemStatus.SelectedValue = ITEMSTATUS_INDEX
                            cboERPLocation.SelectedValue = ERP_Location
                            cboPackage.SelectedValue = PACKAGE_INDEX

                            Dim i As Integer = 0
                            Dim strTagno As String = ""

                            ' Counts the grid rows that carry the same tag and builds a list of
                            ' their locations, such as "<L1><L2>", for the error message.
                            For j As Integer = 0 To grdAdjustItem.Rows.Count - 1

                                If grdAdjustItem.Rows(j).Cells("Col_Tag_No").Value.ToString = TAG_NO Then
                                    i = i + 1
                                    strTagno = strTagno & "<" & grdAdjustItem.Rows(j).Cells("Col_Location_Alias").Value.ToString & ">"
                                End If
                            Next


                            ' One row for the tag means it is in a single location. For example,
                            ' balance 10 and count 7 gives a withdraw on one line, balance 5 and
                            ' count 8 gives a new tag on a new line, and equal values give no
                            ' transaction.
                            If i = 1 Then

                                If QTYBAL > QTYCOUNT Then
                                    objAdjustType = enuOperation_Type.GetWithdraw
                                    _UpdateMode = frmAdjust_Item_Edit_Tag.EditMode.OneLine

                                ElseIf QTYBAL < QTYCOUNT Then
                                    objAdjustType = enuOperation_Type.CreateNewTagNewLine
                                    _UpdateMode = frmAdjust_Item_Edit_Tag.EditMode.ManyLine

                                Else
                                    ' _UpdateMode is left at its previous value on this branch.
                                    objAdjustType = enuOperation_Type.NoTransaction

                                End If


                            ElseIf i > 1 Then
                                ' A tag found in more than one location is reported with its
                                ' location list. The mode is set to the transfer-error state and
                                ' the panel is not shown.
                                W_Language.W_MSG_Error("โปรดตรวจสอบ Pallet ID มากกว่า 1 ตำแหน่ง *CASE Transfer* " & strTagno)
                                _UpdateMode = frmAdjust_Item_Edit_Tag.EditMode.Error_SelectCaseTransfer
                                objAdjustType = enuOperation_Type.NoTransaction
                                Exit Sub
                            End If
                            pnl.Visible = True
                        Else 'TagNo =""
                            txtTAG_NO.Text = TAG_NO
                            txtSku.Text = SKU_ID
                            txtLocation.Text = LOCATION_ALIAS
                            txtPlot.Text = PLOT
                            txtQtyAdj.Text = QtyAdj
                            GetPackageBYSku(SKU_INDEX)
                            cboERPLocation.SelectedValue = "FG01"
                            cboItemStatus.SelectedValue = ITEMSTATUS_INDEX
                            cboPackage.SelectedValue = PACKAGE_INDEX

                            _UpdateMode = frmAdjust_Item_Edit_Tag.EditMode.ManyLine
                            ' A new tag is created only when both SKU and package are present.
                            ' Otherwise the panel opens with no transaction.
                            If SKU_ID <> "" And PACKAGE_NAME <> "" Then 'Case Empty หรือทำ Tag ใหม่
                                objAdjustType = enuOperation_Type.CreateNewTag
                            Else
                                objAdjustType = enuOperation_Type.NoTransaction
                            End If
                            pnl.Visible = True
                        End If

                End Select


            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        Finally
            _CheckUpdateBalance = False
        End Try
    End Sub

    ''' <summary>
    ''' Resets only the five text boxes. Combo selections and the shared fields keep their values.
    ''' </summary>
    Public Sub ClearPanel()
        Try
            txtTAG_NO.Text = ""
            txtSku.Text = ""
            txtLocation.Text = ""
            txtPlot.Text = ""
            txtQtyAdj.Text = ""
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the package combo to the packages of one SKU, sorted by Package_Index ascending. An
    ''' empty SKU index leaves the combo unchanged. When strPackage_Index is given, that package is
    ''' also selected.
    ''' </summary>
    Public Sub GetPackageBYSku(ByVal strSku_Index As String, Optional ByVal strPackage_Index As String = "")
        Try
            If strSku_Index <> "" Then
                Dim mSKU As New ms_SKU(ms_SKU.enuOperation_Type.GetSKUPackageBySkuIndex)
                Dim dta As New DataTable

                mSKU.getSKU_Package(strSku_Index)
                dta = mSKU.DataTable
                cboPackage.DisplayMember = "Package"
                cboPackage.ValueMember = "Package_Index"
                dta.DefaultView.Sort = "Package_Index ASC"
                ' Binding to the sorted DefaultView, not the table, keeps the combo in
                ' Package_Index order.
                cboPackage.DataSource = dta.DefaultView
                If strPackage_Index <> "" Then
                    cboPackage.SelectedValue = strPackage_Index
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the item-status combo from the item-status table, showing ItemStatus and keeping
    ''' ItemStatus_Index as the value.
    ''' </summary>
    Public Sub GetItemStatus()
        Dim objITM As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.GetItemStatus)
        Dim dta As New DataTable
        Try
            objITM.getItemStatus()
            dta = objITM.DataTable
            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dta
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objITM = Nothing
            ' Clearing the local variables does not free the table, because the combo still holds
            ' it as its DataSource.
            dta = Nothing
        End Try
    End Sub

#End Region
End Class
