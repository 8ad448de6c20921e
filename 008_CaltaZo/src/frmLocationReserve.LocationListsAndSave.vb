' Lets a user reserve warehouse locations for one customer, SKU and lot by moving locations
' between two grids and then saving them as a reservation document. Rows move between the left and
' right grid tables through MoveBySelected and MoveByAll, and both count labels are refreshed
' after every move. Customer and SKU pickers fill text boxes whose Tag holds the index and whose
' Text holds the ID or name. btnSave_Click runs chk_dataSave, requires at least one row on the
' right, then calls SaveReserveLocation, which turns every right-hand row into one reservation
' item.
Imports BELLENEX_Formula

Partial Public Class frmLocationReserve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values are fixed integers from 0 to 8; in this file only ADDNEW and UPDATE change what
    ''' SaveReserveLocation does.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        MODIFY = 5
        INSERT = 6
        COPY = 7
        CONFIRM = 8
    End Enum

#Region " Property "

#End Region
#Region "Funcution"

    ''' <summary>
    ''' Appends every source row to the target, in order, then empties the source. ItemArray is
    ''' copied by position, so both tables need the same column order. An empty source adds nothing,
    ''' and Clear still runs. Errors are rethrown to the calling click handler, which shows them.
    ''' </summary>
    Public Sub MoveByAll(ByVal podtTarget As DataTable, ByVal podtSource As DataTable)
        Try
            For i As Integer = 0 To podtSource.Rows.Count - 1
                podtTarget.Rows.Add(podtSource.Rows(i).ItemArray)
            Next
            podtSource.Clear()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " Locaiton Shift "

    Private Sub btnLocationShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationShift_R.Click
        Try

            ' Single shifts need a current row, so an empty left grid ends the click here; the
            ' shift-all handlers need no such guard because MoveByAll copes with an empty source.
            If Not grdLocation_L.Rows.Count > 0 Then
                Exit Sub
            End If


            ' Right table is the target and left table the source; the left grid's current row
            ' index picks the row to move.
            MoveBySelected(CType(grdLocation_R.DataSource, DataTable), CType(grdLocation_L.DataSource, DataTable), grdLocation_L.CurrentRow.Index)
            ' Both labels are rebuilt from the row counts after the move. For example, moving one
            ' row out of a left table of 5 rows into a right table of 2 rows shows 4 on the left
            ' and 3 on the right.
            lblcount_L.Text = "จำนวน " & grdLocation_L.DataSource.Rows.Count & " ตำแหน่ง"
            lblcount_R.Text = "จำนวน " & grdLocation_R.DataSource.Rows.Count & " ตำแหน่ง"
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)

        End Try
    End Sub

    Private Sub btnLocationShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationShift_L.Click

        Try
            If Not grdLocation_R.Rows.Count > 0 Then
                Exit Sub
            End If

            ' Mirror of the right shift: the right grid is the source and the left grid the
            ' target.
            MoveBySelected(CType(grdLocation_L.DataSource, DataTable), CType(grdLocation_R.DataSource, DataTable), grdLocation_R.CurrentRow.Index)
            lblcount_L.Text = "จำนวน " & grdLocation_L.DataSource.Rows.Count & " ตำแหน่ง"
            lblcount_R.Text = "จำนวน " & grdLocation_R.DataSource.Rows.Count & " ตำแหน่ง"
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnLocationShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationShiftAll_R.Click

        Try


            ' Moves every left row to the right in one call, leaving the left table empty.
            MoveByAll(CType(grdLocation_R.DataSource, DataTable), CType(grdLocation_L.DataSource, DataTable))
            lblcount_L.Text = "จำนวน " & grdLocation_L.DataSource.Rows.Count & " ตำแหน่ง"
            lblcount_R.Text = "จำนวน " & grdLocation_R.DataSource.Rows.Count & " ตำแหน่ง"
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnLocationShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationShiftAll_L.Click

        Try


            MoveByAll(CType(grdLocation_L.DataSource, DataTable), CType(grdLocation_R.DataSource, DataTable))
            lblcount_L.Text = "จำนวน " & grdLocation_L.DataSource.Rows.Count & " ตำแหน่ง"
            lblcount_R.Text = "จำนวน " & grdLocation_R.DataSource.Rows.Count & " ตำแหน่ง"
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

#End Region

#Region " Button Search "

    Private Sub btnSeachSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSku.Click
        Try
            ' Current _Customer_Index goes to the popup both as a constructor argument and through
            ' the Customer_Index property.
            Dim obj As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, _Customer_Index)
            obj.Customer_Index = _Customer_Index
            obj.ShowDialog()
            obj.Close()
            ' Sku_Index, Sku_ID and Sku_Des_eng are read after the dialog has closed. The index
            ' goes to both _SKU_index and the ID box's Tag, and chk_dataSave reads _SKU_index.
            If obj.Sku_Index <> "" Or Not obj.Sku_Index Is Nothing Then
                _SKU_index = obj.Sku_Index
                txtSKU_ID.Tag = _SKU_index
                txtSKU_ID.Text = obj.Sku_ID
                txtSku_Name.Text = obj.Sku_Des_eng
            Else
                _SKU_index = ""
                txtSKU_ID.Text = ""
                txtSku_Name.Text = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Returning an empty Customer_Index clears the customer fields and _Customer_Index.
            ' Otherwise the Tag is set first, because getCustomer looks the customer up by that
            ' Tag.
            Dim obj As New frmCustmer_Popup()
            obj.ShowDialog()
            Dim Customer_Index As String = ""
            Customer_Index = obj.Customer_Index
            If Customer_Index <> "" Then
                txtCustomer_Id.Tag = Customer_Index
                _Customer_Index = Customer_Index
                getCustomer()

            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                _Customer_Index = ""
                txtCustomer_Name.Text = ""
            End If
            obj.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Searches customers by Customer_Index using the value in txtCustomer_Id.Tag. It takes ID and
    ''' name from the first row found, or clears all three fields when none match. Tag must not be
    ''' Nothing, because ToString is called on it.
    ''' </summary>
    Private Sub getCustomer()
        Dim obj_Cus As New  _
             WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)

        Dim ldtb As New DataTable
        Try
            obj_Cus.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString())
            ldtb = obj_Cus.DataTable()

            If ldtb.Rows.Count > 0 Then
                txtCustomer_Id.Tag = ldtb.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = ldtb.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = ldtb.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            ' Rethrown so that the calling click handler reports the error.
            Throw ex
        Finally
            obj_Cus = Nothing
            ldtb = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs when Enter is pressed in the SKU ID box and looks up the typed ID. A hit fills the name
    ''' and the Tag from the first row. A miss leaves both fields as they were. _SKU_index is not
    ''' touched here.
    ''' </summary>
    Public Sub SkuDes()
        Try
            Dim obj_Sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)

            Dim ldtb As New DataTable
            Dim str1 As String = ""
            Dim _Sku_Id As String = ""
            _Sku_Id = txtSKU_ID.Text
            obj_Sku.getSKU_Detail(_Sku_Id)
            ldtb = obj_Sku.DataTable()

            If ldtb.Rows.Count > 0 Then
                txtSku_Name.Text = ldtb.Rows(0).Item("str1").ToString
                txtSKU_ID.Tag = ldtb.Rows(0).Item("Sku_index").ToString
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub txtSKU_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSKU_ID.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SkuDes()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the customer fields from the configured default customer when one exists. It sets
    ''' neither _Customer_Index nor anything else, and errors are shown directly instead of
    ''' rethrown.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim obj_custom As New BELLENEX_Formula.config_CustomSetting
        Dim ldtb As New DataTable
        Try
            obj_custom.GetDEFAULT_CUSTOMER_INDEX()
            ldtb = obj_custom.DataTable()

            If ldtb.Rows.Count > 0 Then
                txtCustomer_Id.Tag = ldtb.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = ldtb.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = ldtb.Rows(0).Item("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ldtb = Nothing
            obj_custom = Nothing
        End Try
    End Sub

#End Region

#Region "Save Document"

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Field checks run before the location check, so the user sees at most one message per
            ' click.
            If Not chk_dataSave() Then Exit Sub

            Dim ldtb_Location_R As New DataTable
            ldtb_Location_R = CType(grdLocation_R.DataSource, DataTable)

            If ldtb_Location_R.Rows.Count = 0 Then
                W_Language.W_MSG_Information("กรุณาระบุตำแหน่งที่จะจอง")
                Exit Sub
            End If

            SaveReserveLocation()
            W_Language.W_MSG_Information("บันทึกเรียบร้อย")
            ' Save is disabled only after a successful save, so a second click cannot submit the
            ' same reservation again.
            btnSave.Enabled = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one header and a list of items from the form and hands both to a
    ''' tb_LocationReserveTransaction. Depending on Operation_Type, it then inserts or updates, and
    ''' the returned value is written to txtReserve_No. Any exception goes back to btnSave_Click.
    ''' </summary>
    Public Sub SaveReserveLocation()
        Try
            Dim Reserve As BELLENEX_DataLayer.tb_LocationReserveTransaction
            Dim header As New BELLENEX_DataLayer.tb_LocationReserve
            Dim item As New BELLENEX_DataLayer.tb_LocationReserveitem
            Dim listitem As New List(Of BELLENEX_DataLayer.tb_LocationReserveitem)
            Dim objSy_DocumentNumber As BELLENEX_Formula.Sy_DocumentNumber

            header.LocationReserve_Index = _Reserve_Index
            header.LocationReserve_Date = dtpReserve.Value
            header.LocationReserve_No = txtReserve_No.Text
            ' Customer and SKU come from the Tag values set by the pickers, not from the visible
            ' text.
            header.Customer_Index = txtCustomer_Id.Tag

            header.Ref_No1 = txtRef_No1.Text
            header.Ref_No2 = txtRef_No2.Text
            header.Ref_No3 = txtRef_No3.Text
            header.Ref_No4 = txtRef_No4.Text
            header.Ref_No5 = txtRef_No5.Text
            header.Remark = txtRemark.Text
            header.sku_index = txtSKU_ID.Tag
            header.PLot = txtLot.Text
            ' This literal is also passed to the number generator below, so both must stay equal.
            header.DocumentType_Index = "0010000000079"

            ' Only when txtWithdraw_No is empty is a new number generated. It replaces the number
            ' copied from txtReserve_No and is shown in txtWithdraw_No, so later saves reuse
            ' whatever number is already in txtReserve_No.
            If txtWithdraw_No.Text = "" Then
                Dim document_number As String = ""
                objSy_DocumentNumber = New BELLENEX_Formula.Sy_DocumentNumber
                header.LocationReserve_No = objSy_DocumentNumber.Auto_DocumentType_Number("0010000000079", "", "")
                txtWithdraw_No.Text = header.LocationReserve_No
                objSy_DocumentNumber = Nothing
            End If

            Dim dt As New DataTable
            dt = CType(grdLocation_R.DataSource, DataTable)
            If dt.Rows.Count > 0 Then
                ' Each right-grid row becomes one item that shares the header's SKU, lot and date.
                ' For example, 3 reserved locations give 3 items that differ only in
                ' Location_Index.
                For Each Datarow As DataRow In dt.Rows

                    item = New BELLENEX_DataLayer.tb_LocationReserveitem
                    item.Location_Index = Datarow("Location_Index").ToString
                    item.Sku_Index = txtSKU_ID.Tag
                    item.PLot = txtLot.Text
                    item.Reserve_Date = dtpReserve.Value
                    listitem.Add(item)
                Next
            End If


            Reserve = New BELLENEX_DataLayer.tb_LocationReserveTransaction(header, listitem)


            ' With no Case for any other value, those operation types build the transaction but
            ' save nothing.
            Select Case Operation_Type

                Case enuOperation_Type.ADDNEW

                    txtReserve_No.Text = Reserve.InsertData

                Case enuOperation_Type.UPDATE

                    txtReserve_No.Text = Reserve.UpdateData

            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Checks SKU, then lot, then customer. The first empty one shows its message and returns
    ''' False; True means all three are set.
    ''' </summary>
    Public Function chk_dataSave() As Boolean
        Try
            If _SKU_index = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกสินค้าสำหรับตำแหน่งที่จอง")
                Return False
            End If

            If txtLot.Text = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ  Batch สินค้าสำหรับตำแหน่งที่จอง")
                Return False
            End If

            If txtCustomer_Id.Tag = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ ลูกค้า สำหรับตำแหน่งที่จอง")
                Return False
            End If

            Return True


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Shared by the six start and end boxes for row, level and depth. Setting e.Handled to
    ''' CurrencyOnly's result suppresses the key whenever that call returns True.
    ''' </summary>
    Private Sub num_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRow.KeyPress, txtRow_End.KeyPress, txtLevel.KeyPress, txtLevel_End.KeyPress, txtDepth.KeyPress, txtDepth_End.KeyPress
        Dim txtBox As TextBox

        Try
            txtBox = CType(sender, TextBox)
            e.Handled = CurrencyTextBox.CurrencyOnly(txtBox, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region


End Class
