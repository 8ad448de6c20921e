Imports System.Data.SqlClient

Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The packing module's settings dialog (Ctrl+Shift+C on frmPackingView and frmPacking_V2): the
    ''' captions of those screens (config_txtField) and the header texts, visibility and order of their
    ''' item grids (config_DataGridColumn). The caller applies them again once the dialog closes.
    ''' </summary>
    Public Class frmConfigPacking
        Inherits System.Windows.Forms.Form

        ' Each screen with the grid whose columns it configures.
        Public Shared ReadOnly Config_Forms(,) As String = {{"frmPackingView", "grdPackingItem"}, {"frmPacking_V2", "grdItem"}}

        Friend WithEvents grdCaption As System.Windows.Forms.DataGridView
        Friend WithEvents grdColumn As System.Windows.Forms.DataGridView
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Me.grdCaption = New DataGridView With {.Name = "grdCaption", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
            Me.grdColumn = New DataGridView With {.Name = "grdColumn", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
            Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save"}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit"}
            Dim splitter As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
            splitter.Panel1.Controls.Add(grdCaption)
            splitter.Panel2.Controls.Add(grdColumn)
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            buttons.Controls.AddRange(New Control() {btnExit, btnSave})
            Me.Controls.AddRange(New Control() {splitter, buttons})
            Me.ClientSize = New Size(640, 480)
            Me.Name = "frmConfigPacking"
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Text = "Packing Configuration"
        End Sub

        Private Sub frmConfigPacking_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                Dim dtCaption As DataTable = Nothing
                Dim dtColumn As DataTable = Nothing
                For i As Integer = 0 To Config_Forms.GetUpperBound(0)
                    Dim objConfig As New WMS_SM_Formula.config_txtfile
                    objConfig.LoadTextField(Config_Forms(i, 0))
                    If dtCaption Is Nothing Then dtCaption = objConfig.GetDataTable Else dtCaption.Merge(objConfig.GetDataTable)
                    objConfig = New WMS_SM_Formula.config_txtfile
                    objConfig.Loadconfig_DataGridColumn(Config_Forms(i, 0), Config_Forms(i, 1))
                    If dtColumn Is Nothing Then dtColumn = objConfig.GetDataTable Else dtColumn.Merge(objConfig.GetDataTable)
                Next
                dtCaption.AcceptChanges()
                dtColumn.AcceptChanges()
                grdCaption.DataSource = dtCaption
                grdColumn.DataSource = dtColumn
                ' The keys identify the rows; only captions, visibility and order are edited.
                For Each key As String In New String() {"control_txt", "field_name", "Process_Id"}
                    If grdCaption.Columns.Contains(key) Then grdCaption.Columns(key).ReadOnly = True
                Next
                For Each key As String In New String() {"Form_Name", "DataGrid_Name", "Column_Name", "Process_Id"}
                    If grdColumn.Columns.Contains(key) Then grdColumn.Columns(key).ReadOnly = True
                Next
            Catch ex As Exception
                WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Writes the edited rows back in one transaction; none is written when one fails.
        ''' </summary>
        Public Sub SaveConfig(ByVal dtCaption As DataTable, ByVal dtColumn As DataTable)
            Dim db As New WMS_SM_Formula.DBType_SQLServer
            db.connectDB()
            Dim trans As SqlTransaction = db.Connection.BeginTransaction()
            db.SQLServerCommand.Transaction = trans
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
                    db.SetEXEC_TYPE = WMS_SM_Formula.DBType_SQLServer.EXEC.NonQuery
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
                    db.SetEXEC_TYPE = WMS_SM_Formula.DBType_SQLServer.EXEC.NonQuery
                    db.EXEC_Command()
                Next
                trans.Commit()
                dtCaption.AcceptChanges()
                dtColumn.AcceptChanges()
            Catch ex As Exception
                trans.Rollback()
                Throw
            Finally
                db.SQLServerCommand.Transaction = Nothing
                db.disconnectDB()
            End Try
        End Sub

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
            Try
                grdCaption.EndEdit()
                grdColumn.EndEdit()
                SaveConfig(CType(grdCaption.DataSource, DataTable), CType(grdColumn.DataSource, DataTable))
                Me.Close()
            Catch ex As Exception
                WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            Me.Close()
        End Sub

    End Class

End Namespace
