' Lists, adds and edits the assets held on one location balance. The caller sets
' LocationBalance_Index before showing the form. Load fills the grid through GetAsset, and
' selecting a row copies its serial number, asset number and description into the three text
' boxes. Add and Save send those boxes to tb_AssetLocationBalance and then rebind the grid, so the
' list always shows what was just written. The controls are built in the constructor, and the
' Handles clauses rely on the WithEvents fields below.
Imports System.Data.SqlClient

''' <summary>
''' The assets (serial and asset numbers) kept on one location balance (LocationBalance_Index,
''' set by the caller): lists them from VIEW_AssetLocationBalance, adds one more asset to the
''' balance (tb_AssetLocationBalance.Insert_AssetManagement) and saves the numbers and texts of
''' the chosen one (Update_AssetManagement).
''' </summary>
Public Class frmAssetManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents with their instances created here, so the Handles clauses of this form
    ''' are attached before the constructor places them.
    ''' </summary>
    Friend WithEvents grdAsset As New DataGridView
    Friend WithEvents txtSerial_No As New TextBox
    Friend WithEvents txtAsset_No As New TextBox
    Friend WithEvents txtDescription As New TextBox
    Friend WithEvents btnAdd As New Button
    Friend WithEvents btnSave As New Button
    Friend WithEvents btnExit As New Button

    ''' <summary>
    ''' Must be set before the form loads: GetAsset filters on it, and AddAsset puts each new asset
    ''' on this balance.
    ''' </summary>
    Public Property LocationBalance_Index As String = ""

    ''' <summary>
    ''' The grid is added before the two panels. Docked controls added later are laid out first, so
    ''' the panels claim the top and bottom edges and the grid fills what is left.
    ''' </summary>
    Public Sub New()
        Dim pnlTop As New Panel With {.Dock = DockStyle.Top, .Height = 64}
        Dim pnlBottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Dim lblSerial As New Label With {.Text = "Serial No", .AutoSize = True, .Left = 8, .Top = 10}
        Dim lblAsset As New Label With {.Text = "Asset No", .AutoSize = True, .Left = 220, .Top = 10}
        Dim lblDes As New Label With {.Text = "Description", .AutoSize = True, .Left = 8, .Top = 38}
        txtSerial_No.SetBounds(80, 7, 130, 22)
        txtSerial_No.Name = "txtSerial_No"
        txtAsset_No.SetBounds(290, 7, 130, 22)
        txtAsset_No.Name = "txtAsset_No"
        txtDescription.SetBounds(80, 35, 340, 22)
        txtDescription.Name = "txtDescription"
        pnlTop.Controls.AddRange(New Control() {lblSerial, txtSerial_No, lblAsset, txtAsset_No, lblDes, txtDescription})
        btnAdd.SetBounds(8, 7, 90, 28)
        btnAdd.Text = "Add"
        btnAdd.Name = "btnAdd"
        btnSave.SetBounds(104, 7, 90, 28)
        btnSave.Text = "Save"
        btnSave.Name = "btnSave"
        btnExit.SetBounds(200, 7, 90, 28)
        btnExit.Text = "Exit"
        btnExit.Name = "btnExit"
        pnlBottom.Controls.AddRange(New Control() {btnAdd, btnSave, btnExit})
        With grdAsset
            .Name = "grdAsset"
            .Dock = DockStyle.Fill
            ' Edits go through the text boxes, not the grid. Single full-row selection keeps
            ' CurrentRow as the one asset that Save writes back.
            .ReadOnly = True
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
        Me.Controls.Add(grdAsset)
        Me.Controls.Add(pnlTop)
        Me.Controls.Add(pnlBottom)
        Me.ClientSize = New Size(640, 420)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Asset"
    End Sub

    ''' <summary>The assets of LocationBalance_Index.</summary>
    Public Function GetAsset() As DataTable
        ' The index is sent as a command parameter rather than joined into the WHERE text.
        ' Parameters are cleared first so only this one is bound.
        Dim objAsset As New tb_AssetLocationBalance
        objAsset.SQLServerCommand.Parameters.Clear()
        objAsset.SQLServerCommand.Parameters.AddWithValue("@LocationBalance_Index", LocationBalance_Index)
        objAsset.getAssetData(" WHERE LocationBalance_Index = @LocationBalance_Index")
        Return objAsset.GetDataTable
    End Function

    ''' <summary>
    ''' Rebinding replaces the grid rows. SelectionChanged then refills the text boxes from
    ''' whichever row becomes current.
    ''' </summary>
    Private Sub ShowAsset()
        grdAsset.DataSource = GetAsset()
    End Sub

    Private Sub frmAssetManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowAsset()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rows without a DataRowView behind them are ignored, and the boxes keep their last values.
    ''' </summary>
    Private Sub grdAsset_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAsset.SelectionChanged
        If grdAsset.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataRowView = TryCast(grdAsset.CurrentRow.DataBoundItem, DataRowView)
        If row Is Nothing Then Exit Sub
        txtSerial_No.Text = row("Serial_No").ToString
        txtAsset_No.Text = row("Asset_No").ToString
        txtDescription.Text = row("Description").ToString
    End Sub

    ''' <summary>Adds one asset to the balance, with the numbers typed above.</summary>
    Public Function AddAsset(ByVal pSerial_No As String, ByVal pAsset_No As String, ByVal pDescription As String) As String
        Dim objAsset As New tb_AssetLocationBalance
        With objAsset
            .LocationBalance_Index = LocationBalance_Index
            .Serial_No = pSerial_No
            .Asset_No = pAsset_No
            .Str1 = ""
            .Str2 = ""
            .Str3 = ""
            .Str4 = ""
            .Str5 = ""
            .Description = pDescription
            Return .Insert_AssetManagement()
        End With
    End Function

    ''' <summary>Saves the numbers and description of one asset.</summary>
    Public Sub SaveAsset(ByVal pAssetLocationBalance_Index As String, ByVal pSerial_No As String, ByVal pAsset_No As String, ByVal pDescription As String)
        ' Works on the row named by pAssetLocationBalance_Index. Str1 to Str5 are sent empty here
        ' as well.
        Dim objAsset As New tb_AssetLocationBalance
        With objAsset
            .AssetLocationBalance_Index = pAssetLocationBalance_Index
            .Serial_No = pSerial_No
            .Asset_No = pAsset_No
            .Str1 = ""
            .Str2 = ""
            .Str3 = ""
            .Str4 = ""
            .Str5 = ""
            .Description = pDescription
            .Update_AssetManagement()
        End With
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Only the serial number is required. Message 6 matches MSG_INFORMATION.R0002 and
            ' message 1 matches S0001.
            If txtSerial_No.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(6)
                txtSerial_No.Focus()
                Exit Sub
            End If
            AddAsset(txtSerial_No.Text.Trim, txtAsset_No.Text.Trim, txtDescription.Text.Trim)
            W_Language.W_MSG_Information_ByIndex(1)
            ShowAsset()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Without a current row there is nothing to save. Unlike Add, no field is required
            ' here.
            If grdAsset.CurrentRow Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(77)
                Exit Sub
            End If
            ' The key comes from the selected grid row, and the values come from the text boxes.
            Dim row As DataRowView = CType(grdAsset.CurrentRow.DataBoundItem, DataRowView)
            SaveAsset(row("AssetLocationBalance_Index").ToString, txtSerial_No.Text.Trim, txtAsset_No.Text.Trim, txtDescription.Text.Trim)
            W_Language.W_MSG_Information_ByIndex(1)
            ShowAsset()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
