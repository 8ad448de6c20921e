' Shows the config_Invoice key/value rows in an editable grid and writes changed values back. Load
' binds the table from LoadConfig to the grid and locks the key column, so only values can change.
' Save commits any open grid edit, then SaveConfig updates only the modified rows inside one
' transaction and accepts the changes on success. Errors from either step are shown through
' W_Language and are not passed to the caller.
Imports System.Data.SqlClient

Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>
    ''' The invoice module's settings dialog (Ctrl+Shift+C on frmInvoice / frmInvoiceView): the rows of
    ''' config_Invoice (Config_Key, Config_Value) that config_Invoice.LoadConfig_Invoice reads. Only the values
    ''' are edited; the caller applies the screen's captions again once the dialog closes.
    ''' </summary>
    Public Class frmConfigBillingInvoice
        Inherits System.Windows.Forms.Form

        Friend WithEvents grdConfig As DataGridView
        Friend WithEvents btnSave As Button
        Friend WithEvents btnExit As Button

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            grdConfig = New DataGridView
            btnSave = New Button
            btnExit = New Button
            Dim pnlButton As New FlowLayoutPanel
            CType(grdConfig, System.ComponentModel.ISupportInitialize).BeginInit()
            SuspendLayout()
            grdConfig.Name = "grdConfig"
            grdConfig.Dock = DockStyle.Fill
            grdConfig.AllowUserToAddRows = False
            grdConfig.AllowUserToDeleteRows = False
            btnSave.Name = "btnSave"
            btnSave.Text = "Save"
            btnExit.Name = "btnExit"
            btnExit.Text = "Exit"
            pnlButton.Dock = DockStyle.Bottom
            pnlButton.FlowDirection = FlowDirection.RightToLeft
            pnlButton.Height = 36
            pnlButton.Controls.Add(btnExit)
            pnlButton.Controls.Add(btnSave)
            ClientSize = New Size(520, 360)
            Controls.Add(grdConfig)
            Controls.Add(pnlButton)
            Name = "frmConfigBillingInvoice"
            StartPosition = FormStartPosition.CenterParent
            Text = "Invoice Configuration"
            CType(grdConfig, System.ComponentModel.ISupportInitialize).EndInit()
            ResumeLayout(False)
        End Sub

        Private Sub frmConfigBillingInvoice_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                grdConfig.DataSource = LoadConfig()
                ' Columns("Config_Key") exists only after DataSource is set. Locking it keeps the
                ' key that SaveConfig's WHERE clause matches on unchanged.
                grdConfig.Columns("Config_Key").ReadOnly = True
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        ''' <summary>The module's configuration rows, by key.</summary>
        Public Function LoadConfig() As DataTable
            Dim db As New DBType_SQLServer
            db.SetSQLString = " SELECT Config_Key, Config_Value FROM config_Invoice ORDER BY Config_Key "
            db.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Try
                db.connectDB()
                db.EXEC_DataAdapter()
                ' The connection is closed in Finally whether the fill succeeds or throws, and the
                ' exception reaches the Load handler.
                Return db.GetDataTable
            Finally
                db.disconnectDB()
            End Try
        End Function

        ''' <summary>Writes the edited values back; none is written when one of them fails.</summary>
        Public Sub SaveConfig(ByVal dtConfig As DataTable)
            Dim db As New DBType_SQLServer
            db.connectDB()
            ' The transaction is attached to the shared command before the loop, so every UPDATE
            ' runs inside it.
            Dim trans As SqlTransaction = db.Connection.BeginTransaction
            db.SQLServerCommand.Transaction = trans
            Try
                For Each row As DataRow In dtConfig.Rows
                    ' Unchanged rows are skipped, so a save with no edits writes nothing.
                    If row.RowState <> DataRowState.Modified Then Continue For
                    With db.SQLServerCommand.Parameters
                        ' Clearing is needed because the same command object is reused for every
                        ' row.
                        .Clear()
                        .Add("@Config_Value", SqlDbType.NVarChar, 500).Value = row("Config_Value")
                        .Add("@Config_Key", SqlDbType.VarChar, 100).Value = row("Config_Key")
                    End With
                    db.SetSQLString = " UPDATE config_Invoice SET Config_Value = @Config_Value WHERE Config_Key = @Config_Key "
                    db.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
                    db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    db.EXEC_Command()
                Next
                trans.Commit()
                ' AcceptChanges runs only after Commit, so after a failure the rows stay Modified
                ' and a retry sends them again.
                dtConfig.AcceptChanges()
            Catch
                trans.Rollback()
                ' A bare Throw keeps the original exception for btnSave_Click to report.
                Throw
            Finally
                db.disconnectDB()
            End Try
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            Try
                ' Both calls push a value still being typed into the DataTable. Without them that
                ' row would not be Modified and would be skipped.
                grdConfig.EndEdit()
                BindingContext(grdConfig.DataSource).EndCurrentEdit()
                SaveConfig(CType(grdConfig.DataSource, DataTable))
                W_Language.W_MSG_Information_ByIndex("1")
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
            Me.Close()
        End Sub
    End Class
End Namespace
