Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' Settings of the borrow screen (Ctrl+Shift+C when USE_WINDOWNS_CONFIG is on): one row of
    ''' config_Borrow per grid column (Controls_Name). A column whose IsUse is cleared is hidden on
    ''' frmBorrow's item grid (tb_BorrowLocation.getFieldConfig reads IsUse = 0).
    ''' </summary>
    Public Class frmConfigBorrow
        Inherits System.Windows.Forms.Form

        Friend WithEvents grdConfig As System.Windows.Forms.DataGridView
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>The settings table this dialog edits.</summary>
        Protected Overridable ReadOnly Property Config_Table() As String
            Get
                Return "config_Borrow"
            End Get
        End Property

        Private Sub InitializeComponent()
            Me.grdConfig = New DataGridView With {.Name = "grdConfig", .Location = New Point(12, 12), .Size = New Size(460, 260), .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
            Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save", .Location = New Point(306, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(392, 282), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.Controls.AddRange(New Control() {grdConfig, btnSave, btnExit})
            Me.Name = "frmConfigBorrow"
            Me.Text = "Borrow settings"
            Me.ClientSize = New Size(484, 320)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        Private Sub frmConfigBorrow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                grdConfig.DataSource = LoadConfig()
                For Each col As DataGridViewColumn In grdConfig.Columns
                    col.ReadOnly = col.Name <> "IsUse"
                Next
            Catch ex As Exception
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Public Function LoadConfig() As DataTable
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            oDB.SetSQLString = " SELECT Controls_Name, Description, IsUse FROM " & Config_Table & " ORDER BY Controls_Name "
            oDB.EXEC_DataAdapter()
            Return oDB.GetDataTable
        End Function

        ''' <summary>
        ''' Writes the IsUse of every row back to the settings table.
        ''' </summary>
        Public Sub SaveConfig(ByVal dtConfig As DataTable)
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            For Each dr As DataRow In dtConfig.Rows
                With oDB.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@IsUse", SqlDbType.Bit).Value = Not IsDBNull(dr("IsUse")) AndAlso CBool(dr("IsUse"))
                    .Add("@Controls_Name", SqlDbType.VarChar, 100).Value = dr("Controls_Name").ToString
                End With
                oDB.SetSQLString = " UPDATE " & Config_Table & " SET IsUse = @IsUse WHERE Controls_Name = @Controls_Name "
                oDB.SetEXEC_TYPE = WMS_SM_Formula.DBType_SQLServer.EXEC.NonQuery
                oDB.EXEC_Command()
            Next
        End Sub

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
            Try
                grdConfig.EndEdit()
                SaveConfig(CType(grdConfig.DataSource, DataTable))
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                Me.Close()
            Catch ex As Exception
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            Me.Close()
        End Sub

    End Class

    ''' <summary>
    ''' Settings of the return screen: the same dialog over config_BorrowReturn, whose IsUse = 0 rows
    ''' hide columns of frmBorrowReturn's item grid (tb_BorrowReturnLocation.getFieldConfig).
    ''' </summary>
    Public Class frmConfigBorrowReturn
        Inherits frmConfigBorrow

        Protected Overrides ReadOnly Property Config_Table() As String
            Get
                Return "config_BorrowReturn"
            End Get
        End Property

        Public Sub New()
            MyBase.New()
            Me.Name = "frmConfigBorrowReturn"
            Me.Text = "Borrow return settings"
        End Sub

    End Class

End Namespace
