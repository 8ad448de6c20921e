' Lets the current user edit their own column settings for one grid on one form, and save or reset
' them. On load, config_Column fetches the rows for FormName, GridName and WV_UserName and binds
' them to the grid. Save writes every row back through config_Column, and Reset deletes all of
' this user's rows for that grid. Both FormName and GridName must be set before the form loads.
Imports WMS_STD_Formula
Imports WMS_STD_Master

Public Class SetGrid_Column

    Private _FormName As String = ""
    Public Property FormName() As String
        Set(ByVal value As String)
            Me._FormName = value
        End Set
        Get
            Return Me._FormName
        End Get
    End Property

    Private _GridName As String = ""
    Public Property GridName() As String
        Set(ByVal value As String)
            Me._GridName = value
        End Set
        Get
            Return Me._GridName
        End Get
    End Property


    Private Sub SetGrid_Column_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stops the grid from building columns out of the table, so only the columns defined on
        ' the form appear.
        Me.DataGridViewCol.AutoGenerateColumns = False
        Dim dtt As New config_Column
        ' If either name is still empty, no query runs and the grid stays unbound.
        If FormName <> "" And GridName <> "" Then
            dtt.getDataGridColumn_Data(FormName, W_Module.WV_UserName, GridName)
            Me.DataGridViewCol.DataSource = dtt.GetDataTable
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtt As New config_Column
            ' Grid edits have already gone into these bound rows, so each row holds the user's
            ' current values.
            Dim dta As DataTable = DataGridViewCol.DataSource
            Dim Column_Name As String, Column_Header_Name As String, Form_Name As String, DataGrid_Name As String, IsVisible As Integer, Seq As Integer
            For Each dr As DataRow In dta.Rows
                Form_Name = dr("Form_Name").ToString
                DataGrid_Name = dr("DataGrid_Name").ToString
                Column_Name = dr("Column_Name").ToString
                Column_Header_Name = dr("Column_Header_Name").ToString
                ' Val reads leading digits only, so "3a" gives 3 and text with no digits gives 0.
                Seq = Val(dr("Seq"))
                ' Visibility is reduced to 0 or 1: an empty cell or "0" gives 0, and any other
                ' text, such as "1", gives 1.
                If dr("IsVisible").ToString = "" Then
                    IsVisible = 0
                Else
                    IsVisible = IIf(dr("IsVisible").ToString = "0", 0, 1)
                End If
                dtt.Update_DataGridColumn(Form_Name, DataGrid_Name, Column_Name, Column_Header_Name, Seq, IsVisible, W_Module.WV_UserName)
            Next
            W_Language.W_MSG_Information("ปิดหน้าจอเพื่อ Refresh DataGrid")

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        Try
            Dim DataGrid_Name As String
            Dim Form_Name As String
            Dim dtt As New config_Column
            ' The form and grid names are taken from the first row's cells, so Reset needs at
            ' least one loaded row.
            Form_Name = DataGridViewCol.Rows(0).Cells("colForm_Name").Value
            DataGrid_Name = DataGridViewCol.Rows(0).Cells("ColGrid_Name").Value
            Dim Str_Insert As String = ""
            Str_Insert = "DELETE FROM config_DataGridColumn_ByUser WHERE "
            ' Each single quote is doubled so that the value stays inside its SQL string literal.
            Str_Insert += " Form_Name = '" & Form_Name.Replace("'", "''") & "'"
            Str_Insert += " AND DataGrid_Name = '" & DataGrid_Name.Replace("'", "''") & "'"
            Str_Insert += " AND User_Name = '" & W_Module.WV_UserName.Replace("'", "''") & "'"
            dtt.Delete(Str_Insert)

            Call W_Language.W_MSG_Information("ปิดหน้าจอเพื่อ Refresh DataGrid")
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving, so any unsaved edits are lost.
        Me.Close()
    End Sub

End Class
