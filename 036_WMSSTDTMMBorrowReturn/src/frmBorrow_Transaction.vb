' Builds and maintains the grid of asset location rows for a borrow document, prints that
' document, and releases stock reservations for rows that are removed. setDataSoucreItemLocation
' takes a location balance table, adds the borrow columns and fills them from the form's current
' asset fields and default status and location. It then either binds that table to
' grdBorrowLocation or merges it with the table already bound, ordered by seq. Deleting an item,
' and closing the form for rows never saved, both scale the row's move quantity by the SKU package
' ratio and call PICKING to undo the location balance reservation and, when present, the asset
' location balance reservation. Changing the document type reloads the defaults, and Ctrl+Shift+C
' opens the borrow configuration window.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_TMM_Report
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_Master_Datalayer
Partial Public Class frmBorrow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Operation modes for the form; INSERT shares the value 0 with ADDNEW, so the two compare
    ''' equal.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        DELETE = 1
        SEARCH = 2
        CANCEL = 3
        [Null] = 4
        EDIT = 5
        ' Saving a new document (Save's name for ADDNEW).
        INSERT = ADDNEW
    End Enum
    ''' <summary>
    ''' Appends location balance rows to the grid. If the grid is bound, its DataSource must be a
    ''' DataTable. The incoming table must not already have any of the added columns, or Columns.Add
    ''' throws. It must have ItemStatus_Index, ItemStatus_Description, Location_Index and
    ''' Location_Alias, which are copied into the Old_ and From_ columns. Any error is rethrown to
    ''' the caller.
    ''' </summary>
    Private Sub setDataSoucreItemLocation(ByVal dtLocationBalance As DataTable)
        Try
            ' Numbering continues after the highest seq already in the grid. For example, with a
            ' highest seq of 3 the new rows get seq 4, 5, and so on. The later sort on seq then keeps
            ' existing rows first and new rows after them.
            _seq = grdBorrowLocation.RowCount + 1
            ' When the bound table has no seq column, or MAX(seq) is DBNull because the table is
            ' empty, the row-count fallback stays. For example, an empty grid gives seq 1.
            If grdBorrowLocation.DataSource IsNot Nothing AndAlso CType(grdBorrowLocation.DataSource, DataTable).Columns.Contains("seq") Then
                Dim objMaxSeq As Object = CType(grdBorrowLocation.DataSource, DataTable).Compute("MAX(seq)", "")
                If Not IsDBNull(objMaxSeq) Then _seq = CInt(objMaxSeq) + 1
            End If
            ' _seq is already updated before this exit, so a Nothing input still moves the
            ' counter.
            If dtLocationBalance Is Nothing Then Exit Sub
            Dim i As Integer = 0
            dtLocationBalance.Columns.Add(New DataColumn("AssetLocationBalance_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("BorrowLocation_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Asset_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("AssetSerial_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("seq", GetType(Int32)))

            dtLocationBalance.Columns.Add(New DataColumn("Old_ItemStatus_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Old_ItemStatus_Description", GetType(String)))

            dtLocationBalance.Columns.Add(New DataColumn("New_ItemStatus_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("From_Location_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("From_Location", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("To_Location", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("To_Location_Index", GetType(String)))


            If dtLocationBalance Is Nothing Then Exit Sub
            If grdBorrowLocation.DataSource Is Nothing Then
                For Each dr As DataRow In dtLocationBalance.Rows
                    dr.Item("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    dr.Item("Asset_No") = _Asset_No
                    dr.Item("AssetSerial_No") = _AssetSerial_No


                    ' BorrowLocation_Index was just added, so it holds DBNull here and becomes an
                    ' empty string. The delete and close handlers treat an empty
                    ' col_BorrowLocation_Index as a row not yet saved.
                    dr.Item("BorrowLocation_Index") = dr.Item("BorrowLocation_Index").ToString
                    dr.Item("seq") = _seq
                    dr.Item("Old_ItemStatus_Index") = dr.Item("ItemStatus_Index").ToString
                    dr.Item("Old_ItemStatus_Description") = dr.Item("ItemStatus_Description").ToString
                    ' New status and target location start from the form-level defaults, which are
                    ' the same for every row in this batch.
                    dr.Item("New_ItemStatus_Index") = _strDefaultStatus_Index

                    dr.Item("From_Location_Index") = dr.Item("Location_Index").ToString
                    dr.Item("From_Location") = dr.Item("Location_Alias").ToString
                    dr.Item("To_Location_Index") = _strDefaultLocation_Index
                    dr.Item("To_Location") = _strDefaultLocation_Alias

                    ' _seq is a field, so it keeps counting across calls. For example, three rows
                    ' starting at 4 take 4, 5 and 6, and _seq ends at 7.
                    _seq = _seq + 1.0
                Next
                ' First load binds the filled table directly, without merging or sorting.
                grdBorrowLocation.DataSource = dtLocationBalance
            Else
                Dim dtBorrowLocation_Backup As New DataTable
                ' The cast only takes the reference to the table bound to the grid. The empty
                ' DataTable created on the line above is replaced and not used.
                dtBorrowLocation_Backup = CType(grdBorrowLocation.DataSource, DataTable)
                For Each dr As DataRow In dtLocationBalance.Rows
                    dr.Item("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    dr.Item("Asset_No") = _Asset_No
                    dr.Item("AssetSerial_No") = _AssetSerial_No
                    dr.Item("BorrowLocation_Index") = dr.Item("BorrowLocation_Index").ToString

                    dr.Item("Old_ItemStatus_Index") = dr.Item("ItemStatus_Index").ToString
                    dr.Item("Old_ItemStatus_Description") = dr.Item("ItemStatus_Description").ToString
                    dr.Item("New_ItemStatus_Index") = _strDefaultStatus_Index

                    dr.Item("seq") = _seq
                    dr.Item("From_Location_Index") = dr.Item("Location_Index").ToString
                    dr.Item("From_Location") = dr.Item("Location_Alias").ToString
                    dr.Item("To_Location_Index") = _strDefaultLocation_Index
                    dr.Item("To_Location") = _strDefaultLocation_Alias

                    _seq = _seq + 1.0
                Next
                ' Merge brings the grid's existing rows into the new table, so the result holds
                ' both old and new rows.
                dtLocationBalance.Merge(dtBorrowLocation_Backup)
                ' ToTable returns a new table in view order. For example, existing seq 1 and 2
                ' merged into new rows 3 and 4 come out as 1, 2, 3, 4 and are rebound as a fresh
                ' table.
                dtLocationBalance.DefaultView.Sort = "seq asc"
                dtLocationBalance = dtLocationBalance.DefaultView.ToTable
                grdBorrowLocation.DataSource = dtLocationBalance
            End If



        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user's choice in the combo box, not by code
    ''' that sets the selection, so loading the form does not trigger the reload.
    ''' </summary>
    Private Sub cboDocumentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectionChangeCommitted
        Try
            LoadDefalt_ItemStautsAndLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every grid column named in the Controls_Name field of the borrow location field
    ''' config. A name that is not a grid column throws. The error is shown as an information
    ''' message, and any columns later in the list stay visible.
    ''' </summary>
    Private Sub Config_BorrowLocation()
        Dim dtField As New DataTable
        Dim BorrowLocation As New tb_BorrowLocation
        Dim dr As DataRow
        Try
            dtField = BorrowLocation.getFieldConfig()
            If dtField.Rows.Count > 0 Then
                For Each dr In dtField.Rows
                    grdBorrowLocation.Columns(dr.Item("Controls_Name").ToString()).Visible = False
                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message)
        Finally
            dtField = Nothing
            BorrowLocation = Nothing
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim cls_config As New config_Report
            ' A Nothing SelectedValue makes ToString throw, which the outer Catch shows as an
            ' error.
            Dim index As String = cboPrint.SelectedValue.ToString

            Try
                Dim frpt As New frmReportViewerMain
                ' Single quotes in Borrow_Index are doubled so the value stays inside the quoted
                ' literal of the extra filter text.
                Dim Report As New Loading_Report(index, "And Borrow_Index ='" & Replace(Borrow_Index, "'", "''") & "'", Nothing)
                Dim rptDoc = Report.LoadReport()
                frpt.CrystalReportViewer1.ReportSource = rptDoc
                ' The viewer and report document are disposed only after the modal dialog closes.
                frpt.ShowDialog()
                frpt.Dispose()
                rptDoc.Dispose()
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally
            End Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' On close, releases reservations only for rows that were never saved. Saved rows keep their
    ''' reservations. In VB a Nothing string equals "", so a cell with a Nothing value also counts
    ''' as unsaved through the ?. operator.
    ''' </summary>
    Private Sub frmBorrow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Location As String
        Dim Qty As Double
        Dim Package_Index As String
        Dim Picking As PICKING
        Dim Sku As ms_SKU
        Dim Ratio As Double
        Dim Weight As Double
        Dim Volume As Double
        Dim I_ItemQty As Double
        Dim Price As Double
        Dim idx As Integer
        Dim Sku_Index As String
        Dim AssetLocationBalance_Index As String
        Try
            If grdBorrowLocation.RowCount = 0 Then Exit Sub
            For idx = 0 To grdBorrowLocation.RowCount - 1
                If grdBorrowLocation.Rows(idx).Cells("col_BorrowLocation_Index").Value?.ToString = "" Then
                    Picking = New PICKING(PICKING.enmPicking_Type.Borrow)
                    Location = grdBorrowLocation.Rows(idx).Cells("Col_LocationBalance_Index").Value
                    Qty = Val(grdBorrowLocation.Rows(idx).Cells("Col_Move_Total_Qty").Value)
                    Weight = Val(grdBorrowLocation.Rows(idx).Cells("Col_Weight").Value)
                    Volume = Val(grdBorrowLocation.Rows(idx).Cells("Col_Volume").Value)
                    I_ItemQty = Val(grdBorrowLocation.Rows(idx).Cells("col_ItemQty").Value)
                    Price = Val(grdBorrowLocation.Rows(idx).Cells("col_Price").Value)
                    Package_Index = grdBorrowLocation.Rows(idx).Cells("col_Package_Index").Value.ToString
                    Sku_Index = grdBorrowLocation.Rows(idx).Cells("col_Sku_Index").Value.ToString
                    Ratio = 1
                    Sku = New ms_SKU(ms_SKU.enuOperation_Type.Search)
                    ' The ratio replaces the default of 1 and converts the grid quantity from the
                    ' row's package unit into the unit used by the release calls. For example, 2
                    ' packages at ratio 12 release 24.
                    Ratio = Sku.getRatio(Sku_Index, Package_Index)
                    Sku = Nothing
                    Qty = Qty * Ratio
                    Picking.DELETE_RESERVLOCATIONBALANCE(Location, Qty, Weight, Volume, I_ItemQty, Price)
                    ' The asset reservation is released only for rows that carry an asset location
                    ' balance index. It uses the same scaled quantity as the location release.
                    If grdBorrowLocation.Rows(idx).Cells("col_AssetLocationBalance_Index").Value.ToString <> "" Then
                        AssetLocationBalance_Index = grdBorrowLocation.Rows(idx).Cells("col_AssetLocationBalance_Index").Value.ToString
                        Picking.DELETE_RESERV_ASSETLOCATIONBALANCE(AssetLocationBalance_Index, Qty, Weight, Volume, I_ItemQty, Price)
                    End If
                End If
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current grid row. If that row was saved, its BorrowLocation record is deleted
    ''' first. Its location reservation, and its asset reservation when present, are then released,
    ''' and the row is taken from the grid last.
    ''' </summary>
    Private Sub btnDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim Location As String
        Dim Qty As Double
        Dim Package_Index As String
        Dim Picking As PICKING
        Dim Sku As ms_SKU
        Dim Ratio As Double
        Dim Weight As Double
        Dim Volume As Double
        Dim I_ItemQty As Double
        Dim Price As Double
        Dim Sku_Index As String
        Dim AssetLocationBalance_Index As String

        Try
            If grdBorrowLocation.Rows.Count = 0 Then
                W_Language.W_MSG_Information("กรุณาเลือกรายการที่ต้องการลบ")
                Exit Sub
            End If
            ' Nothing changes unless the user answers Yes to the confirmation.
            If W_Language.W_MSG_Confirm("ท่านต้องการลบรายการนี้ ใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then
                If grdBorrowLocation.CurrentRow.Cells("col_BorrowLocation_Index").Value.ToString <> "" Then
                    Dim objBorrowTransaction As New BorrowTransaction
                    objBorrowTransaction.Delete_BorrowLocation(grdBorrowLocation.CurrentRow.Cells("col_BorrowLocation_Index").Value)
                    objBorrowTransaction = Nothing
                End If
                ' The release steps below are the same as in the FormClosed handler, including the
                ' package ratio scaling.
                Picking = New PICKING(PICKING.enmPicking_Type.Borrow)
                Location = grdBorrowLocation.CurrentRow.Cells("Col_LocationBalance_Index").Value
                Qty = Val(grdBorrowLocation.CurrentRow.Cells("Col_Move_Total_Qty").Value)
                Weight = Val(grdBorrowLocation.CurrentRow.Cells("Col_Weight").Value)
                Volume = Val(grdBorrowLocation.CurrentRow.Cells("Col_Volume").Value)
                I_ItemQty = Val(grdBorrowLocation.CurrentRow.Cells("col_ItemQty").Value)
                Price = Val(grdBorrowLocation.CurrentRow.Cells("col_Price").Value)
                Package_Index = grdBorrowLocation.CurrentRow.Cells("col_Package_Index").Value.ToString
                Sku_Index = grdBorrowLocation.CurrentRow.Cells("col_Sku_Index").Value.ToString
                Ratio = 1
                Sku = New ms_SKU(ms_SKU.enuOperation_Type.Search)
                Ratio = Sku.getRatio(Sku_Index, Package_Index)
                Sku = Nothing
                Qty = Qty * Ratio
                Picking.DELETE_RESERVLOCATIONBALANCE(Location, Qty, Weight, Volume, I_ItemQty, Price)
                If grdBorrowLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value.ToString <> "" Then
                    AssetLocationBalance_Index = grdBorrowLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value
                    Picking.DELETE_RESERV_ASSETLOCATIONBALANCE(AssetLocationBalance_Index, Qty, Weight, Volume, I_ItemQty, Price)
                End If
                ' Removal comes last because every step above reads cells of the current row. If
                ' any call throws, the row stays in the grid.
                grdBorrowLocation.Rows.RemoveAt(grdBorrowLocation.CurrentRow.Index)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub grdBorrowLocation_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowLocation.CellContentClick

    End Sub
    ''' <summary>
    ''' Ctrl+Shift+C opens the borrow configuration dialog only when the USE_WINDOWNS_CONFIG custom
    ''' setting is on.
    ''' </summary>
    Private Sub frmBorrow_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim objConfig As config_CustomSetting
        Dim frmConfig As WMS_STD_CONFIGURATION.frmConfigBorrow
        Try
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                objConfig = New config_CustomSetting
                If objConfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    frmConfig = New WMS_STD_CONFIGURATION.frmConfigBorrow
                    frmConfig.ShowDialog()
                    ' Once the dialog closes, the language captions are reapplied to the form and
                    ' to the grid's column headers, with the same argument 13 for both.
                    Dim objWlanguage As New W_Language(W_Module.enmLanguage.FORM_SYSTEM)
                    objWlanguage.SwitchLanguage(Me, 13)
                    objWlanguage.SW_Language_Column(Me, grdBorrowLocation, 13)
                    objWlanguage = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub
End Class
