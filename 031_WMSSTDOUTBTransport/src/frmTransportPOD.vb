' Records delivery and document-return results for sales orders on transport manifests and saves
' them per manifest item. On load the form reads the transport field configuration, which hides
' columns and picks date-only or date-and-time masks, fills both status lists and the
' pending-order grid, and preloads a manifest if the caller set TransportManifest_Index. A sales
' order number typed in the search box is looked up by LoadDataSalsOrder into _odtManifestItem and
' prefills the header boxes. btnConfrim then stamps the header values onto those rows and merges
' them into grdSoView_Check. Rows can also be added by typing a number into the grid, and btnSave
' sends every grid row in one update before clearing the grid. config_Transport must run before
' SetMaskText and DataGridFormateDate, because both read _IsUSE_TRANSPORT_DATETIME.
#Region "Imports"
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_OUTB_WithDraw
Imports WMS_STD_OutBound
Imports System.Globalization

#End Region
Public Class frmTransportPOD

#Region "Declarations"

    Private tmpRow_Index As Integer = 0
    Private tmpColumn_Name As String = ""
    ''' <summary>
    ''' True means masks and formatting include hours and minutes. config_Transport sets it to False
    ''' when the field configuration holds a USE_TRANSPORT_DATETIME row, which switches the form to
    ''' date-only.
    ''' </summary>
    Private _IsUSE_TRANSPORT_DATETIME As Boolean = True 'ตั้งค่าไว้ 
    ''' <summary>
    ''' Read by the load handler to preload one manifest's items. LoadDataSalsOrder overwrites it
    ''' with the manifest of the order just looked up, and btnProblam passes it on to
    ''' frmTransportProblem.
    ''' </summary>
    Private _TransportManifest_Index As String = ""
    ''' <summary>
    ''' Filled from the first row found by LoadDataSalsOrder, and used by btnProblam to open the
    ''' problem dialog for that item.
    ''' </summary>
    Private _TransportManifestItem_Index As String = ""
    ''' <summary>
    ''' Never read here except to pass it unchanged to frmTransportProblem, from both the grid
    ''' detail button and btnProblam.
    ''' </summary>
    Private _IsSubManifest As Integer = 0
    ''' <summary>
    ''' Holds the rows of the last order looked up until btnConfrim applies the header values. A
    ''' confirm hands these rows to the grid and then clears this field.
    ''' </summary>
    Private _odtManifestItem As DataTable
#End Region

#Region "Properties"
    ''' <summary>
    ''' The load handler reads this value, so setting it after the form is shown has no effect on
    ''' the preloaded rows.
    ''' </summary>
    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal value As String)
            _TransportManifest_Index = value
        End Set
    End Property
    Public Property TransportManifestItem_Index() As String
        Get
            Return _TransportManifestItem_Index
        End Get
        Set(ByVal value As String)
            _TransportManifestItem_Index = value
        End Set
    End Property
    Public Property IsSubManifest() As Integer
        Get
            Return _IsSubManifest
        End Get
        Set(ByVal value As Integer)
            _IsSubManifest = value
        End Set
    End Property
#End Region

#Region "General"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches manifest rows for an extra WHERE fragment that starts with "and" and adds them to
    ''' grdSoView_Check. It is called from load with a manifest filter and from CellValueChanged
    ''' with a sales order filter. Exceptions are rethrown to those callers, and both of them show
    ''' the message.
    ''' </summary>
    Private Sub LoadgrdItem_OnTruck(ByVal Where_VIEW_TransportManifest_OnTruck As String)
        Dim otbl_tb_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
        Try
            With otbl_tb_TransportManifest
                otbl_tb_TransportManifest.getTransportManifest_DeliveryRrsult(Where_VIEW_TransportManifest_OnTruck, "5", "")
                Dim tbl As New DataTable
                tbl = .DataTable
                ' With nothing found, message 13 is shown and the current grid row is dropped,
                ' which is the row where the user typed the number. When the grid holds exactly
                ' one row, that row is kept.
                If tbl.Rows.Count = 0 Then
                    W_MSG_Information_ByIndex(13)

                    If grdSoView_Check.RowCount = 1 Then
                        Exit Sub
                    End If

                    grdSoView_Check.Rows.RemoveAt(grdSoView_Check.CurrentRow.Index)

                    Exit Sub
                End If
                '---------------ปรับ Status เป็น 5 ป้องกันการแสดงทับข้อมูล--------------------
                For Each row As DataRow In tbl.Rows
                    ' Every fetched row gets Status_Manifest 5 before merging, whatever value it
                    ' carried from the query.
                    row("Status_Manifest") = 5
                Next
                '-------------------วาด DataGridView-------------------
                If grdSoView_Check.DataSource Is Nothing Then
                    ' With no source yet, the fetched table is bound directly.
                    grdSoView_Check.DataSource = tbl
                Else
                    Dim tblTemp As New DataTable
                    tblTemp = grdSoView_Check.DataSource
                    If tblTemp Is Nothing Then
                        tblTemp = tbl.Clone
                    End If
                    ' Merge copies the rows already shown into the freshly fetched table, and that
                    ' table becomes the new grid source. If the tables carry a primary key, rows
                    ' with matching keys take the grid's values instead of being added twice.
                    tbl.Merge(tblTemp)
                    grdSoView_Check.DataSource = tbl
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            otbl_tb_TransportManifest = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The order of steps matters. Culture, then configuration, then masks, then the status lists,
    ''' then the pending orders, and last the optional preload.
    ''' </summary>
    Private Sub frmTransportDeliveryResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Under en-GB, IsDate, CDate and the "d" format all read and write day before month,
            ' which matches the dd/MM/yyyy masks used across the form.
            Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
            grdSoView_Check.AutoGenerateColumns = False
            grdItem_ToLoad.AutoGenerateColumns = False
            config_Transport()
            SetMaskText()
            getDataGridSalesOrder_Status()
            getComboSalesOrder_Status()
            config_Transport()
            ' An empty filter fills grdItem_ToLoad with the unfiltered pending list. The same call
            ' is repeated after a successful save.
            LoadgrdItem_NoResult("")
            If _TransportManifest_Index <> "" Then
                ' Single quotes are doubled before the index goes into the SQL fragment, so a
                ' value such as AB'1 becomes AB''1.
                LoadgrdItem_OnTruck(" and TransportManifest_Index='" & _TransportManifest_Index.Replace("'", "''") & "' ")
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Applies one mask to the five header boxes and to the matching grid columns, so values copied
    ''' between them by btnConfrim keep the same layout.
    ''' </summary>
    Private Sub SetMaskText()
        Try
            ' In a MaskedTextBox mask, 0 is a required digit and 9 an optional digit or space.
            ' "00/00/0000" therefore needs a full day, month and year, while in "90:00" the
            ' leading hour digit may be left blank.
            Dim mask As String = "00/00/0000"
            If _IsUSE_TRANSPORT_DATETIME = False Then
                mask = "00/00/0000"

                ' In date-only mode the grid columns show the culture's short date, which is
                ' dd/MM/yyyy under en-GB.
                col_Time_DeliveryToDestination.DefaultCellStyle.Format = "d"

                col_Time_DocReturnedToDC.DefaultCellStyle.Format = "d"

                col_Time_DocReturnedToSource.DefaultCellStyle.Format = "d"

                col_Time_DocConfirmedByOwner.DefaultCellStyle.Format = "d"

                col_Time_DocReturnedToOwner.DefaultCellStyle.Format = "d"

                col_Expected_Delivery_Date.DefaultCellStyle.Format = "d"

                col_Time_ExpectedDocPickup.DefaultCellStyle.Format = "d"
            Else
                mask = "00/00/0000 90:00"
            End If

            mskTime_DeliveryToDestination.Mask = mask
            mskTime_DocReturnedToDC.Mask = mask
            mskTime_DocReturnedToOwner.Mask = mask
            mskTime_DocConfirmedByOwner.Mask = mask
            mskTime_DocReturnedToSource.Mask = mask

            ' Leaving any header box runs chkMskTime, so a bad value is reported at once and not
            ' only on confirm. These handlers are added each time this method runs; it runs once,
            ' from load.
            AddHandler mskTime_DeliveryToDestination.Leave, AddressOf subchkMskTextTime
            AddHandler mskTime_DocReturnedToDC.Leave, AddressOf subchkMskTextTime
            AddHandler mskTime_DocReturnedToOwner.Leave, AddressOf subchkMskTextTime
            AddHandler mskTime_DocConfirmedByOwner.Leave, AddressOf subchkMskTextTime
            AddHandler mskTime_DocReturnedToSource.Leave, AddressOf subchkMskTextTime
            '------------------------------------ Sub AddEvent ------------------------------------


            col_Time_DeliveryToDestination.Mask = mask
            ' The grid's time columns take the same mask, so cell text parses by the same rules
            ' that CellEndEdit checks.
            col_Time_DocReturnedToDC.Mask = mask
            col_Time_DocReturnedToSource.Mask = mask
            col_Time_DocConfirmedByOwner.Mask = mask
            col_Time_DocReturnedToOwner.Mask = mask
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the whole source of grdItem_ToLoad rather than merging, so each call shows only the
    ''' latest query result.
    ''' </summary>
    Private Sub LoadgrdItem_NoResult(ByVal pstrWhere As String)
        Try
            Dim otbl_SODeliveryResult As New SODeliveryResult(SODeliveryResult.enuOperation_Type.Visible_Where)
            Dim tblToLoad As New DataTable
            otbl_SODeliveryResult.getSO_TODeliveryResult(pstrWhere)
            tblToLoad = otbl_SODeliveryResult.DataTable
            grdItem_ToLoad.DataSource = tblToLoad
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each configuration row whose Field_Name matches a known name switches that feature off. The
    ''' mere presence of the row is what counts. Field_Name is trimmed before it is compared.
    ''' </summary>
    Private Sub config_Transport()
        Dim otbl_tb_TransportManifest As New tb_TransportManifest
        Dim tbl As New DataTable
        Try
            tbl = otbl_tb_TransportManifest.getFieldConfig()
            If tbl.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each row As DataRow In tbl.Rows
                    Dim _strFieldName As String = Trim(row("Field_Name")).ToString()
                    ' Receive_Destination hides two columns at once, the DC return time and the
                    ' source return time.
                    If _strFieldName = "USE_TRANSPORT_DATETIME" Then
                        _IsUSE_TRANSPORT_DATETIME = False
                    ElseIf _strFieldName = "Receive_Destination" Then
                        col_Time_DocReturnedToDC.Visible = False
                        col_Time_DocReturnedToSource.Visible = False
                    ElseIf _strFieldName = "USE_CUSTOMER_SHIPPING_LOCATION" Then
                        col_CustomerShippingLocation.Visible = False
                    ElseIf _strFieldName = "USE_VOLUME_TRANSPORT" Then
                        col_Volume.Visible = False
                    ElseIf _strFieldName = "USE_WEIGHT_TRANSPORT" Then
                        col_Weight.Visible = False
                    End If
                    i = i + 1
                Next
            End If

        Catch ex As Exception
            ' Errors are shown here rather than rethrown, so loading continues with the defaults:
            ' date-and-time masks and all columns visible.
            W_MSG_Error(ex.Message)
        Finally
            tbl = Nothing
            otbl_tb_TransportManifest = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboStatusManifest with Description shown and Status as the value. btnConfrim copies
    ''' the selected value into each confirmed row's Status_Manifest.
    ''' </summary>
    Private Sub getComboSalesOrder_Status()
        Dim otbl_tb_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
        Dim tbl As New DataTable
        Try
            otbl_tb_TransportManifest.getDeliveryResult_Status()
            tbl = otbl_tb_TransportManifest.DataTable
            With cboStatusManifest
                .DataSource = tbl
                .DisplayMember = "Description"
                .ValueMember = "Status"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            otbl_tb_TransportManifest = Nothing
            tbl = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Runs a separate status query and binds the same Description and Status fields to
    ''' cboSalesOrder_Status.
    ''' </summary>
    Private Sub getDataGridSalesOrder_Status()
        Dim otbl_tb_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
        Dim tbl As New DataTable
        Try
            otbl_tb_TransportManifest.getDeliveryResult_Status()
            tbl = otbl_tb_TransportManifest.DataTable
            With cboSalesOrder_Status
                .DataSource = tbl
                .DisplayMember = "Description"
                .ValueMember = "Status"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            otbl_tb_TransportManifest = Nothing
            tbl = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the problem dialog for the clicked grid row when the detail button column is clicked.
    ''' </summary>
    Private Sub grdSoView_Check_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellClick

        Try
            ' A row without an item index, such as a blank row, has no manifest item to attach a
            ' problem to, so nothing happens.
            If grdSoView_Check.CurrentRow.Cells("col_TransportManifestItem_Index").Value Is Nothing Then
                Exit Sub
            End If

            Dim strColName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name.ToUpper

            If strColName = "BTNDETAIL" Then
                Dim otrn_MTProblem As New frmTransportProblem(frmTransportProblem.WithDraw_Mode.ADD)
                ' The manifest index and the item index both come from the clicked row.
                otrn_MTProblem.TransportManifest_Index = grdSoView_Check.CurrentRow.Cells("col_TransportManifest_Index").Value.ToString
                otrn_MTProblem.TransportManifestItem_Index = grdSoView_Check.CurrentRow.Cells("col_TransportManifestItem_Index").Value.ToString
                otrn_MTProblem.IsSubManifest = _IsSubManifest
                otrn_MTProblem.ShowDialog()
                ' The dialog is modal, so Problem_Status is read only after it closes. btnSave
                ' later turns this cell into chk_Problem through CBool.
                grdSoView_Check.CurrentRow.Cells("col_chkResult").Value = otrn_MTProblem.Problem_Status
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one tb_TransportManifestItem per grid row and sends the whole list in a single
    ''' Value_Update call. Any exception, from a row or from the update, shows a message and saves
    ''' nothing.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            Dim odtTransportManifestItem As New DataTable
            Dim olstTransportManifestItem As New List(Of tb_TransportManifestItem)
            ' Rows are read in grid order, and the list keeps that order.
            For _row As Integer = 0 To grdSoView_Check.Rows.Count - 1
                Dim otbl_tb_TransportManifestItem As New tb_TransportManifestItem
                With grdSoView_Check
                    otbl_tb_TransportManifestItem.TransportManifestItem_Index = .Rows(_row).Cells("col_TransportManifestItem_Index").Value.ToString
                    otbl_tb_TransportManifestItem.TransportManifest_Index = .Rows(_row).Cells("col_TransportManifest_Index").Value.ToString
                    If .Rows(_row).Cells("col_Time_DeliveryToDestination").Value.ToString() = "" Then
                        ' An empty time cell becomes the VB time-only literal midnight, whose date
                        ' part is the first day of year 1. The same applies to each of the five
                        ' times below.
                        otbl_tb_TransportManifestItem.Time_DeliveryToDestination = #12:00:00 AM#
                    Else
                        otbl_tb_TransportManifestItem.Time_DeliveryToDestination = .Rows(_row).Cells("col_Time_DeliveryToDestination").Value.ToString()
                    End If
                    If .Rows(_row).Cells("col_Time_DocReturnedToDC").Value.ToString() = "" Then
                        otbl_tb_TransportManifestItem.Time_DocReturnedToDC = #12:00:00 AM#
                    Else
                        otbl_tb_TransportManifestItem.Time_DocReturnedToDC = .Rows(_row).Cells("col_Time_DocReturnedToDC").Value.ToString()
                    End If

                    If .Rows(_row).Cells("col_Time_DocReturnedToSource").Value.ToString() = "" Then
                        otbl_tb_TransportManifestItem.Time_DocReturnedToSource = #12:00:00 AM#
                    Else
                        otbl_tb_TransportManifestItem.Time_DocReturnedToSource = .Rows(_row).Cells("col_Time_DocReturnedToSource").Value.ToString()
                    End If

                    If .Rows(_row).Cells("col_Time_DocReturnedToOwner").Value.ToString() = "" Then
                        otbl_tb_TransportManifestItem.Time_DocReturnedToOwner = #12:00:00 AM#
                    Else
                        otbl_tb_TransportManifestItem.Time_DocReturnedToOwner = .Rows(_row).Cells("col_Time_DocReturnedToOwner").Value.ToString()
                    End If

                    If .Rows(_row).Cells("col_Time_DocConfirmedByOwner").Value.ToString() = "" Then
                        otbl_tb_TransportManifestItem.Time_DocConfirmedByOwner = #12:00:00 AM#
                    Else
                        otbl_tb_TransportManifestItem.Time_DocConfirmedByOwner = .Rows(_row).Cells("col_Time_DocConfirmedByOwner").Value.ToString()
                    End If

                    ' A mileage not entered yet counts as 0. An empty problem flag makes CBool
                    ' throw; the catch then shows the error and nothing is saved.
                    otbl_tb_TransportManifestItem.Mile_AtDestination = CInt(Val(.Rows(_row).Cells("col_Mile_AtDestination").Value.ToString()))
                    otbl_tb_TransportManifestItem.chk_Problem = CBool(.Rows(_row).Cells("col_chkResult").Value.ToString())
                    otbl_tb_TransportManifestItem.Comment = .Rows(_row).Cells("col_Remark").Value.ToString()
                    otbl_tb_TransportManifestItem.SalesOrder_Index = .Rows(_row).Cells("col_SalesOrder_Index").Value.ToString()
                    ' A status cell that is Nothing gives status 5. An empty-string status leaves
                    ' Status at the value a new tb_TransportManifestItem starts with.
                    If Not .Rows(_row).Cells("cboSalesOrder_Status").Value Is Nothing Then
                        If Not .Rows(_row).Cells("cboSalesOrder_Status").Value.ToString = "" Then
                            otbl_tb_TransportManifestItem.Status = CInt(.Rows(_row).Cells("cboSalesOrder_Status").Value.ToString())
                        End If
                    Else
                        otbl_tb_TransportManifestItem.Status = 5
                    End If
                    olstTransportManifestItem.Add(otbl_tb_TransportManifestItem)
                End With
            Next
            ' The Value_Update operation receives the full list, so every row goes in one call.
            Dim otbl_tb_TransportManifestItem_Check As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Value_Update, olstTransportManifestItem)
            ' A non-empty result shows message 1, clears the grid and reloads the pending orders.
            ' An empty result shows message 2 and keeps the grid so the rows can be saved again.
            If otbl_tb_TransportManifestItem_Check.Update <> "" Then
                W_MSG_Information_ByIndex(1)
                grdSoView_Check.DataSource = Nothing
                LoadgrdItem_NoResult("")
            Else
                W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Removes only the current row from the grid. Nothing is written until btnSave runs.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Try
            If grdSoView_Check.Rows.Count = 0 Then Exit Sub
            grdSoView_Check.Rows.RemoveAt(grdSoView_Check.CurrentRow.Index)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Before the status cell is edited, it is replaced with a new combo cell bound to a fresh
    ''' status list.
    ''' </summary>
    Private Sub grdSoView_Check_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdSoView_Check.CellBeginEdit

        Try
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            Dim _strColumnName As String = grdSoView_Check.Columns(e.ColumnIndex).Name.ToUpper
            ' The status column is rebuilt only on rows that have a sales order index, and header
            ' rows (negative index) are skipped earlier.
            If _strColumnName = "CBOSALESORDER_STATUS" Then


                If Not grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOrder_Index").Value Is Nothing Then

                    Dim _SalesOrder_No As String = grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOreder_No").Value.ToString
                    ' The old value is captured before the cell is replaced, because the new combo
                    ' cell starts with no value.
                    Dim _Status As String = grdSoView_Check.Rows(e.RowIndex).Cells("cboSalesOrder_Status").Value.ToString

                    Dim otbl_tb_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
                    Dim tbl As New DataTable
                    otbl_tb_TransportManifest.getDeliveryResult_Status()
                    tbl = otbl_tb_TransportManifest.DataTable
                    Dim cb As New DataGridViewComboBoxCell
                    With cb
                        .DisplayMember = "Description"
                        .ValueMember = "Status"
                        .DataSource = tbl
                    End With
                    ' Assigning a new cell object into the row swaps the cell in place and keeps
                    ' the column.
                    grdSoView_Check.Rows(e.RowIndex).Cells("cboSalesOrder_Status") = cb
                    ' Restoring the earlier value keeps the current status selected when the
                    ' dropdown opens.
                    cb.Value = _Status
                End If
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the five time columns once an edit ends and sends the user back to any cell that does
    ''' not parse as a date.
    ''' </summary>
    Private Sub grdSoView_Check_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellEndEdit

        Try
            With grdSoView_Check
                Dim _strColumnName As String = .Columns(e.ColumnIndex).Name.ToUpper
                If _strColumnName = "COL_TIME_DELIVERYTODESTINATION" OrElse _
                    _strColumnName = "COL_TIME_DOCRETURNEDTODC" OrElse _
                    _strColumnName = "COL_TIME_DOCRETURNEDTOSOURCE" OrElse _
                    _strColumnName = "COL_TIME_DOCRETURNEDTOOWNER" OrElse _
                    _strColumnName = "COL_TIME_DOCCONFIRMEDBYOWNER" Then
                    ' Removing "/" and trimming turns an untouched mask into nothing but its
                    ' literals. For example, an empty date-and-time cell reduces to ":", which
                    ' counts as blank and is accepted.
                    Dim _str As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Replace("/", "").Trim
                    If _str <> "" And _str <> ":" And _str <> "::" Then
                        ' IsDate runs on the full text under en-GB, so the first two digits are
                        ' read as the day.
                        If IsDate(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()) = False Then
                            W_MSG_Information("กรุณาตรวจสอบ : " & .Columns(e.ColumnIndex).HeaderText)
                            Dim _cell As DataGridViewCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                            ' Setting CurrentCell inside CellEndEdit would re-enter the grid's
                            ' cell change and throw. BeginInvoke defers reselecting the cell and
                            ' reopening the editor until this event has finished.
                            .BeginInvoke(New MethodInvoker(Sub()
                                                               Try
                                                                   grdSoView_Check.CurrentCell = _cell
                                                                   grdSoView_Check.BeginEdit(True)
                                                               Catch ex2 As Exception
                                                                   W_MSG_Error(ex2.Message)
                                                               End Try
                                                           End Sub))
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Typing a sales order number into the grid pulls that order's manifest rows in, unless the
    ''' number is already bound.
    ''' </summary>
    Private Sub grdSoView_Check_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSoView_Check.CellValueChanged
        Try

            Dim dgv As DataGridView = CType(sender, DataGridView)
            If dgv.Columns(e.ColumnIndex).Name = "col_SalesOreder_No" Then
                Dim strSO As String = grdSoView_Check.Rows(e.RowIndex).Cells("col_SalesOreder_No").Value.ToString()
                If grdSoView_Check.DataSource IsNot Nothing Then
                    ' DataTable.Select uses its own expression syntax, and doubling quotes keeps a
                    ' number containing a single quote inside the string literal. The same
                    ' escaping is used for the SQL fragment below.
                    Dim O() As DataRow = CType(grdSoView_Check.DataSource, DataTable).Select("SalesOrder_No = '" & strSO.Trim.Replace("'", "''") & "'")
                    If O.Length > 0 Then
                        W_MSG_Information_ByIndex("300029")
                        ' When the number is already present, message 300029 is shown and the row
                        ' being edited is removed, which leaves only one copy of the order.
                        grdSoView_Check.Rows.RemoveAt(grdSoView_Check.CurrentRow.Index)
                        Exit Sub
                    End If
                End If

                ' Any matching rows are merged into the grid by LoadgrdItem_OnTruck, which also
                ' drops the typed row when nothing is found.
                LoadgrdItem_OnTruck(" AND SalesOrder_No = '" & strSO.Trim.Replace("'", "''") & "'")
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region "Sub Function"
    ''' <summary>
    ''' Only Enter with non-blank text starts the lookup. Other keys pass through unchanged.
    ''' </summary>
    Private Sub txtSaleOrder_NoSeach_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSaleOrder_NoSeach.KeyDown
        Try

            If e.KeyCode <> Keys.Enter Or txtSaleOrder_NoSeach.Text.Trim = "" Then Exit Sub
            LoadDataSalsOrder()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the search box with text in it runs the same lookup as pressing Enter.
    ''' </summary>
    Private Sub txtSaleOrder_NoSeach_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSaleOrder_NoSeach.Leave
        Try
            If txtSaleOrder_NoSeach.Text.Trim = "" Then Exit Sub

            LoadDataSalsOrder()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up one sales order into _odtManifestItem and prefills the header from it. Nothing
    ''' reaches the grid until btnConfrim runs.
    ''' </summary>
    Public Sub LoadDataSalsOrder()
        Dim _strSalesNo As String
        Try
            ' Cleared first, so a rejected or failed lookup leaves btnConfrim with nothing to
            ' apply.
            _odtManifestItem = Nothing
            _strSalesNo = txtSaleOrder_NoSeach.Text
            ' An order already shown in the grid is refused with message 300029, and the search
            ' box is cleared.
            If grdSoView_Check.DataSource IsNot Nothing Then
                Dim O() As DataRow = CType(grdSoView_Check.DataSource, DataTable).Select("SalesOrder_No = '" & _strSalesNo.Trim.Replace("'", "''") & "'")
                If O.Length > 0 Then
                    W_MSG_Information_ByIndex("300029")
                    txtSaleOrder_NoSeach.Text = ""
                    txtSaleOrder_NoSeach.Focus()
                    Exit Sub
                End If
            End If

            Dim otbl_tb_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Data)
            ' Uses the same query and "5" argument as LoadgrdItem_OnTruck, but keeps the rows
            ' pending instead of binding them.
            otbl_tb_TransportManifest.getTransportManifest_DeliveryRrsult(" AND SalesOrder_No = '" & _strSalesNo.Trim.Replace("'", "''") & "'", "5", "")
            _odtManifestItem = otbl_tb_TransportManifest.DataTable
            ' With no rows, message 13 is shown and _odtManifestItem stays as an empty table. It
            ' is not reset to Nothing.
            If _odtManifestItem.Rows.Count = 0 Then
                W_MSG_Information_ByIndex(13)
                txtSaleOrder_NoSeach.Text = ""
                txtSaleOrder_NoSeach.Focus()
                Exit Sub
            End If
            Dim tblTemp As DataTable = _odtManifestItem
            '------------------------- ทดสอบการนำข้อมูลจากการสร้าง datatable มา set  
            mskTime_DeliveryToDestination.Text = ""
            ' All header boxes are blanked first, so times left over from an earlier order do not
            ' carry into this one.
            mskTime_DocReturnedToDC.Text = ""
            mskTime_DocReturnedToOwner.Text = ""
            mskTime_DeliveryToDestination.Text = ""
            mskTime_DocReturnedToSource.Text = ""
            mskTime_DocConfirmedByOwner.Text = ""
            ' Only the first row prefills the header. On confirm, those header values are written
            ' to every row of the order.
            If tblTemp.Rows(0)("Time_DeliveryToDestination").ToString <> "" Then
                mskTime_DeliveryToDestination.Text = DataGridFormateDate(tblTemp.Rows(0)("Time_DeliveryToDestination").ToString)
            End If
            If tblTemp.Rows(0)("Time_DocReturnedToDC").ToString <> "" Then
                mskTime_DocReturnedToDC.Text = DataGridFormateDate(tblTemp.Rows(0)("Time_DocReturnedToDC").ToString)
            End If
            If tblTemp.Rows(0)("Time_DocReturnedToOwner").ToString <> "" Then
                mskTime_DocReturnedToOwner.Text = DataGridFormateDate(tblTemp.Rows(0)("Time_DocReturnedToOwner").ToString)
            End If
            If tblTemp.Rows(0)("Time_DocReturnedToSource").ToString <> "" Then
                mskTime_DocReturnedToSource.Text = DataGridFormateDate(tblTemp.Rows(0)("Time_DocReturnedToSource").ToString)
            End If
            If tblTemp.Rows(0)("Time_DocConfirmedByOwner").ToString <> "" Then
                mskTime_DocConfirmedByOwner.Text = DataGridFormateDate(tblTemp.Rows(0)("Time_DocConfirmedByOwner").ToString)
            End If

            ' The header status defaults to 5. btnConfrim applies whatever status is selected when
            ' it runs.
            cboStatusManifest.SelectedValue = 5
            ' Both indexes come from the first row. btnProblam uses them, so a problem is recorded
            ' against that item only.
            _TransportManifestItem_Index = tblTemp.Rows(0)("TransportManifestItem_Index").ToString
            _TransportManifest_Index = tblTemp.Rows(0)("TransportManifest_Index").ToString
            tblTemp = Nothing
            mskTime_DeliveryToDestination.Focus()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Applies the header values to the rows found by the last lookup and moves them into the grid.
    ''' </summary>
    Private Sub btnConfrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfrim.Click
        Dim dtr As DataRow
        Try

            ' With no pending lookup, the click does nothing.
            If _odtManifestItem Is Nothing Then Exit Sub
            ' Each box is checked in turn, and a box that is filled but invalid shows its own
            ' message, so up to five messages can appear. Blank or invalid boxes leave that time
            ' as fetched.
            Dim _blnDelivery As Boolean = chkMskTime(mskTime_DeliveryToDestination)
            Dim _blnSource As Boolean = chkMskTime(mskTime_DocReturnedToSource)
            Dim _blnDC As Boolean = chkMskTime(mskTime_DocReturnedToDC)
            Dim _blnConfirmed As Boolean = chkMskTime(mskTime_DocConfirmedByOwner)
            Dim _blnOwner As Boolean = chkMskTime(mskTime_DocReturnedToOwner)
            ' The same values go to every row of the order. The problem flag and status are
            ' written whether or not any time passed the check.
            For Each dtr In _odtManifestItem.Rows
                If _blnDelivery = True Then
                    dtr("Time_DeliveryToDestination") = mskTime_DeliveryToDestination.Text
                End If
                If _blnSource = True Then
                    dtr("Time_DocReturnedToSource") = mskTime_DocReturnedToSource.Text
                End If
                If _blnDC = True Then
                    dtr("Time_DocReturnedToDC") = mskTime_DocReturnedToDC.Text
                End If
                If _blnConfirmed = True Then
                    dtr("Time_DocConfirmedByOwner") = mskTime_DocConfirmedByOwner.Text
                End If
                If _blnOwner = True Then
                    dtr("Time_DocReturnedToOwner") = mskTime_DocReturnedToOwner.Text
                End If
                dtr("chk_Problem") = chkProblam.Checked
                dtr("Status_Manifest") = cboStatusManifest.SelectedValue
            Next
            ' Binding and merging follow the same rules as LoadgrdItem_OnTruck: the pending table
            ' absorbs the grid's rows and becomes the new source.
            If grdSoView_Check.DataSource Is Nothing Then
                grdSoView_Check.DataSource = _odtManifestItem

                txtSaleOrder_NoSeach.Text = ""
                txtSaleOrder_NoSeach.Focus()
            Else
                Dim tblTemp As New DataTable
                tblTemp = grdSoView_Check.DataSource
                If tblTemp Is Nothing Then
                    tblTemp = _odtManifestItem.Clone
                End If
                _odtManifestItem.Merge(tblTemp)
                grdSoView_Check.DataSource = _odtManifestItem

                txtSaleOrder_NoSeach.Text = ""
                txtSaleOrder_NoSeach.Focus()
            End If
            ' Cleared after the merge, so a second click without a new lookup does nothing. The
            ' table now in the grid is still referenced by the grid.
            _odtManifestItem = Nothing
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Leave handler for the header boxes. The Boolean result is discarded; only the message and
    ''' the return of focus have an effect.
    ''' </summary>
    Private Sub subchkMskTextTime(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim mskTextBox As New MaskedTextBox
            Dim strvalue As String = ""
            mskTextBox = CType(sender, MaskedTextBox)
            chkMskTime(mskTextBox)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only for text that is not blank and that IsDate accepts. Blank gives False with
    ''' no message. Invalid text gives False, shows a message and puts focus back on the box.
    ''' </summary>
    Private Function chkMskTime(ByVal mskTextBox As MaskedTextBox) As Boolean
        Try
            Dim lblShow As New Label
            Dim _strNamelable As String = ""
            Dim mskTextBoxName As String = ""
            Dim _strValue As String
            ' The label is found by naming: mskTime_DocReturnedToDC becomes Time_DocReturnedToDC,
            ' and the search looks for lblTime_DocReturnedToDC in nested containers too.
            mskTextBoxName = mskTextBox.Name.ToString().Replace("msk", "")
            Dim ctrls() As Control = Me.Controls.Find("lbl" & mskTextBoxName, True)
            If ctrls.Length <> 0 Then
                lblShow = CType(ctrls(0), Label)
            End If
            _strValue = mskTextBox.Text.Replace("/", "").Trim
            ' With no matching label, a new empty Label is used, so the message has no field name
            ' after the colon.
            _strNamelable = lblShow.Text
            ' Same blank rule as CellEndEdit: after "/" is removed, text reduced to nothing, ":"
            ' or "::" counts as not entered.
            If _strValue <> "" And _strValue <> ":" And _strValue <> "::" Then
                If IsDate(mskTextBox.Text) = False Then
                    W_MSG_Information("กรุณาตรวจสอบ : " & _strNamelable)
                    mskTextBox.Focus()
                    Return False
                End If
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Applies the same blank and IsDate rules as chkMskTime, but shows no message. It returns the
    ''' raw mask text when valid and Nothing otherwise.
    ''' </summary>
    Private Function getMskTime(ByVal mskTextBox As MaskedTextBox) As String
        Try
            Dim lblShow As New Label
            Dim _strNamelable As String = ""
            Dim mskTextBoxName As String = ""
            Dim _strValue As String
            mskTextBoxName = mskTextBox.Name.ToString().Replace("msk", "")
            Dim ctrls() As Control = Me.Controls.Find("lbl" & mskTextBoxName, True)
            If ctrls.Length <> 0 Then
                lblShow = CType(ctrls(0), Label)
            End If
            _strValue = mskTextBox.Text.Replace("/", "").Trim
            _strNamelable = lblShow.Text
            If _strValue <> "" And _strValue <> ":" And _strValue <> "::" Then
                If IsDate(mskTextBox.Text) = False Then
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
            Return mskTextBox.Text
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Converts a stored date string into the header mask's layout, which is dd/MM/yyyy or
    ''' dd/MM/yyyy HH:mm depending on the configuration.
    ''' </summary>
    Private Function DataGridFormateDate(ByVal strDate As String) As String

        Try
            Dim sDate As String = ""
            ' CDate parses under the thread culture set at load. A value at half past two in the
            ' afternoon gives a time of 14:30 in date-and-time mode. A string CDate cannot parse
            ' throws to LoadDataSalsOrder.
            If _IsUSE_TRANSPORT_DATETIME = False Then
                sDate = (CDate(strDate)).ToString("dd/MM/yyyy")
            Else
                sDate = (CDate(strDate)).ToString("dd/MM/yyyy HH:mm")
            End If
            Return sDate
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' The problem button is usable only while the problem box is ticked.
    ''' </summary>
    Private Sub chkProblam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProblam.CheckedChanged
        Try
            btnProblam.Enabled = chkProblam.Checked
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the problem dialog for the item captured by the last lookup, or for the index set by
    ''' the caller.
    ''' </summary>
    Private Sub btnProblam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProblam.Click
        Try
            Dim otrn_MTProblem As New frmTransportProblem(frmTransportProblem.WithDraw_Mode.ADD)
            otrn_MTProblem.TransportManifest_Index = _TransportManifest_Index
            otrn_MTProblem.TransportManifestItem_Index = _TransportManifestItem_Index
            otrn_MTProblem.IsSubManifest = _IsSubManifest
            otrn_MTProblem.ShowDialog()
            ' Copying Problem_Status back raises CheckedChanged, which enables or disables
            ' btnProblam to match.
            chkProblam.Checked = otrn_MTProblem.Problem_Status
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub lblSOTransportStatus_Click(sender As System.Object, e As System.EventArgs) Handles lblSOTransportStatus.Click

    End Sub
End Class
