Imports System.Data.SqlClient

Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>
    ''' The memo module's settings dialog (Ctrl+Shift+C on frmMemoMain / frmMemoView): the caption rows
    ''' (config_txtField) and grid-column rows (config_DataGridColumn: header texts, visibility, order) of the
    ''' memo screens, which W_Language reads. The caller applies them again once the dialog closes.
    ''' </summary>
    Public Class frmConfigBillingMemo
        Inherits System.Windows.Forms.Form

        ''' <summary>The memo screens whose rows this dialog edits.</summary>
        Public Shared ReadOnly Config_Form_Names As String() = {"frmMemoMain", "frmMemoView"}

        Friend WithEvents grdCaption As DataGridView
        Friend WithEvents grdColumn As DataGridView
        Friend WithEvents btnSave As Button
        Friend WithEvents btnExit As Button

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            grdCaption = New DataGridView
            grdColumn = New DataGridView
            btnSave = New Button
            btnExit = New Button
            Dim splitter As New SplitContainer
            Dim pnlButton As New FlowLayoutPanel
            CType(grdCaption, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(grdColumn, System.ComponentModel.ISupportInitialize).BeginInit()
            SuspendLayout()
            For Each grid As DataGridView In New DataGridView() {grdCaption, grdColumn}
                grid.Dock = DockStyle.Fill
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
            Next
            grdCaption.Name = "grdCaption"
            grdColumn.Name = "grdColumn"
            splitter.Dock = DockStyle.Fill
            splitter.Orientation = Orientation.Horizontal
            splitter.Panel1.Controls.Add(grdCaption)
            splitter.Panel2.Controls.Add(grdColumn)
            btnSave.Name = "btnSave"
            btnSave.Text = "Save"
            btnExit.Name = "btnExit"
            btnExit.Text = "Exit"
            pnlButton.Dock = DockStyle.Bottom
            pnlButton.FlowDirection = FlowDirection.RightToLeft
            pnlButton.Height = 36
            pnlButton.Controls.Add(btnExit)
            pnlButton.Controls.Add(btnSave)
            ClientSize = New Size(640, 480)
            Controls.Add(splitter)
            Controls.Add(pnlButton)
            Name = "frmConfigBillingMemo"
            StartPosition = FormStartPosition.CenterParent
            Text = "Memo Configuration"
            CType(grdCaption, System.ComponentModel.ISupportInitialize).EndInit()
            CType(grdColumn, System.ComponentModel.ISupportInitialize).EndInit()
            ResumeLayout(False)
        End Sub

        Private Sub frmConfigBillingMemo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                grdCaption.DataSource = LoadRows(" SELECT * FROM config_txtField WHERE field_name IN (@Form1, @Form2) ORDER BY field_name, control_txt ")
                grdColumn.DataSource = LoadRows(" SELECT * FROM config_DataGridColumn WHERE Form_Name IN (@Form1, @Form2) ORDER BY Form_Name, DataGrid_Name, Seq ")
                ' The keys identify the rows; only captions, visibility and order are edited.
                For Each key As String In New String() {"control_txt", "field_name", "Process_Id"}
                    If grdCaption.Columns.Contains(key) Then grdCaption.Columns(key).ReadOnly = True
                Next
                For Each key As String In New String() {"Form_Name", "DataGrid_Name", "Column_Name", "Process_Id"}
                    If grdColumn.Columns.Contains(key) Then grdColumn.Columns(key).ReadOnly = True
                Next
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        ''' <summary>Rows of the memo screens (@Form1, @Form2 = Config_Form_Names).</summary>
        Public Function LoadRows(ByVal pstrSQL As String) As DataTable
            Dim db As New DBType_SQLServer
            With db.SQLServerCommand.Parameters
                .Clear()
                .Add("@Form1", SqlDbType.VarChar, 200).Value = Config_Form_Names(0)
                .Add("@Form2", SqlDbType.VarChar, 200).Value = Config_Form_Names(1)
            End With
            db.SetSQLString = pstrSQL
            db.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            Try
                db.connectDB()
                db.EXEC_DataAdapter()
                Return db.GetDataTable
            Finally
                db.disconnectDB()
            End Try
        End Function

        ''' <summary>Writes the edited rows back; none is written when one of them fails.</summary>
        Public Sub SaveConfig(ByVal dtCaption As DataTable, ByVal dtColumn As DataTable)
            Dim db As New DBType_SQLServer
            db.connectDB()
            Dim trans As SqlTransaction = db.Connection.BeginTransaction
            db.SQLServerCommand.Transaction = trans
            db.SetCommandType = DBType_SQLServer.enuCommandType.SQLString
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Try
                For Each row As DataRow In dtCaption.Rows
                    If row.RowState <> DataRowState.Modified Then Continue For
                    With db.SQLServerCommand.Parameters
                        .Clear()
                        .Add("@control_name_th", SqlDbType.NVarChar, 500).Value = row("control_name_th")
                        .Add("@control_name_eng", SqlDbType.NVarChar, 500).Value = row("control_name_eng")
                        .Add("@control_txt", SqlDbType.VarChar, 500).Value = row("control_txt")
                        .Add("@field_name", SqlDbType.VarChar, 500).Value = row("field_name")
                    End With
                    db.SetSQLString = " UPDATE config_txtField SET control_name_th = @control_name_th, control_name_eng = @control_name_eng " & _
                                      " WHERE control_txt = @control_txt AND field_name = @field_name "
                    db.EXEC_Command()
                Next
                For Each row As DataRow In dtColumn.Rows
                    If row.RowState <> DataRowState.Modified Then Continue For
                    With db.SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Column_Text_Th", SqlDbType.NVarChar, 200).Value = row("Column_Text_Th")
                        .Add("@Column_Text_Eng", SqlDbType.NVarChar, 200).Value = row("Column_Text_Eng")
                        .Add("@IsUse", SqlDbType.Bit).Value = row("IsUse")
                        .Add("@Seq", SqlDbType.Int).Value = row("Seq")
                        .Add("@Form_Name", SqlDbType.VarChar, 200).Value = row("Form_Name")
                        .Add("@DataGrid_Name", SqlDbType.VarChar, 200).Value = row("DataGrid_Name")
                        .Add("@Column_Name", SqlDbType.VarChar, 200).Value = row("Column_Name")
                    End With
                    db.SetSQLString = " UPDATE config_DataGridColumn SET Column_Text_Th = @Column_Text_Th, Column_Text_Eng = @Column_Text_Eng, IsUse = @IsUse, Seq = @Seq " & _
                                      " WHERE Form_Name = @Form_Name AND DataGrid_Name = @DataGrid_Name AND Column_Name = @Column_Name "
                    db.EXEC_Command()
                Next
                trans.Commit()
                dtCaption.AcceptChanges()
                dtColumn.AcceptChanges()
            Catch
                trans.Rollback()
                Throw
            Finally
                db.disconnectDB()
            End Try
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            Try
                grdCaption.EndEdit()
                grdColumn.EndEdit()
                SaveConfig(CType(grdCaption.DataSource, DataTable), CType(grdColumn.DataSource, DataTable))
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
