' Maps one row of svar_ServiceChargeGroup to properties and runs its SQL through the inherited
' DBType_SQLServer command. Callers set the properties before calling Insert, Update or Delete;
' searches fill DataTable and count checks fill ScalarOutput. Each database method sets the SQL
' text and mode on the shared SQLServerCommand, opens the connection, executes, reads the result,
' then closes the connection in Finally. A status_id of -1 marks a soft-deleted row, and most
' reads exclude such rows. The last method counts rows in svar_StorageCharge and svar_Handling
' that point at a group.
Imports System.Data.SqlClient
Imports WMS_STD_Formula


Public Class svar_ServiceChargeGroup
    Inherits DBType_SQLServer
#Region " Declare "

    ''' <summary>
    ''' Holds the last search result. SearchData_Click, SearchServiceChargeGroup and
    ''' GetAllAsDataTable replace it, and the Finally blocks of Insert, Update, Update_IsActiveGroup
    ''' and Delete set it to Nothing, so read it straight after a search.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Raw text of the last scalar query. The count checks trim it and treat "0" or "" as no rows.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    ''SQL Server"
    Private _ServiceChargeGroup_Index As String
    Private _Customer_Index As String
    Private _ServiceCharge_Index As String
    Private _Description As String


    Private _Qty As Double
    Private _Weight As Double
    Private _Volume As Double

    ''' <summary>
    ''' Row key. Update and Update_IsActiveGroup use it in their WHERE clause and Delete targets it,
    ''' so set it before calling Delete or Update.
    ''' </summary>
    Public Property ServiceChargeGroup_Index() As String
        Get
            Return _ServiceChargeGroup_Index
        End Get
        Set(ByVal Value As String)
            _ServiceChargeGroup_Index = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property


    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Double)
            _Qty = Value
        End Set
    End Property
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal Value As Double)
            _Weight = Value
        End Set
    End Property
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal Value As Double)
            _Volume = Value
        End Set
    End Property
    ''General
    Private _add_by As String
    ''' <summary>
    ''' Insert and Update take the user name and branch from W_Module instead of these audit fields.
    ''' Of this group, only status_id is written by them.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _comment As String
    Private _update_branch As Integer
    ''' <summary>
    ''' A value of -1 means soft-deleted. isExistDesc, isChckID, SearchData_Click, GetAllAsDataTable
    ''' and isCheckServiceChargeGroupTypeHaveData filter with status_id &lt;&gt; -1.
    ''' SearchServiceChargeGroup and isCheckServiceChargeGroup do not filter on it.
    ''' </summary>
    Private _status_id As Integer

#End Region
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property
#Region "Ex"
    ''' <summary>
    ''' Written as a bit by Insert, Update and Update_IsActiveGroup. SearchData_Click orders on it
    ''' descending, so active groups (1) come before inactive ones (0).
    ''' </summary>
    Private _IsActiveGroup As Boolean
    Public Property IsActiveGroup() As Boolean
        Get
            Return _IsActiveGroup
        End Get
        Set(ByVal Value As Boolean)
            _IsActiveGroup = Value
        End Set
    End Property
#End Region

#Region "Operator Section"
    ''' <summary>
    ''' Set only by the constructor that takes an operation type; the parameterless constructor
    ''' leaves it at ADDNEW, the enum's zero value.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Public Sub New()

    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#End Region

#Region "Function Section"
    ''' <summary>
    ''' Duplicate-description check. It counts non-deleted rows with the same charge, description
    ''' and customer, and returns True for any count other than "0" or blank. For example, a count
    ''' of "2" gives True and "0" gives False.
    ''' </summary>
    Public Function isExistDesc(ByVal pstrCustomer_Index As String, ByVal pstrServiceCharge_Index As String, ByVal pstrDescription As String) As Boolean
        Dim tSQLstring As String
        Try
            tSQLstring = " SELECT count(*) FROM svar_ServiceChargeGroup "
            tSQLstring = tSQLstring + "  WHERE ServiceCharge_Index = @ServiceCharge_Index"
            tSQLstring = tSQLstring + "         and Description=@Description"
            tSQLstring = tSQLstring + "         and Customer_Index=@Customer_Index"
            tSQLstring = tSQLstring + "         and status_id <> -1 "

            ' SQLServerCommand and its parameter collection live on the object and are reused by
            ' every call, so old parameters are cleared before new ones are added.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceCharge_Index", SqlDbType.VarChar, 20).Value = pstrServiceCharge_Index
            SQLServerCommand.Parameters.Add("@Description", SqlDbType.NVarChar, 500).Value = pstrDescription
            SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = pstrCustomer_Index

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            ' Scalar mode pairs with reading GetScalarOutput after EXEC_Command; the NonQuery
            ' methods below do not read it.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A blank result counts as no match, the same as a zero count.
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Closing in Finally means the connection is released after both the Return paths and
            ' a rethrown exception.
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Returns True when any non-deleted group references the given service charge. The parameter
    ''' shadows the field of the same name, so the field value is not used here.
    ''' </summary>
    Public Function isChckID(ByVal _ServiceCharge_Index As String) As Boolean
        Dim tSQLstring As String
        Try
            tSQLstring = " select count(*) from svar_ServiceChargeGroup where ServiceCharge_Index = @ServiceCharge_Index and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceCharge_Index", SqlDbType.VarChar, 15).Value = _ServiceCharge_Index

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            connectDB()

            EXEC_Command()
            _scalarOutput = GetScalarOutput
            'For scalar output that keep value in Property
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Builds literal SQL against VIEW_ServiceChargeGroup for one customer, adding the charge
    ''' filter only when pstrServiceCharge_Index is non-empty. pstrWhere is appended as-is before
    ''' the ORDER BY, so it must be empty or a fragment such as " AND ...". For example, customer
    ''' "C1", charge "" and where "" give "... status_id &lt;&gt; -1 AND Customer_Index = 'C1' Order
    ''' by IsActiveGroup DESC".
    ''' </summary>
    Public Sub SearchData_Click(ByVal pstrCustomer_Index As String, ByVal pstrServiceCharge_Index As String, ByVal pstrWhere As String)
        Dim tSQLstring As String = ""
        Try
            tSQLstring = "  SELECT     *   "
            tSQLstring = tSQLstring & " FROM       VIEW_ServiceChargeGroup where status_id <> -1 "
            ' Doubling single quotes keeps the literal intact. For example, O'Neil becomes
            ' 'O''Neil' in the SQL text.
            tSQLstring = tSQLstring & "     AND Customer_Index = '" & Replace(pstrCustomer_Index, "'", "''") & "'"
            If Not String.IsNullOrEmpty(pstrServiceCharge_Index) Then
                tSQLstring = tSQLstring & "     AND ServiceCharge_Index = '" & Replace(pstrServiceCharge_Index, "'", "''") & "'"
            End If
            Me.SetSQLString = tSQLstring & pstrWhere & " Order by IsActiveGroup DESC"

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' When ColumnName is empty, it selects the row with the given group key, including
    ''' soft-deleted rows, then appends pFilterValue directly after that WHERE clause.
    ''' </summary>
    Public Sub SearchServiceChargeGroup(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal ServiceChargeGroup_Index As String)
        Dim tSQLstring As String = ""
        Dim tWhere As String = ""
        Try
            If ColumnName = "" Then
                tSQLstring = "SELECT     *    FROM       svar_ServiceChargeGroup where ServiceChargeGroup_Index ='" & Replace(ServiceChargeGroup_Index, "'", "''") & "'"

                tWhere = pFilterValue
            Else
            End If
            Me.SetSQLString = tSQLstring & tWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads every non-deleted group, for all customers, into DataTable.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim tSQLstring As String = " "
        Try
            tSQLstring = " SELECT     *  FROM svar_ServiceChargeGroup  WHERE    status_id <> -1 "

            Me.SetSQLString = tSQLstring
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Inserts the current field values. The add and update user and branch come from the W_Module
    ''' session values, while add_date and update_date are left out of the column list.
    ''' IsActiveGroup is sent as a bit.
    ''' </summary>
    Public Sub Insert()
        Dim tSQLstring As String = " "
        Try
            tSQLstring = " INSERT INTO svar_ServiceChargeGroup(" & _
                            "ServiceChargeGroup_Index,ServiceCharge_Index,Customer_Index,Description" & _
                            ",add_by,add_branch,update_by,update_branch,status_id,IsActiveGroup)      " & _
                         " VALUES(@ServiceChargeGroup_Index,@ServiceCharge_Index,@Customer_Index,@Description" & _
                         ",@add_by,@add_branch,@update_by,@update_branch,@status_id,@IsActiveGroup)"

            With SQLServerCommand.Parameters
                .Clear()
                ' Index columns are sent as VarChar 13 and Description as NVarChar 100, in both
                ' this method and Update.
                .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = _ServiceChargeGroup_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 100)).Value = _Description

                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
                .Add(New SqlParameter("@IsActiveGroup", SqlDbType.Bit, 1)).Value = _IsActiveGroup
            End With

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' After a write, DataTable is Nothing, so callers must search again before reading
            ' rows.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every listed column of the row whose key equals _ServiceChargeGroup_Index; the
    ''' key column is set to its own value. update_date comes from the server's getdate(), while the
    ''' add columns stay as inserted.
    ''' </summary>
    Public Sub Update()
        Dim tSQLstring As String = " "
        Try
            tSQLstring = " UPDATE svar_ServiceChargeGroup SET ServiceChargeGroup_Index=@ServiceChargeGroup_Index, " & _
                    "    ServiceCharge_Index=@ServiceCharge_Index, " & _
                    "    Customer_Index=@Customer_Index, " & _
                    "    Description=@Description, " & _
                    "    update_by=@update_by, " & _
                    "    update_date=getdate(), " & _
                    "    update_branch=@update_branch, " & _
                    "    status_id=@status_id,  " & _
                    "    IsActiveGroup=@IsActiveGroup        " & _
                    "    WHERE          ServiceChargeGroup_Index = @ServiceChargeGroup_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = _ServiceChargeGroup_Index
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 100)).Value = _Description

                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
                .Add(New SqlParameter("@IsActiveGroup", SqlDbType.Bit, 1)).Value = _IsActiveGroup
            End With

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Changes only the IsActiveGroup flag of one row, leaving the audit columns and status
    ''' untouched. Any soft-deleted row with that key is updated too.
    ''' </summary>
    Public Sub Update_IsActiveGroup(ByVal pstrServiceChargeGroup_Index As String, pboolsActiveGroup As Boolean)
        Dim tSQLstring As String = " "
        Try
            tSQLstring = " UPDATE svar_ServiceChargeGroup SET " & _
                         " IsActiveGroup=@IsActiveGroup        " & _
                         "    WHERE          ServiceChargeGroup_Index = @ServiceChargeGroup_Index"


            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = pstrServiceChargeGroup_Index
                .Add(New SqlParameter("@IsActiveGroup", SqlDbType.Bit, 1)).Value = pboolsActiveGroup
            End With

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Soft delete: it sets Status_Id to -1 with the update user, date and branch, and matches on
    ''' the ServiceChargeGroup_Index field. The SQL is built as literal text, and the branch id is
    ''' inserted unquoted through CStr. For example, user A'B and key G1 give Update_by = 'A''B' ...
    ''' WHERE ServiceChargeGroup_Index='G1'.
    ''' </summary>
    Public Sub Delete()
        Dim tSQLstring As String = ""
        Try
            tSQLstring = " UPDATE svar_ServiceChargeGroup"
            tSQLstring = tSQLstring & " SET Status_Id=-1"
            tSQLstring = tSQLstring & ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            tSQLstring = tSQLstring & ",update_date=getdate() "
            tSQLstring = tSQLstring & ",update_branch= " & CStr(WMS_STD_Formula.W_Module.WV_Branch_ID) & " "
            tSQLstring = tSQLstring & " WHERE ServiceChargeGroup_Index='" & Replace(_ServiceChargeGroup_Index, "'", "''") & "'"

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the table holds at least one non-deleted group, for any customer.
    ''' </summary>
    Public Function isCheckServiceChargeGroupTypeHaveData() As Boolean
        Dim tSQLstring As String

        Try

            tSQLstring = " select count(*) from svar_ServiceChargeGroup where status_id <> -1  "


            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar

            connectDB()
            EXEC_Command()
            ''For scalar output that keep value in Property
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Usage check before removing a group. It first counts svar_StorageCharge rows whose Str2
    ''' holds the group key, then counts svar_Handling rows with that key, and returns True at the
    ''' first non-zero count. Both queries run on the one connection opened at the start and closed
    ''' in Finally. For example, counts of 0 and then 3 give True.
    ''' </summary>
    Public Function isCheckServiceChargeGroup(ByVal pstrServiceChargeGroup_Index As String) As Boolean

        Me.connectDB()
        Dim tSQLstring As String
        Try

            tSQLstring = " select count(*) from svar_StorageCharge WHERE Str2 = @ServiceChargeGroup_Index "

            With SQLServerCommand.Parameters
                .Clear()

                .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = pstrServiceChargeGroup_Index

            End With

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()

            ''For scalar output that keep value in Property
            _scalarOutput = GetScalarOutput
            ' A zero or blank count falls through to the svar_Handling query instead of returning.
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then

            Else
                Return True
            End If
            ' The parameter is cleared and added again with the same value, because the new text
            ' reuses the @ServiceChargeGroup_Index name.
            tSQLstring = " select count(*) from svar_Handling  WHERE ServiceChargeGroup_Index = @ServiceChargeGroup_Index "

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = pstrServiceChargeGroup_Index
            End With

            Me.SetSQLString = tSQLstring
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()

            ''For scalar output that keep value in Property
            _scalarOutput = GetScalarOutput
            If _scalarOutput.Trim() = "0" Or _scalarOutput.Trim() = "" Then

            Else
                Return True
            End If

            ' Reached only when both counts are zero or blank, meaning neither table references
            ' the group.
            Return False

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function

#End Region

End Class
