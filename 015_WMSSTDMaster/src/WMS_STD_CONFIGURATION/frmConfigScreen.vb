' Edits the stored screen captions and grid-column settings for the forms and grids listed in the
' (Form_Name, DataGrid_Name) array given to the constructor. On Load, LoadCaptions and LoadColumns
' read each form's caption rows and each grid's column rows through config_txtfile. Each method
' merges its rows into one table, and the two tables are bound to the two grids. Save passes both
' bound tables to SaveConfig, which writes only the rows changed since loading, all in one SQL
' Server transaction. It then marks the rows unchanged so the next Save sends only new edits.
Imports System.Data.SqlClient

Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' A module's settings dialog (Ctrl+Shift+C on its screens): the captions of the given forms
    ''' (config_txtField) and the header texts, visibility and order of their grids' columns
    ''' (config_DataGridColumn). The caller applies them again once the dialog closes.
    ''' frmConfigSalesOrder (029) and frmConfigReserve (027) show it for their screens.
    ''' </summary>
    Public Class frmConfigScreen
        Inherits System.Windows.Forms.Form

        ''' <summary>One row per grid: (Form_Name, DataGrid_Name).</summary>
        Private ReadOnly _Screens As String(,)

        Friend WithEvents grdCaption As System.Windows.Forms.DataGridView
        Friend WithEvents grdColumn As System.Windows.Forms.DataGridView
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        ''' <summary>
        ''' The array is only stored here and is first read when the form loads.
        ''' </summary>
        Public Sub New(ByVal pScreens As String(,))
            _Screens = pScreens
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Dim splitter As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
            Me.grdCaption = New DataGridView With {.Name = "grdCaption", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
            Me.grdColumn = New DataGridView With {.Name = "grdColumn", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
            Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save"}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit"}
            splitter.Panel1.Controls.Add(grdCaption)
            splitter.Panel2.Controls.Add(grdColumn)
            buttons.Controls.Add(btnExit)
            buttons.Controls.Add(btnSave)
            Me.ClientSize = New Size(640, 480)
            Me.Controls.Add(splitter)
            Me.Controls.Add(buttons)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        ''' <summary>The caption rows of every form of the screens, then the column rows of every grid.</summary>
        Public Function LoadCaptions() As DataTable
            Dim dtCaption As DataTable = Nothing
            ' Caption rows belong to a form, not a grid, so each Form_Name is read once: for rows
            ' (frmA, grd1), (frmA, grd2), (frmB, grd1), captions load for frmA and frmB only.
            Dim done As New List(Of String)
            For i As Integer = 0 To _Screens.GetUpperBound(0)
                If done.Contains(_Screens(i, 0)) Then Continue For
                done.Add(_Screens(i, 0))
                Dim objConfig As New config_txtfile
                objConfig.LoadTextField(_Screens(i, 0))
                ' The first loaded table becomes the result and each later one is merged into it;
                ' with an empty array, dtCaption stays Nothing and the AcceptChanges call below
                ' throws.
                If dtCaption Is Nothing Then dtCaption = objConfig.GetDataTable Else dtCaption.Merge(objConfig.GetDataTable)
            Next
            ' Marking every loaded row Unchanged lets SaveConfig treat a row as edited exactly
            ' when its RowState is Modified.
            dtCaption.AcceptChanges()
            Return dtCaption
        End Function

        Public Function LoadColumns() As DataTable
            Dim dtColumn As DataTable = Nothing
            ' Unlike captions, column rows are read once per array row, since each row names its
            ' own grid.
            For i As Integer = 0 To _Screens.GetUpperBound(0)
                Dim objConfig As New config_txtfile
                objConfig.Loadconfig_DataGridColumn(_Screens(i, 0), _Screens(i, 1))
                If dtColumn Is Nothing Then dtColumn = objConfig.GetDataTable Else dtColumn.Merge(objConfig.GetDataTable)
            Next
            dtColumn.AcceptChanges()
            Return dtColumn
        End Function

        Private Sub frmConfigScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                grdCaption.DataSource = LoadCaptions()
                grdColumn.DataSource = LoadColumns()
                ' The keys identify the rows; only captions, visibility and order are edited.
                For Each key As String In New String() {"control_txt", "field_name", "Process_Id"}
                    ' SaveConfig's UPDATE statements match rows on these columns, so an edited key
                    ' would steer the write to another row or to none; Contains skips a key the
                    ' loaded table lacks.
                    If grdCaption.Columns.Contains(key) Then grdCaption.Columns(key).ReadOnly = True
                Next
                For Each key As String In New String() {"Form_Name", "DataGrid_Name", "Column_Name", "Process_Id"}
                    If grdColumn.Columns.Contains(key) Then grdColumn.Columns(key).ReadOnly = True
                Next
            Catch ex As Exception
                ' A failure leaves the dialog open with whatever grid was already bound.
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Writes the edited rows back; the rows stay as they were when any of them fails.
        ''' </summary>
        Public Sub SaveConfig(ByVal dtCaption As DataTable, ByVal dtColumn As DataTable)
            Dim db As New DBType_SQLServer
            db.connectDB()
            ' The command carries this transaction for every UPDATE; the Rollback in the Catch
            ' undoes earlier statements when a later one throws, and the exception is passed on to
            ' the caller.
            Dim trans As SqlTransaction = db.Connection.BeginTransaction()
            db.SQLServerCommand.Transaction = trans
            Try
                For Each row As DataRow In dtCaption.Rows
                    ' Only edited rows are sent; rows the user left alone, and rows in any other
                    ' state, are skipped.
                    If row.RowState <> DataRowState.Modified Then Continue For
                    With db.SQLServerCommand.Parameters
                        .Clear()
                        ' The caption columns go as NVarChar so any Unicode text is kept; the key
                        ' columns go as VarChar.
                        .Add("@control_name_th", SqlDbType.NVarChar, 500).Value = row("control_name_th")
                        .Add("@control_name_eng", SqlDbType.NVarChar, 500).Value = row("control_name_eng")
                        .Add("@control_txt", SqlDbType.VarChar, 500).Value = row("control_txt")
                        .Add("@field_name", SqlDbType.VarChar, 500).Value = row("field_name")
                    End With
                    db.SetSQLString = " UPDATE config_txtField SET control_name_th = @control_name_th, control_name_eng = @control_name_eng " &
                                      " WHERE control_txt = @control_txt AND field_name = @field_name "
                    db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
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
                    ' The column texts, IsUse and Seq are the only values written; the three keys
                    ' select the row.
                    db.SetSQLString = " UPDATE config_DataGridColumn SET Column_Text_Th = @Column_Text_Th, Column_Text_Eng = @Column_Text_Eng, IsUse = @IsUse, Seq = @Seq " &
                                      " WHERE Form_Name = @Form_Name AND DataGrid_Name = @DataGrid_Name AND Column_Name = @Column_Name "
                    db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                    db.EXEC_Command()
                Next
                trans.Commit()
                ' AcceptChanges runs only after Commit, so a failed save leaves the rows Modified
                ' and a retry sends them again.
                dtCaption.AcceptChanges()
                dtColumn.AcceptChanges()
            Catch
                trans.Rollback()
                Throw
            Finally
                db.disconnectDB()
            End Try
        End Sub

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
            Try
                ' EndEdit commits the cell being edited so its value reaches the bound table
                ' before SaveConfig reads the row states.
                grdCaption.EndEdit()
                grdColumn.EndEdit()
                SaveConfig(CType(grdCaption.DataSource, DataTable), CType(grdColumn.DataSource, DataTable))
                ' Message index 1 is the save-complete message named in WMS_MSG_Information_ID.
                W_Language.W_MSG_Information_ByIndex("1")
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            Me.Close()
        End Sub

    End Class

End Namespace
