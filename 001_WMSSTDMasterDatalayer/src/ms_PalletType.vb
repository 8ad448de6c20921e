' Reads and writes pallet type master rows in ms_PalletType through the inherited SQL Server
' helper, and adds a stock balance row for each new pallet type. Every database method runs the
' same cycle. It sets the SQL text, and where used the parameters, on the shared SQLServerCommand,
' then calls connectDB and runs EXEC_DataAdapter or EXEC_Command. It copies the result into
' DataTable or ScalarOutput and calls disconnectDB in Finally. Rows are deleted softly by setting
' status_id to -1, and the listing queries skip such rows. The operation type given to the
' constructor decides whether SaveData inserts or updates.
Imports WMS_STD_Formula
Public Class ms_PalletType
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "  PUBLIC PROPERTY "
    ''' <summary>
    ''' Each query method replaces this with the helper's GetDataTable result, so a caller reads
    ''' DataTable after the call returns.
    ''' </summary>
    Private _dataTable As New System.Data.DataTable
    Public ReadOnly Property DataTable() As System.Data.DataTable

        Get

            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Holds the count that the last isChckID or isExistID call returned as text. It stays Nothing
    ''' until one of them runs.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Key matched by Update_Master and Delete_Master. On an ADDNEW save, SaveData replaces it with
    ''' a generated value, whatever index the caller passed.
    ''' </summary>
    Private _palletType_Index As String
    Public Property PalletType_Index() As String

        Get
            Return _palletType_Index
        End Get
        Set(ByVal Value As String)
            _palletType_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string. If SaveData supplies a blank Id, Insert_Master still sees it as
    ''' blank and generates one.
    ''' </summary>
    Private _palletType_Id As String = ""
    Public Property PalletType_Id() As String

        Get
            Return _palletType_Id
        End Get
        Set(ByVal Value As String)
            _palletType_Id = Value
        End Set
    End Property
    Private _pallet_Name As String = ""
    Public Property Pallet_Name() As String

        Get
            Return _pallet_Name
        End Get
        Set(ByVal Value As String)
            _pallet_Name = Value
        End Set
    End Property
    Private _stock_Qty As Integer
    Public Property Stock_Qty() As Integer

        Get
            Return _stock_Qty
        End Get
        Set(ByVal Value As Integer)
            _stock_Qty = Value
        End Set
    End Property

    Private _pallet_Remain As Integer
    Public Property Pallet_Remain() As Integer

        Get
            Return _pallet_Remain
        End Get
        Set(ByVal Value As Integer)
            _pallet_Remain = Value
        End Set
    End Property
    Private _DamageQty As Integer
    Public Property DamageQty() As Integer

        Get
            Return _DamageQty
        End Get
        Set(ByVal Value As Integer)
            _DamageQty = Value
        End Set
    End Property

    Private _add_by As String
    Public Property Add_by() As String

        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Private _add_date As Date
    Public Property Add_date() As Date

        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer

        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String

        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date
    Public Property Update_date() As Date

        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property Update_branch() As Integer

        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Private _PalletType_Location_Index As String
    ''' <summary>
    ''' Has no property, so only SaveData sets it. Insert_Master and Update_Master both write it.
    ''' </summary>
    Private _Wight_Standard As Double
    ''' <summary>
    ''' Fixed by the constructor. SaveData branches on it, and only ADDNEW (also reachable as
    ''' INSERT) and UPDATE lead to a write.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

    ''' <summary>
    ''' No member changes the operation type afterwards, so switching from inserting to updating
    ''' needs a new instance.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' With an empty ColumnName, this loads the listing columns, including Wight_Standard, of every
    ''' pallet type whose status_id is not -1 into DataTable.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim vSQLString_Select As String = ""
        Dim vSQLString_Where As String = ""


        Try


            If ColumnName = "" Then

                vSQLString_Select = " SELECT     PT.PalletType_Index, PT.PalletType_Id,PT.Pallet_Name,PT.Stock_Qty,PT.Pallet_Remain ,PT.DamageQty ,PT.Wight_Standard" & _
                                    " FROM       ms_PalletType PT   " & _
                                    " where PT.status_id != -1"

                vSQLString_Where = ""

            Else


            End If

            SetSQLString() = vSQLString_Select & vSQLString_Where
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when connectDB or the query throws, so the connection is closed on every
            ' path before the exception reaches the caller.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads every column of the active rows whose palletType_Id equals the filter, so the match is
    ''' on the Id and not on the index. Each single quote is doubled to keep the value inside the
    ''' SQL literal: A'B becomes 'A''B'.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Try

            Dim vSQLString_Select As String = " SELECT     *    FROM       ms_PalletType "
            Dim vSQLString_Where As String = ""

            vSQLString_Where = vSQLString_Where & " WHERE  ms_PalletType.palletType_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString() = vSQLString_Select & vSQLString_Where

            Call connectDB()
            Call EXEC_DataAdapter()

            _dataTable = Me.GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataTable with the index, name and Pallet_Remain of each pallet type whose status_id
    ''' is not -1.
    ''' </summary>
    Public Sub getPalletType()
        Dim vBIQuery As String = ""

        Try

            vBIQuery = "  SELECT  ms_PalletType.PalletType_Index,  ms_PalletType.Pallet_Name,ms_PalletType.Pallet_Remain "
            vBIQuery = vBIQuery & " FROM     ms_PalletType  "
            vBIQuery = vBIQuery & " WHERE status_id != -1 "

            SetSQLString() = vBIQuery
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same status filter as getPalletType but returns only index and name.
    ''' </summary>
    Public Sub SelectpalletType(ByVal pallettype As String)
        Dim vSQLString_Select As String = ""
        Dim vSQLString_Where As String = ""

        Try

            vSQLString_Select = " SELECT   PalletType_Index, Pallet_Name    FROM       ms_PalletType "
            vSQLString_Where = " where status_id != -1"


            SetSQLString() = vSQLString_Select & vSQLString_Where
            Call connectDB()
            Call EXEC_DataAdapter()

            _dataTable = Me.GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' With an empty ColumnName, this selects all columns of the pallet type with the given index.
    ''' It does not test status_id, so a soft-deleted row is still returned.
    ''' </summary>
    Public Sub SearchPalletType(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal PalletType_Index As String)

        Dim vSQLString_Select As String = ""
        Dim vSQLString_Where As String = ""
        Try


            If ColumnName = "" Then

                vSQLString_Select = "SELECT     *    FROM ms_PalletType" & " where PalletType_Index ='" & Replace(PalletType_Index, "'", "''") & "'"

                vSQLString_Where = pFilterValue
            Else

            End If

            SetSQLString() = vSQLString_Select & vSQLString_Where
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Counts active rows with this Id. The helper gives the count as text, so "0" or a blank
    ''' result means False and anything else True. For example, one live row yields "1" and
    ''' therefore True. Rows soft-deleted to status_id -1 are not counted, so their Id can be used
    ''' again.
    ''' </summary>
    Public Function isChckID(ByVal _PalletType_Id As String) As Boolean
        Dim vBIQuery As String

        Try

            vBIQuery = " select count(*) from ms_PalletType where PalletType_Id = @PalletType_Id and status_id <> -1 "

            ' SQLServerCommand is shared by every method here, so its parameters are cleared
            ' first. Otherwise the previous call's parameters would still be attached.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@PalletType_Id", SqlDbType.VarChar, 15).Value = _PalletType_Id
            SetSQLString() = vBIQuery
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            ' Selects scalar execution for EXEC_Command; its single value is then read through
            ' GetScalarOutput.
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Scalar
            Call connectDB()
            Call EXEC_Command()

            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Writes the master row, then a row in tb_PalletType_Location_Balance whose quantity starts
    ''' from the stock quantity. It relies on SaveData having filled the fields first, including the
    ''' generated index. It returns True once both commands have run, and any failure is rethrown
    ''' rather than turned into False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
        Dim vsql As String
        Dim vSQLString_Where As String = ""



        Dim palletType_Location_Index As String = ""
        Try
            ''' !!!!!!!!!  ***   Main   ***     !!!!!!!!!!!!!!!
            If Trim(_palletType_Id) = "" Then
                ' Reached only for a blank or all-space Id. getSys_ID then supplies the Id that is
                ' stored.
                Dim objAutoNumber_PalletType_Id As WMS_STD_Formula.Sy_AutoNumber
                objAutoNumber_PalletType_Id = New WMS_STD_Formula.Sy_AutoNumber
                _palletType_Id = objAutoNumber_PalletType_Id.getSys_ID("palletType_Id")
                _palletType_Id = _palletType_Id
                objAutoNumber_PalletType_Id = Nothing
            End If

            vsql = " insert into ms_PalletType (palletType_Index,palletType_Id,pallet_Name,stock_Qty,pallet_Remain,DamageQty,Wight_Standard,add_by,add_date,add_branch) "
            ' add_date comes from the server's getdate(), not from the client clock.
            vsql += " values (@palletType_Index,@palletType_Id ,@pallet_Name,@stock_Qty,@pallet_Remain,@DamageQty,@Wight_Standard,@add_by,getdate(),@add_branch)"
            vsql = vsql
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@palletType_Index", SqlDbType.VarChar, 13).Value = _palletType_Index
                .Parameters.Add("@palletType_Id", SqlDbType.VarChar, 50).Value = _palletType_Id
                .Parameters.Add("@pallet_Name", SqlDbType.VarChar, 100).Value = _pallet_Name
                .Parameters.Add("@stock_Qty", SqlDbType.Int).Value = _stock_Qty
                .Parameters.Add("@pallet_Remain", SqlDbType.Int).Value = _pallet_Remain
                .Parameters.Add("@DamageQty", SqlDbType.Int).Value = _DamageQty
                .Parameters.Add("@Wight_Standard", SqlDbType.Float).Value = _Wight_Standard
                ' The audit user and branch come from the W_Module globals, not from the Add_by or
                ' Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString() = vsql
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()
            ''''''''''  !!!!!!!!!! *** END Main ***     !!!!!!!!!!!!!!!


            '  ''''''''''''' !!!!!!!!!!! *** Tranfer Master to Location Balance ***     !!!!!!!!!!!!!!!
            Dim vdatalayer As New WMS_STD_Formula.SQLCommands
            ' Existing balance rows for the new index are read through a separate SQLCommands
            ' object, so this instance's command and DataTable are not touched.
            Dim vSQLString_Select As String = ""

            vSQLString_Select = " select * "
            vSQLString_Select = vSQLString_Select & " from tb_PalletType_Location_Balance "

            vSQLString_Select = vSQLString_Select & " where PalletType_Index ='" & Replace(_palletType_Index, "'", "''") & "'"

            vdatalayer.SQLComand(vSQLString_Select)

            If vdatalayer.DataTable.Rows.Count >= 0 Then
                vsql = " insert into tb_PalletType_Location_Balance(PalletType_Location_Index,PalletType_Index,Qty_Bal,add_by,add_branch,update_by,update_branch) "
                vsql = vsql & " values (@PalletType_Location_Index,@PalletType_Index,@Qty_Bal,@add_by,@add_branch,@update_by,@update_branch) "
                vsql = vsql

                Dim objAutoNumber_PalletType_Location_Index As WMS_STD_Formula.Sy_AutoNumber
                objAutoNumber_PalletType_Location_Index = New WMS_STD_Formula.Sy_AutoNumber
                ' The balance row gets its own key from getSys_Value, separate from the pallet
                ' type's index.
                palletType_Location_Index = objAutoNumber_PalletType_Location_Index.getSys_Value("PalletType_Location_Index")
                objAutoNumber_PalletType_Location_Index = Nothing


                With SQLServerCommand
                    ' Cleared again because the master insert's parameters are still on the shared
                    ' command.
                    .Parameters.Clear()

                    .Parameters.Add("@PalletType_Location_Index", SqlDbType.VarChar, 13).Value = palletType_Location_Index
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 30).Value = _palletType_Index
                    ' The opening balance equals the stock quantity passed to SaveData. For
                    ' example, a pallet type saved with stock 40 starts with Qty_Bal 40.
                    .Parameters.Add("@Qty_Bal", SqlDbType.VarChar, 100).Value = _stock_Qty
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@update_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID

                End With

                SetSQLString() = vsql
                SetCommandType() = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Command
                Call connectDB()
                Call EXEC_Command()

            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            vsql = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the editable columns of the row matched by palletType_Index and stamps update_date
    ''' with getdate(). The add_by, add_date and add_branch columns keep their values. Unlike
    ''' Insert_Master, this generates no Id, and a Nothing Id, index or user is sent as an empty
    ''' string.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim vsql As String
        Try
            vsql = "update ms_PalletType set palletType_Id=@palletType_Id"

            vsql = vsql & ",pallet_Name = @pallet_Name"

            ' The quantities go into the SQL text as quoted literals built with CStr. For example,
            ' a stock of 25 becomes stock_Qty = '25', which SQL Server converts implicitly when
            ' the column is numeric.
            vsql = vsql & ",stock_Qty = '" & CStr(_stock_Qty) & "'"

            vsql = vsql & ",pallet_Remain = '" & CStr(_pallet_Remain) & "'"
            vsql = vsql & ",DamageQty = '" & CStr(_DamageQty) & "'"
            vsql = vsql & ",Wight_Standard = '" & CStr(_Wight_Standard) & "'"
            vsql = vsql & ",Update_by = @update_by"
            vsql = vsql & ",update_date=getdate() "
            ' The branch is written into the text as an unquoted number taken from W_Module.
            vsql = vsql & ",update_branch= " & CStr(W_Module.WV_Branch_ID) & " "
            vsql = vsql & " WHERE palletType_Index=@palletType_Index "
            vsql = vsql

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@palletType_Id", SqlDbType.VarChar).Value = If(_palletType_Id, "")
                .Parameters.Add("@pallet_Name", SqlDbType.VarChar, 100).Value = _pallet_Name
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(W_Module.WV_UserName, "")
                .Parameters.Add("@palletType_Index", SqlDbType.VarChar).Value = If(_palletType_Index, "")
            End With

            SetSQLString() = vsql
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            vsql = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Soft delete: sets status_id to -1 on the matching row. This hides the row from the
    ''' status-filtered queries and from the Id counts, while SearchPalletType can still fetch it by
    ''' index. The index is also kept in the PalletType_Index field.
    ''' </summary>
    Public Function Delete_Master(ByVal palletType_Index As String) As Boolean
        _palletType_Index = palletType_Index
        Dim vSQLString As String
        Try
            vSQLString = "update ms_PalletType set status_id = -1"
            vSQLString = vSQLString & " WHERE palletType_Index=@palletType_Index "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@palletType_Index", SqlDbType.VarChar).Value = If(_palletType_Index, "")
            SetSQLString() = vSQLString
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            vSQLString = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the same active-row count as isChckID, with the parameter declared VarChar(20).
    ''' SaveData calls this one to refuse a duplicate Id on ADDNEW.
    ''' </summary>
    Public Function isExistID(ByVal _palletType_Id As String) As Boolean
        Dim vBIQuery As String

        Try

            vBIQuery = " select count(*) from ms_PalletType where palletType_Id = @palletType_Id and status_id <> -1 "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@palletType_Id", SqlDbType.VarChar, 20).Value = _palletType_Id
            SetSQLString() = vBIQuery
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Scalar
            Call connectDB()
            Call EXEC_Command()

            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' ADDNEW, UPDATE, DELETE, SEARCH and NULL take the values 0 to 4. INSERT is another name for
    ''' ADDNEW, and the remaining members have fixed values from 100 to 105. SaveData acts only on 0
    ''' and 1.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        All = 100
        Inquiry = 101
        INSERT = ADDNEW
        opt_arrpoduct_Lot = 102
        Read = 103
        SELECT_ALL = 104
        ShowFromDataView = 105
    End Enum
    ''' <summary>
    ''' Copies the arguments into the fields, settles the index, then inserts or updates according
    ''' to the constructor's operation type. The parameters share the fields' names, so only the Me.
    ''' prefix reaches the fields. It returns False for a duplicate Id on ADDNEW. It also returns
    ''' False for any other operation type, because neither Select Case matches and the function
    ''' ends with Boolean's default.
    ''' </summary>
    Public Function SaveData(ByVal _palletType_Index As String, _
                             ByVal _palletType_Id As String, _
                             ByVal _pallet_Name As String, _
                             ByVal _stock_Qty As Integer, _
                             ByVal _pallet_Remain As Integer, _
                             ByVal _DamageQty As Integer, _
                             ByVal _Wight_Standard As Double) As Boolean


        Me._palletType_Id = _palletType_Id
        Me._pallet_Name = _pallet_Name
        Me._stock_Qty = _stock_Qty
        Me._pallet_Remain = _pallet_Remain
        Me._DamageQty = _DamageQty
        Me._Wight_Standard = _Wight_Standard

        Select Case objStatus
            Case ms_PalletType.enuOperation_Type.ADDNEW
                Dim auto As WMS_STD_Formula.Sy_AutoNumber
                auto = New WMS_STD_Formula.Sy_AutoNumber
                ' The caller's index argument is ignored here in favour of a generated one.
                Me._palletType_Index = auto.getSys_Value("palletType_Index")
                auto = Nothing
            Case ms_PalletType.enuOperation_Type.UPDATE
                Me._palletType_Index = _palletType_Index

        End Select

        Try

            Select Case objStatus

                Case ms_PalletType.enuOperation_Type.ADDNEW
                    Dim vExec As Boolean
                    ' A live row with the same Id stops the insert with False. A blank Id is
                    ' checked as blank here and replaced only later, inside Insert_Master.
                    vExec = isExistID(_palletType_Id)
                    If vExec = True Then
                        Return False
                    End If
                    vExec = Insert_Master()
                    If vExec = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case ms_PalletType.enuOperation_Type.UPDATE
                    Dim vExec As Boolean

                    ' The update path writes straight away without any Id lookup.
                    vExec = Update_Master()

                    If vExec = True Then
                        Return True

                    Else
                        Return False

                    End If
            End Select

        Catch ex As Exception
            Throw ex
        End Try



    End Function


End Class
