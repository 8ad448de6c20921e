' Lists the items of one stock adjustment in a grid and colours them by the difference between
' counted and booked quantity. On load the form switches its language and turns off column
' auto-generation. It then passes the backing value of Adjust_Index to getAdjustItemDetail, which
' queries the data layer, binds the result, updates the count label and calls SetRowColor. Sorting
' calls SetRowColor again. CalDiffQty, CalSubtotalAmount, getAction and chk_AdjustQTY all read and
' write the same grid cells by column name, so renaming a designer column breaks them at run time.
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.W_Report_Control
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmAdjust_Show_Select
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set before the form loads, because Load passes its value to getAdjustItemDetail.
    ''' There it forms the start of the filter text that " And ..." and " Order by ..." are appended
    ''' to, so it has to be a fragment those can follow.
    ''' </summary>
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
    ''' Builds filter text from the index, the optional difference filter and the sort, then binds
    ''' the returned DataTable. For an index fragment F with chkDiff ticked, the text sent is F
    ''' &amp; " And QTY_DIFF &lt;&gt; 0 " &amp; " Order by Location_Alias".
    ''' </summary>
    Private Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim obj As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.GetAdjustItemDetail)
        Dim dt As New DataTable
        Try


            Dim strWhere As String
            Dim strOderBy As String
            strWhere = Adjust_Index

            strOderBy = " Order by Location_Alias"
            If chkDiff.Checked Then
                strWhere += " And QTY_DIFF <> 0 "
            End If
            ' The sort clause is appended after the optional condition because ORDER BY has to
            ' come last in the query text.
            strWhere += strOderBy

            obj.getAdjustItemShowSelect(strWhere, "")

            dt = obj.DataTable
            grdAdjustItem.DataSource = dt
            ' When no rows come back, the label is set and an information message is shown.
            ' SetRowColor still runs below but does nothing on an empty grid.
            If dt.Rows.Count = 0 Then
                lbCountRows.Text = "ไม่พบรายการ"
                W_Language.W_MSG_Information("ไม่พบข้อมูล")
            Else
                Dim Count_Row As Integer = 0
                ' The count is taken from the grid after binding, and the same number fills both
                ' places in the label.
                Count_Row = grdAdjustItem.Rows.Count
                If Count_Row > 0 Then
                    lbCountRows.Text = "พบจำนวน " & Count_Row & " รายการ แสดง " & Count_Row & " รายการ"
                Else
                    lbCountRows.Text = "ไม่พบรายการ"
                End If
            End If

            SetRowColor()

        Catch ex As Exception
            ' Errors go to the caller; Load catches them and shows the message.
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Compares the booked balance with the first count and writes a signed text into DiffQty. For
    ''' example, balance 10 and count 7 give "- 3", count 12 gives "+ 2", and equal values give 0.
    ''' DiffQty therefore holds text with a space after the sign, not a number.
    ''' </summary>
    Private Sub CalDiffQty(ByVal Row_Index As Integer)
        Try

            With Me.grdAdjustItem

                Dim Diff_Qty As Double = 0
                Dim Qty_Balance As Double
                Dim Qty_Adjust As Double

                Qty_Balance = Val(.Rows(Row_Index).Cells("Qty_Bal").Value)
                Qty_Adjust = Val(.Rows(Row_Index).Cells("Count_1st_Total_Qty").Value)

                If Qty_Adjust = Qty_Balance Then
                    .Rows(Row_Index).Cells("DiffQty").Value = 0
                End If
                If Qty_Adjust > Qty_Balance Then
                    Diff_Qty = Qty_Adjust - Qty_Balance
                    .Rows(Row_Index).Cells("DiffQty").Value = "+ " + Diff_Qty.ToString
                End If
                If Qty_Adjust < Qty_Balance Then
                    Diff_Qty = Qty_Balance - Qty_Adjust
                    .Rows(Row_Index).Cells("DiffQty").Value = "- " + Diff_Qty.ToString
                End If
                ' The adjust quantity always follows the first count, whatever the difference.
                .Rows(Row_Index).Cells("Adjust_Qty").Value = Val(.Rows(Row_Index).Cells("Count_1st_Total_Qty").Value)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The language is switched before data is bound, so the column headers are already translated
    ''' when rows appear.
    ''' </summary>
    Private Sub frmAdjust_Confirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim objLanguage As New W_Language(enmLanguage.Thailand)
            objLanguage.SwitchLanguage(Me, -10)
            objLanguage.SW_Language_Column(Me, grdAdjustItem, -10)

            ' With auto-generation off, only the designer's columns are shown, so the columns
            ' named elsewhere in this form must exist in the designer.
            grdAdjustItem.AutoGenerateColumns = False

            Cursor = Cursors.WaitCursor

            Call getAdjustItemDetail(_adjust_index)
            Call GetItemStatus()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            ' pnl is hidden and the cursor restored even if loading fails.
            pnl.Visible = False
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' A RowIndex of -1 comes from the header row, so only real rows get their difference
    ''' recalculated.
    ''' </summary>
    Private Sub grdAdjustItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try

            If e.RowIndex <= -1 Then Exit Sub
            Dim Row_Index As Integer = e.RowIndex

            CalDiffQty(Row_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each row it fills empty cells with 0, then treats status -9 as counted. Counted rows are
    ''' highlighted, and their difference is set to the count minus the booked sum. Their adjust
    ''' quantity is set to the count, and getAction adds the detail text. For example, count 8 and
    ''' sum 10 give a difference of -2, which is then shown in OrangeRed.
    ''' </summary>
    Private Sub CalSubtotalAmount()
        Try
            Dim Qty_Scan As Double = 0
            Dim Qty_Adjust As Double = 0
            For i As Integer = 0 To grdAdjustItem.Rows.Count - 1
                ' In VB, comparing a string with Nothing is true for an empty string, so a cell
                ' whose text is empty is reset to 0.
                If grdAdjustItem.Rows(i).Cells("col_SUM_QTY").Value.ToString = Nothing Then
                    grdAdjustItem.Rows(i).Cells("col_SUM_QTY").Value = 0
                End If
                If grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value Is Nothing Then
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value = 0
                End If
                If grdAdjustItem.Rows(i).Cells("col_Count_1st").Value Is Nothing Then
                    grdAdjustItem.Rows(i).Cells("col_Count_1st").Value = 0
                End If
                If grdAdjustItem.Rows(i).Cells("col_adjuststatus").Value = -9 Then

                    grdAdjustItem.Rows(i).Cells("col_AdjustItem_Status").Value = "ตรวจนับแล้ว"
                    grdAdjustItem.Rows(i).Cells("Location_Alias").Style.BackColor = Color.GreenYellow
                    grdAdjustItem.Rows(i).Cells("col_AdjustItem_Status").Style.BackColor = Color.GreenYellow
                    grdAdjustItem.Rows(i).Cells("Sku_Id").Style.BackColor = Color.GreenYellow
                    grdAdjustItem.Rows(i).Cells("col_Count_1st").Style.BackColor = Color.GreenYellow
                    grdAdjustItem.Rows(i).Cells("col_DiffQty").Style.BackColor = Color.GreenYellow
                    grdAdjustItem.Rows(i).Cells("col_SUM_QTY").Style.BackColor = Color.GreenYellow

                    ' CInt rounds both values to whole numbers before subtracting, so fractional
                    ' quantities lose their fraction here.
                    grdAdjustItem.Rows(i).Cells("col_DiffQty").Value = CInt(grdAdjustItem.Rows(i).Cells("col_Count_1st").Value) - CInt(grdAdjustItem.Rows(i).Cells("col_SUM_QTY").Value)
                    If grdAdjustItem.Rows(i).Cells("col_Count_1st").Value = 0 Then
                        grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value = 0
                    Else
                        grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value = grdAdjustItem.Rows(i).Cells("col_Count_1st").Value
                    End If
                    ' getAction must run after the difference is written, because it reads that
                    ' value to choose the detail text.
                    getAction(grdAdjustItem.Rows(i).Cells("col_DiffQty").Value, grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value, i)
                    If CDbl(grdAdjustItem.Rows(i).Cells("col_DiffQty").Value) <> 0 Then
                        grdAdjustItem.Rows(i).Cells("col_DiffQty").Style.BackColor = Color.OrangeRed
                    End If
                Else
                    ' Rows not yet counted are shown greyed and read-only in the adjust and detail
                    ' cells, and all their quantities are zeroed.
                    grdAdjustItem.Rows(i).Cells("col_AdjustItem_Status").Value = "รอตรวจนับ"
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Style.BackColor = Color.FromArgb(224, 224, 224)
                    grdAdjustItem.Rows(i).Cells("col_Detail").Style.BackColor = Color.FromArgb(224, 224, 224)
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").ReadOnly = True
                    grdAdjustItem.Rows(i).Cells("col_Detail").ReadOnly = True
                    grdAdjustItem.Rows(i).Cells("col_Adjust_Qty").Value = 0
                    grdAdjustItem.Rows(i).Cells("col_Count_1st").Value = 0
                    grdAdjustItem.Rows(i).Cells("col_DiffQty").Value = 0
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Only the sign and size of Diff_Qty choose the detail text. A negative value takes the first
    ''' label, so -2 gives "เบิกออก 2". Zero or positive values take the second, so 3 gives "รับเข้า
    ''' 3" and 0 gives "รับเข้า 0".
    ''' </summary>
    Private Sub getAction(ByVal Diff_Qty As Double, ByVal Adjust_QTY As Double, ByVal grdrow As Integer)
        Try
            If Diff_Qty < 0 Then
                grdAdjustItem.Rows(grdrow).Cells("col_Detail").Value = "เบิกออก " & Math.Abs(Diff_Qty)
            Else
                grdAdjustItem.Rows(grdrow).Cells("col_Detail").Value = "รับเข้า " & Math.Abs(Diff_Qty)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False at the first row whose status is not -9. Otherwise it returns True, including
    ''' for an empty grid.
    ''' </summary>
    Private Function chk_AdjustQTY() As Boolean
        Try
            For K As Integer = 0 To grdAdjustItem.Rows.Count - 1
                If grdAdjustItem.Rows(K).Cells("col_adjuststatus").Value <> -9 Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Colours are applied again after sorting so they follow the reordered rows.
    ''' </summary>
    Private Sub grdAdjustItem_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAdjustItem.Sorted
        Try
            Call SetRowColor()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub grdAdjustItem_CellEndEdit_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAdjustItem.CellEndEdit
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each row it first colours the difference and tag cells: GreenYellow for a zero
    ''' difference and Pink for a non-zero one, but only when Col_adjStatus reads "-9"; other rows
    ''' have their colour cleared. It then writes the size of the needed adjustment into Col_QtyAdj.
    ''' </summary>
    Public Sub SetRowColor()
        Try
            If (grdAdjustItem.Rows.Count > 0) Then
                For index As Integer = 0 To grdAdjustItem.Rows.Count - 1
                    Select Case grdAdjustItem.Rows(index).Cells("col_DiffQty").Value
                        Case 0
                            If grdAdjustItem.Rows(index).Cells("Col_adjStatus").Value.ToString = "-9" Then
                                grdAdjustItem.Rows(index).Cells("col_DiffQty").Style.BackColor = Color.GreenYellow
                                grdAdjustItem.Rows(index).Cells("Col_Tag_No").Style.BackColor = Color.GreenYellow
                            Else
                                grdAdjustItem.Rows(index).Cells("col_DiffQty").Style.BackColor = Color.Empty
                                grdAdjustItem.Rows(index).Cells("Col_Tag_No").Style.BackColor = Color.Empty
                            End If
                        Case Else
                            If grdAdjustItem.Rows(index).Cells("Col_adjStatus").Value.ToString = "-9" Then
                                grdAdjustItem.Rows(index).Cells("col_DiffQty").Style.BackColor = Color.Pink
                                grdAdjustItem.Rows(index).Cells("Col_Tag_No").Style.BackColor = Color.Pink
                            Else
                                grdAdjustItem.Rows(index).Cells("col_DiffQty").Style.BackColor = Color.Empty
                                grdAdjustItem.Rows(index).Cells("Col_Tag_No").Style.BackColor = Color.Empty
                            End If

                    End Select

                    ' A negative difference is flipped to its size, so -4 gives 4. Otherwise the
                    ' booked sum and count are compared directly; for example, sum 10 and count 7
                    ' give 3.
                    If CDbl(grdAdjustItem.Rows(index).Cells("col_DiffQty").Value) < 0 Then
                        grdAdjustItem.Rows(index).Cells("Col_QtyAdj").Value = (CDbl(grdAdjustItem.Rows(index).Cells("col_DiffQty").Value) * -1)

                    ElseIf grdAdjustItem.Rows(index).Cells("col_SUM_QTY").Value > grdAdjustItem.Rows(index).Cells("col_Count_1st").Value Then
                        grdAdjustItem.Rows(index).Cells("Col_QtyAdj").Value = (CDbl(grdAdjustItem.Rows(index).Cells("col_SUM_QTY").Value) - CDbl(grdAdjustItem.Rows(index).Cells("col_Count_1st").Value))

                    ElseIf grdAdjustItem.Rows(index).Cells("col_SUM_QTY").Value = grdAdjustItem.Rows(index).Cells("col_Count_1st").Value Then
                        ' Equal sum and count need no adjustment.
                        grdAdjustItem.Rows(index).Cells("Col_QtyAdj").Value = 0

                    Else
                        ' When counted is more than booked, the adjust quantity is the excess.
                        ' For example, booked 3 and counted 8 gives 5.
                        grdAdjustItem.Rows(index).Cells("Col_QtyAdj").Value = (CDbl(grdAdjustItem.Rows(index).Cells("col_Count_1st").Value) - CDbl(grdAdjustItem.Rows(index).Cells("col_SUM_QTY").Value))
                    End If

                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends the grid as it is currently shown to ExportToExcel. Any failure is shown as a message
    ''' instead of being passed on.
    ''' </summary>
    Private Sub btnPrint_Adjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call ExportToExcel(grdAdjustItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
