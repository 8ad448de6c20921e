' Maintains pallet locations in ms_PalletType_Location: listing, lookup by index, Id checks,
' insert, update and soft delete, all through the inherited SQL Server helper. Each method sets
' the SQL and its parameters on the shared command, then opens the connection and executes. It
' copies the outcome into DataTable or ScalarOutput and closes the connection in Finally. The
' constructor's operation type steers SaveData to Insert_Master or Update_Master. Deleting only
' sets status_id to -1, which the listing queries and Id checks exclude.
Imports WMS_STD_Formula
Public Class ms_PalletType_Location
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "  PUBLIC PROPERTY "
    Private _dataTable As New System.Data.DataTable
    Public ReadOnly Property DataTable() As System.Data.DataTable

        Get

            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Holds the count text from the last isChckID or isExistID call. Clear sets it to an empty
    ''' string and Dispose to Nothing.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Key matched by Update_Master and Delete_Master. SaveData overwrites it with a generated
    ''' value when the operation type is ADDNEW.
    ''' </summary>
    Private _palletType_Location_Index As String
    Public Property PalletType_Location_Index() As String

        Get
            Return _palletType_Location_Index
        End Get
        Set(ByVal Value As String)
            _palletType_Location_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string. A blank Id reaching Insert_Master is replaced by a generated one.
    ''' </summary>
    Private _palletType_Location_Id As String = ""
    Public Property PalletType_Location_Id() As String

        Get
            Return _palletType_Location_Id
        End Get
        Set(ByVal Value As String)
            _palletType_Location_Id = Value
        End Set
    End Property
    ''' <summary>
    ''' Sent as NVarChar on both insert and update, so Unicode names are passed to SQL Server as
    ''' Unicode.
    ''' </summary>
    Private _location_Name As String = ""
    Public Property Location_Name() As String

        Get
            Return _location_Name
        End Get
        Set(ByVal Value As String)
            _location_Name = Value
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
    Private _status_id As Integer
    Public Property Status_id() As Integer

        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Drops the table and scalar references. Clear must not run after this until a query method
    ''' assigns a new table, because _dataTable.Clear on Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Empties the rows of the current table object in place, so a caller holding the same
    ''' DataTable reference sees it empty. It also sets ScalarOutput to an empty string.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub
#End Region
    ''' <summary>
    ''' Set once by the constructor and read only by SaveData to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' With an empty ColumnName, this loads all columns of every location whose status_id is not
    ''' -1.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim vSQLString_Select As String = ""
        Dim vSQLString_Where As String = ""


        Try


            If ColumnName = "" Then

                vSQLString_Select = " SELECT     *    FROM       ms_PalletType_Location" & _
                                    "   where status_id not in ( -1 )"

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
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a picker list by joining a '--' row for both columns, via UNION ALL, to the active
    ''' locations. The ORDER BY sorts the combined rows by Location_Name, so the '--' row is placed
    ''' by that sort like any other name.
    ''' </summary>
    Public Sub getPalletType_Location()
        Dim vBIQuery As String = ""

        Try

            vBIQuery = "   SELECT '--' as PalletType_Location_Index, '--' as Location_Name  UNION ALL "
            vBIQuery = vBIQuery & "  SELECT PalletType_Location_Index, Location_Name "
            vBIQuery = vBIQuery & " FROM     ms_PalletType_Location  where status_id not in (-1 )"
            vBIQuery = vBIQuery & " ORDER BY Location_Name ASC "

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
    ''' With an empty ColumnName, this selects the location with the given index, with quotes
    ''' doubled. It does not test status_id, so a soft-deleted location is still found.
    ''' </summary>
    Public Sub SearchPalletType_Location(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal PalletType_Location_Index As String)

        Dim vSQLString_Select As String = ""
        Dim vSQLString_Where As String = ""
        Try


            If ColumnName = "" Then

                vSQLString_Select = "SELECT     *    FROM       ms_PalletType_Location" & " where PalletType_Location_Index ='" & Replace(PalletType_Location_Index, "'", "''") & "'"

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
    ''' Counts active rows with this Id, with the parameter declared VarChar(15). A result of "0" or
    ''' blank gives False and any other count True; for example, two live rows yield "2" and True.
    ''' </summary>
    Public Function isChckID(ByVal _PalletType_Location_Id As String) As Boolean
        Dim vBIQuery As String

        Try

            vBIQuery = " select count(*) from ms_PalletType_Location where PalletType_Location_Id = @PalletType_Location_Id and status_id <> -1 "

            ' Cleared first because SQLServerCommand is shared by all methods and still carries
            ' the last call's parameters.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@PalletType_Location_Id", SqlDbType.VarChar, 15).Value = _PalletType_Location_Id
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
    ''' Inserts the location row with add_date from getdate() and the user and branch from W_Module.
    ''' The index must already have been set by SaveData. Returns True once the command has run;
    ''' errors are rethrown.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim vsql As String

        Try
            ''' !!!!!!!!!  ***   Main   ***     !!!!!!!!!!!!!!!
            If Trim(_palletType_Location_Id) = "" Then
                Dim objAutoNumber As WMS_STD_Formula.Sy_AutoNumber
                ' Reached only for a blank or all-space Id. getSys_ID supplies the Id that gets
                ' stored.
                objAutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                _palletType_Location_Id = objAutoNumber.getSys_ID("palletType_Location_Id")
                _palletType_Location_Id = _palletType_Location_Id
                objAutoNumber = Nothing
            End If


            vsql = " insert into ms_PalletType_Location (PalletType_Location_Index,PalletType_Location_Id,Location_Name,add_by,add_date,add_branch) "
            vsql = vsql & " values (@PalletType_Location_Index,@PalletType_Location_Id,@Location_Name,@add_by,getdate(),@add_branch)"
            vsql = vsql

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@PalletType_Location_Index", SqlDbType.VarChar, 13).Value = _palletType_Location_Index
                .Parameters.Add("@PalletType_Location_Id", SqlDbType.VarChar, 50).Value = _palletType_Location_Id
                .Parameters.Add("@Location_Name", SqlDbType.NVarChar, 100).Value = _location_Name
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString() = vsql
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()
            ''''''''''  !!!!!!!!!! *** END Main ***     !!!!!!!!!!!!!!!


            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            vsql = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the Id and name of the row matched by the index and stamps the update columns.
    ''' Nothing values are sent as empty strings, and the branch is inlined as a number from
    ''' W_Module.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim vsql As String

        Try
            vsql = "update ms_PalletType_Location set PalletType_Location_Id=@PalletType_Location_Id"
            vsql = vsql & ",Location_Name = @Location_Name"
            vsql = vsql & ",Update_by = @update_by"
            vsql = vsql & ",update_date=getdate() "
            vsql = vsql & ",update_branch= " & CStr(W_Module.WV_Branch_ID) & " "
            vsql = vsql & " WHERE PalletType_Location_Index=@PalletType_Location_Index "
            ' Parameters are cleared because the shared command may still hold another method's
            ' parameters.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@PalletType_Location_Id", SqlDbType.VarChar).Value = If(_palletType_Location_Id, "")
                .Parameters.Add("@Location_Name", SqlDbType.NVarChar).Value = If(_location_Name, "")
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(W_Module.WV_UserName, "")
                .Parameters.Add("@PalletType_Location_Index", SqlDbType.VarChar).Value = If(_palletType_Location_Index, "")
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
    ''' Soft delete that also stamps Update_by, update_date and update_branch, so the audit columns
    ''' record the W_Module user and branch that hid the row. Afterwards isExistID no longer counts
    ''' its Id.
    ''' </summary>
    Public Function Delete_Master(ByVal _PalletType_Location_Index As String) As Boolean
        Me._palletType_Location_Index = _PalletType_Location_Index
        Dim vSQLString As String
        Try
            vSQLString = "update ms_PalletType_Location set status_id = -1"
            vSQLString = vSQLString & ",Update_by = @update_by"
            vSQLString = vSQLString & ",update_date=getdate() "
            vSQLString = vSQLString & ",update_branch= " & CStr(W_Module.WV_Branch_ID) & " "
            vSQLString = vSQLString & " WHERE palletType_Location_Index=@PalletType_Location_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(W_Module.WV_UserName, "")
                .Parameters.Add("@PalletType_Location_Index", SqlDbType.VarChar).Value = If(Me._palletType_Location_Index, "")
            End With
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
    ''' Same active-row count as isChckID but with a VarChar(20) parameter. SaveData uses this one
    ''' for its duplicate check.
    ''' </summary>
    Public Function isExistID(ByVal _palletType_Location_Id As String) As Boolean
        Dim vBIQuery As String

        Try

            vBIQuery = " select count(*) from ms_PalletType_Location where PalletType_Location_Id = @PalletType_Location_Id and status_id <> -1 "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@PalletType_Location_Id", SqlDbType.VarChar, 20).Value = _palletType_Location_Id
            SetSQLString() = vBIQuery
            SetCommandType() = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE() = DBType_SQLServer.EXEC.EXEC_Scalar
            Call connectDB()
            Call EXEC_Command()

            _scalarOutput = Me.GetScalarOutput
            ' The count arrives as text. For example, "0" means no live row with this Id, so the
            ' check returns False and an insert may proceed.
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
    ''' Add and Only_Insert equal ADDNEW (0), and Editt and Only_Update equal UPDATE (1), so
    ''' instances built with them take the same SaveData paths. DELETE, SEARCH, NULL and the members
    ''' valued 100 to 103 lead to no write in SaveData.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Add = ADDNEW
        All = 100
        Editt = UPDATE
        FromIndex = 101
        Only_Insert = ADDNEW
        Only_Update = UPDATE
        Only_View = 102
        opt_arrpoduct_Lot = 103
    End Enum
    ''' <summary>
    ''' Copies the three arguments into the fields, settles the index, then inserts or updates
    ''' according to the constructor's operation type. It returns False for a duplicate Id on
    ''' ADDNEW. It also returns False for any other operation type, since neither Select Case
    ''' matches and the function ends with Boolean's default value.
    ''' </summary>
    Public Function SaveData(ByVal _PalletType_Location_Index As String, _
                             ByVal _PalletType_Location_Id As String, _
                             ByVal _Location_Name As String) As Boolean


        Me._palletType_Location_Index = _PalletType_Location_Index
        Me._palletType_Location_Id = _PalletType_Location_Id
        Me._location_Name = _Location_Name

        Select Case objStatus
            Case ms_PalletType_Location.enuOperation_Type.ADDNEW
                Dim auto As WMS_STD_Formula.Sy_AutoNumber
                auto = New WMS_STD_Formula.Sy_AutoNumber
                ' On ADDNEW the index argument copied above is overwritten by a generated value.
                Me._palletType_Location_Index = auto.getSys_Value("PalletType_Location_Index")
                auto = Nothing
            Case ms_PalletType_Location.enuOperation_Type.UPDATE
                Me._palletType_Location_Index = _PalletType_Location_Index

        End Select

        Try

            Select Case objStatus

                Case ms_PalletType_Location.enuOperation_Type.ADDNEW
                    Dim vExec As Boolean
                    ' A live row with the same Id stops the insert with False. A blank Id is
                    ' looked up as blank here and replaced only inside Insert_Master.
                    vExec = isExistID(Me._palletType_Location_Id)
                    If vExec = True Then
                        Return False
                    End If
                    vExec = Insert_Master()
                    If vExec = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case ms_PalletType_Location.enuOperation_Type.UPDATE
                    Dim vExec As Boolean

                    ' The update path writes without any Id lookup, using the index the caller
                    ' passed.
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
