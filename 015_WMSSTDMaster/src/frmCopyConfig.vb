' Lets a user pick a target warehouse and user group to go with source values the caller supplies.
' The caller sets WareHouse_Source and UserGroup_Source before showing the form; on load they
' appear as plain text, and both target combos are bound to tables read through the data-layer
' classes. Save copies the two selected index values into the target properties and closes. Cancel
' closes without setting them, so the caller reads the target properties after the form closes.
Imports WMS_STD_Master_Datalayer

Public Class frmCopyConfig
    Private _WareHouse_Source As String
    Public Property WareHouse_Source() As String
        Get
            Return _WareHouse_Source
        End Get
        Set(ByVal value As String)
            _WareHouse_Source = value
        End Set
    End Property
    Private _UserGroup_Source As String
    Public Property UserGroup_Source() As String
        Get
            Return _UserGroup_Source
        End Get
        Set(ByVal value As String)
            _UserGroup_Source = value
        End Set
    End Property
    Private _WareHouse_Index_Target As String
    Public Property WareHouse_Index_Target() As String
        Get
            Return _WareHouse_Index_Target
        End Get
        Set(ByVal value As String)
            _WareHouse_Index_Target = value
        End Set
    End Property
    Private _UserGroup_Index_Target As String
    Public Property UserGroup_Index_Target() As String
        Get
            Return _UserGroup_Index_Target
        End Get
        Set(ByVal value As String)
            _UserGroup_Index_Target = value
        End Set
    End Property

    Private Sub frmCopyConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The source combos only display the caller's strings; they are not bound or checked
        ' against any list.
        cboWareHouse_Source.Text = WareHouse_Source
        cboUserGroup_Source.Text = UserGroup_Source
        LoadUserGroup()
        LoadWareHouse()
    End Sub

    Private Sub LoadUserGroup()

        Dim oclsUG As New se_Group(se_Group.enuOperation_Type.Retrieve_By_Field_And_Status)
        Dim dtt As DataTable

        dtt = New DataTable
        Try
            oclsUG.SelectAll()
            dtt = oclsUG.DataTable

            ' Display and value columns are set before DataSource so the binding uses them as soon
            ' as the table is attached.
            cboUserGroup_Target.DisplayMember = "group_des"
            cboUserGroup_Target.ValueMember = "group_index"
            cboUserGroup_Target.DataSource = dtt
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the local variable does not unbind the combo, which still holds its own
            ' reference to the table.
            dtt = Nothing
            dtt = Nothing
        End Try
    End Sub


    'SELECT AND LOAD WAREHOUSE DATA ACCORDING TO USER

    Private Sub LoadWareHouse()
        Dim ocls_Warehouse As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Retrieve_By_User)
        Dim dtt As New DataTable

        Try

            ' Empty search arguments are passed, so the rows returned depend on the operation type
            ' chosen when the object was constructed.
            ocls_Warehouse.SearchData_Click("", "")

            dtt = ocls_Warehouse.DataTable

            cboWarehouse_Target.Select()

            cboWarehouse_Target.DisplayMember = "Description"
            cboWarehouse_Target.ValueMember = "warehouse_index"

            cboWarehouse_Target.DataSource = dtt

        Catch ex As Exception
            Throw ex
        Finally
            ocls_Warehouse = Nothing
            dtt = Nothing
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Target properties stay as they were before the form opened, normally Nothing.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' SelectedValue is an Object converted implicitly to String, and is Nothing when no item
        ' is selected.
        WareHouse_Index_Target = cboWarehouse_Target.SelectedValue
        UserGroup_Index_Target = cboUserGroup_Target.SelectedValue
        Me.Close()
    End Sub

End Class
