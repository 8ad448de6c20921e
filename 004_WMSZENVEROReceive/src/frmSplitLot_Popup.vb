''' <summary>
''' Popup dialog in which a user splits part of a received item quantity into a separate lot and
''' picks an item status for it. The caller sets SKU_Id, SKU_Name, SKU_Package and intQty before
''' showing the form, and Load copies them into the controls. Typing a split amount keeps txtQty
''' showing the original quantity minus the split. On Select, the form writes the remaining
''' quantity, lot, split amount and chosen status back into its properties and closes, so the caller
''' reads them afterwards.
''' </summary>
Public Class frmSplitLot_Popup
    Private _SKU_Index As String = ""
    Private _sku_Name As String = ""
    Private _SKU_Id As String = ""
    Private _serail As Object
    Private _intQty As Integer = 0
    Private _SKU_Package As String = ""
    Private _PLOT As String = ""
    Private _LOTSplit As String = ""
    Private _strItemStatus As String = ""
    Public odtAsset As System.Data.DataTable

    Public Property strItemStatus() As String
        Get
            Return _strItemStatus
        End Get
        Set(ByVal Value As String)
            _strItemStatus = Value
        End Set
    End Property
    Public Property LOTSplit() As String
        Get
            Return _LOTSplit
        End Get
        Set(ByVal Value As String)
            _LOTSplit = Value
        End Set
    End Property
    Public Property PLOT() As String
        Get
            Return _PLOT
        End Get
        Set(ByVal Value As String)
            _PLOT = Value
        End Set
    End Property

    Public Property intQty() As Integer
        Get
            Return _intQty
        End Get
        Set(ByVal value As Integer)
            _intQty = value
        End Set
    End Property
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal value As String)
            _SKU_Index = value
        End Set
    End Property
    Public Property SKU_Id() As String
        Get
            Return _SKU_Id
        End Get
        Set(ByVal value As String)
            _SKU_Id = value
        End Set
    End Property
    Public Property SKU_Name() As String
        Get
            Return _sku_Name
        End Get
        Set(ByVal value As String)
            _sku_Name = value
        End Set
    End Property
    Public Property SKU_Package() As String
        Get
            Return _SKU_Package
        End Get
        Set(ByVal value As String)
            _SKU_Package = value
        End Set
    End Property
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' The text is compared numerically with zero. With no split entered, intQty becomes 0 so
        ' the caller sees no quantity. Otherwise intQty keeps the value the caller supplied.
        If txtSplitLot.Text = 0 Then
            _intQty = 0
        End If
        Me.Close()
    End Sub

    Private Sub frmSplitLot_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language is switched to Thai before the controls are filled, so captions are set
        ' before the data is shown.
        Dim lang As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
        lang.SwitchLanguage(Me)
        Try
            Call Set_cbItemStatus()
            txtSKU_Id.Text = SKU_Id
            txtSKU_Name.Text = SKU_Name
            txtQty.Text = intQty
            lblReceive_Package.Text = SKU_Package

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads every item status with empty search arguments. The combo shows Description and returns
    ''' ItemStatus_Index as SelectedValue, which btn_select stores in strItemStatus. If no rows come
    ''' back, the combo is left empty.
    ''' </summary>
    Sub Set_cbItemStatus()
        Dim odoItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.odoDefault)
        Dim odt As New DataTable
        Try
            cboStatus.Items.Clear()
            Call odoItemStatus.SearchData_Click("", "")
            odt = odoItemStatus.DataTable

            If odt.Rows.Count > 0 Then
                cboStatus.DataSource = odt
                cboStatus.DisplayMember = "Description"
                cboStatus.ValueMember = "ItemStatus_Index"
            Else
                cboStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            odt = Nothing
            odoItemStatus = Nothing
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' The split is checked against the quantity the caller supplied, for example 12 > 10
            ' is rejected. Val reads text that does not start with a number as 0.
            If Val(txtSplitLot.Text) > _intQty Then
                WMS_SM_Formula.W_Language.W_MSG_Information("กรุณากรอกจำนวนที่แยกใหม่เนื่องจาก จำนวนที่กรอกมีค่ามากกว่าจำนวนรับเข้า")
                txtSplitLot.Focus()
                Exit Sub
            End If
            ' intQty now holds the remaining quantity from txtQty, not the original one. With 10
            ' supplied and 3 split, the caller reads 7 here and "3" from LOTSplit.
            _intQty = txtQty.Text
            _SKU_Id = txtSKU_Id.Text
            _PLOT = txtLOT.Text
            _LOTSplit = txtSplitLot.Text
            _strItemStatus = cboStatus.SelectedValue
            Me.Close()
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitLot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSplitLot.TextChanged
        Dim _sum As Integer = 0
        ' This local shadows the field of the same name, so the field is read through Me.intQty
        ' and this handler never changes it.
        Dim _intQty As Integer
        Dim _intSubQty As Integer
        Try
            If txtSplitLot.Text = "" Then
                ' An empty box is set to 0, which raises TextChanged again with "0", so txtQty
                ' goes back to the full quantity.
                txtSplitLot.Text = 0
            End If
            _intQty = Me.intQty
            _intSubQty = Val(txtSplitLot.Text)

            ' The remaining quantity is the supplied quantity minus the typed split, for example
            ' 10 - 4 = 6 shown in txtQty.
            _sum = _intQty - _intSubQty
            txtQty.Text = _sum


        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitLot_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSplitLot.KeyPress
        Try
            ' CurrencyOnly's result becomes Handled, so any key it rejects never reaches the text
            ' box.
            e.Handled = WMS_SM_Formula.CurrencyTextBox.CurrencyOnly(Me.txtSplitLot, e.KeyChar, True)
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
