' A dialog that loads one settings table into a grid and writes each row's IsUse flag back to that
' table. Only a derived class can call the constructor, which fixes the table, its key column, the
' form name and the caption, and builds the controls. On Load, LoadConfig fills the grid and every
' column except IsUse is locked. Save first ends the grid edit, then runs SaveConfig over the
' bound DataTable one row at a time, shows a message and closes the form. An error in load or save
' is shown as a message and the form stays open.
Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' A module's field settings dialog: one row of its settings table per field (the key column,
    ''' Description, IsUse); only IsUse is edited, and a field whose IsUse is cleared is hidden on the
    ''' module's screens. frmConfigTransport (031) and frmConfigBorrow / frmConfigBorrowReturn (036)
    ''' are this dialog over their tables.
    ''' </summary>
    Public Class frmConfigIsUse
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' These are set once in the constructor and used by both the SELECT and the UPDATE
        ''' statements.
        ''' </summary>
        Private ReadOnly _Table As String
        Private ReadOnly _KeyColumn As String

        Friend WithEvents grdConfig As System.Windows.Forms.DataGridView
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Protected Sub New(ByVal pTable As String, ByVal pKeyColumn As String, ByVal pName As String, ByVal pTitle As String)
            _Table = pTable
            _KeyColumn = pKeyColumn
            ' Rows cannot be added or deleted, so every grid row is a row that was loaded from the
            ' table and that the UPDATE can match by its key.
            Me.grdConfig = New DataGridView With {.Name = "grdConfig", .Location = New Point(12, 12), .Size = New Size(460, 260), .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
            Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save", .Location = New Point(306, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(392, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.Controls.AddRange(New Control() {grdConfig, btnSave, btnExit})
            Me.Name = pName
            Me.Text = pTitle
            Me.ClientSize = New Size(484, 320)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        Private Sub frmConfigIsUse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                grdConfig.DataSource = LoadConfig()
                For Each col As DataGridViewColumn In grdConfig.Columns
                    ' The columns come from the SELECT, so only the column named exactly IsUse can
                    ' be edited; the key and Description columns stay read-only.
                    col.ReadOnly = col.Name <> "IsUse"
                Next
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Public Function LoadConfig() As DataTable
            Dim oDB As New DBType_SQLServer
            oDB.SetSQLString = " SELECT " & _KeyColumn & ", Description, IsUse FROM " & _Table & " ORDER BY " & _KeyColumn
            oDB.EXEC_DataAdapter()
            Return oDB.GetDataTable
        End Function

        ''' <summary>
        ''' Writes the IsUse of every row back to the settings table.
        ''' </summary>
        Public Sub SaveConfig(ByVal dtConfig As DataTable)
            Dim oDB As New DBType_SQLServer
            For Each dr As DataRow In dtConfig.Rows
                With oDB.SQLServerCommand.Parameters
                    ' The same command object is used for every row, so its parameters are cleared
                    ' first; otherwise Add would put a second @IsUse and @Key on it.
                    .Clear()
                    ' An empty (DBNull) IsUse is saved as False.
                    .Add("@IsUse", SqlDbType.Bit).Value = Not IsDBNull(dr("IsUse")) AndAlso CBool(dr("IsUse"))
                    .Add("@Key", SqlDbType.VarChar, 100).Value = dr(_KeyColumn).ToString
                End With
                oDB.SetSQLString = " UPDATE " & _Table & " SET IsUse = @IsUse WHERE " & _KeyColumn & " = @Key "
                oDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                oDB.EXEC_Command()
            Next
        End Sub

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
            Try
                ' This pushes a pending checkbox edit into the DataTable; without it, the last
                ' cell the user clicked could be saved with its old value.
                grdConfig.EndEdit()
                SaveConfig(CType(grdConfig.DataSource, DataTable))
                W_Language.W_MSG_Information_ByIndex(1)
                Me.Close()
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            Me.Close()
        End Sub

    End Class

End Namespace
