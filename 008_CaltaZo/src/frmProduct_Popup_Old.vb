' A product-lookup popup that fills a grid from ms_SKU_Old queries and hands the chosen row back
' through read-only properties. On load it reads a configuration value, picks the first search
' field and calls getSku. The search and add buttons call getSku again to rebuild the grid. getSku
' builds an SQL filter from the chosen field and the typed text, adds the caller's ConditionSql,
' and searches either freely or, when Order_Index is set, by that order alone. Double-clicking a
' row or pressing select copies the current row into the fields and hides the form, while cancel
' clears them and closes.
Imports WMS_SM_Formula.W_Language
Imports GarteMex

Public Class frmProduct_Popup_Old
   ''' <summary>
   ''' Added verbatim after the field filter, with no separator. The built filters start with " AND
   ''' ", and when the text box is blank this fragment is the whole condition.
   ''' </summary>
   Private _ConditionSql As String
   Private _Sku_Index As String = "", _Sku_ID As String = ""
   Private _Sku_Des_th As String = "", _Sku_Des_eng As String = ""

   ''' <summary>
   ''' When non-empty, getSku ignores the typed text and ConditionSql and loads the items of this
   ''' order, so each row also carries an OrderItem_Index.
   ''' </summary>
   Private _Order_Index As String = ""
   Private _OrderItem_Index As String = ""
   Private _Customer_Index As String = ""

   ''' <summary>
   ''' Overwritten in Load by oSku.getConfig(), so a value set through Config before the form loads
   ''' does not last.
   ''' </summary>
   Private _Config As Int32

#Region " Property"
   Public Property [ConditionSql]() As String
      Get
         Return _ConditionSql
      End Get
      Set(ByVal value As String)
         _ConditionSql = value
      End Set
   End Property
   Public ReadOnly Property [Sku_Index]() As String
      Get
         Return _Sku_Index
      End Get
   End Property
   Public ReadOnly Property [Sku_ID]() As String
      Get
         Return _Sku_ID
      End Get
   End Property
   Public ReadOnly Property [Sku_Des_th]() As String
      Get
         Return _Sku_Des_th
      End Get
   End Property
   Public ReadOnly Property [Sku_Des_eng]() As String
      Get
         Return _Sku_Des_eng
      End Get
   End Property
   Public Property [Order_Index]() As String
      Get
         Return _Order_Index
      End Get
      Set(ByVal Value As String)
         _Order_Index = Value
      End Set
   End Property
   Public Property [OrderItem_Index]() As String
      Get
         Return _OrderItem_Index
      End Get
      Set(ByVal Value As String)
         _OrderItem_Index = Value
      End Set
   End Property
   Public Property [Customer_Index]() As String
      Get
         Return _Customer_Index
      End Get
      Set(ByVal Value As String)
         _Customer_Index = Value
      End Set
   End Property
   Public Property [Config]() As Int32
      Get
         Return _Config
      End Get
      Set(ByVal value As Int32)
         _Config = value
      End Set
   End Property
#End Region

   Private Sub getSku()
      Dim oSku As New ms_SKU_Old(ms_SKU_Old.enuOperation_Type.TRN)
      Dim dt As New DataTable
      Dim strCondition As String = ""

      Try
         cboCondition.BeginUpdate()
         ' Whitespace-only text adds no field filter. Single quotes are doubled so the text stays
         ' inside the literal: with index 0 and O'B, the filter becomes " AND ms_Sku.Sku_Id Like
         ' '%O''B%'". An index outside 0 to 2 adds nothing.
         If Trim(txtCondition.Text) <> "" Then
            Select Case cboCondition.SelectedIndex
               Case 0 '-------------------------------------Product ID
                  strCondition = " AND ms_Sku.Sku_Id Like '%" & txtCondition.Text.Replace("'", "''") & "%'"

               Case 1 '-------------------------------------Product Des (Thai)
                  strCondition = " AND ms_Sku.Str1 Like '%" & txtCondition.Text.Replace("'", "''") & "%'"


               Case 2 '-------------------------------------Product Des (Eng)
                  strCondition = " AND ms_Sku.Str2 Like '%" & txtCondition.Text.Replace("'", "''") & "%'"

            End Select
         End If
         strCondition &= _ConditionSql
         cboCondition.EndUpdate()

         If Order_Index = "" Then
            oSku.getPopup_Search(strCondition)
         Else
            oSku.GetPopup_Search_ByOrder_Index(Order_Index)
         End If

         ' Config 1 with a customer set issues one more query after the plain search (not in
         ' order mode), with the customer filter added, and dt is read only after it.
         Select Case _Config
            Case Is = 1
               If _Customer_Index <> "" AndAlso Order_Index = "" Then
                  ' strCondition still holds the field filter and ConditionSql, so the customer
                  ' clause narrows that same search.
                  strCondition &= " AND ms_Customer.Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                  oSku.getPopup_Search_ByCustomer(strCondition)
               End If
         End Select

         ' Reads whichever query oSku ran last, which is the customer search when it ran.
         dt = oSku.DataTable
         ' Cleared first so repeated searches replace the rows instead of appending to them. Row i
         ' of the grid matches row i of dt only because the grid starts empty.
         Me.grdPopupList.Rows.Clear()
         Me.grdPopupList.Refresh()
         For i As Integer = 0 To dt.Rows.Count - 1
            grdPopupList.Rows.Add()
            grdPopupList.Rows(i).Cells("System_Index").Value = dt.Rows(i).Item("Sku_Index").ToString
            grdPopupList.Rows(i).Cells("ColSku_Id").Value = dt.Rows(i).Item("Sku_Id").ToString
            grdPopupList.Rows(i).Cells("Product_Name").Value = dt.Rows(i).Item("str1").ToString
            grdPopupList.Rows(i).Cells("Product_Name_eng").Value = dt.Rows(i).Item("str2").ToString
            ' Only order queries return this column. In the other modes the cell stays Nothing,
            ' which Submit checks.
            If Order_Index <> "" Then
               grdPopupList.Rows(i).Cells("col_OrderItem_Index").Value = dt.Rows(i).Item("OrderItem_Index").ToString
            End If
         Next
         Me.grdPopupList.Update()

      Catch ex As Exception
         Throw (ex)
      Finally
         oSku = Nothing
         dt = Nothing
      End Try
   End Sub

   Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
      Submit()
      ' Hiding leaves the chosen values in the fields, where the caller reads them through the Sku
      ' properties.
      Me.Visible = False
   End Sub

   Private Sub frmProduct_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         Dim oSku As New ms_SKU_Old(ms_SKU_Old.enuOperation_Type.TRN)

         _Config = oSku.getConfig()

         ' Makes Product ID the default field. getSku chooses its filter by this index, so the
         ' order of the list items matters.
         cboCondition.SelectedIndex = 0

         getSku()
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
      Try
         getSku()
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
      Try
         ' Empty values tell the caller that nothing was chosen.
         _Sku_Index = "" : _Sku_ID = "" : _Sku_Des_th = "" : _Sku_Des_eng = ""
         Me.Close()
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
      Try
         Submit()
         Me.Visible = False
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub Submit()
      Try
         ' With an empty grid nothing is copied, and the fields keep their earlier values.
         If grdPopupList.Rows.Count > 0 Then
            _Sku_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("System_Index").Value
            _Sku_ID = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("ColSku_Id").Value
            _Sku_Des_th = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Product_Name").Value
            _Sku_Des_eng = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Product_Name_eng").Value
            Dim strx As String = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value
            ' Updated only when the cell holds a value, which happens in order mode. Otherwise
            ' OrderItem_Index keeps whatever the caller set.
            If grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value IsNot Nothing Then
               Me.OrderItem_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_OrderItem_Index").Value.ToString
            End If
         End If
      Catch ex As Exception
         Throw (ex)
      End Try
   End Sub

   Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
      Try
         Dim oFrm As New frmProductSKU_Des

         oFrm.ShowDialog()
         oFrm.Dispose()

         ' Reloads with the current search text, so a product added in the dialog shows up if it
         ' matches the filter.
         getSku()
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub


End Class
