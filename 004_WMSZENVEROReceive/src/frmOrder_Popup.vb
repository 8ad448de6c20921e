' Shows a pick list of orders whose status is 1, lets the user narrow it by one chosen field, and
' hands the picked order back to the code that opened the form. Loading the form and the search
' button both rebuild a SQL condition and pass it to OrderTransaction, whose DataTable is bound to
' the grid. The select button and a double-click on a grid cell both go through Submit, which
' copies the current row's order index and number into properties and closes the form. The caller
' reads those properties after the form closes, and no other property is filled by code in this
' class.
Imports System.Data
Imports System.Data.OleDb
Imports WMS_SM_Formula.W_Language
Imports WMS_SM_Formula.W_Formula

Public Class frmOrder_PopUP
    ''' <summary>
    ''' Backing fields for the public properties. The form itself assigns only _Order_Index and
    ''' _Order_Number, in Submit; the rest keep whatever the caller sets.
    ''' </summary>
    Private _Order_Number As String
    Private _Order_Index As String
    Private _Order_Date As String
    Private _Ref_1 As String
    Private _Ref_2 As String
    Private _Customer_Index As String
    Private _Customer_Id As String
    Private _Customer_Name As String
    Private _Supplier_Name As String
    Private _Supplier_ID As String
    Private _Supplier_Index As String
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal value As String)
            _Supplier_Index = value
        End Set
    End Property
    Public Property Supplier_Id() As String
        Get
            Return _Supplier_ID
        End Get
        Set(ByVal value As String)
            _Supplier_ID = value
        End Set
    End Property
    Public Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get
        Set(ByVal value As String)
            _Supplier_Name = value
        End Set
    End Property
    Public Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
        Set(ByVal value As String)
            _Customer_Name = value
        End Set
    End Property
    Public Property Customer_Id() As String
        Get
            Return _Customer_Id
        End Get
        Set(ByVal value As String)
            _Customer_Id = value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Ref_2() As String
        Get
            Return _Ref_2
        End Get
        Set(ByVal value As String)
            _Ref_2 = value
        End Set
    End Property

    Public Property Ref_1() As String
        Get
            Return _Ref_1
        End Get
        Set(ByVal value As String)
            _Ref_1 = value
        End Set
    End Property

    Public Property Order_Date() As String
        Get
            Return _Order_Date
        End Get
        Set(ByVal value As String)
            _Order_Date = value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property

    Public Property Order_Number() As String
        Get
            Return _Order_Number
        End Get
        Set(ByVal value As String)
            _Order_Number = value
        End Set
    End Property
    Private Sub frmPo_popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oLanguage As New W_Language(enmLanguage.Thai)
        oLanguage.SwitchLanguage(Me)
        oLanguage.SW_Language_Column(Me, grdOrderView)
        grdOrderView.AutoGenerateColumns = False

        cboCondition.SelectedIndex = 0

        getOrderview()
    End Sub
    ''' <summary>
    ''' Builds a SQL fragment that begins with AND, so OrderTransaction can add it to its own WHERE
    ''' clause. The selected index of cboCondition picks the column the key is matched against.
    ''' </summary>
    Private Sub getOrderview()
        Dim oOrder As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Dim strCondition As String = ""
        Try
            ' Applies to every search. Each case below appends its condition to this one, so a
            ' keyed search keeps the status filter.
            strCondition = " AND (tb_Order.Status = 1) "
            If txtKeySearch.Text.Trim() <> "" Then
                ' Doubles each single quote so the key stays inside the SQL literal, for example
                ' O'Neil becomes O''Neil. Trim is used only for the empty test, so any spaces in
                ' the key are still part of the match.
                Dim strKey As String = txtKeySearch.Text.Replace("'", "''")
                Select Case cboCondition.SelectedIndex
                    Case 0 'เลขที่ใบรับสินค้า
                        ' Prefix match: a key of PO1 gives Like 'PO1%', which matches PO100 and
                        ' PO1A.
                        strCondition &= " AND tb_Order.Order_No Like '" & strKey & "%'"
                    Case 1 ' ชื่อลูกค้า
                        If txtKeySearch.Text <> "" Then
                            strCondition &= " AND ms_Customer.Customer_Name Like '" & strKey & "%' "
                        End If
                    Case 2 ' ชื่อผู้ขาย
                        strCondition &= " AND ms_Supplier.Supplier_Name Like '" & strKey & "%' "
                    Case 3 ' แผนก
                        ' Rows whose department description is an empty string are also left out.
                        strCondition &= " AND ms_Department.Description not in ('') AND ms_Department.Description Like '" & strKey & "%' "
                    Case 4 ' Ref_No1
                        strCondition &= " AND tb_Order.Ref_No1 like '" & strKey & "%' "
                    Case 5 ' เลขที่ใบสั่งซื้อ
                        ' Cases 5 and 6 match through the order items of each order, so an order
                        ' is listed if any one of its items fits. Case 5 has no trailing %, so it
                        ' matches the whole value only, unless the key itself contains wildcards.
                        strCondition &= " and order_Index in(Select  order_Index from tb_orderitem LEFT JOIN "
                        strCondition &= " ms_SKU on tb_orderitem.sku_index = ms_SKU.sku_index "
                        strCondition &= " where tb_orderitem.str1 like '" & strKey & "' ) "
                    Case 6 ' SKU_ID
                        strCondition &= " and order_Index in(Select  order_Index from tb_orderitem LEFT JOIN "
                        strCondition &= " ms_SKU on tb_orderitem.sku_index = ms_SKU.sku_index "
                        ' Exact equality on the SKU id, not a prefix match.
                        strCondition &= " where ms_SKU.Sku_Id = '" & strKey & "' ) "
                End Select
            End If

            ' With a blank key, only the status filter is sent, so the full list of open orders
            ' comes back.
            oOrder.getOrderView(strCondition)
            dt = oOrder.DataTable
            grdOrderView.DataSource = dt
        Catch ex As Exception
            Throw ex
        Finally
            oOrder = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            GC.Collect()
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The select button and grdOrderView_CellDoubleClick both call Submit, so they pick an order
    ''' in the same way.
    ''' </summary>
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Submit()
    End Sub
    Public Sub Submit()
        Try
            Dim oReceive As New ml_Receive_PO
            Dim strState As String = ""

            ' With no current row, the sub exits before Me.Close. The form stays open and the
            ' order properties keep their earlier values.
            If grdOrderView.CurrentRow Is Nothing OrElse grdOrderView.CurrentRow.Index < 0 Then
                Exit Sub
            Else
                Order_Index = grdOrderView.CurrentRow.Cells("Col_Order_Index").Value.ToString
                Order_Number = grdOrderView.CurrentRow.Cells("Col_Document_No").Value.ToString

            End If
            ' Closing only after both properties are set lets the caller read a complete selection
            ' once the form is gone.
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub grdPo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Submit()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getOrderview()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Empties the key box and reruns the search, which brings back the full list.
        txtKeySearch.Text = ""
        btnSearch_Click(sender, e)
    End Sub

    Private Sub grdOrderView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderView.CellDoubleClick
        Submit()
    End Sub
End Class
