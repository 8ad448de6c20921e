Imports WMS_STD_Master

Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' Settings of the transport screens: one row of config_Transport per field (volume, weight,
    ''' transport date/time, shipping location). A field whose IsUse is cleared is hidden on the
    ''' manifest and delivery-result screens (tb_TransportManifest.getFieldConfig reads IsUse = 0).
    ''' </summary>
    Public Class frmConfigTransport
        Inherits System.Windows.Forms.Form

        Friend WithEvents grdConfig As System.Windows.Forms.DataGridView
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Me.grdConfig = New DataGridView With {.Name = "grdConfig", .Location = New Point(12, 12), .Size = New Size(460, 260), .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
            Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save", .Location = New Point(306, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(392, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.Controls.AddRange(New Control() {grdConfig, btnSave, btnExit})
            Me.Name = "frmConfigTransport"
            Me.Text = "Transport settings"
            Me.ClientSize = New Size(484, 320)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        Private Sub frmConfigTransport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                grdConfig.DataSource = LoadConfig()
                For Each col As DataGridViewColumn In grdConfig.Columns
                    col.ReadOnly = col.Name <> "IsUse"
                Next
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Public Function LoadConfig() As DataTable
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            oDB.SetSQLString = " SELECT Field_Name, Description, IsUse FROM config_Transport ORDER BY Field_Name "
            oDB.EXEC_DataAdapter()
            Return oDB.GetDataTable
        End Function

        ''' <summary>
        ''' Writes the IsUse of every row back to config_Transport.
        ''' </summary>
        Public Sub SaveConfig(ByVal dtConfig As DataTable)
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            For Each dr As DataRow In dtConfig.Rows
                With oDB.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@IsUse", SqlDbType.Bit).Value = Not IsDBNull(dr("IsUse")) AndAlso CBool(dr("IsUse"))
                    .Add("@Field_Name", SqlDbType.VarChar, 100).Value = dr("Field_Name").ToString
                End With
                oDB.SetSQLString = " UPDATE config_Transport SET IsUse = @IsUse WHERE Field_Name = @Field_Name "
                oDB.SetEXEC_TYPE = WMS_SM_Formula.DBType_SQLServer.EXEC.NonQuery
                oDB.EXEC_Command()
            Next
        End Sub

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
            Try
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
