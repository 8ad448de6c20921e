' Shows a pick list of orders and hands the chosen one back to the caller. On load the form
' applies Thai captions, sets the search to order number and fills the grid through
' getOrderSearch. getOrderSearch builds a SQL condition string and passes it to
' OrderTransaction.getOrderView, and the Search button reruns it. Selecting a row, by button or by
' double-click, copies its order and customer values into the public fields and only hides the
' form, so the caller can still read them through the read-only properties. Cancel closes the form
' instead.
Imports WMS_SM_Formula

Public Class frmPopUp_Order
    ''' <summary>
    ''' These public fields also work as input: a caller may set _Customer_Index before showing the
    ''' form to limit the search to one customer, and the selection handlers overwrite it.
    ''' </summary>
    Public _Order_No, _Order_Index, _Customer_ID, _Customer_Index, _Customer_Name, _Supplier_ID, _Supplier_Index As String
    Private _Supplier_Name As String

    Public ReadOnly Property Order_No() As String
        Get
            Return _Order_No
        End Get
    End Property
    Public ReadOnly Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
    End Property
    Public ReadOnly Property Customer_ID() As String
        Get
            Return _Customer_ID
        End Get
    End Property
    Public ReadOnly Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
    End Property
    Public ReadOnly Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
    End Property
    Public ReadOnly Property Supplier_ID() As String
        Get
            Return _Supplier_ID
        End Get
    End Property
    Public ReadOnly Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
    End Property
    Public ReadOnly Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get
    End Property


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub frmPopUpOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '----------------------------
            Dim l As WMS_SM_Formula.W_Language = New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.W_Thai)
            l.SwitchLanguage(Me) 'ภาษา 
            l.SW_Language_Column(Me, grdPopupList)
            '----------------------------

            grdPopupList.AutoGenerateColumns = False
            ' Index 0 searches by Order_No and index 1 by Ref_No1. The first load runs with
            ' whatever text is present, so with an empty box only the status, date and customer
            ' filters apply.
            cboCondition.SelectedIndex = 0
            Call getOrderSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getOrderSearch()
        Dim cls_table As OrderTransaction = New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim _Condition, SD, ED As String
        Dim dtb_table As DataTable = New DataTable()
        '--------------------------------------------------------------------
        _Condition = " AND status in (2,4) "
        Try

            'chkbox เลขที่ใบรับ
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        ' Apostrophes are stripped rather than escaped, and the trailing % makes
                        ' this a prefix match: typing O'12 searches for Order_No Like 'O12%'.
                        _Condition = _Condition & " AND  Order_No Like  '" & txtCondition.Text.Replace("'", "") & "%' "
                    Case 1
                        _Condition = _Condition & " AND Ref_No1 Like '" & txtCondition.Text.Replace("'", "") & "%' "
                End Select
            End If

            SD = dtStartDate.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
            ' The upper bound is midnight on the day after the chosen end date, so orders at any
            ' time on the end date itself fall inside the range.
            ED = dtEndDate.Value.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"
            If CheckOrder_Date.Checked = True Then  ' วันที่รับ
                _Condition = _Condition & " AND Order_Date Between  '" & SD & "' AND '" & ED & "'"
            End If
            ' Here quotes are doubled rather than removed, because the index has to match exactly.
            If _Customer_Index <> "" Then _Condition = _Condition & " AND Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
            cls_table.getOrderView(_Condition)

            Me.grdPopupList.DataSource = cls_table.DataTable


        Catch ex As Exception
            ' Errors propagate to the callers: Load and the Search button catch them and show the
            ' message.
            Throw ex
        Finally
            cls_table = Nothing
            dtb_table = Nothing
        End Try


    End Sub
    Private Sub btn_select_Click(sender As System.Object, e As System.EventArgs) Handles btn_select.Click
        Try
            ' With an empty grid the fields keep their previous values, but the form is still
            ' hidden below.
            If Me.grdPopupList.Rows.Count > 0 Then
                _Order_No = Me.grdPopupList.CurrentRow.Cells("col_Order_NO").Value.ToString
                _Order_Index = Me.grdPopupList.CurrentRow.Cells("col_Order_Index").Value.ToString

                _Customer_ID = Me.grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString
                _Customer_Name = Me.grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString
                _Customer_Index = Me.grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString

            End If

            ' Hiding instead of closing keeps the form alive, so the caller can still read the
            ' selected values through the properties.
            Me.Visible = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            Call getOrderSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If Me.grdPopupList.Rows.Count > 0 Then
                ' This is the same copy as in btn_select_Click, so a double-click picks the
                ' current row without pressing the button.
                _Order_No = Me.grdPopupList.CurrentRow.Cells("col_Order_NO").Value.ToString
                _Order_Index = Me.grdPopupList.CurrentRow.Cells("col_Order_Index").Value.ToString

                _Customer_ID = Me.grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString
                _Customer_Name = Me.grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString
                _Customer_Index = Me.grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString
            End If

            Me.Visible = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
