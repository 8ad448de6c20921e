' A popup that collects serial numbers for one SKU on one receiving order line. On load it fills
' grdSerial with the stored asset rows matching SKU, order and order item, or intKey when
' OrderItem_Index is Nothing, through the public odtAsset table. Serials typed with Enter or
' returned by the import popup all pass through InsertData, which checks them against the grid and
' the database before adding them to the grid. Save deletes every stored row for that same key and
' writes back each grid row, then closes. Delete removes one serial from storage and from the
' grid.
Imports WMS_SM_Formula
Public Class frmSerialNo_PopUp

    Private _SKU_Index As String
    Public Property SKU_Index() As String
        Get
            Return Me._SKU_Index
        End Get
        Set(ByVal Value As String)
            Me._SKU_Index = Value
        End Set
    End Property
    Private _SKU_Id As String
    Public Property SKU_Id() As String
        Get
            Return Me._SKU_Id
        End Get
        Set(ByVal Value As String)
            Me._SKU_Id = Value
        End Set
    End Property
    Private _Order_Index As String

    Public Property Order_Index() As String
        Get
            Return Me._Order_Index
        End Get
        Set(ByVal Value As String)
            Me._Order_Index = Value
        End Set
    End Property
    Private _OrderItem_Index As String

    Public Property OrderItem_Index() As String
        Get
            Return Me._OrderItem_Index
        End Get
        Set(ByVal Value As String)
            Me._OrderItem_Index = Value
        End Set
    End Property
    Private _SKU_Name As String

    Public Property SKU_Name() As String
        Get
            Return Me._SKU_Name
        End Get
        Set(ByVal Value As String)
            Me._SKU_Name = Value
        End Set
    End Property
    Private _serail As Object

    ''' <summary>
    ''' Set to the loaded row count by getAsset and overwritten from txtQty on save; InsertData and
    ''' delete only change txtQty, not this field.
    ''' </summary>
    Dim _intQty As Integer = 0
    Public Property intQty() As Integer
        Get
            Return Me._intQty
        End Get
        Set(ByVal Value As Integer)
            Me._intQty = Value
        End Set
    End Property
    ''' <summary>
    ''' Used as the OrderItem_Index value whenever _OrderItem_Index is Nothing: in the load filter,
    ''' the delete filter and each inserted row.
    ''' </summary>
    Public intKey As Integer
    Private _SKU_Package As String

    Public Property SKU_Package() As String
        Get
            Return Me._SKU_Package
        End Get
        Set(ByVal Value As String)
            Me._SKU_Package = Value
        End Set
    End Property
    Private _Location_Index As String

    Public Property Location_Index() As String
        Get
            Return Me._Location_Index
        End Get
        Set(ByVal Value As String)
            Me._Location_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Bound to grdSerial; InsertData adds new serials to it, so the grid shows loaded and newly
    ''' entered rows together.
    ''' </summary>
    Public odtAsset As DataTable

    ''' <summary>
    ''' The key properties must be set before the form loads, since getAsset builds its filter from
    ''' them here.
    ''' </summary>
    Private Sub frmSerialNo_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim objLanguage As New W_Language(W_Language.enmLanguage.Thai)
            objLanguage.SwitchLanguage(Me)
            objLanguage.SW_Language_Column(Me, grdSerial)
            txtSKU_Id.Text = SKU_Id
            txtSKU_Name.Text = SKU_Name
            lblReceive_Package.Text = SKU_Package
            getAsset()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the stored serials for this SKU, order and order item, shows their count, and locks
    ''' the form when the first row already has a location.
    ''' </summary>
    Private Sub getAsset()

        Dim tbAsset As CaltaZo.tb_AssetLocationBalance = New CaltaZo.tb_AssetLocationBalance

        grdSerial.AutoGenerateColumns = False

        Dim intTotalRow As Integer = 0
        Dim strFilter As String

        Try
            ' Single quotes are doubled so the values stay inside the SQL string literals; the
            ' filter is built as extra AND conditions.
            strFilter = " AND SKU_Index = '" & Replace(_SKU_Index, "'", "''") & "' AND Order_Index = '" & Replace(_Order_Index, "'", "''") & "'"

            ' Example: with OrderItem_Index unset and intKey = 3, the filter ends with
            ' OrderItem_Index = '3'.
            If _OrderItem_Index Is Nothing Then
                strFilter &= " AND OrderItem_Index = '" & intKey & "'"
            Else
                strFilter &= " AND OrderItem_Index = '" & Replace(_OrderItem_Index, "'", "''") & "'"
            End If
            tbAsset.GetAllAsDataTable(strFilter)

            ' The query result is read back from the same object through its DBType_SQLServer
            ' view.
            odtAsset = CType(tbAsset, DBType_SQLServer).GetDataTable

            With grdSerial
                .DataSource = odtAsset
            End With

            ' Example: four stored rows give a count of 4 in both the box and _intQty.
            txtQty.Text = odtAsset.Rows.Count
            _intQty = odtAsset.Rows.Count
            ' When the first row has a non-empty Location_Index, entry, save and delete are
            ' disabled, and the exit skips clearing and focusing the entry box.
            If odtAsset.Rows.Count > 0 Then
                Location_Index = odtAsset.Rows(0).Item("Location_Index").ToString()
                If Not IsDBNull(Location_Index) Then
                    If Location_Index <> "" Or Location_Index Is Nothing Then
                        txtserail_No.ReadOnly = True
                        btnSave.Enabled = False
                        btnDelete.Enabled = False
                        Exit Sub
                    End If
                End If
            End If


            txtserail_No.Text = ""
            txtserail_No.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enter submits the trimmed text; a blank entry shows a message and resets the box instead.
    ''' </summary>
    Private Sub txtserail_No_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtserail_No.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtserail_No.Text.Trim <> "" Then
                    InsertData(txtserail_No.Text.Trim)
                Else

                    W_Language.W_MSG_Information("Serial No :" & txtserail_No.Text & " ซ้ำ กรุณาป้อนข้อมูลใหม่ ")
                    txtserail_No.Text = ""
                    txtserail_No.Focus()
                End If

            End If
        Catch ex As Exception
            ' Errors from entry are shown to the user rather than rethrown.
            W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' A serial already in the grid is ignored with no message and the box is not cleared. One
    ''' found in the database is rejected with a message. Any other serial is added as a new grid
    ''' row.
    ''' </summary>
    Private Sub InsertData(ByVal pstrValue As String)

        Dim tbAsset As CaltaZo.tb_AssetLocationBalance = New CaltaZo.tb_AssetLocationBalance

        Dim intTotalRow As Integer = 0
        ' Checks the in-memory table first so the database is queried only for serials not yet in
        ' the grid.
        Dim drSerial() As DataRow = odtAsset.Select(" serial_no = '" & pstrValue.Replace("'", "''").Trim & "'")
        If drSerial.Length <= 0 Then
            tbAsset.GetAsset_For_Order(" AND serial_no = '" & pstrValue.Replace("'", "''") & "'")

            Dim dtFound As DataTable = CType(tbAsset, DBType_SQLServer).GetDataTable
            If dtFound.Rows.Count > 0 Then
                ' Status -9 is the value InsertAsset writes, so this branch reports the receipt
                ' order the serial is already recorded on.
                If dtFound.Rows(0).Item("Status") = "-9" Then
                    W_Language.W_MSG_Information(" พบ Serial No :" & pstrValue & " นี้ อยู่ในใบรับเลขที่ " & dtFound.Rows(0).Item("Order_No"))
                Else
                    W_Language.W_MSG_Information("Serial No :" & pstrValue & " จัดเก็บในคลังเรียบร้อยแล้ว กรุณาป้อนข้อมูลใหม่ ")
                End If
                txtserail_No.Text = ""
                txtserail_No.Focus()
                Exit Sub

            End If

            Dim trDetail As DataRow
            trDetail = odtAsset.NewRow
            trDetail.Item("serial_no") = pstrValue
            ' New serials go to the top. Only serial_no is filled, so the asset number and
            ' description cells may be Nothing, which InsertAsset handles.
            odtAsset.Rows.InsertAt(trDetail, 0)
            With grdSerial
                .DataSource = odtAsset

            End With
            ' Example: a box showing 4 becomes 5.
            intTotalRow = CInt(txtQty.Text) + 1
            txtQty.Text = intTotalRow
            txtserail_No.Text = ""
            txtserail_No.Focus()

        End If
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' With no rows there is nothing to write, and the stored rows are left untouched.
            If grdSerial.Rows.Count = 0 Then
                Exit Sub
            End If
            InsertAsset()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the stored set with the grid contents: first every stored row for the key is
    ''' deleted, then each grid row is inserted. If an insert throws partway, the deleted rows are
    ''' not restored here.
    ''' </summary>
    Private Sub InsertAsset()
        Dim tbAsset As CaltaZo.tb_AssetLocationBalance = New CaltaZo.tb_AssetLocationBalance
        Try
            'Delete รายการเดิมก่อน
            Dim strFilterDelete As String

            strFilterDelete = " WHERE SKU_Index = '" & Replace(_SKU_Index, "'", "''") & "' AND Order_Index = '" & Replace(_Order_Index, "'", "''") & "'"

            If _OrderItem_Index Is Nothing Then
                strFilterDelete &= " AND OrderItem_Index = '" & intKey & "'"
            Else
                strFilterDelete &= " AND OrderItem_Index = '" & Replace(_OrderItem_Index, "'", "''") & "'"
            End If
            tbAsset.DeleteAsset(strFilterDelete)

            For i As Integer = 0 To grdSerial.Rows.Count - 1
                With tbAsset
                    ' One tbAsset object is reused for every row, so each field is set again on
                    ' every pass.
                    .AssetLocationBalance_Index = ""
                    .Serial_No = grdSerial.Rows(i).Cells("col_serial_no").Value.ToString
                    ' Rows added by InsertData have no asset number or description, so Nothing
                    ' becomes an empty string.
                    If grdSerial.Rows(i).Cells("Col_Asset_No").Value Is Nothing Then
                        .Asset_No = ""
                    Else
                        .Asset_No = grdSerial.Rows(i).Cells("Col_Asset_No").Value.ToString
                    End If

                    If grdSerial.Rows(i).Cells("col_Description").Value Is Nothing Then
                        .Description = ""
                    Else
                        .Description = grdSerial.Rows(i).Cells("col_Description").Value.ToString
                    End If

                    If _OrderItem_Index Is Nothing Then
                        .OrderItem_Index = intKey
                    Else
                        .OrderItem_Index = _OrderItem_Index
                    End If
                    .Order_Index = _Order_Index
                    .SKU_Index = _SKU_Index

                    ' Each serial is recorded as one unit with status -9, the value InsertData
                    ' later checks for.
                    .Status = -9
                    .add_date = Now()
                    .Qty_In = 1
                    .InsertAssetLocationBal()

                End With
            Next
            ' The caller can read the final count from intQty after the form closes.
            _intQty = txtQty.Text
            Me.Close()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Deletes the selected serial from storage after confirmation, then updates the grid and
    ''' count.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim intRemainQty As Integer = 0
        If grdSerial.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim tbAsset As CaltaZo.tb_AssetLocationBalance = New CaltaZo.tb_AssetLocationBalance
        Try
            ' A row with an empty serial is skipped without asking.
            If grdSerial.CurrentRow.Cells("col_serial_no").Value = "" Then
                Exit Sub
            End If
            If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Exclamation) = _
                               Windows.Forms.DialogResult.Yes Then
                ' The grid row and count change only when Delete_Asset returns True. The stored
                ' row is matched by order and serial, not by SKU or order item.
                If tbAsset.Delete_Asset(_Order_Index, grdSerial.CurrentRow.Cells("col_serial_no").Value) Then

                    grdSerial.Rows.RemoveAt(grdSerial.CurrentRow.Index)
                    ' Example: a count of 5 becomes 4.
                    intRemainQty = CInt(txtQty.Text) - 1
                    txtQty.Text = intRemainQty
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' Closes without calling InsertAsset, so grid rows that were not saved are not
            ' written.
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each imported serial, taken from the first column of the result rows, goes through
    ''' InsertData, so the same duplicate checks apply. Nothing is added unless the import popup
    ''' reports success.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Using f As New frmSerialNoImport_Popup
            f.ShowDialog()
            f.Close()
            If f._boolResult Then
                For Each _drDr As DataRow In f._odtResult.Rows
                    InsertData(_drDr(0).ToString)
                Next


            End If
        End Using
    End Sub
End Class
