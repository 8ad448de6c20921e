' Reads and writes UI configuration rows in SQL Server through the inherited database helper:
' control labels in config_txtField, menu entries in config_Menu and grid column settings in
' config_DataGridColumn. The three Load methods build a SELECT with single quotes doubled, fill it
' through the inherited adapter path and keep the result in DataTable, which the caller reads
' afterwards. Delete and Insert run a caller-named stored procedure. The two AutoInsert methods
' open the connection, start a transaction, bind parameters on the shared inherited command,
' execute and commit, or roll back on error. Every public method closes the connection in its
' Finally block.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class config_txtfile
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Result of the most recent Load call; each successful load replaces it, while a failed load
    ''' leaves the previous table in place.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _control_name_th As String = ""
    Private _control_name_eng As String = ""

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Property control_name_th() As String
        Get
            Return _control_name_th
        End Get
        Set(ByVal value As String)
            _control_name_th = value
        End Set
    End Property

    Property control_name_eng() As String
        Get
            Return _control_name_eng
        End Get
        Set(ByVal value As String)
            _control_name_eng = value
        End Set
    End Property

    ''' <summary>
    ''' Because the command type is set to StoredProcedure, pstrSQL is expected to be a procedure
    ''' name, not a SELECT or DELETE statement.
    ''' </summary>
    Public Sub Delete(ByVal pstrSQL As String)

        Try
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.E_COMMAND

            connectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether or not the command failed, so the connection opened above is released
            ' on every path.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as Delete; which rows change depends only on the procedure named in pstrSQL.
    ''' </summary>
    Public Sub Insert(ByVal pstrSQL As String)

        Try
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.E_COMMAND

            connectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the config_txtField rows whose field_name equals the given form name;
    ''' AutoInsertControl stores each form's rows under that same field_name.
    ''' </summary>
    Public Sub LoadTextField(ByVal pstrForm_Name As String)

        Dim strSQL As String = ""

        Try

            ' Doubling single quotes keeps the value inside the SQL literal, e.g. a name frmO'Item
            ' becomes 'frmO''Item'.
            strSQL = " SELECT     *   " & _
                     " FROM config_txtField WHERE field_name = '" & Replace(pstrForm_Name, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            ' Assigned only after the adapter run succeeds, so on an exception the previous table
            ' stays.
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Loads the config_Menu rows whose FormSetting matches the given name, using the same quote
    ''' doubling.
    ''' </summary>
    Public Sub LoadMenuPanel(ByVal pstrForm_Name As String)

        Dim strSQL As String = ""

        Try

            strSQL = " SELECT     *   " & _
                     " FROM config_Menu WHERE FormSetting = '" & Replace(pstrForm_Name, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the column settings for one grid on one form; both names must match, the same pair
    ''' AutoInsertDataGridColumn writes as Form_Name and DataGrid_Name.
    ''' </summary>
    Public Sub Loadconfig_DataGridColumn(ByVal pstrForm_Name As String, ByVal pstrDataGrid_Name As String)

        Dim strSQL As String = ""

        Try

            strSQL = " SELECT     *   "
            strSQL += "  FROM config_DataGridColumn"
            strSQL += "           WHERE Form_Name = '" & Replace(pstrForm_Name, "'", "''") & "'"
            strSQL += "   AND DataGrid_Name = '" & Replace(pstrDataGrid_Name, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Adds one config_DataGridColumn row for a grid column with default settings: the header text
    ''' serves as both language labels, IsUse is true, Seq is 0 and IsRequired is false; Process_Id
    ''' is -10 when omitted. No existing-row check is made, so each call adds a row.
    ''' </summary>
    Public Sub AutoInsertDataGridColumn(ByVal pForm as Form, ByVal pGrid as DataGridView, ByVal Column as DataGridViewColumn, Optional ByVal Process_Id as Int32 = -10)
        

        Dim strSQL As String = ""
        Dim Trans As SqlTransaction
        ' Opened outside the Try, so a connection failure is thrown before any transaction exists
        ' and nothing needs rolling back.
        connectDB()

        Trans = Connection.BeginTransaction
        ' ADO.NET requires a command on a connection with an open local transaction to carry that
        ' transaction, or execution throws.
        SQLServerCommand.Transaction = Trans

        Try
            strSQL = " INSERT INTO config_DataGridColumn (Form_Name,DataGrid_Name,Column_Name,Description,Column_Text_Th,Column_Text_Eng,IsUse,Seq,Msg_Th,Msg_En,IsRequired,Process_Id)" 
            strSQL = strSQL & " VALUES (@Form_Name,@DataGrid_Name,@Column_Name,@Description,@Column_Text_Th,@Column_Text_Eng,@IsUse,@Seq,@Msg_Th,@Msg_En,@IsRequired,@Process_Id)"

            With SQLServerCommand
                ' The inherited command object is reused across calls, so earlier parameters are
                ' removed before binding this insert's twelve values.
                .Parameters.Clear()
                .Parameters.Add("@Form_Name", SqlDbType.VarChar, 200).Value = pForm.Name.ToString
                .Parameters.Add("@DataGrid_Name", SqlDbType.VarChar, 200).Value = pGrid.Name.ToString
                .Parameters.Add("@Column_Name", SqlDbType.VarChar, 200).Value = Column.Name
                .Parameters.Add("@Description", SqlDbType.VarChar, 200).Value = ""
                .Parameters.Add("@Column_Text_Th", SqlDbType.VarChar, 200).Value = Column.HeaderText.ToString
                .Parameters.Add("@Column_Text_Eng", SqlDbType.VarChar, 200).Value = Column.HeaderText.ToString
                .Parameters.Add("@IsUse", SqlDbType.Bit, 1).Value = true
                .Parameters.Add("@Seq", SqlDbType.Int, 4).Value = 0
                .Parameters.Add("@Msg_Th", SqlDbType.VarChar, 200).Value = ""
                .Parameters.Add("@Msg_En", SqlDbType.VarChar, 10).Value = ""
                .Parameters.Add("@IsRequired", SqlDbType.Bit, 1).Value = false
                .Parameters.Add("@Process_Id", SqlDbType.Int,4).Value = Process_Id
            End With

            SetSQLString = strSQL
            ' Text, because strSQL is an inline parameterized INSERT rather than a procedure name.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.E_COMMAND

            EXEC_Command()
            ' Committed only after the insert ran without error.
            Trans.Commit()

        Catch ex As Exception
            ' If the rollback itself fails with a SqlException while the transaction still has a
            ' connection, that error is thrown; otherwise the original exception below is
            ' rethrown.
            Try
                Trans.Rollback()
            Catch ex2 As SqlException
                If Not (Trans.Connection Is Nothing) Then
                    Throw ex2
                End If
            End Try
            Throw ex

        Finally
            disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Records a form control in config_txtField. It first makes sure a row exists for the form
    ''' itself, with control_txt and field_name both set to the form name and the labels taken from
    ''' the form caption. It then inserts a row for the control under field_name set to the form
    ''' name. Process_id defaults to -10.
    ''' </summary>
    Public Sub AutoInsertControl(ByVal pControls as Control, ByVal pForm as Form, Optional ByVal Process_id as Int32 = -10)
        Dim strSQL As String = ""
        Dim strSQL2 as string = ""
        
        Dim Trans As SqlTransaction
        connectDB()

        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans

        Try

            ' Compares exact runtime types, so a class derived from TextBox or Panel is not
            ' excluded, while controls of the listed types get no rows at all.
            If (pControls.GetType IsNot GetType(TabControl) And _
                pControls.GetType IsNot GetType(VScrollBar) And _
                pControls.GetType IsNot GetType(HScrollBar) And _
                pControls.GetType IsNot GetType(Panel) And _
                pControls.GetType IsNot GetType(TextBox) And _
                pControls.GetType IsNot GetType(ComboBox) And _
                pControls.GetType IsNot GetType(DataGridView) And _
                pControls.GetType IsNot GetType(SplitContainer) And _
                pControls.GetType IsNot GetType(SplitterPanel)) Then

                strSQL = " SELECT     *     "
                strSQL +=  " FROM  config_txtField " 
                ' Looks for the form's own header row, the one whose control_txt equals its
                ' field_name.
                strSQL += " Where control_txt = '"  & Replace(pForm.Name.ToString, "'", "''") & "' AND field_name ='" & Replace(pForm.Name.ToString, "'", "''") & "'"

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = Trans
                    .CommandText = strSQL
                    ' A timeout of zero lets the check query run without a time limit.
                    .CommandTimeout = 0
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                ' The adapter reuses the same command, so the SELECT runs inside the open
                ' transaction as ADO.NET requires.
                DataAdapter.SelectCommand.Transaction = Trans
                
                DataAdapter.Fill(Ds, "Check")
                If Ds.Tables("Check").Rows.Count = 0 Then
                        strSQL = " INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name, Msg_Th, Msg_En, IsRequired, Process_Id, Visible)" 
                        strSQL = strSQL & " VALUES (@control_txt, @control_name_th, @control_name_eng, @field_name, @Msg_Th, @Msg_En, @IsRequired, @Process_Id, @Visible)"

                        With SQLServerCommand
                        ' Removes any parameters left on the shared command before binding the
                        ' form row's values.
                        .Parameters.Clear()
                        .Parameters.Add("@control_txt", SqlDbType.VarChar, 500).Value = pForm.Name.ToString
                        .Parameters.Add("@control_name_th", SqlDbType.VarChar, 500).Value = pForm.Text.ToString
                        .Parameters.Add("@control_name_eng", SqlDbType.VarChar, 500).Value = pForm.Text.ToString
                        .Parameters.Add("@field_name", SqlDbType.VarChar, 500).Value = pForm.Name.ToString
                        .Parameters.Add("@Msg_Th", SqlDbType.VarChar, 500).Value = ""                  
                        .Parameters.Add("@Msg_En", SqlDbType.VarChar,500).Value = ""                   
                        .Parameters.Add("@IsRequired", SqlDbType.Bit, 1).Value = false
                        .Parameters.Add("@Process_Id", SqlDbType.Int,4).Value = Process_id
                        .Parameters.Add("@Visible", SqlDbType.Bit, 1).Value = true
                        End With

                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.E_COMMAND

                        EXEC_Command()
                End If
                ' The control row is inserted on every call, even if the control was recorded
                ' before, so each call adds another row for it.
                strSQL = " INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name, Msg_Th, Msg_En, IsRequired, Process_Id, Visible)" 
                strSQL = strSQL & " VALUES (@control_txt, @control_name_th, @control_name_eng, @field_name, @Msg_Th, @Msg_En, @IsRequired, @Process_Id, @Visible)"

                With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@control_txt", SqlDbType.VarChar, 500).Value = pControls.Name.ToString
                .Parameters.Add("@control_name_th", SqlDbType.VarChar, 500).Value = pControls.Text.ToString
                .Parameters.Add("@control_name_eng", SqlDbType.VarChar, 500).Value = pControls.Text.ToString
                .Parameters.Add("@field_name", SqlDbType.VarChar, 500).Value = pForm.Name.ToString
                .Parameters.Add("@Msg_Th", SqlDbType.VarChar,500).Value = ""
                .Parameters.Add("@Msg_En", SqlDbType.VarChar, 500).Value = ""
                .Parameters.Add("@IsRequired", SqlDbType.Bit, 1).Value = false
                .Parameters.Add("@Process_Id", SqlDbType.Int,4).Value = Process_id
                .Parameters.Add("@Visible", SqlDbType.Bit, 1).Value = true
                End With

                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.E_COMMAND

                EXEC_Command()
                ' One commit covers both inserts, so the form header row and the control row are
                ' saved or discarded together.
                Trans.Commit()
            End If
            
        Catch ex As Exception
            ' Same rollback handling as in AutoInsertDataGridColumn.
            Try
                Trans.Rollback()
            Catch ex2 As SqlException
                If Not (Trans.Connection Is Nothing) Then
                    Throw ex2
                End If
            End Try
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

End Class
