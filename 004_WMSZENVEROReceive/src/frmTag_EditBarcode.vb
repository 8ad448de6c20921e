' Shows one tag's order, customer, supplier, product and per-tag quantity, weight and volume,
' looked up by tag number. A caller sets TagNO and the index properties before showing the form.
' Load switches the UI language and then calls getTagNo with that number. Pressing Enter in the
' tag box runs the same lookup with the typed number. getTagNo either fills the text boxes and
' index properties from the first matching row or blanks them all, so the form never mixes two
' tags.
Imports GarteMex
Public Class frmTag_EditBarcode
    ''' <summary>
    ''' The index fields hold database keys of the loaded row, kept apart from the displayed text.
    ''' getTagNo sets only the order-item, supplier, customer, SKU and order keys. Package, size and
    ''' item-status keys change only through their properties.
    ''' </summary>
    Private _SKU_Index As String
    Private _Supplier_Index As String
    Private _Customer_Index As String
    Private _ORDER_INDEX As String
    Private _OrderItem_Index As String
    Private _Item_Status_Index As String
    Private _Size_Index As String
    Private _Package_Index As String
    ''' <summary>
    ''' _QTY takes the row's QTY column, while txtQTY shows qty_per_tag, so the two can differ.
    ''' </summary>
    Private _QTY As String
    Private _TagNO As String
    Public Property QTY() As String
        Get
            Return _QTY
        End Get
        Set(ByVal Value As String)
            _QTY = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads, because Load passes it to getTagNo. Lookups started from
    ''' the text box never write back to this property.
    ''' </summary>
    Public Property TagNO() As String
        Get
            Return _TagNO
        End Get
        Set(ByVal Value As String)
            _TagNO = Value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property

    Public Property Size_Index() As String
        Get
            Return _Size_Index
        End Get
        Set(ByVal Value As String)
            _Size_Index = Value
        End Set
    End Property

    Public Property Item_Status_Index() As String
        Get
            Return _Item_Status_Index
        End Get
        Set(ByVal Value As String)
            _Item_Status_Index = Value
        End Set
    End Property

    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property ORDER_INDEX() As String
        Get
            Return _ORDER_INDEX
        End Get
        Set(ByVal Value As String)
            _ORDER_INDEX = Value
        End Set
    End Property
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmTag_EditBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l_objLanguage As New WMS_SM_Formula.W_Language
        ' Language is switched before the lookup fills the boxes, so translated labels are in
        ' place first.
        l_objLanguage.SwitchLanguage(Me)

        Dim l_objTAG As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim l_Datatable As New DataTable

        getTagNo(TagNO)


    End Sub
    ''' <summary>
    ''' Runs one tag search, copies the first row's keys into the properties and its columns into
    ''' the text boxes, and clears them all when nothing matches. The TagNO parameter shadows the
    ''' property of the same name.
    ''' </summary>
    Public Sub getTagNo(ByVal TagNO As String)
        Dim l_objTAG As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim l_Datatable As New DataTable
        Try
            ' Apostrophes are doubled before the value goes inside a quoted SQL literal: a tag
            ' typed as A'1 becomes 'A''1'. The text is passed as an extra AND condition.
            l_objTAG.getView_Tag(" AND TAG_No = '" & Replace(TagNO, "'", "''") & "'")
            l_Datatable = l_objTAG.GetDataTable
            ' Only row 0 is read, so if several rows share a tag number the others are ignored.
            If l_Datatable.Rows.Count > 0 Then
                Dim l_DataRowView As DataRow
                l_DataRowView = l_Datatable.Rows(0)
                OrderItem_Index = l_DataRowView.Item("OrderItem_Index").ToString
                Supplier_Index = l_DataRowView.Item("Supplier_Index").ToString
                Customer_Index = l_DataRowView.Item("Customer_Index").ToString
                SKU_Index = l_DataRowView.Item("SKU_Index").ToString
                ORDER_INDEX = l_DataRowView.Item("Order_Index").ToString
                txtOrder_No.Text = l_DataRowView.Item("Order_NO").ToString
                ' A null or empty order date converts to "", and then the current date and time
                ' are shown instead.
                If l_DataRowView.Item("Order_date").ToString = "" Then
                    txtOrder_Date.Text = Now
                Else
                    txtOrder_Date.Text = l_DataRowView.Item("Order_date").ToString
                End If
                txtTime.Text = l_DataRowView.Item("Order_time").ToString
                txtCustomer_Id.Text = l_DataRowView.Item("Customer_id").ToString
                txtCustomer_Name.Text = l_DataRowView.Item("Customer_name").ToString
                txtSupplier_Id.Text = l_DataRowView.Item("Supplier_Id").ToString
                txtSupplier_Name.Text = l_DataRowView.Item("Supplier_Name").ToString
                txtRef_No1.Text = l_DataRowView.Item("ref_no1").ToString
                txtRef_No2.Text = l_DataRowView.Item("ref_no2").ToString
                txtTagNO.Text = l_DataRowView.Item("TAG_NO").ToString
                txtSku.Text = l_DataRowView.Item("Sku_ID").ToString
                txtProductName.Text = l_DataRowView.Item("str1").ToString
                txtLot_No.Text = l_DataRowView.Item("plot").ToString
                txtItemStatus.Text = l_DataRowView.Item("Description").ToString
                txtUnitWeight.Text = l_DataRowView.Item("unit_weight").ToString
                txtSize.Text = l_DataRowView.Item("Size").ToString
                ' Stored in a property rather than a text box, so it stays available to code that
                ' reads QTY after the lookup.
                QTY = l_DataRowView.Item("QTY").ToString
                txtQTY.Text = l_DataRowView.Item("qty_per_tag").ToString
                txtPackage_Index.Text = l_DataRowView.Item("Unit").ToString
                txtWeight.Text = l_DataRowView.Item("weight_per_tag").ToString
                txtVolume.Text = l_DataRowView.Item("volume_per_tag").ToString
                txtPalletNO.Text = l_DataRowView.Item("pallet_no").ToString

            Else
                ' Every value is reset so a failed lookup leaves no data from the previous tag.
                ' This includes txtTagNO, so the number just typed is erased too.
                OrderItem_Index = ""
                Supplier_Index = ""
                Customer_Index = ""
                SKU_Index = ""
                ORDER_INDEX = ""
                txtOrder_No.Text = ""
                txtOrder_Date.Text = ""
                txtOrder_Date.Text = ""
                txtTime.Text = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""
                txtRef_No1.Text = ""
                txtRef_No2.Text = ""
                txtTagNO.Text = ""
                txtSku.Text = ""
                txtProductName.Text = ""
                txtLot_No.Text = ""
                txtItemStatus.Text = ""
                txtUnitWeight.Text = ""
                txtSize.Text = ""
                QTY = ""
                txtQTY.Text = ""
                txtPackage_Index.Text = ""
                txtWeight.Text = ""
                txtVolume.Text = ""
                txtPalletNO.Text = ""


            End If


        Catch ex As Exception
            ' Any failure is rethrown, so it reaches Load or the KeyDown handler instead of being
            ' handled here.
            Throw ex
        End Try

    End Sub

    Private Sub txtTagNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTagNO.KeyDown
        ' Only Enter triggers a lookup, so typing a tag number runs no query until it is
        ' confirmed. Focus then moves to the unit weight box.
        If e.KeyCode = Keys.Enter Then
            getTagNo(txtTagNO.Text)
            txtUnitWeight.Focus()
        End If
    End Sub

    Private Sub btnPrintTAG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTAG.Click

    End Sub
End Class
