' Lets the user split part of a received SKU line off by quantity, weight and volume. The caller
' sets the SKU, received amounts, lot and package properties before showing the form, and Load
' copies them into the display boxes and fills the item-status combo. Each split box's TextChanged
' handler rejects a value above the received amount and shows the remainder in the matching
' display box. OK writes the split amounts, the remainders and the chosen status back into the
' fields and closes, so the caller reads its results from the same properties after the form
' closes.
Imports WMS_SM_Formula
Imports GarteMex

Public Class frmSplitQty_Popup

#Region " Variable And Property "

    Private _SKU_Index As String = "" 'สินค้า
    Private _sku_Name As String = "" 'ชื่อสินค้า
    Private _SKU_Id As String = ""
    Private _SKU_Package As String = ""
    ''' <summary>
    ''' Filled by OK from the status combo's selected ItemStatus_Index; Load never shows a value the
    ''' caller puts here.
    ''' </summary>
    Private _strItemStatus As String = "" ' สถานะสินค้า
    ''' <summary>
    ''' The three split amounts are written only by OK; until then they keep whatever the caller
    ''' set, 0 by default.
    ''' </summary>
    Private _intSplit_Volume As Double = 0.0 'ปริมาตรที่แยก
    Private _intSplit_Weight As Double = 0.0 'น้ำหนักที่แยก
    Private _intSplit_Qty As Double = 0.0 'จำนาวนที่แยก
    ''' <summary>
    ''' Received volume, weight and quantity on entry; OK replaces them with the remainders, and
    ''' Cancel with all split boxes empty sets them to 0.
    ''' </summary>
    Private _intVolume As Double = 0.0 'ปริมาตร
    Private _intWeight As Double = 0.0 'น้ำหนัก
    Private _intQty As Double = 0.0 'จำนวน
    Private _strPlot As String = "" 'LOT/Batch

    Public Property intSplit_Volume() As Double
        Get
            Return _intSplit_Volume
        End Get
        Set(ByVal Value As Double)
            _intSplit_Volume = Value
        End Set
    End Property
    Public Property intSplit_Weight() As Double
        Get
            Return _intSplit_Weight
        End Get
        Set(ByVal Value As Double)
            _intSplit_Weight = Value
        End Set
    End Property
    Public Property intVolume() As Double
        Get
            Return _intVolume
        End Get
        Set(ByVal Value As Double)
            _intVolume = Value
        End Set
    End Property
    Public Property intWeight() As Double
        Get
            Return _intWeight
        End Get
        Set(ByVal Value As Double)
            _intWeight = Value
        End Set
    End Property
    Public Property strPlot() As String
        Get
            Return _strPlot
        End Get
        Set(ByVal Value As String)
            _strPlot = Value
        End Set
    End Property
    Public Property strItemStatus() As String
        Get
            Return _strItemStatus
        End Get
        Set(ByVal Value As String)
            _strItemStatus = Value
        End Set
    End Property
    Public Property intQty() As Double
        Get
            Return _intQty
        End Get
        Set(ByVal Value As Double)
            _intQty = Value
        End Set
    End Property
    Public Property intSplit_Qty() As Double
        Get
            Return _intSplit_Qty
        End Get
        Set(ByVal Value As Double)
            _intSplit_Qty = Value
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
    Public Property SKU_Id() As String
        Get
            Return _SKU_Id
        End Get
        Set(ByVal Value As String)
            _SKU_Id = Value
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
        Set(ByVal Value As String)
            _SKU_Package = Value
        End Set
    End Property

#End Region

#Region " Control Event "

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Only when all three split boxes are empty are the received amounts zeroed; if any box
        ' has text, the caller's values stay as they were, because remainders are written only by
        ' OK.
        If txtSplitQty.Text = "" And txtSplitWeight.Text = "" And txtSplitVolume.Text = "" Then
            _intQty = 0.0
            _intWeight = 0.0
            _intVolume = 0.0
        End If
        Me.Close()
    End Sub
    Private Sub frmSplitQty_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cLang As New W_Language
        cLang.SwitchLanguage(Me)

        Try
            Call Set_cbItemStatus()                       'set combo item status
            txtSKU_Id.Text = SKU_Id
            txtSKU_Name.Text = SKU_Name
            ' Doubles go into the boxes by implicit conversion to text, so the display boxes show
            ' the full received amounts until a split is typed.
            txtQty.Text = intQty
            lblcboReceive_Package.Text = SKU_Package
            txtLOT.Text = strPlot
            txtWeight.Text = intWeight
            txtVolume.Text = intVolume
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub Set_cbItemStatus()
        ' The combo lists the statuses returned by a search with both arguments empty, showing
        ' Description and giving ItemStatus_Index as its value.
        Dim cItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.RoleBaseControl)
        Dim dt As New DataTable
        Try
            cboStatus.Items.Clear()
            cItemStatus.SearchData_Click("", "")
            dt = cItemStatus.DataTable
            If dt.Rows.Count > 0 Then
                cboStatus.DataSource = dt
                cboStatus.DisplayMember = "Description"
                cboStatus.ValueMember = "ItemStatus_Index"
            Else
                ' With no rows the combo stays unbound and empty, and OK then stores Nothing as
                ' the item status.
                cboStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            cItemStatus = Nothing
        End Try
    End Sub


    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' SKU, name, package and lot are read back from the boxes, so any edit made in them
            ' reaches the caller.
            _SKU_Id = txtSKU_Id.Text
            _strItemStatus = cboStatus.SelectedValue
            _sku_Name = txtSKU_Name.Text
            _SKU_Package = lblcboReceive_Package.Text
            _strPlot = txtLOT.Text
            ' CDbl throws on an empty box. A rejected entry is cleared to "", so OK shows the
            ' error and leaves the dialog open until a number is entered again.
            ' A split weight of 0 means the whole received weight goes with the split.
            If CDbl(txtSplitWeight.Text) = 0 Then
                ' Example: received weight 50 with 0 in the split box gives split weight 50 and
                ' remainder 0; a split of 20 gives remainder 30.
                _intSplit_Weight = intWeight
            Else
                _intSplit_Weight = CDbl(txtSplitWeight.Text)
            End If
            If CDbl(txtSplitVolume.Text) = 0 Then
                _intSplit_Volume = intVolume
            Else
                _intSplit_Volume = CDbl(txtSplitVolume.Text)
            End If
            ' Unlike weight and volume, the split quantity has no zero fallback, so 0 keeps the
            ' whole quantity as remainder.
            _intSplit_Qty = CDbl(txtSplitQty.Text)
            ' The quantity remainder is read back from its display box, which holds received minus
            ' split as computed in the TextChanged handler. Weight and volume are received minus split.
            _intQty = CDbl(txtQty.Text)
            ' Both remainder lines must stay after the split lines above, which read the received
            ' weight and volume from the same fields these lines overwrite.
            _intWeight = intWeight - _intSplit_Weight
            _intVolume = intVolume - _intSplit_Volume
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSplitQty.TextChanged
        Try
            ' Val gives 0 for empty or non-numeric text, so a cleared box always passes this check
            ' as long as the received quantity is not negative.
            If Val(txtSplitQty.Text) > Val(intQty) Then
                W_Language.W_MSG_Information("กรุณากรอกจำนวนที่แยกใหม่เนื่องจาก จำนวนที่กรอกมีค่ามากกว่าจำนวนรับเข้า")
                ' Clearing the box raises TextChanged again, and that pass sees 0 and resets
                ' txtQty to the full received quantity. Example: received 10, typed 12, message
                ' shown, box cleared, txtQty back to 10.
                txtSplitQty.Text = ""
                Exit Sub
            Else
                Dim intRest As Double = 0
                Dim intQtyRec, intQty_Change As Double
                intQtyRec = intQty
                ' Fractions are kept, so split and remainder add up to the received quantity. For
                ' example, 10 received and 2.6 split gives 7.4.
                intQty_Change = Val(txtSplitQty.Text)
                intRest = intQtyRec - intQty_Change
                txtQty.Text = intRest
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSplitQty.KeyPress
        Try
            ' When CurrencyOnly returns True the keystroke is discarded; only the split-quantity
            ' box has this filter, so the weight and volume boxes take any typed characters and
            ' depend on Val and CDbl.
            e.Handled = CurrencyTextBox.CurrencyOnly(txtSplitQty, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitWeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSplitWeight.TextChanged
        Try
            ' Same check and reset as the quantity handler, against the received weight; the
            ' remainder shown in txtWeight is display only, since OK recomputes it from the
            ' fields.
            If Val(txtSplitWeight.Text) > Val(intWeight) Then
                W_Language.W_MSG_Information("กรุณากรอกน้ำหนักที่แยกใหม่เนื่องจาก น้ำหนักที่กรอกมีค่ามากกว่าน้ำหนักรับเข้า")
                txtSplitWeight.Text = ""
                Exit Sub
            Else
                Dim intqty, intWeightChange, intRest As Double
                intRest = 0
                intqty = intWeight
                intWeightChange = Val(txtSplitWeight.Text)
                intRest = intqty - intWeightChange
                txtWeight.Text = intRest
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtSplitVolume_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSplitVolume.TextChanged
        Try
            ' Volume counterpart of the weight handler; OK likewise ignores txtVolume and
            ' recomputes the volume remainder.
            If Val(txtSplitVolume.Text) > Val(intVolume) Then
                W_Language.W_MSG_Information("กรุณากรอกปริมาตรที่แยกใหม่เนื่องจาก ปริมาตรที่กรอกมีค่ามากกว่าปริมาตรรับเข้า")
                txtSplitVolume.Text = ""
                Exit Sub
            Else
                Dim intVolu, intVolumeChange, intRest As Double
                intRest = 0
                intVolu = intVolume
                intVolumeChange = Val(txtSplitVolume.Text)
                intRest = intVolu - intVolumeChange
                txtVolume.Text = intRest
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

End Class
