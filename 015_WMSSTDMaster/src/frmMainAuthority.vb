' Lets an administrator choose which menu items and report items are enabled for one user group in
' one warehouse. On load, the group and warehouse combos are filled and then both grids are loaded
' for the selected pair; the grids read the combos' SelectedValue, so the combos must be bound
' first. A committed change in either combo reloads both grids. Save replaces the stored settings
' for the pair: it deletes them, then inserts one row per grid row, reports first and then menus.
' The report tab is removed on load, but its grid is still loaded and saved.
Imports WMS_STD_Formula

Public Class frmMainAuthority

#Region "Parameter"

    Dim _WareHouse_Index_Copy As String
    Public Property WareHouse_Index_Copy() As String
        Set(ByVal value As String)
            _WareHouse_Index_Copy = value
        End Set
        Get
            Return _WareHouse_Index_Copy
        End Get
    End Property
    Dim _GroupUser_Index_Copy As String
    Public Property GroupUser_Index_Copy() As String
        Set(ByVal value As String)
            _GroupUser_Index_Copy = value
        End Set
        Get
            Return _GroupUser_Index_Copy
        End Get
    End Property

#End Region

#Region "Function"

    ''' <summary>
    ''' Loads every group through SelectAll and reads the result through the DBType_SQLServer cast.
    ''' DisplayMember and ValueMember are set before DataSource, so the combo binds to group_des and
    ''' group_index from the start.
    ''' </summary>
    Private Sub getGroup()
        Dim Class_WH As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.SEARCH)
        Dim DT As New DataTable
        Try
            Class_WH.SelectAll()
            DT = CType(Class_WH, WMS_STD_Formula.DBType_SQLServer).GetDataTable
            cboUserGroup.DisplayMember = "group_des"
            cboUserGroup.ValueMember = "group_index"
            cboUserGroup.DataSource = DT
            cboUserGroup.Select()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Runs the warehouse search with two empty criteria and binds the result. Setting the locals
    ''' to Nothing in Finally only drops these references, because the combo keeps its own reference
    ''' to the bound table.
    ''' </summary>
    Private Sub getWarehouse()
        Dim Class_WH As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.SEARCH)
        Dim DT As New DataTable
        Try
            Class_WH.SearchData_Click("", "")
            DT = Class_WH.DataTable
            cboWarehouse.Select()
            cboWarehouse.DisplayMember = "Description"
            cboWarehouse.ValueMember = "warehouse_index"
            cboWarehouse.DataSource = DT

        Catch ex As Exception
            Throw ex
        Finally
            Class_WH = Nothing
            DT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Both combos need a selected value here; if either SelectedValue is Nothing, ToString throws
    ''' and the exception goes to the caller. Since AutoGenerateColumns is off, the grid shows only
    ''' its designer columns, but save still reads the cells menuItem_index and enable and the row's
    ''' Visible column.
    ''' </summary>
    Public Sub LoadGridMenu()
        Dim Class_Menu As New WMS_STD_Master_Datalayer.se_menuItem_Setting(WMS_STD_Master_Datalayer.se_menuItem_Setting.enuOperation_Type.SEARCH)
        Dim DT As New DataTable
        Try
            Class_Menu.SelectAllJoinByGroupAndWhereIndex(cboUserGroup.SelectedValue.ToString, cboWarehouse.SelectedValue.ToString)
            DT = Class_Menu.DataTable
            grdMenu.DataSource = DT
        Catch ex As Exception
            Throw ex
        Finally
            Class_Menu = Nothing
            DT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as LoadGridMenu, using the report settings for the same group and warehouse
    ''' pair.
    ''' </summary>
    Public Sub LoadGridReport()
        Dim Class_Menu As New WMS_STD_Master_Datalayer.se_reportItem_Setting(WMS_STD_Master_Datalayer.se_reportItem_Setting.enuOperation_Type.SEARCH)
        Dim DT As New DataTable
        Try
            Class_Menu.SelectAllJoinByGroupAndWhereIndex(cboUserGroup.SelectedValue.ToString, cboWarehouse.SelectedValue.ToString)
            DT = Class_Menu.DataTable
            grdReport.DataSource = DT
        Catch ex As Exception
            Throw ex
        Finally
            Class_Menu = Nothing
            DT = Nothing
        End Try
    End Sub

#End Region

#Region "Form Method"

    Private Sub frmMenuManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' AutoGenerateColumns is switched off before any binding, and the combos are filled
            ' before the grids because the grid loads read their SelectedValue.
            grdMenu.AutoGenerateColumns = False
            grdReport.AutoGenerateColumns = False
            getGroup()
            getWarehouse()
            LoadGridMenu()
            LoadGridReport()
            ' The tab is removed only after grdReport has been filled, so btnSave still deletes
            ' and reinserts report settings the user cannot see.
            tbcAuthority.TabPages.Remove(tbpReport)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try

    End Sub

#End Region

#Region "Button Method"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each save deletes and then inserts on its own. If the menu save throws, the report settings
    ''' written just before it remain, and the exception text is shown in the message box.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            saveDatainGrdReport()
            saveDataInGrdMenu()
            W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One ADDNEW object is reused and its properties are overwritten on each pass. Because the
    ''' delete runs before the loop, a grid with zero rows leaves the pair with no menu settings at
    ''' all.
    ''' </summary>
    Private Sub saveDataInGrdMenu()
        Dim DT1 As DataTable
        Dim obj_menuItem_Setting As WMS_STD_Master_Datalayer.se_menuItem_Setting
        Dim obj_menuItem_Setting_Insert As WMS_STD_Master_Datalayer.se_menuItem_Setting
        Try
            DT1 = New DataTable
            obj_menuItem_Setting = New WMS_STD_Master_Datalayer.se_menuItem_Setting(WMS_STD_Master_Datalayer.se_menuItem_Setting.enuOperation_Type.DELETE)

            DT1 = grdMenu.DataSource
            obj_menuItem_Setting.group_index = cboUserGroup.SelectedValue.ToString
            obj_menuItem_Setting.warehouse_index = cboWarehouse.SelectedValue.ToString
            obj_menuItem_Setting.add_by = W_Module.WV_UserName.ToString
            obj_menuItem_Setting.DeleteByGroupAndWareHouse()
            obj_menuItem_Setting_Insert = New WMS_STD_Master_Datalayer.se_menuItem_Setting(WMS_STD_Master_Datalayer.se_menuItem_Setting.enuOperation_Type.ADDNEW)

            With obj_menuItem_Setting_Insert
                For i As Integer = 0 To grdMenu.Rows.Count - 1
                    .warehouse_index = cboWarehouse.SelectedValue.ToString
                    .group_index = cboUserGroup.SelectedValue.ToString
                    .menuItem_index = grdMenu.Rows(i).Cells.Item("menuItem_index").Value.ToString
                    ' The cell value goes through ToString before CBool. "True" or "False"
                    ' converts, but a DBNull cell becomes "" and CBool then throws, which stops
                    ' the loop after the rows already inserted.
                    .Enable = CBool(grdMenu.Rows(i).Cells.Item("enable").Value.ToString)
                    ' The item's own Visible (se_menuItem, listed with it) goes with the right, as frmMain reads it.
                    .Visible = CBool(CType(grdMenu.Rows(i).DataBoundItem, DataRowView).Item("Visible"))
                    .add_by = W_Module.WV_UserName.ToString
                    .Insert()
                Next
            End With

        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Same delete-then-insert flow as the menu save. Here the warehouse goes into WhereHouseIndex,
    ''' and the enabled flag comes from the grid cell named reportEnable.
    ''' </summary>
    Private Sub saveDatainGrdReport()
        Dim DT1 As DataTable
        Dim obj_reportItem_Setting As WMS_STD_Master_Datalayer.se_reportItem_Setting
        Dim obj_reportItem_Setting_Insert As WMS_STD_Master_Datalayer.se_reportItem_Setting

        Try
            DT1 = New DataTable
            obj_reportItem_Setting = New WMS_STD_Master_Datalayer.se_reportItem_Setting(WMS_STD_Master_Datalayer.se_reportItem_Setting.enuOperation_Type.DELETE)

            DT1 = grdReport.DataSource
            obj_reportItem_Setting.group_index = cboUserGroup.SelectedValue.ToString
            obj_reportItem_Setting.WhereHouseIndex = cboWarehouse.SelectedValue.ToString
            obj_reportItem_Setting.add_by = W_Module.WV_UserName.ToString
            obj_reportItem_Setting.DeleteByGroupAndWareHouse()
            obj_reportItem_Setting_Insert = New WMS_STD_Master_Datalayer.se_reportItem_Setting(WMS_STD_Master_Datalayer.se_reportItem_Setting.enuOperation_Type.ADDNEW)
            For i As Integer = 0 To grdReport.Rows.Count - 1
                With obj_reportItem_Setting_Insert
                    .group_index = cboUserGroup.SelectedValue.ToString
                    .WhereHouseIndex = cboWarehouse.SelectedValue.ToString
                    .reportItem_index = grdReport.Rows(i).Cells.Item("reportItem_index").Value.ToString
                    .Enable = CBool(grdReport.Rows(i).Cells.Item("reportEnable").Value.ToString)
                    .add_by = W_Module.WV_UserName.ToString
                    .Insert()
                End With
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Combo Method"

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks an item. Setting SelectedValue in
    ''' code, as btnCopy does, does not reload the grids through this handler.
    ''' </summary>
    Private Sub cboUserGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUserGroup.SelectionChangeCommitted
        Try
            LoadGridMenu()
            LoadGridReport()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region "Copy Config"

    ''' <summary>
    ''' The dialog receives the display texts of the current warehouse and group, not their indexes.
    ''' After it closes, an empty target index leaves that combo unchanged.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim frmCopyConfig As New frmCopyConfig

        With frmCopyConfig
            .WareHouse_Source = cboWarehouse.Text
            .UserGroup_Source = cboUserGroup.Text
            .ShowDialog()
            If .WareHouse_Index_Target <> "" Then
                cboWarehouse.SelectedValue = .WareHouse_Index_Target
            End If
            If .UserGroup_Index_Target <> "" Then
                cboUserGroup.SelectedValue = .UserGroup_Index_Target
            End If
            ' ShowDialog does not dispose the form when it closes, so the dialog is disposed here
            ' after its target values have been read.
            .Dispose()
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Repeats the work of LoadGridMenu and LoadGridReport inline, without a Try. Any failure in
    ''' the query or in reading SelectedValue leaves this event handler unhandled.
    ''' </summary>
    Private Sub cboWarehouse_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWarehouse.SelectionChangeCommitted
        Dim dt As New DataTable
        Dim dtreport As New DataTable

        Dim class_menuitem_setting As New WMS_STD_Master_Datalayer.se_menuItem_Setting(WMS_STD_Master_Datalayer.se_menuItem_Setting.enuOperation_Type.SEARCH)
        Dim class_reportitem_setting As New WMS_STD_Master_Datalayer.se_reportItem_Setting(WMS_STD_Master_Datalayer.se_reportItem_Setting.enuOperation_Type.SEARCH)

        class_menuitem_setting.SelectAllJoinByGroupAndWhereIndex(cboUserGroup.SelectedValue.ToString, cboWarehouse.SelectedValue.ToString)
        dt = class_menuitem_setting.DataTable
        grdMenu.DataSource = dt

        class_reportitem_setting.SelectAllJoinByGroupAndWhereIndex(cboUserGroup.SelectedValue.ToString, cboWarehouse.SelectedValue.ToString)
        dtreport = class_reportitem_setting.DataTable
        grdReport.DataSource = dtreport
    End Sub

    ''' <summary>
    ''' Writes the checkbox state into the Enable column of every row of the bound table, so
    ''' unchecking clears every row. The grid shows the change through its binding, and the
    ''' assignment to DT needs DataSource to be a DataTable.
    ''' </summary>
    Private Sub chkAll_Menu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll_Menu.CheckedChanged
        Dim DT As New DataTable
        DT = grdMenu.DataSource
        For Each Datarow As DataRow In DT.Rows
            Datarow.Item("Enable") = chkAll_Menu.Checked
        Next
    End Sub
    ''' <summary>
    ''' Works like chkAll_Menu but on the report table. It writes the table column Enable, which the
    ''' grid cell named reportEnable displays and which the save reads back.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll_Report.CheckedChanged
        Dim DT As New DataTable
        DT = grdReport.DataSource
        For Each Datarow As DataRow In DT.Rows
            Datarow.Item("Enable") = chkAll_Report.Checked
        Next
    End Sub
End Class
