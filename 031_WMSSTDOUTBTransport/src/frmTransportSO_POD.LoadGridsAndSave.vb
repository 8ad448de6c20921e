' Windows form for recording delivery results against transport manifest items in grdSoView_Check.
' At load it reads the field configuration, sets the date formats, binds the status lists, and
' then loads the items of every manifest in _drArrTransportManifest. A sales order number typed
' into the grid or into txtSalesOrder_No pulls in more items. Lookups merge their results into the
' grid's existing DataTable. _IsUSE_TRANSPORT_DATETIME is written by config_Transport and read by
' SetCalenda_Format, so their call order matters. Save reads every grid row back into
' tb_TransportManifestItem objects and sends them all in one update.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer
Partial Public Class frmTransportSO_POD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any error while closing is shown to the user rather than raised.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "LoadData"

    ''' <summary>
    ''' Adds the manifest items matching the filter to grdSoView_Check, merging them with the rows
    ''' already shown. pSalesOrderLookup is True when the filter comes from a sales order typed
    ''' into the grid.
    ''' </summary>
    Private Sub LoadgrdItem_OnTruck(ByVal Where_VIEW_TransportManifest_OnTruck As String, Optional ByVal pSalesOrderLookup As Boolean = False)
        Dim objSODeliveryResult As New WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)
        Try
            Dim dt As DataTable
            Dim dr As DataRow
            Dim dtSOView_Check As DataTable
            ' The caller's filter is appended to the query as given, so callers start it with AND,
            ' for example " and TransportManifest_Index='...'".
            objSODeliveryResult.getTransportManifest_DeliveryRrsult(Where_VIEW_TransportManifest_OnTruck, "5", "")
            dt = New DataTable()
            dt = objSODeliveryResult.DataTable
            ' The key lets the Merge below match rows by item index instead of appending a second
            ' copy of an item already in the grid.
            dt.PrimaryKey = New DataColumn() {dt.Columns("TransportManifestItem_Index")}

            ' When a sales order lookup finds nothing, the grid row that started it is removed.
            ' The removal is skipped when the grid holds a single row.
            If dt.Rows.Count = 0 Then

                W_Language.W_MSG_Information_ByIndex(13)

                If grdSoView_Check.RowCount = 1 OrElse Not pSalesOrderLookup Then
                Else
                    grdSoView_Check.Rows.RemoveAt(grdSoView_Check.CurrentRow.Index)
                End If

                ' Nothing is bound or merged on an empty result, so the grid keeps the rows it
                ' had.
                Exit Sub

            End If

            For Each dr In dt.Rows

                ' Every fetched row gets Status_Manifest 5, the same value passed as the status
                ' argument to the query, before it reaches the grid.
                dr("Status_Manifest") = 5

            Next

            ' The first load binds the fetched table directly; later loads go through the merge
            ' branch.
            If grdSoView_Check.DataSource Is Nothing Then


                grdSoView_Check.DataSource = dt

            Else

                dtSOView_Check = New DataTable()
                dtSOView_Check = CType(grdSoView_Check.DataSource, DataTable)
                If dtSOView_Check Is Nothing Then

                    dtSOView_Check = dt.Clone

                End If
                ' The grid's current table is merged into the fresh one, which then becomes the
                ' DataSource. For example, if the grid holds items A and B and the fetch returns B
                ' and C, the result holds B, C and A. B appears once and carries the values from
                ' the grid's table, so edits already made to it are kept.
                dt.Merge(dtSOView_Check)

                grdSoView_Check.DataSource = dt

            End If

        Catch Ex As System.Exception
            ' Errors go back to the caller; Load and CellValueChanged both catch them and show the
            ' message.
            Throw Ex
        Finally
            objSODeliveryResult = Nothing
        End Try

    End Sub

    Private Sub frmTransportDeliveryResult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The en-GB culture makes date parsing and the "d" format day-first, which the IsDate
            ' check in CellEndEdit relies on.
            System.Threading.Thread.CurrentThread.CurrentCulture = _
                    New System.Globalization.CultureInfo("en-GB")

            Dim objLanguage As New W_Language(enmLanguage.Thai)
            ' Switches the form's captions and the column headers of both grids to Thai text,
            ' using index 24.
            objLanguage.SwitchLanguage(Me, 24)
            objLanguage.SW_Language_Column(Me, grdSoView_Check, 24)
            objLanguage.SW_Language_Column(Me, grdItem_ToLoad, 24)
            Dim drManifest As DataRow

            ' With auto-generation off, binding a DataTable shows only the grids' predefined
            ' columns.
            grdSoView_Check.AutoGenerateColumns = False
            grdItem_ToLoad.AutoGenerateColumns = False
            ' This must run before SetCalenda_Format, because it may clear
            ' _IsUSE_TRANSPORT_DATETIME, which SetCalenda_Format reads.
            config_Transport()
            AddCurrencyTextBox()
            SetCalenda_Format()
            getDataGridSalesOrder_Status()
            getComboSalesOrder_Status()
            ' The repeat is harmless: config_Transport only hides columns and sets the flag to
            ' False, so running it twice changes nothing.
            config_Transport()


            ' There are three cases. A non-empty array loads every manifest's items into the grid.
            ' An empty array only shows the manifest panel. Nothing clears the POD panel and then
            ' shows the manifest panel.
            If Not _drArrTransportManifest Is Nothing Then

                If _drArrTransportManifest.Length > 0 Then

                    For Each drManifest In _drArrTransportManifest

                        ' Each call merges into the grid, so items from all the manifests
                        ' accumulate in one table.
                        LoadgrdItem_OnTruck(" and TransportManifest_Index='" + drManifest("TransportManifest_Index").ToString() + "' ")

                    Next

                Else
                    pnlTransportManifest.Visible = True
                End If

            Else

                ClearPnlPod()
                pnlTransportManifest.Visible = True

            End If

        Catch ex As System.Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub AddCurrencyTextBox()
        Try

        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Public Sub keypressed(ByVal o As Object, ByVal e As KeyPressEventArgs)

        ' A True result from CurrencyOnly marks the key as handled, which stops the character from
        ' being typed. No Handles clause is attached here.
        e.Handled = CurrencyTextBox.CurrencyOnly(o, e.KeyChar, True)

    End Sub

    Private Sub SetCalenda_Format()
        Try

            Dim strMask As String
            ' The date-only mask is the default; the date-and-time branch replaces it.
            strMask = "00/00/0000"

            ' The flag is False when the field configuration contains a USE_TRANSPORT_DATETIME
            ' row, giving date-only display in the seven grid columns.
            If _IsUSE_TRANSPORT_DATETIME = False Then


                _CustomFormat_Date = "dd/MM/yyyy"
                col_Time_DeliveryToDestination.DefaultCellStyle.Format = "d"
                col_Time_DocReturnedToDC.DefaultCellStyle.Format = "d"
                col_Time_DocReturnedToSource.DefaultCellStyle.Format = "d"
                col_Time_DocConfirmedByOwner.DefaultCellStyle.Format = "d"
                col_Time_DocReturnedToOwner.DefaultCellStyle.Format = "d"
                col_Expected_Delivery_Date.DefaultCellStyle.Format = "d"
                col_Time_ExpectedDocPickup.DefaultCellStyle.Format = "d"
            Else

                ' The mask adds an hour and minute section after the date part.
                strMask = "00/00/0000 90:00"
                _CustomFormat_Date = "dd/MM/yyyy HH:mm"
            End If

            ' Masks go only on the five editable time columns. Expected_Delivery_Date and
            ' Time_ExpectedDocPickup get a display format only, and only in date-only mode.
            col_Time_DeliveryToDestination.Mask = strMask
            col_Time_DocReturnedToDC.Mask = strMask
            col_Time_DocReturnedToSource.Mask = strMask
            col_Time_DocConfirmedByOwner.Mask = strMask
            col_Time_DocReturnedToOwner.Mask = strMask

            ' The date pickers use the same format string as the grid, so both show either date
            ' only or date and time.
            dtpTime_DeliveryToDestination.CustomFormat = _CustomFormat_Date
            dtpTime_DocReturnedToDC.CustomFormat = _CustomFormat_Date
            dtpTime_DocReturnedToOwner.CustomFormat = _CustomFormat_Date
            dtpTime_DocConfirmedByOwner.CustomFormat = _CustomFormat_Date
            dtpTime_DocReturnedToSource.CustomFormat = _CustomFormat_Date

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Replaces grdItem_ToLoad's contents with the lookup result. Save calls it with an empty
    ''' filter after a successful update.
    ''' </summary>
    Private Sub LoadgrdItem_NoResult(ByVal pstrWhere As String)
        Try
            Dim objSODeliveryResult As New SODeliveryResult(SODeliveryResult.enuOperation_Type.READ_SO_TO_DIV_DELIVERY_RESULT)
            Dim dt As New DataTable


            Call objSODeliveryResult.getSO_TODeliveryResult(pstrWhere)

            dt = objSODeliveryResult.DataTable

            grdItem_ToLoad.DataSource = dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The presence of a field name in the configuration turns its feature off, either by hiding a
    ''' column or by clearing the date-time flag. Names that match none of the four branches are
    ''' ignored. Errors are shown rather than raised, so the form still loads with its default
    ''' settings.
    ''' </summary>
    Private Sub config_Transport()
        Dim objFieldCF As New tb_TransportManifest
        Dim dr As DataRow
        Dim dt As New DataTable
        Try
            dt = objFieldCF.getFieldConfig()
            If dt.Rows.Count > 0 Then
                Dim index As Integer = 0

                For Each dr In dt.Rows
                    ' Trim removes surrounding spaces before the comparison, but the comparison is
                    ' exact, including case.
                    Dim FIELD_NAME As String = Trim(dr("Field_Name")).ToString()
                    If FIELD_NAME = "USE_TRANSPORT_DATETIME" Then
                        _IsUSE_TRANSPORT_DATETIME = False
                    ElseIf FIELD_NAME = "USE_CUSTOMER_SHIPPING_LOCATION" Then
                        col_CustomerShippingLocation.Visible = False
                    ElseIf FIELD_NAME = "USE_VOLUME_TRANSPORT" Then
                        col_Volume.Visible = False
                    ElseIf FIELD_NAME = "USE_WEIGHT_TRANSPORT" Then
                        col_Weight.Visible = False
                    End If
                    index += 1
                Next

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            objFieldCF = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' This fetches the same status list as getDataGridSalesOrder_Status, but it binds
    ''' cboStatusManifest instead.
    ''' </summary>
    Private Sub getComboSalesOrder_Status()
        Dim objTransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)
        Dim dt As New DataTable
        Try
            objTransportManifest.getDeliveryResult_Status()

            dt = objTransportManifest.DataTable

            With cboStatusManifest
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Status"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the local variables in Finally does not unbind the combo box, which keeps
            ' its own reference to the table.
            objTransportManifest = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the status list to cboSalesOrder_Status with Description shown and Status as the
    ''' value.
    ''' </summary>
    Private Sub getDataGridSalesOrder_Status()
        Dim objTransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)
        Dim dt As New DataTable
        Try
            objTransportManifest.getDeliveryResult_Status()

            dt = objTransportManifest.DataTable

            With cboSalesOrder_Status
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Status"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objTransportManifest = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub grdSoView_Check_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellClick
        Try
            ' Rows with no item index are ignored, so clicking the detail button on them does
            ' nothing.
            If Me.grdSoView_Check.CurrentRow.Cells("col_TransportManifestItem_Index").Value Is Nothing Then
                Exit Sub
            End If


            Dim cellName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name.ToUpper
            If cellName = "BTNDETAIL" Then
                Dim frm As New frmTransportProblem(frmTransportProblem.WithDraw_Mode.ADD)
                ' The manifest index comes from the form field _TransportManifest_Index, not from
                ' the row. LoadDataSalsOrder clears that field when its lookup finds nothing.
                frm.TransportManifest_Index = _TransportManifest_Index
                frm.TransportManifestItem_Index = Me.grdSoView_Check.CurrentRow.Cells("col_TransportManifestItem_Index").Value.ToString()
                frm.IsSubManifest = _IsSubManifest


                frm.ShowDialog()
                ' The dialog's Problem_Status is written back to the row, and Save later reads it
                ' into chk_Problem through CBool.
                Me.grdSoView_Check.CurrentRow.Cells("col_chkResult").Value = frm.Problem_Status

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region " btnEvent "

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtTransportManifest As New DataTable
            Dim drTransportManifest As DataRow

            Dim objTransportManifestItem As tb_TransportManifestItem
            Dim lstTransportManifestItem As New List(Of tb_TransportManifestItem)
            Dim objTransportManifestItem_L As tb_TransportManifestItem
            ' Every grid row becomes one item, and the whole list is sent in a single update
            ' below. If any row throws, nothing is sent.
            For idx As Integer = 0 To Me.grdSoView_Check.Rows.Count - 1
                objTransportManifestItem_L = New tb_TransportManifestItem

                With Me.grdSoView_Check


                    objTransportManifestItem_L.TransportManifestItem_Index = .Rows(idx).Cells("col_TransportManifestItem_Index").Value.ToString()
                    objTransportManifestItem_L.TransportManifest_Index = .Rows(idx).Cells("col_TransportManifest_Index").Value.ToString()


                    ' An empty or DBNull cell reads as "" and is saved as Nothing. Any other text
                    ' is passed on unparsed, in the grid's format.
                    If .Rows(idx).Cells("col_Time_DocReturnedToDC").Value.ToString() = "" Then

                        objTransportManifestItem_L.Time_DocReturnedToDC = Nothing
                    Else
                        objTransportManifestItem_L.Time_DocReturnedToDC = .Rows(idx).Cells("col_Time_DocReturnedToDC").Value.ToString()

                    End If
                    If .Rows(idx).Cells("col_Time_DocReturnedToSource").Value.ToString() = "" Then

                        objTransportManifestItem_L.Time_DocReturnedToSource = Nothing
                    Else

                        objTransportManifestItem_L.Time_DocReturnedToSource = .Rows(idx).Cells("col_Time_DocReturnedToSource").Value.ToString()
                    End If

                    If .Rows(idx).Cells("col_Time_DocReturnedToOwner").Value.ToString() = "" Then

                        objTransportManifestItem_L.Time_DocReturnedToOwner = Nothing
                    Else

                        objTransportManifestItem_L.Time_DocReturnedToOwner = .Rows(idx).Cells("col_Time_DocReturnedToOwner").Value.ToString()
                    End If
                    If .Rows(idx).Cells("col_Time_DocConfirmedByOwner").Value.ToString() = "" Then

                        objTransportManifestItem_L.Time_DocConfirmedByOwner = Nothing
                    Else

                        objTransportManifestItem_L.Time_DocConfirmedByOwner = .Rows(idx).Cells("col_Time_DocConfirmedByOwner").Value.ToString()
                    End If

                    If .Rows(idx).Cells("col_Time_DeliveryToDestination").Value.ToString() = "" Then

                        objTransportManifestItem_L.Time_DeliveryToDestination = Nothing
                    Else

                        objTransportManifestItem_L.Time_DeliveryToDestination = .Rows(idx).Cells("col_Time_DeliveryToDestination").Value.ToString()
                    End If

                    ' The mileage must be numeric. An empty cell makes CInt throw, the catch shows
                    ' the message, and no update happens.
                    objTransportManifestItem_L.Mile_AtDestination = CInt(.Rows(idx).Cells("col_Mile_AtDestination").Value.ToString())

                    ' CBool accepts "True" or "False" text, which is what the detail dialog writes
                    ' into this column.
                    objTransportManifestItem_L.chk_Problem = CBool(.Rows(idx).Cells("col_chkResult").Value.ToString())
                    objTransportManifestItem_L.Comment = .Rows(idx).Cells("col_Remark").Value.ToString()
                    objTransportManifestItem_L.SalesOrder_Index = .Rows(idx).Cells("col_SalesOrder_Index").Value.ToString()

                    ' There are three cases. A Nothing value saves status 5. An empty string
                    ' leaves Status at the new object's default. Any other value is converted with
                    ' CInt.
                    If Not .Rows(idx).Cells("cboSalesOrder_Status").Value Is Nothing Then

                        If Not .Rows(idx).Cells("cboSalesOrder_Status").Value.ToString() = "" Then
                            objTransportManifestItem_L.Status = CInt(.Rows(idx).Cells("cboSalesOrder_Status").Value.ToString())

                        End If


                    Else
                        objTransportManifestItem_L.Status = 5

                    End If


                    lstTransportManifestItem.Add(objTransportManifestItem_L)
                End With
            Next

            objTransportManifestItem = New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.UPDATE, lstTransportManifestItem)

            ' A non-empty return clears grdSoView_Check and reloads grdItem_ToLoad. An empty
            ' return shows message 2 and leaves the grid for another attempt.
            If Not objTransportManifestItem.Update = "" Then
                W_Language.W_MSG_Information_ByIndex(1)
                Me.grdSoView_Check.DataSource = Nothing
                LoadgrdItem_NoResult("")
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try


            ' With no rows there is no current row to remove.
            If Me.grdSoView_Check.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Only the grid row is removed here; Save simply leaves it out because Save reads the
            ' grid's rows.
            Me.grdSoView_Check.Rows.RemoveAt(Me.grdSoView_Check.CurrentRow.Index)


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdSoView_Check_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdSoView_Check.CellBeginEdit
        Try

            Dim colName As String
            ' Header-row events, with index -1, are ignored.
            If e.RowIndex <= -1 Then Exit Sub
            colName = Me.grdSoView_Check.Columns(e.ColumnIndex).Name.ToUpper

            If colName = "CBOSALESORDER_STATUS" Then

                ' A row with no sales order index gets no status list.
                If grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOrder_Index").Value Is Nothing Then
                    Exit Sub
                End If
                Dim strSalesOrder_No As String
                Dim strCheckValue As String
                Dim objSODeliveryResult As tb_TransportManifest
                Dim dt As DataTable
                Dim dgvCol As DataGridViewComboBoxCell
                strSalesOrder_No = grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOreder_No").Value.ToString()
                ' The current value is captured before the cell is replaced, so the user's
                ' selection can be restored on the new cell.
                strCheckValue = grdSoView_Check.Rows(e.RowIndex).Cells("cboSalesOrder_Status").Value.ToString()

                objSODeliveryResult = New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)
                dt = New DataTable()
                objSODeliveryResult.getDeliveryResult_Status()
                dt = objSODeliveryResult.DataTable

                dgvCol = New DataGridViewComboBoxCell()


                With dgvCol
                    .DisplayMember = "Description"
                    .ValueMember = "Status"
                    .DataSource = dt
                End With

                ' A fresh combo cell, bound to a newly fetched status list, replaces the row's
                ' status cell each time editing starts.
                grdSoView_Check.Rows(e.RowIndex).Cells("cboSalesOrder_Status") = dgvCol
                dgvCol.Value = strCheckValue

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdSoView_Check_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellEndEdit
        Try
            Dim strDate As String
            With Me.grdSoView_Check
                Select Case (.Columns(e.ColumnIndex).Name.ToUpper)

                    Case "COL_TIME_DELIVERYTODESTINATION", "COL_TIME_DOCRETURNEDTODC", "COL_TIME_DOCRETURNEDTOSOURCE", "COL_TIME_DOCRETURNEDTOOWNER", "COL_TIME_DOCCONFIRMEDBYOWNER"
                        ' Removing the slashes and trimming leaves "", ":" or "::" when the masked
                        ' cell holds only its literals, for example "  /  /       :  " becomes
                        ' ":". Such cells are treated as blank and are not checked.
                        strDate = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString().Replace("/", "").Trim()
                        If Not strDate = "" And Not strDate = ":" And Not strDate = "::" Then
                            ' IsDate parses with the current culture, which Load set to en-GB, so
                            ' values are read day-first.
                            If IsDate(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()) = False Then
                                W_Language.W_MSG_Information("กรุณาตรวจสอบ : " & .Columns(e.ColumnIndex).HeaderText)
                                ' Focus returns to the bad cell and editing restarts, so the user
                                ' must correct the entry or clear it.
                                .CurrentCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                                .BeginEdit(True)
                            End If
                        End If
                End Select
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdSoView_Check_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellValueChanged
        Try
            If e.RowIndex <= -1 Then Exit Sub
            Dim dg As DataGridView = CType(sender, DataGridView)

            ' Only edits to the sales order number column trigger a lookup.
            If dg.Columns(e.ColumnIndex).Name = "col_SalesOreder_No" Then

                Dim strSalesOrder_No As String = grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOreder_No").Value.ToString()

                If grdSoView_Check.DataSource Is Nothing = False Then

                    Dim drSalesOreder() As DataRow
                    ' Single quotes are doubled for the Select filter, so "A'1" becomes "A''1" and
                    ' does not end the string early.
                    drSalesOreder = CType(grdSoView_Check.DataSource, DataTable).Select(("SalesOrder_No = '" + strSalesOrder_No.Trim().Replace("'", "''") + "'"))

                    ' A sales order already in the table is rejected. Message 300029 is shown and
                    ' the typed row is removed instead of loading the order again.
                    If drSalesOreder.Length > 0 Then
                        W_Language.W_MSG_Information_ByIndex("300029")
                        Me.grdSoView_Check.Rows.RemoveAt(Me.grdSoView_Check.CurrentRow.Index)
                        Exit Sub

                    End If

                End If

                ' Passing True means a lookup that finds nothing removes the typed row, unless it
                ' is the grid's only row.
                LoadgrdItem_OnTruck((" AND SalesOrder_No = '" + strSalesOrder_No.Trim().Replace("'", "''") + "'"), True)


            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub txtSaleOrder_NoSeach_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesOrder_No.KeyDown
        Try
            ' Only Enter with non-blank text starts the lookup; other keys and an empty box do
            ' nothing.
            If e.KeyCode <> Keys.Enter Or Me.txtSalesOrder_No.Text.Trim() = "" Then
                Exit Sub
            End If

            LoadDataSalsOrder()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up one sales order and fills the POD panel from the first matching row; any further
    ''' rows are ignored.
    ''' </summary>
    Public Sub LoadDataSalsOrder()
        Try

            Dim dt As New DataTable
            Dim drTransportManifest As DataRow
            Dim objSODeliveryResult As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)


            objSODeliveryResult.getTransportManifest_DeliveryRrsult(" AND SalesOrder_No = '" + txtSalesOrder_No.Text.Trim().Replace("'", "''") + "'", "5", "")

            dt = objSODeliveryResult.DataTable
            ' On a miss, the form's current item, manifest and sub-manifest fields are reset, and
            ' the box is cleared for a new entry.
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information_ByIndex(13)
                _TransportManifestItem_Index = ""
                _TransportManifest_Index = ""
                _IsSubManifest = 1
                Me.txtSalesOrder_No.Text = ""
                Me.txtSalesOrder_No.Focus()
                Exit Sub
            End If
            With dt
                setPnlPod(.Rows(0))
            End With

            ' Focus moves to the first date field, ready for entry.
            dtpTime_DeliveryToDestination.Focus()
        Catch ex As Exception
            ' Errors go back to the caller; the KeyDown handler catches them and shows the
            ' message.
            Throw ex
        End Try
    End Sub
End Class
