' Moves rows between paired left and right grids for one zone (customers, document types, product
' types, item statuses and packages), where each grid is bound to a DataTable and the right side
' holds what is assigned to the zone. A shift button passes the two grids' tables, as (target,
' source), to MoveByAll or MoveBySelected, then calls chkAll to clear that category's "all"
' checkbox when its right grid has rows. ShowgrdgrdPackage fills both package grids from the
' shared Zone_Index, and btnSave hands the right-hand tables of five categories to Save before
' closing the form.
Imports WMS_STD_Master_Datalayer
Partial Public Class frmZoneConfig
    Inherits System.Windows.Forms.Form

#Region "ShowGrid"
    ''' <summary>
    ''' Loads the package grids for the current Zone_Index: the left from GetPackageZoneConfig, the
    ''' right from the zone's rows in tb_Zone_Package; errors go back to the caller instead of being
    ''' shown here.
    ''' </summary>
    Public Sub ShowgrdgrdPackage()

        Dim podtMs_Package As New ms_Package(ms_Package.enuOperation_Type.SEARCH)
        Dim podtMs_Package_Zone As New tb_Zone_Package()
        Try
            podtMs_Package.GetPackageZoneConfig(Zone_Index)
            ' Each apostrophe in Zone_Index is doubled before it is placed inside the quoted
            ' filter text, so a quote in the value does not end the literal early.
            podtMs_Package_Zone.GetAllAsDataTable(" AND Zone_Index = '" & Replace(Zone_Index, "'", "''") & "'")

            ' The package shift handlers cast these DataSource values back to DataTable, so the
            ' moves depend on both grids being bound here first.
            grdPackage_L.DataSource = podtMs_Package.DataTable
            grdPackage_R.DataSource = podtMs_Package_Zone.DataTable

        Catch ex As Exception
            Throw ex
        Finally
            podtMs_Package = Nothing
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Closing here does not call Save, so rows shifted since the form opened are not passed on.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

#Region "SHIFT Config"

    ''' <summary>
    ''' Buttons ending in _R move rows into the right grid and those ending in _L move them back.
    ''' MoveByAll and chkAll rethrow their errors, so this Catch is where a failed move is reported.
    ''' </summary>
    Private Sub btnCustomerShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShiftAll_R.Click
        Try
            MoveByAll(CType(grdCustomer_R.DataSource, DataTable), CType(grdCustomer_L.DataSource, DataTable))
            chkAll("CUSTOMER")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try

    End Sub

    Private Sub btnCustomerShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShift_R.Click
        Try
            ' With no rows, CurrentRow would be Nothing and reading its Index would fail, so the
            ' handler stops first.
            If grdCustomer_L.Rows.Count <= 0 Then Exit Sub
            ' CurrentRow.Index is the row's position in the grid as displayed, and MoveBySelected
            ' resolves it through the DefaultView.
            MoveBySelected(CType(grdCustomer_R.DataSource, DataTable), CType(grdCustomer_L.DataSource, DataTable), grdCustomer_L.CurrentRow.Index)
            chkAll("CUSTOMER")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnCustomerShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShiftAll_L.Click
        Try
            MoveByAll(CType(grdCustomer_L.DataSource, DataTable), CType(grdCustomer_R.DataSource, DataTable))
            chkAll("CUSTOMER")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnCustomerShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShift_L.Click
        Try
            ' Here chkAll runs before the move, so it sees the right grid's count before the row
            ' leaves: with one row on the right, the checkbox is cleared even though the grid is
            ' empty after the move.
            chkAll("CUSTOMER")
            If grdCustomer_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdCustomer_L.DataSource, DataTable), CType(grdCustomer_R.DataSource, DataTable), grdCustomer_R.CurrentRow.Index)
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try

    End Sub

    Private Sub btnDocTypeShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocTypeShiftAll_R.Click
        Try
            MoveByAll(CType(grdDocType_R.DataSource, DataTable), CType(grdDocType_L.DataSource, DataTable))
            chkAll("DOCUMENT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnDocTypeShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocTypeShiftAll_L.Click
        Try
            MoveByAll(CType(grdDocType_L.DataSource, DataTable), CType(grdDocType_R.DataSource, DataTable))
            chkAll("DOCUMENT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnDocTypeShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocTypeShift_R.Click
        Try
            If grdDocType_L.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdDocType_R.DataSource, DataTable), CType(grdDocType_L.DataSource, DataTable), grdDocType_L.CurrentRow.Index)
            chkAll("DOCUMENT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnDocTypeShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocTypeShift_L.Click
        Try
            If grdDocType_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdDocType_L.DataSource, DataTable), CType(grdDocType_R.DataSource, DataTable), grdDocType_R.CurrentRow.Index)
            chkAll("DOCUMENT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnProductTypeShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductTypeShiftAll_R.Click
        Try
            MoveByAll(CType(grdProductType_R.DataSource, DataTable), CType(grdProductType_L.DataSource, DataTable))
            chkAll("PRODUCT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnProductTypeShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductTypeShift_R.Click
        Try
            If grdProductType_L.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdProductType_R.DataSource, DataTable), CType(grdProductType_L.DataSource, DataTable), grdProductType_L.CurrentRow.Index)
            chkAll("PRODUCT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnProductTypeShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductTypeShiftAll_L.Click
        Try
            MoveByAll(CType(grdProductType_L.DataSource, DataTable), CType(grdProductType_R.DataSource, DataTable))
            chkAll("PRODUCT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnProductTypeShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductTypeShift_L.Click
        Try
            If grdProductType_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdProductType_L.DataSource, DataTable), CType(grdProductType_R.DataSource, DataTable), grdProductType_R.CurrentRow.Index)
            chkAll("PRODUCT")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Sets a category's "all" checkbox to False only when that category's right grid has at least
    ''' one row, and never sets it to True. A name that matches no Case changes nothing.
    ''' </summary>
    Public Sub chkAll(ByVal Name As String)
        Try
            Select Case Name
                Case "CUSTOMER"
                    If Me.grdCustomer_R.RowCount > 0 Then
                        Me.chkAll_Customer.Checked = False
                    End If
                Case "PRODUCT"
                    If Me.grdProductType_R.RowCount > 0 Then
                        Me.chkAll_ProductType.Checked = False
                    End If
                Case "STATUS"
                    If Me.grdStatusProduct_R.RowCount > 0 Then
                        Me.chkAll_Status.Checked = False
                    End If
                Case "PACKAGE"
                    If Me.grdPackage_R.RowCount > 0 Then
                        Me.chkAll_Package.Checked = False
                    End If
                Case "DOCUMENT"
                    If Me.grdDocType_R.RowCount > 0 Then
                        Me.chkAll_DocumentType.Checked = False
                    End If
                Case "SKU"
                    If Me.grdSku_R.RowCount > 0 Then
                        Me.chkAll_Sku.Checked = False
                    End If
                    ' Only the SKU case calls SetnumRows, and it does so whether or not the SKU
                    ' grid has rows.
                    SetnumRows()
            End Select
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Private Sub btnStatusProductShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatusProductShiftAll_R.Click
        Try
            MoveByAll(CType(grdStatusProduct_R.DataSource, DataTable), CType(grdStatusProduct_L.DataSource, DataTable))
            chkAll("STATUS")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnStatusProductShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatusProductShift_R.Click
        Try
            If grdStatusProduct_L.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdStatusProduct_R.DataSource, DataTable), CType(grdStatusProduct_L.DataSource, DataTable), grdStatusProduct_L.CurrentRow.Index)
            chkAll("STATUS")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnStatusProductShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatusProductShiftAll_L.Click
        Try
            MoveByAll(CType(grdStatusProduct_L.DataSource, DataTable), CType(grdStatusProduct_R.DataSource, DataTable))
            chkAll("STATUS")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnStatusProductShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatusProductShift_L.Click
        Try
            If grdStatusProduct_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdStatusProduct_L.DataSource, DataTable), CType(grdStatusProduct_R.DataSource, DataTable), grdStatusProduct_R.CurrentRow.Index)
            chkAll("STATUS")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try

    End Sub

    Private Sub btnPackageShiftAll_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPackageShiftAll_R.Click
        Try
            MoveByAll(CType(grdPackage_R.DataSource, DataTable), CType(grdPackage_L.DataSource, DataTable))
            chkAll("PACKAGE")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnPackageShift_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPackageShift_R.Click
        Try
            If grdPackage_L.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdPackage_R.DataSource, DataTable), CType(grdPackage_L.DataSource, DataTable), grdPackage_L.CurrentRow.Index)
            chkAll("PACKAGE")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnPackageShiftAll_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPackageShiftAll_L.Click
        Try
            ' chkAll runs before the rows leave the right grid, so the package checkbox is cleared
            ' whenever that grid had rows before this click.
            chkAll("PACKAGE")
            MoveByAll(CType(grdPackage_L.DataSource, DataTable), CType(grdPackage_R.DataSource, DataTable))
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnPackageShift_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPackageShift_L.Click
        Try
            If grdPackage_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(CType(grdPackage_L.DataSource, DataTable), CType(grdPackage_R.DataSource, DataTable), grdPackage_R.CurrentRow.Index)
            chkAll("PACKAGE")
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Appends a copy of every source row to the target through ItemArray, which depends on both
    ''' tables having the same columns in the same order, and then empties the source. Example: a
    ''' 3-row source and a 2-row target end as 0 and 5 rows.
    ''' </summary>
    Public Sub MoveByAll(ByVal podtTarget As DataTable, ByVal podtSource As DataTable)
        Dim intIndex As Integer
        Try
            ' An empty source skips the loop, and the Clear after it changes nothing.
            For intIndex = 0 To podtSource.Rows.Count - 1
                ' If Add throws, for example on a duplicate primary key, the rows already copied
                ' stay in the target and the source is not cleared, because Clear is never
                ' reached.
                podtTarget.Rows.Add(podtSource.Rows(intIndex).ItemArray)
            Next
            podtSource.Clear()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies the chosen row's values into the target, then drops it from the source. The copy must
    ''' come first, because the row's values are gone once it is removed. pCurrentRowIndex is a grid
    ''' row index, so it is looked up through the table's DefaultView, which follows the grid's sort.
    ''' Remove takes the row out of the table instead of marking it deleted.
    ''' </summary>
    Public Sub MoveBySelected(ByVal podtTarget As DataTable, ByVal podtSource As DataTable, ByVal pCurrentRowIndex As Integer)
        Try
            ' Stops when the source is empty, so the DefaultView lookups below never run on an
            ' empty table.
            If podtSource.Rows.Count = 0 Then Exit Sub
            podtTarget.Rows.Add(podtSource.DefaultView(pCurrentRowIndex).Row.ItemArray)
            ' Adding to the target leaves the source's view unchanged, so the same index still
            ' points to the row that was just copied.
            podtSource.Rows.Remove(podtSource.DefaultView(pCurrentRowIndex).Row)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Save receives each right grid's table, its table name and the matching "all" checkbox state,
    ''' in this fixed order.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Me.Save(grdCustomer_R.DataSource, "tb_Zone_Customer", chkAll_Customer.Checked)
            Me.Save(grdDocType_R.DataSource, "tb_Zone_DocumentType", chkAll_DocumentType.Checked)
            Me.Save(grdProductType_R.DataSource, "tb_Zone_ProductType", chkAll_ProductType.Checked)
            Me.Save(grdStatusProduct_R.DataSource, "tb_Zone_ItemStatus", chkAll_Status.Checked)
            Me.Save(grdSku_R.DataSource, "tb_Zone_SKU", chkAll_Sku.Checked)
            ' Message 1 is shown only after all five Save calls return, and the form then closes.
            W_MSG_Information_ByIndex(1)
            Me.Close()
        Catch ex As Exception
            ' Any exception from the Save calls shows message 2 and skips Close, so the form stays
            ' open. Saves that finished before the failure are not undone here.
            W_MSG_Information_ByIndex(2)
        End Try
    End Sub


End Class
