' Lets the user pick either orders or withdraws for a cross-dock storage charge and returns the
' selection to the calling form through read-only properties. The caller may set strCondition
' first; searching combines it with the on-screen filters and fills grdOrder, and the radio
' buttons choose the mode and clear the grid. Confirm turns the ticked rows into an SQL IN
' fragment, bracketed number lists, a table of document indexes and a table of document and item
' pairs, then sets Confrim and closes. The caller should read the other properties only after
' Confrim is True.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer

Public Class frmStorageChargeCrossDouckOrder_Popup
    ''' <summary>
    ''' Holds an SQL fragment such as " AND svdb.Order_Index in ( 'a', 'b' )", for the caller to
    ''' append to its own query.
    ''' </summary>
    Private _OrderOROrderItem_Indexs As String = ""
    Private _Order_Nos As String = ""
    Private _Ref_Nos As String = ""
    ''' <summary>
    ''' Set to True only by btnConfirm_Click; closing through Cancel or the window leaves it False.
    ''' </summary>
    Private _Confrim As Boolean = False
    ''' <summary>
    ''' Extra SQL condition supplied by the caller and placed before the text-box filters in every
    ''' search.
    ''' </summary>
    Private _strCondition As String = ""
    Private _DtWithDrawOut As New DataTable
    Private _drArrDataSource_Return() As DataRow
    ''' <summary>
    ''' One row per charged document: Process_Id 1 marks an order row with an empty OrderItem_Index,
    ''' and 2 marks a withdraw item row.
    ''' </summary>
    Private _DtDocRefCharge As New DataTable
    Public ReadOnly Property OrderOROrderItem_Indexs As String
        Get
            Return _OrderOROrderItem_Indexs
        End Get
    End Property
    Public ReadOnly Property Order_Nos As String
        Get
            Return _Order_Nos
        End Get
    End Property

    Public ReadOnly Property Ref_Nos As String
        Get
            Return _Ref_Nos
        End Get
    End Property

    Public ReadOnly Property Confrim As Boolean
        Get
            Return _Confrim
        End Get
    End Property

    Public Property strCondition() As String
        Get
            Return _strCondition
        End Get
        Set(ByVal value As String)
            _strCondition = value
        End Set
    End Property
    Public ReadOnly Property dtWithDrawOut() As DataTable
        Get
            Return _DtWithDrawOut
        End Get
    End Property
    Public ReadOnly Property drArrDataSource_Return() As DataRow()
        Get
            Return _drArrDataSource_Return
        End Get
    End Property
    Public ReadOnly Property DtDocRefCharge() As DataTable
        Get
            Return _DtDocRefCharge
        End Get
    End Property
#Region "Event"
    ''' <summary>
    ''' Closes without confirming, so Confrim stays False and the output properties keep their
    ''' earlier values.
    ''' </summary>
    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If grdOrder.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Accepts pending row changes before the chkSelect filter picks the ticked rows.
            CType(grdOrder.DataSource, DataTable).AcceptChanges()
            _drArrDataSource_Return = CType(grdOrder.DataSource, DataTable).Select("chkSelect=1")

            _DtWithDrawOut = New DataTable
            _DtWithDrawOut.Columns.Add("WithDraw_Index", GetType(String))

            _DtDocRefCharge = New DataTable
            _DtDocRefCharge.Columns.Add("Document_Index", GetType(String))
            _DtDocRefCharge.Columns.Add("OrderItem_Index", GetType(String))
            _DtDocRefCharge.Columns.Add("Process_Id", GetType(Integer))

            Dim lst_OrderItemIndex As New List(Of String)
            Dim lst_WithDrawIndex As New List(Of String)
            Dim lst_RefNo As New List(Of String)
            Dim Row As DataRow
            ' Outputs are reset on every confirm. If nothing is ticked they stay empty and the new
            ' tables stay empty, but Confrim still becomes True.
            _OrderOROrderItem_Indexs = ""
            _Order_Nos = ""
            _Ref_Nos = ""
            Dim CountRef As Integer = 0
            Dim rowDr As DataRow
            Dim rowDrNewRow As DataRow
            Dim rowDd As DataRow
            If _drArrDataSource_Return IsNot Nothing Then
                If _drArrDataSource_Return.Length > 0 Then
                    ' Withdraw mode: the Order_Index column of the grid holds withdraw indexes, so
                    ' they go into WithDraw_Index, and the IN list is built from their item
                    ' indexes.
                    If radOrder.Checked = False Then
                        _OrderOROrderItem_Indexs = " AND svdb.OrderItem_Index in ("
                        _Order_Nos = "["
                        _Ref_Nos = "["
                        Dim lst As New svar_TransactionLocationBillingDaily

                        For Each rowDr In _drArrDataSource_Return
                            rowDrNewRow = _DtWithDrawOut.NewRow
                            rowDrNewRow("WithDraw_Index") = rowDr("Order_Index").ToString
                            _DtWithDrawOut.Rows.Add(rowDrNewRow)

                            _Order_Nos &= rowDr("Order_No").ToString
                            _Order_Nos &= ","

                            ' Reference numbers are de-duplicated in this branch, so two withdraws
                            ' sharing Ref_No R1 add "R1," only once.
                            If lst_RefNo.Contains(rowDr("Ref_No").ToString) = False Then
                                If rowDr("Ref_No").ToString <> "" Then
                                    _Ref_Nos &= rowDr("Ref_No").ToString
                                    _Ref_Nos &= ","
                                    CountRef += 1
                                    lst_RefNo.Add(rowDr("Ref_No").ToString)
                                End If
                            End If

                            ' The same data-layer object is reused for each withdraw, and its item
                            ' rows are read back through GetDataTable.
                            lst.getOrderItem_WithDraw(rowDr("Order_Index").ToString)
                            For Each Row In lst.GetDataTable.Rows
                                ' lst_OrderItemIndex is shared across all selected withdraws, so
                                ' an item index that appears under several withdraws gives one IN
                                ' entry and one Process_Id 2 row.
                                If lst_OrderItemIndex.Contains(Row("OrderItem_Index").ToString) = False Then
                                    ' Single quotes are doubled so an index containing one stays
                                    ' inside its SQL string literal.
                                    _OrderOROrderItem_Indexs &= " '" & Row("OrderItem_Index").ToString.Replace("'", "''") & "'"
                                    _OrderOROrderItem_Indexs &= ","
                                    lst_OrderItemIndex.Add(Row("OrderItem_Index").ToString)
                                    rowDd = _DtDocRefCharge.NewRow
                                    rowDd("Process_Id") = 2
                                    rowDd("OrderItem_Index") = Row("OrderItem_Index").ToString
                                    rowDd("Document_Index") = Row("WithDraw_Index").ToString
                                    _DtDocRefCharge.Rows.Add(rowDd)
                                End If
                            Next
                        Next

                        ' Drops the comma left after the last entry, or lists NULL when there is no
                        ' entry, before closing the list.
                        If _OrderOROrderItem_Indexs.EndsWith(",") Then
                            _OrderOROrderItem_Indexs = _OrderOROrderItem_Indexs.Remove(_OrderOROrderItem_Indexs.Length - 1, 1)
                        Else
                            _OrderOROrderItem_Indexs &= " NULL"
                        End If
                        _OrderOROrderItem_Indexs &= " )"

                        ' Trims the comma after the last order number. Order numbers are not
                        ' de-duplicated, so rows A1, A1 and A2 give "[A1,A1,A2]".
                        _Order_Nos = _Order_Nos.Remove(_Order_Nos.Length - 1, 1)
                        _Order_Nos &= "]"

                        ' With no reference added, "[" loses its only character and then becomes
                        ' "]". The CountRef check below replaces that with an empty string.
                        _Ref_Nos = _Ref_Nos.Remove(_Ref_Nos.Length - 1, 1)
                        _Ref_Nos &= "]"
                        If CountRef = 0 Then
                            _Ref_Nos = ""
                        End If

                    Else
                        ' Order mode: the IN list uses the selected Order_Index values directly,
                        ' with no item lookup.
                        If radOrder.Checked = True Then


                            _OrderOROrderItem_Indexs = " AND svdb.Order_Index in ("
                            _Order_Nos = "["
                            _Ref_Nos = "["


                            For Each rowDr In _drArrDataSource_Return
                                _OrderOROrderItem_Indexs &= " '" & rowDr("Order_Index").ToString.Replace("'", "''") & "'"
                                _OrderOROrderItem_Indexs &= ","
                                _Order_Nos &= rowDr("Order_No").ToString
                                _Order_Nos &= ","
                                ' Unlike withdraw mode, repeated references are kept here. Ref_No
                                ' R1, R1 and blank give "[R1,R1]" with CountRef 2.
                                If rowDr("Ref_No").ToString <> "" Then
                                    _Ref_Nos &= rowDr("Ref_No").ToString
                                    _Ref_Nos &= ","
                                    CountRef += 1
                                End If

                                rowDd = _DtDocRefCharge.NewRow
                                rowDd("Process_Id") = 1
                                rowDd("Document_Index") = rowDr("Order_Index").ToString
                                rowDd("OrderItem_Index") = ""
                                _DtDocRefCharge.Rows.Add(rowDd)

                            Next

                            ' At least one row is selected in this branch, so there is always a
                            ' trailing comma to remove and no NULL fallback is needed.
                            _OrderOROrderItem_Indexs = _OrderOROrderItem_Indexs.Remove(_OrderOROrderItem_Indexs.Length - 1, 1)
                            _OrderOROrderItem_Indexs &= " )"

                            _Order_Nos = _Order_Nos.Remove(_Order_Nos.Length - 1, 1)
                            _Order_Nos &= "]"

                            _Ref_Nos = _Ref_Nos.Remove(_Ref_Nos.Length - 1, 1)
                            _Ref_Nos &= "]"
                            If CountRef = 0 Then
                                _Ref_Nos = ""
                            End If
                        End If


                    End If
                End If
            End If
            ' Reached after any confirm on a non-empty grid, including one with no ticked rows.
            _Confrim = True
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmStorageChargeCrossDouckOrder_Popup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Keeps the grid to its designer columns, which must include chkSelect, Order_Index,
            ' Order_No and Ref_No for the confirm logic.
            grdOrder.AutoGenerateColumns = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            If grdOrder.RowCount = 0 Then Exit Sub
            ' Writes the header checkbox state into every row's chkSelect cell. Confirm later
            ' reads these values through the bound table.
            For index As Integer = 0 To grdOrder.RowCount - 1
                grdOrder.Rows(index).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            SeachData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds prefix LIKE filters on the order or withdraw number and on the reference, then asks
    ''' the data layer for rows within the date range. UseIn_Out is 1 for orders and 2 for
    ''' withdraws.
    ''' </summary>
    Private Sub SeachData()
        Try
            Dim strCon As String = ""
            Dim UseIn_Out As Integer = 1
            If radOrder.Checked = False Then
                UseIn_Out = 2

                If txtOther1.Text.Trim <> "" Then
                    ' Entering W01 gives " AND O.WithDraw_No like 'W01%'". Quotes are doubled
                    ' first.
                    strCon = " AND O.WithDraw_No like '" & txtOther1.Text.Replace("'", "''") & "%'"
                End If
                If txtReference.Text.Trim <> "" Then
                    strCon &= " AND O.Ref_No2 like '" & txtReference.Text.Replace("'", "''") & "%'"
                End If
            Else
                If radOrder.Checked = True Then
                    UseIn_Out = 1
                    If txtOther1.Text.Trim <> "" Then
                        strCon = " AND O.Order_No like '" & txtOther1.Text.Replace("'", "''") & "%'"
                    End If
                    If txtReference.Text.Trim <> "" Then
                        strCon &= " AND O.Ref_No1 like '" & txtReference.Text.Replace("'", "''") & "%'"
                    End If
                End If

            End If
            Dim lst As New svar_TransactionLocationBillingDaily
            ' The caller's condition comes first, then the text-box filters. chkNoCharge is passed
            ' through as a flag.
            lst.getDataStorageChargeOrder_Crossdock(_strCondition & strCon, dtpBegindate.Value, dtpEndDate.Value, UseIn_Out, chkNoCharge.Checked)
            grdOrder.DataSource = lst.GetDataTable
        Catch ex As Exception
            ' Rethrows so that the calling event handler shows the error message.
            Throw ex
        End Try
    End Sub

    Private Sub txtOther1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOther1.KeyDown
        Try
            ' Enter in the number box runs the same search as the Search button.
            If e.KeyCode = Keys.Enter Then
                btnSearch_Click(sender, e)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub radOrder_CheckedChanged(sender As Object, e As EventArgs) Handles radOrder.CheckedChanged
        Try
            ' Clearing the grid on a mode change stops rows loaded in one mode from being
            ' confirmed under the other mode's column meaning.
            grdOrder.DataSource = Nothing
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub radWithdraw_CheckedChanged(sender As Object, e As EventArgs) Handles radWithdraw.CheckedChanged
        Try
            grdOrder.DataSource = Nothing
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
End Class
