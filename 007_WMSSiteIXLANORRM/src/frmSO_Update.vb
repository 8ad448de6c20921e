''' <summary>
''' The sales-order entry form the sales-order list (frmSoView_Update) opens for New and Edit: the header
''' (number, date, document type of process 10, customer, remark) and its lines, saved through 030's
''' SOTransaction into tb_SalesOrder / tb_SalesOrderItem. An existing order is editable only while it
''' is still in status 1 (created, not yet confirmed).
''' </summary>
Public Class frmSO_Update

    ''' <summary>
    ''' Decides what Load fetches and which SOTransaction operation Save uses. After the first
    ''' successful save the form switches to UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
    End Enum

    ''' <summary>
    ''' Set by the caller before the form loads. btnSave_Click changes it to UPDATE once SaveData
    ''' returns an index.
    ''' </summary>
    Public objStatus As enuOperation_Type
    ''' <summary>
    ''' For UPDATE the caller sets the order to open. For ADDNEW, Load replaces it. After a save it
    ''' holds the index that SaveData returned.
    ''' </summary>
    Public Property SalesOrder_Index As String = ""
    ''' <summary>
    ''' Read only in UPDATE mode, where it decides whether Save and the grid stay editable.
    ''' </summary>
    Public Property Status As Integer

    ''' <summary>
    ''' Empty until the header loads or a customer is picked. Save refuses to run while it is empty,
    ''' and the product popup is given it.
    ''' </summary>
    Private _Customer_Index As String = ""
    ' The loaded order, so the fields this form does not show are saved back unchanged.
    Private _Header As DataRow

    ''' <summary>
    ''' The document-type list is bound before getSOHeader, so that assigning SelectedValue there
    ''' finds a matching item. Process 10 matches the Process_Id written on save.
    ''' </summary>
    Private Sub frmSO_Update_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim docType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SEARCH)
            docType.getDocumentType(10)
            cboDocumentType.DisplayMember = "Description"
            cboDocumentType.ValueMember = "DocumentType_Index"
            cboDocumentType.DataSource = docType.DataTable

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A temporary key: SOTransaction gives the order its real index when it is saved.
                    SalesOrder_Index = New Sy_Temp_AutoNumber().getSys_Value("SalesOrder_Index")
                Case enuOperation_Type.UPDATE
                    getSOHeader()
                    getSODetail()
                    ' Any status other than Create makes the order view-only. A read-only grid
                    ' also stops the SKU button in grdSOItem_CellContentClick.
                    btnSave.Enabled = (Status = W_Module.enmDocStatus.Create)
                    grdSOItem.ReadOnly = Not btnSave.Enabled
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first header row. When no row comes back, _Header and the fields keep their
    ''' values, and a later save builds a new header. A null date leaves the picker unchanged.
    ''' </summary>
    Private Sub getSOHeader()
        Dim objData As New SOTransaction(SOTransaction.enuOperation_Type.View)
        objData.getSOHeader(SalesOrder_Index)
        If objData.DataTable.Rows.Count = 0 Then Exit Sub
        _Header = objData.DataTable.Rows(0)
        txtSO_No.Text = _Header("SalesOrder_No").ToString
        If Not IsDBNull(_Header("SalesOrder_Date")) Then dtpSO_Date.Value = CDate(_Header("SalesOrder_Date"))
        cboDocumentType.SelectedValue = _Header("DocumentType_Index").ToString
        _Customer_Index = _Header("Customer_Index").ToString
        txtCustomer_Id.Text = _Header("Customer_Id").ToString
        txtCustomer_Name.Text = _Header("Customer_Name").ToString
        txtRemark.Text = _Header("Remark").ToString
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the stored items. Each row's Tag keeps its DataRow, so Save copies
    ''' unshown columns back. The SKU index goes in Col_SKU_ID.Tag and the package index in
    ''' Col_UOM.Tag.
    ''' </summary>
    Private Sub getSODetail()
        Dim objData As New SOTransaction(SOTransaction.enuOperation_Type.View)
        objData.getSODetail(SalesOrder_Index)
        grdSOItem.Rows.Clear()
        For Each dr As DataRow In objData.DataTable.Rows
            Dim i As Integer = grdSOItem.Rows.Add()
            With grdSOItem.Rows(i)
                .Tag = dr
                .Cells("Col_SOItem_Index").Value = dr("SalesOrderItem_Index").ToString
                .Cells("Col_SKU_ID").Tag = dr("Sku_Index").ToString
                ' Setting this value raises CellValueChanged, which fills the row with the SKU's
                ' own description and package. The stored description and package are written
                ' after it so they win.
                .Cells("Col_SKU_ID").Value = dr("Sku_Id").ToString
                .Cells("Col_Description").Value = dr("Sku_Description").ToString
                .Cells("Col_UOM").Tag = dr("Package_Index").ToString
                .Cells("Col_UOM").Value = dr("Package_Des").ToString
                .Cells("Col_Qty").Value = dr("Qty")
            End With
        Next
    End Sub

    Private Sub btnSearchCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomer.Click
        Try
            Dim rFrm As New WMS_STD_Master.frmCustmer_Popup()
            rFrm.ShowDialog()
            ' Closing the popup without a choice keeps the current customer.
            If rFrm.Customer_Index <> "" Then
                _Customer_Index = rFrm.Customer_Index
                txtCustomer_Id.Text = rFrm.strCustomer_Name_Id
                txtCustomer_Name.Text = rFrm.customerName
            End If
            rFrm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on the SKU button column of a real row, and only while the grid is editable.
    ''' </summary>
    Private Sub grdSOItem_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOItem.CellContentClick
        Try
            If e.RowIndex < 0 OrElse grdSOItem.ReadOnly OrElse grdSOItem.Columns(e.ColumnIndex).Name <> "Col_Btn_GetSKU" Then Exit Sub
            Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Transaction, _Customer_Index)
            frm.ShowDialog()
            ' Setting Col_SKU_ID fires CellValueChanged, which loads the SKU detail.
            If frm.Sku_ID <> "" Then grdSOItem.Rows(e.RowIndex).Cells("Col_SKU_ID").Value = frm.Sku_ID
            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a typed or picked SKU id into its index, description and package. An unknown id clears
    ''' them, so btnSave_Click skips the row because its Col_SKU_ID.Tag is empty.
    ''' </summary>
    Private Sub grdSOItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSOItem.CellValueChanged
        If e.RowIndex < 0 OrElse grdSOItem.Columns(e.ColumnIndex).Name <> "Col_SKU_ID" Then Exit Sub
        ' Mono raises this for an edit of the grid's new row before it adds the row: handled again once it is in.
        If e.RowIndex = grdSOItem.NewRowIndex AndAlso grdSOItem.IsCurrentCellInEditMode Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf grdSOItem_CellValueChanged), sender, e) : Exit Sub
        Try
            Dim row As DataGridViewRow = grdSOItem.Rows(e.RowIndex)
            Dim objSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.View)
            ' Appending "" turns a Nothing cell value into an empty string.
            objSKU.getSKU_Detail(row.Cells("Col_SKU_ID").Value & "")
            If objSKU.DataTable.Rows.Count > 0 Then
                Dim dr As DataRow = objSKU.DataTable.Rows(0)
                row.Cells("Col_SKU_ID").Tag = dr("Sku_Index").ToString
                row.Cells("Col_Description").Value = dr("Str1").ToString
                row.Cells("Col_UOM").Tag = dr("Package_Index").ToString
                row.Cells("Col_UOM").Value = dr("Package").ToString
            Else
                row.Cells("Col_SKU_ID").Tag = ""
                row.Cells("Col_Description").Value = ""
                row.Cells("Col_UOM").Tag = ""
                row.Cells("Col_UOM").Value = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Commits a cell still being edited, and runs its CellValueChanged, before the rows
            ' are read.
            grdSOItem.EndEdit()
            If _Customer_Index = "" Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(WMS_STD_Master.W_Language.W_MSG_INFORMATIONType.MSG_I_PleaseInput_EndCustomer)
                txtCustomer_Id.Focus()
                Exit Sub
            End If

            ' Starts from the loaded header through FillFrom. Each of the two flags is True only
            ' when its stored column holds a value.
            Dim oSOHead As New tb_SalesOrder
            If _Header IsNot Nothing Then
                FillFrom(oSOHead, _Header)
                oSOHead.chkExpected_Delivery_Date = Not IsDBNull(_Header("Expected_Delivery_Date"))
                oSOHead.chkTime_DocPickup = Not IsDBNull(_Header("Time_DocPickup"))
            End If
            With oSOHead
                .SalesOrder_Index = SalesOrder_Index
                .SalesOrder_No = txtSO_No.Text.Trim
                .SalesOrder_Date = dtpSO_Date.Value.Date
                .DocumentType_Index = cboDocumentType.SelectedValue & ""
                .Customer_Index = _Customer_Index
                .Remark = txtRemark.Text
                .Process_Id = 10
            End With

            Dim oSO_ItemList As New List(Of tb_SalesOrderItem)
            Dim seq As Integer = 0
            ' Any line whose quantity is not a number above zero stops the save with a message,
            ' and nothing is stored. Item_Seq counts only the lines kept: if grid rows 1 and 3 are
            ' filled, they get 1 and 2.
            For Each row As DataGridViewRow In grdSOItem.Rows
                If row.IsNewRow OrElse row.Cells("Col_SKU_ID").Tag & "" = "" Then Continue For
                Dim qty As Double
                If Not Double.TryParse(row.Cells("Col_Qty").Value & "", qty) OrElse qty <= 0 Then
                    W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ จำนวนต้องมากกว่าศูนย์ : " & row.Cells("Col_SKU_ID").Value)
                    Exit Sub
                End If
                Dim oSOItem As New tb_SalesOrderItem
                ' Loaded lines start from their stored values, including Ratio. New lines start
                ' from a fresh object.
                If TypeOf row.Tag Is DataRow Then FillFrom(oSOItem, CType(row.Tag, DataRow))
                ' The new item index is written into the cell, so saving again reuses it rather
                ' than drawing another.
                If row.Cells("Col_SOItem_Index").Value & "" = "" Then
                    row.Cells("Col_SOItem_Index").Value = New Sy_AutoNumber().getSys_Value("SalesOrderItem_Index")
                End If
                seq += 1
                With oSOItem
                    .SalesOrderItem_Index = row.Cells("Col_SOItem_Index").Value
                    .SalesOrder_Index = SalesOrder_Index
                    .Item_Seq = seq
                    .Sku_Index = row.Cells("Col_SKU_ID").Tag
                    .Package_Index = row.Cells("Col_UOM").Tag & ""
                    ' A ratio of 0 counts as 1. Total_Qty is Qty times Ratio: 5 at a ratio of 12
                    ' gives 60.
                    If .Ratio = 0 Then .Ratio = 1
                    .Qty = qty
                    .Total_Qty = qty * .Ratio
                End With
                oSO_ItemList.Add(oSOItem)
            Next
            ' Rows that were all empty or unresolved leave nothing to save.
            If oSO_ItemList.Count = 0 Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(WMS_STD_Master.W_Language.W_MSG_INFORMATIONType.MSG_I_NoDataToProcess)
                Exit Sub
            End If

            Dim op As SOTransaction.enuOperation_Type = If(objStatus = enuOperation_Type.ADDNEW, SOTransaction.enuOperation_Type.ADDNEW, SOTransaction.enuOperation_Type.UPDATE)
            ' An empty result leaves the form mode and grid unchanged. A non-empty one reloads the
            ' header and lines from storage.
            Dim newIndex As String = New SOTransaction(op, oSOHead, oSO_ItemList).SaveData()
            If newIndex <> "" Then
                ' Later saves on this form refer to the stored order.
                SalesOrder_Index = newIndex
                objStatus = enuOperation_Type.UPDATE
                getSOHeader()
                getSODetail()
                W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>Copies the row's non-null columns into the writable properties of the same name.</summary>
    Private Shared Sub FillFrom(ByVal target As Object, ByVal row As DataRow)
        ' A property with no matching column, or with a null value, keeps its current value. A
        ' value that CTypeDynamic cannot convert throws to the caller's handler.
        For Each p As Reflection.PropertyInfo In target.GetType().GetProperties()
            If p.CanWrite AndAlso row.Table.Columns.Contains(p.Name) AndAlso Not IsDBNull(row(p.Name)) Then
                p.SetValue(target, CTypeDynamic(row(p.Name), p.PropertyType), Nothing)
            End If
        Next
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
