''' <summary>
''' Lists the products of one order that are ready for tag creation, lets the user narrow them by
''' product code or name, and returns the chosen row through read-only properties. The caller sets
''' Order_Index before showing the form, because loading runs the first query with it. Loading and
''' Search both go through getOrderItem, which rebuilds the grid from the query result. Select or a
''' double-click copies the current row into the private fields and hides the form instead of
''' closing it, so the caller can still read Sku_Index, Sku_ID and OrderItem_Index afterwards.
''' Cancel closes the form without storing a selection.
''' </summary>
Public Class frmOrderTag_Popup


#Region "Properties"

    Private _Sku_Index As String
    Private _Sku_ID As String
    Private _Order_Index As String
    Private _OrderItem_Index As String
    Private _Customer_Index As String
    Private _Config As Integer


    Public ReadOnly Property Sku_Index As String
        Get
            Return _Sku_Index
        End Get
    End Property
    Public ReadOnly Property Sku_ID As String
        Get
            Return _Sku_ID
        End Get
    End Property
    Public Property Order_Index As String
        Get
            Return _Order_Index
        End Get
        Set(value As String)
            _Order_Index = value
        End Set
    End Property
    Public Property OrderItem_Index As String
        Get
            Return _OrderItem_Index
        End Get
        Set(value As String)
            _OrderItem_Index = value
        End Set
    End Property
    Public Property Customer_Index As String
        Get
            Return _Customer_Index
        End Get
        Set(value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Config() As Integer
        Get
            Return _Config
        End Get
        Set(value As Integer)
            _Config = value
        End Set
    End Property



#End Region

    ''' <summary>
    ''' Refills the grid from the order's ready-for-tag items, narrowed to the product code or the
    ''' product name (the name the grid shows) that holds the typed text.
    ''' </summary>
    Private Sub getOrderItem()
        Dim objOrderItem As New tb_OrderItem
        Dim DT As New DataTable

        Dim wCondition As String = ""
        Try
            ' A blank or all-space search box adds no filter, so the whole ready list comes back;
            ' an index outside 0 and 1 also leaves the filter empty.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0 ' รหัสสินค้า
                        ' The typed text is not built into the fragment; it goes to the query as
                        ' the @Condition parameter, passed with the call below.
                        wCondition = " AND S.Sku_Id Like '%' + @Condition + '%'"
                    Case 1 'ชื่อสินค้า
                        wCondition = " AND S.Str1 Like '%' + @Condition + '%'"
                End Select
            End If
            objOrderItem.GetOrderReadyCreteTag(Order_Index, wCondition, txtCondition.Text)
            DT = objOrderItem.DataTable

            ' Clearing first is needed because rows are filled by position from 0; old rows would
            ' otherwise stay and shift the indexes.
            grdPopupList.Rows.Clear()
            grdPopupList.Refresh()

            For wRowIdx As Integer = 0 To DT.Rows.Count - 1
                grdPopupList.Rows.Add()
                grdPopupList.Rows(wRowIdx).Cells("System_Index").Value = DT.Rows(wRowIdx)("Sku_Index").ToString
                grdPopupList.Rows(wRowIdx).Cells("ColSku_Id").Value = DT.Rows(wRowIdx)("Sku_Id").ToString
                grdPopupList.Rows(wRowIdx).Cells("Product_Name").Value = DT.Rows(wRowIdx)("Product_Name").ToString
                grdPopupList.Rows(wRowIdx).Cells("col_OrderComment").Value = DT.Rows(wRowIdx)("comment").ToString
                ' The order item column is filled only when an order is set, so it may stay
                ' Nothing, which Submit checks for.
                If Order_Index <> "" Then
                    grdPopupList.Rows(wRowIdx).Cells("col_OrderItem_Index").Value = DT.Rows(wRowIdx)("OrderItem_Index").ToString
                End If
            Next
            grdPopupList.Update()
        Catch ex As Exception
            ' Errors go back to the caller, so the Load handler turns them into a message box.
            Throw ex
        Finally
            objOrderItem = Nothing : DT = Nothing
        End Try
    End Sub
    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Call Submit()
        Me.Visible = False
    End Sub

    Private Sub frmProduct_Popup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim CLang As New WMS_SM_Formula.W_Language
            CLang.SwitchLanguage(Me)
            CLang.SW_Language_Column(Me, grdPopupList)
            ' Setting the index before the first query makes product code the default filter.
            cboCondition.SelectedIndex = 0
            Call getOrderItem()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call getOrderItem()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(sender As Object, e As EventArgs) Handles btn_select.Click
        Call Submit()
        Me.Visible = False
    End Sub

    Private Sub Submit()

        ' With an empty grid nothing is stored, so the properties keep their earlier values.
        If grdPopupList.Rows.Count > 0 Then
            _Sku_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("System_Index").Value
            _Sku_ID = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("ColSku_Id").Value
            Dim orderItem As String = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value
            ' OrderItem_Index changes only when the cell has a value; otherwise it keeps what the
            ' caller set.
            If grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value IsNot Nothing Then
                OrderItem_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value.ToString
            End If
        End If
    End Sub
End Class
