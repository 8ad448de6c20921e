' Shows the sub-SKU lines of one order item in a grid and saves their net weights back to
' tb_OrderItemSku. The caller sets the public properties before the form opens, because setting
' Sku_index runs a SKU lookup at once and Load copies the stored fields into the header text
' boxes. On Load the form switches language, then fills the grid from one of two queries, chosen
' by whether Order_ItemIndex is empty. Editing a SKU ID cell looks up that SKU and rebuilds the
' row's package combo. Save joins one UPDATE per grid row into one batch and runs it in a single
' call.
Imports GarteMex
Imports WMS_SM_Formula

Public Class frmOrderItemSku
    Dim Load_Status As Integer
    Dim _Sku_index As String = ""
    Dim _OrderItem_RowIndex As Integer
    Dim _Sku_ID As String = ""
    Dim _Sku_Name As String = ""
    Dim _Sku_Volume As Double = 0
    Dim _Sku_Weight As Double = 0
    Dim _Order_ItemIndex As String = ""

    ''' <summary>
    ''' Set by CellBeginEdit and cleared in CellEndEdit's Finally, so the SKU lookup runs only for
    ''' an edit that went through CellBeginEdit.
    ''' </summary>
    Dim Open_grdCellEndEdit As Boolean = False
    Dim clMessage As New System.Windows.Forms.Message

    ''' <summary>
    ''' The setter fills _Sku_ID and _Sku_Name through GetSku_DetailData, so it must be set before
    ''' Load, where LoadControl shows them.
    ''' </summary>
    Public Property Sku_index() As String
        Get
            Return _Sku_index
        End Get

        Set(ByVal value As String)
            _Sku_index = value

            GetSku_DetailData(_Sku_index)
        End Set
    End Property

    ''' <summary>
    ''' Volume and weight are only stored and shown on Load; nothing looks them up.
    ''' </summary>
    Public Property Sku_Volume() As Double
        Get
            Return _Sku_Volume
        End Get

        Set(ByVal value As Double)
            _Sku_Volume = value
        End Set
    End Property
    Public Property Sku_Weight() As Double
        Get
            Return _Sku_Weight
        End Get

        Set(ByVal value As Double)
            _Sku_Weight = value
        End Set
    End Property
    ''' <summary>
    ''' Used with _Sku_index to select rows only when Order_ItemIndex is empty.
    ''' </summary>
    Public Property OrderItem_RowIndex() As Integer
        Get
            Return _OrderItem_RowIndex
        End Get

        Set(ByVal value As Integer)
            _OrderItem_RowIndex = value
        End Set
    End Property
    Public Property Order_ItemIndex() As String
        Get
            Return _Order_ItemIndex
        End Get

        Set(ByVal value As String)
            _Order_ItemIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Header boxes first, then language for the form and the grid columns, then the grid rows.
    ''' </summary>
    Private Sub frmOrderItemSku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadControl()

        Dim clLang As New W_Language(W_Language.enmLanguage.Thai)
        clLang.SwitchLanguage(Me)

        clLang.SW_Language_Column(Me, grd_OrderItemSku)
        '------ถ้าเป็น รับใบตรวจสอบของเสียลูกค้า
        ' ใน transactions ตรวจสอบของเสีย
        If _Order_ItemIndex = "" Then
            Loaditem_Not_Orderitem()  'ไม่ ใน รายการสินค้าย่อย Orderitem
        End If

        ' The two checks cover every case. The empty branch keys by row index and SKU and builds
        ' package combos. This branch also fills the weight and row-key columns that Save reads.
        If _Order_ItemIndex <> "" Then
            Loaditem_Orderitem()
        End If
    End Sub

    Private Sub grd_OrderItemSku_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_OrderItemSku.CellEndEdit
        If Open_grdCellEndEdit = False Then
            Exit Sub
        End If

        Try

            Dim ColIndex As String

            Dim Sku_Id As String

            ColIndex = grd_OrderItemSku.CurrentCell.ColumnIndex

            ' The column's Integer index is compared with the SKU ID column's index, so edits in
            ' other columns do nothing.
            Select Case ColIndex
                Case grd_OrderItemSku.Columns.Item("cl_Sku_ID").Index

                    Sku_Id = grd_OrderItemSku.Rows(e.RowIndex).Cells("cl_Sku_ID").Value.ToString
                    getSKU_Detail(Sku_Id, e.RowIndex)

                Case Else

            End Select

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when the lookup throws, so each later lookup needs a new begin-edit.
            Open_grdCellEndEdit = False
        End Try

    End Sub
    Private Sub grd_OrderItemSku_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grd_OrderItemSku.CellBeginEdit
        Open_grdCellEndEdit = True
    End Sub
    ''' <summary>
    ''' On a hit it writes the index and description, then rebuilds the package combo. On a miss it
    ''' clears index, description and package value and tag, and leaves the old package cell in
    ''' place.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim clSku As New ms_SKU(ms_SKU.enuOperation_Type.OP_Nothing)
        Dim dt As New DataTable
        Dim Sku_index As String = ""
        Try

            clSku.getSKU_Detail(Sku_Id)
            dt = clSku.DataTable

            If dt.Rows.Count > 0 Then

                Sku_index = dt.Rows(0)("Sku_Index").ToString
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_sku_Index").Value = Sku_index

                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Sku_Description").Value = (dt.Rows(0)("Str1").ToString)


            Else

                grd_OrderItemSku.Rows(RowIndex).Cells("cl_sku_Index").Value = ""
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Sku_Description").Value = ""

                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Value = ""
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Tag = ""

            End If

            If Sku_index <> "" Then
                getSKU_Package(Sku_index, RowIndex)

                ' Assigned after getSKU_Package has swapped the cell, so the value lands on the
                ' new combo cell rather than the one it replaced.
                grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package").Value = (dt.Rows(0)("Description").ToString)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            clSku = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Builds a new combo cell bound to the SKU's package rows, showing Package and holding
    ''' Package_Index, and puts it in place of the row's cl_Package cell.
    ''' </summary>
    Private Sub getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer)
        'ใน   ms_SKU
        Dim clSku As New ms_SKU(ms_SKU.enuOperation_Type.OP_Nothing)
        Dim dt As New DataTable
        Dim dgvCmbo As DataGridViewComboBoxCell

        Try

            clSku.getSKU_PackageItem(Sku_Index)
            dt = clSku.DataTable

            dgvCmbo = New DataGridViewComboBoxCell
            With dgvCmbo
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = dt
            End With

            grd_OrderItemSku.Rows(RowIndex).Cells("cl_Package") = dgvCmbo

        Catch ex As Exception
            Throw ex
        Finally
            clSku = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' When no row is found, _Sku_ID and _Sku_Name keep their earlier values, which start as empty
    ''' strings.
    ''' </summary>
    Public Sub GetSku_DetailData(ByVal skuindex As String)
        Dim skudata As New ms_SKU(ms_SKU.enuOperation_Type.OP_Nothing)

        skudata.SearchData_ByIndex(skuindex)

        If skudata.DataTable.Rows.Count > 0 Then
            _Sku_ID = skudata.DataTable.Rows(0)("Sku_Id").ToString
            _Sku_Name = skudata.DataTable.Rows(0)("Str1").ToString
        End If

        skudata = Nothing
    End Sub
    ''' <summary>
    ''' The Double fields become text through implicit conversion, so a weight of 2.5 shows as
    ''' "2.5".
    ''' </summary>
    Public Sub LoadControl()
        Me.txtSku_ID.Text = _Sku_ID
        Me.txtSku_Des.Text = _Sku_Name
        Me.txtVolume.Text = _Sku_Volume
        Me.txtWeight.Text = _Sku_Weight
    End Sub

    ''' <summary>
    ''' Reads one named column of the SKU with this index and returns "" when no row matches. Each
    ''' call is a separate query, so the loaders run two queries per grid row.
    ''' </summary>
    Public Function getSkuItem_Detail(ByVal sku_index As String, ByVal Colume As String) As String
        Dim skudata As New ms_SKU(ms_SKU.enuOperation_Type.OP_Nothing)
        Dim RtValue As String = ""

        skudata.SearchColume_ByIndex(sku_index, Colume)

        If skudata.DataTable.Rows.Count > 0 Then
            RtValue = skudata.DataTable.Rows(0)(Colume).ToString
        End If

        skudata = Nothing
        Return RtValue
    End Function
    ''' <summary>
    ''' Grid row inti matches data row inti because each pass adds exactly one row to a grid that
    ''' starts empty.
    ''' </summary>
    Public Sub Loaditem_Not_Orderitem()
        Dim tbItemSku As New tb_OrderItemSku
        Dim SkuItem_index As String

        tbItemSku.SelectData(_OrderItem_RowIndex, _Sku_index)

        If tbItemSku.DataTable.Rows.Count > 0 Then
            For inti As Integer = 0 To tbItemSku.DataTable.Rows.Count - 1

                grd_OrderItemSku.Rows.Add()

                SkuItem_index = tbItemSku.DataTable.Rows(inti)("SkuItem_index").ToString
                grd_OrderItemSku.Rows(inti).Cells("cl_sku_Index").Value = SkuItem_index
                grd_OrderItemSku.Rows(inti).Cells("cl_Sku_ID").Value = getSkuItem_Detail(SkuItem_index, "Sku_Id")
                grd_OrderItemSku.Rows(inti).Cells("cl_Sku_Description").Value = getSkuItem_Detail(SkuItem_index, "Str1")
                grd_OrderItemSku.Rows(inti).Cells("cl_Qty").Value = tbItemSku.DataTable.Rows(inti)("Qty").ToString

                ' Built before the package value is set, for the same reason as in getSKU_Detail.
                getSKU_Package(SkuItem_index, inti) 'ให้จัดกลุ่ม อยู่ใน cell

                grd_OrderItemSku.Rows(inti).Cells("cl_Package").Value = tbItemSku.DataTable.Rows(inti)("Description").ToString

            Next

        End If

        tbItemSku = Nothing
    End Sub
    ''' <summary>
    ''' Leaves cl_Package as its column's default cell, with no combo, and fills colNetWeight and
    ''' colOrderItemSku_index for Save.
    ''' </summary>
    Public Sub Loaditem_Orderitem()
        '------------load tb_OrderItem  ใน Order 
        Dim tbItemSku As New tb_OrderItemSku
        Dim SkuItem_index As String

        tbItemSku.SelectData_ByOrderItemIndex(_Order_ItemIndex)

        If tbItemSku.DataTable.Rows.Count > 0 Then
            For inti As Integer = 0 To tbItemSku.DataTable.Rows.Count - 1

                grd_OrderItemSku.Rows.Add()

                SkuItem_index = tbItemSku.DataTable.Rows(inti)("SkuItem_index").ToString
                grd_OrderItemSku.Rows(inti).Cells("cl_sku_Index").Value = SkuItem_index
                grd_OrderItemSku.Rows(inti).Cells("cl_Sku_ID").Value = getSkuItem_Detail(SkuItem_index, "Sku_Id")
                grd_OrderItemSku.Rows(inti).Cells("cl_Sku_Description").Value = getSkuItem_Detail(SkuItem_index, "Str1")
                grd_OrderItemSku.Rows(inti).Cells("cl_Qty").Value = tbItemSku.DataTable.Rows(inti)("Qty").ToString

                grd_OrderItemSku.Rows(inti).Cells("cl_Package").Value = tbItemSku.DataTable.Rows(inti)("Description").ToString

                grd_OrderItemSku.Rows(inti).Cells("colNetWeight").Value = tbItemSku.DataTable.Rows(inti)("Weight").ToString
                ' This key is what btnSave matches in the WHERE clause of each row's update.
                grd_OrderItemSku.Rows(inti).Cells("colOrderItemSku_index").Value = tbItemSku.DataTable.Rows(inti)("OrderItemSku_index").ToString

            Next

        End If

        tbItemSku = Nothing
    End Sub

    ''' <summary>
    ''' Any exception, whether from reading cells or running the batch, is shown as an error message
    ''' instead of the success message.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '--------บันทึกน้ำหนัก ของสินค้าย่อย เพื่อนำไปตรวจสอบ -------

        Try
            Dim inti As Integer = 0
            Dim SqlResult As String = ""

            Dim SQL_cmd As New SQLCommands
            Dim sql As String

            Dim weight As Double = 0
            Dim OderitemSku_index As String = ""

            For inti = 0 To grd_OrderItemSku.Rows.Count - 1
                ' The cell value becomes a Double through implicit conversion, so the text "12.5"
                ' gives 12.5.
                weight = grd_OrderItemSku.Rows(inti).Cells("colNetWeight").Value
                OderitemSku_index = CStr(grd_OrderItemSku.Rows(inti).Cells("colOrderItemSku_index").Value)

                ' Each pass appends to the text so far. After keys A and B it reads " Update
                ' tb_OrderItemSku Set Weight=… where OrderItemSku_index='A' Update … where
                ' OrderItemSku_index='B'". A quote inside a key is doubled, so O'1 becomes 'O''1'.
                sql = SqlResult & " Update tb_OrderItemSku Set Weight=" & weight & " where OrderItemSku_index='" & Replace(OderitemSku_index, "'", "''") & "'"
                SqlResult = sql

            Next

            ' The whole batch goes out in one call once every row has been appended.
            SQL_cmd.SQLComand(SqlResult)
            W_Language.W_MSG_Information(1) 'บันทึกข้อมูลเรียบร้อยแล่ว

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving, so weights edited since the last Save are not written.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
