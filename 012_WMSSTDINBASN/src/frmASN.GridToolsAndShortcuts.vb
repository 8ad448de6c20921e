' Runs the keyboard shortcuts and grid tools of the ASN form. Key handlers on the item grid move
' the cursor, clear cells, and copy values down from the row above; when the filter is on, the
' copy skips hidden rows. The form-level key handler closes, saves, or opens a configuration
' dialog and then reapplies language captions. The receive-location lookup resolves the typed ID
' against the customer in _Customer_Index and stores the match in
' _Customer_Receive_Location_Index. Row insert renumbers col_No, Get_SumData totals quantity,
' weight and volume, and ChkFilter hides rows by the column named in txtFilterData.Tag.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_Master.ValidateValueType
Imports WMS_STD_Formula


Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' INSERT and Edit are aliases of ADDNEW and UPDATE, so they compare equal to them.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        NULL = 5
        INSERT = ADDNEW
        Edit = UPDATE
    End Enum
    Public Enum LoadStatus
        Defalt = 0
        Edit = 1
        summit = 2
    End Enum
#Region " STD "

    ''' <summary>
    ''' Grid-level shortcuts: F6 copies a row through btnCopy, Insert moves down a row, and Delete
    ''' and F8 edit the current cell in the listed columns.
    ''' </summary>
    Private Sub dgvASNItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvASNItem.KeyDown
        Try
            Dim WhereRow As Integer
            If e.KeyCode = Keys.Escape Then
                Exit Sub
            End If
            ' If the grid has no current cell, this throws, and the catch shows the message
            ' instead of handling the key.
            Dim CurCellName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            If e.KeyCode = Keys.F6 Then
                If btnCopy.Enabled = True Then
                    btnCopy_Click(sender, e)
                End If
            End If
            ' Insert moves to col_Sku_Id of the next row, or stays on the current row at the end:
            ' with 5 rows on index 4, WhereRow becomes 5, is not below 5, and goes back to 4.
            If e.KeyCode = Keys.Insert Then
                WhereRow = Val(dgvASNItem.CurrentRow.Index)
                WhereRow = WhereRow + 1
                If WhereRow < dgvASNItem.Rows.Count Then
                    dgvASNItem.CurrentCell = dgvASNItem.Item("col_Sku_Id", (WhereRow))
                Else
                    WhereRow = WhereRow - 1
                    dgvASNItem.CurrentCell = dgvASNItem.Item("col_Sku_Id", (WhereRow))
                End If
            End If
            Select Case CType(sender, DataGridView).CurrentCell.OwningColumn.Name
                Case "col_Sku_Id",
                     "Col_Receiving_Inv",
                        "col_PLot",
                        "Col_SN_No",
                        "Col_Netweight",
                        "ColWeight",
                        "ColVolume",
                        "col_Ref1",
                        "col_Ref2",
                        "col_Str1",
                        "col_Str5",
                        "ColRemark"
                ' While btnEdit is enabled, neither Delete nor F8 changes any cell.
                If btnEdit.Enabled = True Then Exit Sub
                If e.KeyCode = Keys.Delete Then
                    ' Delete never blanks the SKU column; it only clears the other listed columns.
                    If CurCellName = "col_Sku_Id" Then Exit Sub
                    dgvASNItem.Rows(dgvASNItem.CurrentRow.Index).Cells(CurCellName).Value = ""

                End If
                If e.KeyCode = Keys.F8 Then

                    ' The first row has no row above to copy from.
                    If dgvASNItem.CurrentRow.Index <= 0 Then
                        Exit Sub
                    End If

                    ' Without the filter, F8 copies the cell directly above.
                    If ChkFilter.Checked = False Then
                        If dgvASNItem.CurrentRow.Index > 0 Then
                            dgvASNItem.Rows(dgvASNItem.CurrentRow.Index).Cells(CurCellName).Value = dgvASNItem.Rows(dgvASNItem.CurrentRow.Index - 1).Cells(CurCellName).Value
                        End If
                    Else
                        ' With the filter on, the loop walks upward to the nearest row whose cell
                        ' is visible, so hidden rows are skipped: from row 5 with rows 4 and 3
                        ' hidden, it copies row 2. ColIndex holds a row index here.
                        For ColIndex As Integer = dgvASNItem.CurrentRow.Index - 1 To 0 Step -1
                            With dgvASNItem
                                If Not dgvASNItem.Rows(ColIndex).Cells(CurCellName).Visible Then Continue For
                                dgvASNItem.Rows(dgvASNItem.CurrentRow.Index).Cells(CurCellName).Value = dgvASNItem.Rows(ColIndex).Cells(CurCellName).Value
                                Exit For
                            End With
                        Next
                    End If

                End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Loads the selected document type by its index; it does nothing when no value is selected.
    ''' </summary>
    Private Sub cboDocumentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged
        Try
            If cboDocumentType.SelectedValue Is Nothing Then Exit Sub

            Dim DocType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
            Dim Datatable As New DataTable
            DocType.getDocumentTypeByIndex(cboDocumentType.SelectedValue)
            Datatable = DocType.GetDataTable

            If Datatable.Rows.Count > 0 Then

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level keys: Escape closes the form, F4 saves, and Ctrl+Shift+C opens the ASN
    ''' configuration.
    ''' </summary>
    Private Sub frmASN_Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If

            ' F4 only saves while btnSave is enabled, so it follows the same rule as the button.
            If btnSave.Enabled = True Then
                If e.KeyCode = Keys.F4 Then
                    btnSave_Click(sender, e)
                End If
            End If

            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim configure As New config_CustomSetting
                ' The configuration screen opens only when the USE_WINDOWNS_CONFIG setting is on.
                ' After it closes, captions are reapplied to the form and all three grids so any
                ' changes show.
                If configure.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim frmConfig As New WMS_STD_CONFIGURATION.frmConfigAdvanceShipNotice()
                    frmConfig.ShowDialog()
                    Dim LangScreen As New W_Language(W_Module.enmLanguage.Thai)
                    LangScreen.SwitchLanguage(Me, W_Language.WMS_Controller_Code.Inbound_Advance_Ship_Notice)
                    LangScreen.SW_Language_Column(Me, dgvASNItem, W_Language.WMS_Controller_Code.Inbound_Advance_Ship_Notice)
                    LangScreen.SW_Language_Column(Me, grdPORemain, W_Language.WMS_Controller_Code.Inbound_Advance_Ship_Notice)
                    LangScreen.SW_Language_Column(Me, grdAsnAlreadyReceipt, W_Language.WMS_Controller_Code.Inbound_Advance_Ship_Notice)
                    LangScreen = Nothing
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub BtnSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSort.Click
        Me.AutoSort(Me.dgvASNItem)
    End Sub
    ''' <summary>
    ''' Resolves the typed location ID only when both the ID text and _Customer_Index are non-empty.
    ''' The first matching row supplies the index, the stored ID spelling and the name. Otherwise
    ''' the index and name are cleared, but the typed ID is kept.
    ''' </summary>
    Private Sub SearchSource()
        Dim Datatable As New DataTable
        If txtCustomer_Receive_Location_ID.Text.Trim <> "" And _Customer_Index <> "" Then
            Datatable = getSource_Search(txtCustomer_Receive_Location_ID.Text.Trim, _Customer_Index)
            If Datatable.Rows.Count > 0 Then
                _Customer_Receive_Location_Index = Datatable.Rows(0).Item("Customer_Receive_Location_Index").ToString
                txtCustomer_Receive_Location_ID.Text = Datatable.Rows(0).Item("Customer_Receive_Location_Id").ToString
                txtCustomer_Receive_Location_Name.Text = Datatable.Rows(0).Item("Receive_Location_Name").ToString
            Else
                ClearSearch()
            End If
        Else
            ClearSearch()
        End If
    End Sub
    ''' <summary>
    ''' Enter runs the lookup. Back, Delete and Space clear the resolved index and name, because the
    ''' ID is being changed.
    ''' </summary>
    Private Sub txtCustomerShippingLocation_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomer_Receive_Location_ID.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SearchSource()
            Case Keys.Back, Keys.Delete, Keys.Space
                ClearSearch()
        End Select

    End Sub
    ''' <summary>
    ''' Queries VIEW_MS_Shipping_Location for this customer and location ID and excludes rows with
    ''' status_id -1. Single quotes in both values are doubled before they go into the SQL text.
    ''' Errors are rethrown to the caller.
    ''' </summary>
    Private Function getSource_Search(ByVal ptrSourceId As String, ByVal ptrCustomerIndex As String) As DataTable
        Dim Statement As String = ""
        Dim StrWhere As String = " WHERE 1=1  "
        Try
            Statement = " select *  from VIEW_MS_Shipping_Location"


            StrWhere += " AND Customer_Index = '" & Replace(ptrCustomerIndex, "'", "''") & "' AND status_id <> -1"
            StrWhere += " AND  Customer_Receive_Location_Id = '" & Replace(ptrSourceId, "'", "''") & "' "

            Dim DBExecute As New SQLCommands
            Dim DTResult As New DataTable
            DBExecute.SQLComand(Statement & StrWhere)
            DTResult = DBExecute.DataTable
            getSource_Search = DTResult
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub ClearSearch()
        _Customer_Receive_Location_Index = ""
        txtCustomer_Receive_Location_Name.Text = ""
    End Sub
    ''' <summary>
    ''' Leaving the ID box also runs the lookup, so tabbing away resolves the ID the same way Enter
    ''' does.
    ''' </summary>
    Private Sub txtCustomerShippingLocation_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomer_Receive_Location_ID.Leave
        SearchSource()
    End Sub

    ''' <summary>
    ''' Stores the grid's current column layout for the user, then opens the column dialog modally.
    ''' After it closes, the column order is reapplied so that changes made in the dialog take
    ''' effect on dgvASNItem.
    ''' </summary>
    Private Sub BntGridMng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntGridMng.Click

        Dim Config_ConfigColumn As New config_Column
        Config_ConfigColumn.Insert_config_DataGridColumn(Me, dgvASNItem, W_Module.WV_UserName)

        Dim CGrid As New SetGrid_Column
        CGrid.FormName = MyBase.Name
        CGrid.GridName = dgvASNItem.Name
        CGrid.ShowDialog()

        Config_ConfigColumn.AdjustColumnOrder(Me, dgvASNItem, W_Module.WV_UserName)
        CGrid.Close()
    End Sub

    ''' <summary>
    ''' Inserting needs more than one grid row.
    ''' </summary>
    Private Sub BtnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsert.Click
        Try
            If Me.dgvASNItem.Rows.Count > 1 Then
                Me.RowInsert_ASN(dgvASNItem)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a blank row above the current row, then renumbers col_No and the running numbers on
    ''' dgvASNItem, whichever grid is passed. It returns 1 on success.
    ''' </summary>
    Public Function RowInsert_ASN(ByVal grd As DataGridView) As Integer
        Try
            Dim At_Rowindex As Integer
            At_Rowindex = grd.CurrentRow.Index
            grd.Rows.Insert(At_Rowindex)
            SetNewSeqNo(dgvASNItem)
            Me.SetRunningNo(dgvASNItem)
            RowInsert_ASN = 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#Region " SetNewSeqNo "
    ''' <summary>
    ''' Numbers rows in steps of 10 and leaves the last row unnumbered: with RowCount 4, rows 0 to 2
    ''' get 10, 20 and 30.
    ''' </summary>
    Private Sub SetNewSeqNo(ByVal grd As DataGridView)
        Dim First As Integer = 0
        Dim Last As Integer = grd.RowCount - 2
        For Row As Integer = First To Last
            grd.Rows(Row).Cells("col_No").Value = (Row + 1) * 10
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Sums quantity, weight and volume over every grid row, the last one included. Each cell is
    ''' first read as Double through IsNullOrEmptyOrDBNullOrNothingGetData.
    ''' </summary>
    Public Sub Get_SumData()
        Try
            Dim da_Qty As Double = 0.0
            Dim da_Weight As Double = 0.0
            Dim da_Volume As Double = 0.0

            Dim RowCount As Integer = 0
            For RowCount = 0 To dgvASNItem.Rows.Count - 1
                With dgvASNItem.Rows(RowCount)
                    da_Qty += IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColQty").Value, GetType(Double))
                    da_Weight += IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColWeight").Value, GetType(Double))
                    da_Volume += IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColVolume").Value, GetType(Double))

                End With
            Next
            txtSumQty.Text = da_Qty
            ' Weight and volume show four decimals with thousands separators, so 1234.5 becomes
            ' "1,234.5000"; quantity is shown unformatted.
            txtSumWeight.Text = Format(da_Weight, "#,##0.0000")
            txtSumVolume.Text = Format(da_Volume, "#,##0.0000")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the remark and trip-quantity fields in light green; the MouseLeave handler below
    ''' restores their default colours.
    ''' </summary>
    Private Sub BtnSaveRe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        txtRemark.BackColor = Drawing.Color.FromArgb(192, 255, 192)
        lblRemark.BackColor = Drawing.Color.FromArgb(192, 255, 192)

        lblTrip_Qty.BackColor = Drawing.Color.FromArgb(192, 255, 192)
        txtTrip_Qty.BackColor = Drawing.Color.FromArgb(192, 255, 192)
    End Sub
    Private Sub BtnSaveRe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        txtRemark.BackColor = SystemColors.Window

        lblRemark.BackColor = Drawing.Color.Transparent

        lblTrip_Qty.BackColor = Drawing.Color.Transparent
        txtTrip_Qty.BackColor = SystemColors.Window

    End Sub
    Private Sub ChkFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilter.CheckedChanged
        Try
            Dim ColIndex As Integer = 0

            ' Shows every row except the last before any filtering, so unchecking the box brings
            ' all rows back.
            For ColIndex = 0 To Me.dgvASNItem.Rows.Count - 2
                Me.dgvASNItem.Rows(ColIndex).Visible = True
            Next

            ' An empty Tag means there is no column to filter on, so every row stays visible.
            If txtFilterData.Tag = "" Then
                Exit Sub
            End If

            Dim NameCol As String = txtFilterData.Tag
            For ColIndex = 0 To Me.dgvASNItem.Rows.Count - 2
                With Me.dgvASNItem
                    If ChkFilter.Checked = True Then
                        ' Compares trimmed values, so "A01 " matches a filter text of "A01". Rows
                        ' that differ are hidden.
                        If Trim(.Rows.Item(ColIndex).Cells(NameCol).Value) = txtFilterData.Text.Trim Then
                            .Rows(ColIndex).Visible = True
                        Else
                            .Rows(ColIndex).Visible = False
                        End If
                    End If

                End With
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Any key unchecks the filter, which shows all rows again. Enter with non-empty text checks it
    ''' again, and that change raises CheckedChanged to apply the filter with the current text.
    ''' </summary>
    Private Sub txtFilterData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterData.KeyDown
        ChkFilter.Checked = False
        If e.KeyCode = Keys.Enter Then
            If txtFilterData.Text.Trim() <> "" Then
                ChkFilter.Checked = True
            End If
        End If
    End Sub
End Class
