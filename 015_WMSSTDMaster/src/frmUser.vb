' Builds a dialog in code to add or edit one se_User row, with the stored password kept as an MD5
' hex string. The caller sets SaveType and User_Index before showing it. The Load event runs
' LoadRecord to bind the group list and, on an edit, copy the row into the boxes and private
' fields. The Save button runs SaveRecord, which checks the input, hashes any typed password and
' hands every field to se_User.SaveData. The loaded hash and user_id are carried from LoadRecord
' into that save.
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Add / edit dialog of a program user (se_User through its data class). The password is kept as
''' the MD5 hex text the login compares; left empty on an edit, the user keeps the old one.
''' </summary>
Public Class frmUser
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 0 means add: LoadRecord stops after the group list and SaveRecord uses Insert. Any other
    ''' value loads the row and saves with Update.
    ''' </summary>
    Public SaveType As Integer = 0
    Public User_Index As String = ""
    ''' <summary>
    ''' Holds the loaded hash, so an edit with an empty password box sends it unchanged to SaveData.
    ''' </summary>
    Private _PasswordMD5 As String = ""
    Private _User_Id As String = ""

    Friend WithEvents txtUserName As New TextBox
    Friend WithEvents txtFullName As New TextBox
    Friend WithEvents txtPassword As New TextBox
    Friend WithEvents cboGroup As New ComboBox
    Friend WithEvents btnSave As New Button
    Friend WithEvents btnExit As New Button

    Public Sub New()
        Dim y As Integer = 12
        ' Each pair is a label text and its input. Rows are 28 pixels apart from y = 12, so after
        ' four rows y is 124. That puts the buttons at top 132 and makes the client height 174.
        For Each item As KeyValuePair(Of String, Control) In New KeyValuePair(Of String, Control)() { _
                New KeyValuePair(Of String, Control)("ชื่อผู้ใช้", txtUserName), New KeyValuePair(Of String, Control)("ชื่อ-นามสกุล", txtFullName), _
                New KeyValuePair(Of String, Control)("รหัสผ่าน", txtPassword), New KeyValuePair(Of String, Control)("กลุ่มผู้ใช้", cboGroup)}
            Me.Controls.Add(New Label With {.Text = item.Key, .Left = 12, .Top = y + 3, .Width = 130})
            item.Value.SetBounds(150, y, 260, 22)
            Me.Controls.Add(item.Value)
            y += 28
        Next
        txtUserName.Name = "txtUserName" : txtFullName.Name = "txtFullName" : txtPassword.Name = "txtPassword" : cboGroup.Name = "cboGroup"
        txtPassword.PasswordChar = "*"c
        cboGroup.DropDownStyle = ComboBoxStyle.DropDownList
        btnSave.SetBounds(150, y + 8, 90, 28)
        btnSave.Text = "Save"
        btnExit.SetBounds(246, y + 8, 90, 28)
        btnExit.Text = "Exit"
        Me.Controls.Add(btnSave)
        Me.Controls.Add(btnExit)
        Me.ClientSize = New Size(430, y + 50)
        Me.Text = "ผู้ใช้"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' Esc clicks btnExit, which sets DialogResult to Cancel.
        Me.CancelButton = btnExit
    End Sub

    ''' <summary>Fills the group list and, for an edit, the user's values.</summary>
    Public Sub LoadRecord()
        Dim objGroup As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.SEARCH)
        objGroup.SelectAll()
        cboGroup.DisplayMember = "group_des"
        cboGroup.ValueMember = "group_index"
        ' The list is bound before the user row is read, so the SelectedValue set at the end can
        ' match a group_index.
        cboGroup.DataSource = objGroup.DataTable
        If SaveType = 0 Then Exit Sub
        Dim objDB As New DBType_SQLServer
        objDB.SQLServerCommand.Parameters.Clear()
        objDB.SQLServerCommand.Parameters.AddWithValue("@user_index", User_Index)
        objDB.SetSQLString = "SELECT * FROM se_User WHERE user_index = @user_index"
        objDB.EXEC_DataAdapter()
        ' With no matching row, the boxes stay blank and _User_Id stays empty.
        If objDB.GetDataTable.Rows.Count = 0 Then Exit Sub
        Dim row As DataRow = objDB.GetDataTable.Rows(0)
        txtUserName.Text = row("userName").ToString
        txtFullName.Text = row("userFullName").ToString
        _PasswordMD5 = row("userPasswd").ToString
        _User_Id = row("user_id").ToString
        If Not IsDBNull(row("group_index")) Then cboGroup.SelectedValue = row("group_index").ToString
    End Sub

    ''' <summary>Adds (SaveType 0) or updates (1) the user; False with a message when the name or a new user's password is empty.</summary>
    Public Function SaveRecord() As Boolean
        ' Only the name is trimmed for this test, so a password made of spaces passes and is
        ' hashed.
        If txtUserName.Text.Trim = "" OrElse (SaveType = 0 AndAlso txtPassword.Text = "") Then
            W_Language.W_MSG_Information_ByIndex(74)
            Return False
        End If
        If txtPassword.Text <> "" Then _PasswordMD5 = setPassWD_To_MD5(txtPassword.Text)
        Dim objUser As New WMS_STD_Master_Datalayer.se_User(If(SaveType = 0, WMS_STD_Master_Datalayer.se_User.enuOperation_Type.Insert, WMS_STD_Master_Datalayer.se_User.enuOperation_Type.Update))
        ' With no group selected, an empty string is sent.
        Dim strGroup As String = If(cboGroup.SelectedValue Is Nothing, "", cboGroup.SelectedValue.ToString)
        Return objUser.SaveData(User_Index, _User_Id, strGroup, txtUserName.Text.Trim, _PasswordMD5, txtFullName.Text.Trim, "", "", "", 0)
    End Function

    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        ' MD5 over the UTF-8 bytes gives 16 bytes. BitConverter writes them as hex pairs joined by
        ' hyphens, so bytes AB and 01 give "AB-01". Removing the hyphens gives "AB01", and a full
        ' hash gives 32 characters.
        Dim EncStringBytes() As Byte = New MD5CryptoServiceProvider().ComputeHash(New UTF8Encoding().GetBytes(EncString))
        Return BitConverter.ToString(EncStringBytes).Replace("-", Nothing)
    End Function

    Private Sub frmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadRecord()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' DialogResult OK closes the modal dialog only after a successful save. A False result
            ' or an exception keeps it open.
            If SaveRecord() Then
                W_Language.W_MSG_Information_ByIndex(1)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
