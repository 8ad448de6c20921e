' Keeps the program's users: it lists them, checks a login or a group's right, finds users by
' customer, and adds or updates one. Every read goes through FillDataTable, which runs the SQL on
' the shared SQLServerCommand and replaces DataTable with the result, so each caller clears and
' adds its parameters first. The operation type given to the constructor only decides whether
' SaveData inserts or updates. Passwords reach the queries as the caller's text and are compared
' as given.
Imports System.Data.SqlClient

''' <summary>
''' The program's users (table se_User, each in a group of se_Group). Passwords are kept as the
''' MD5 hex text the forms make of them (setPassWD_To_MD5); the checks compare that text.
''' </summary>
Public Class se_User
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        Insert
        Update
        Password
        SearchWithCondition
        Normal_Report
        Select_by_Criteria
    End Enum

    ''' <summary>
    ''' Set once by the constructor. SaveData inserts only for Insert and updates for every other
    ''' value.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' There is no Catch, so a failed query throws to the caller and the Finally still closes the
    ''' connection. The command's parameters are left untouched here, so the SQL sees the caller's
    ''' parameters.
    ''' </summary>
    Private Sub FillDataTable(ByVal strSQL As String)
        Try
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>All users that are not deleted.</summary>
    Public Sub SelectAll()
        ' Cleared so parameters left from an earlier call on this object are not sent with this
        ' query.
        Me.SQLServerCommand.Parameters.Clear()
        FillDataTable(" SELECT * FROM se_User WHERE status_id <> -1 ORDER BY userName ")
    End Sub

    ''' <summary>
    ''' Logs in: True when an active user has this name and password. DataTable then holds the
    ''' user's row with its group (group_id, group_des, group_type).
    ''' </summary>
    Public Function CheckLogin(ByVal username As String, ByVal passwd As String) As Boolean
        Me.SQLServerCommand.Parameters.Clear()
        Me.SQLServerCommand.Parameters.Add("@userName", SqlDbType.NVarChar, 50).Value = username
        Me.SQLServerCommand.Parameters.Add("@userPasswd", SqlDbType.NVarChar, 100).Value = passwd
        ' The LEFT JOIN keeps a user who has no group: the login still passes and the group
        ' columns come back as DBNull.
        FillDataTable(" SELECT se_User.*, se_Group.group_id, se_Group.group_des, se_Group.group_type " & _
                      " FROM se_User LEFT JOIN se_Group ON se_User.group_index = se_Group.group_index " & _
                      " WHERE se_User.userName = @userName AND se_User.userPasswd = @userPasswd AND se_User.status_id <> -1 ")
        Return _dataTable.Rows.Count > 0
    End Function

    ''' <summary>
    ''' True when the name and password are right and the user's group may do the guarded work
    ''' (group_type 0 or 4).
    ''' </summary>
    Public Function CheckUserGroupType(ByVal username As String, ByVal passwd As String) As Boolean
        Me.SQLServerCommand.Parameters.Clear()
        Me.SQLServerCommand.Parameters.Add("@userName", SqlDbType.NVarChar, 50).Value = username
        Me.SQLServerCommand.Parameters.Add("@userPasswd", SqlDbType.NVarChar, 100).Value = passwd
        ' The group_type test in WHERE needs a matched group, so a user without one never passes,
        ' even with the right password. On success DataTable holds only se_User columns.
        FillDataTable(" SELECT se_User.* FROM se_User LEFT JOIN se_Group ON se_User.group_index = se_Group.group_index " & _
                      " WHERE se_User.userName = @userName AND se_User.userPasswd = @userPasswd " & _
                      " AND se_Group.group_type IN (0,4) AND se_User.status_id <> -1 ")
        Return _dataTable.Rows.Count > 0
    End Function

    ''' <summary>The login kept for a customer (GetDataTable).</summary>
    Public Sub SearchByUserCustomer(ByVal Customer_Index As String)
        Me.SQLServerCommand.Parameters.Clear()
        Me.SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
        ' There is no status filter here, so a deleted user of the customer is returned too.
        FillDataTable(" SELECT * FROM se_User WHERE Customer_Index = @Customer_Index ")
    End Sub

    ''' <summary>Active users of this name that belong to anyone but this customer (GetDataTable).</summary>
    Public Sub CheckUserNameByCustomer(ByVal username As String, ByVal Customer_Index As String)
        Me.SQLServerCommand.Parameters.Clear()
        Me.SQLServerCommand.Parameters.Add("@userName", SqlDbType.NVarChar, 50).Value = username
        Me.SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
        ' A user with no customer counts as someone else's. For example, name u1 held by customer
        ' A gives no row when checked for A and one row when checked for B.
        FillDataTable(" SELECT * FROM se_User WHERE userName = @userName AND status_id <> -1 " & _
                      " AND (Customer_Index IS NULL OR Customer_Index <> @Customer_Index) ")
    End Sub

    ''' <summary>
    ''' Adds (Insert: a new user_index and, when none is given, user_id) or updates a user.
    ''' Empty indexes are kept as NULL.
    ''' </summary>
    Public Function SaveData(ByVal user_index As String, ByVal user_id As String, ByVal group_index As String, _
                             ByVal userName As String, ByVal userPasswd As String, ByVal userFullName As String, _
                             ByVal Department_Index As String, ByVal Customer_Index As String, _
                             ByVal Supplier_Index As String, ByVal status_id As Integer) As Boolean
        Dim strSQL As String
        Try
            ' On insert the passed user_index is ignored and a fresh one is taken from
            ' Sy_AutoNumber. On update the passed user_index picks the row to change.
            If objStatus = enuOperation_Type.Insert Then
                Dim objAuto As New Sy_AutoNumber
                user_index = objAuto.getSys_Value("user_index")
                ' An empty user_id falls back to userName only on insert. An update stores an
                ' empty user_id as given.
                If user_id = "" Then user_id = userName
                strSQL = " INSERT INTO se_User (user_index, user_id, group_index, userName, userPasswd, userFullName, " & _
                         " Department_Index, Customer_Index, Supplier_Index, status_id, add_by, add_date) " & _
                         " VALUES (@user_index, @user_id, @group_index, @userName, @userPasswd, @userFullName, " & _
                         " @Department_Index, @Customer_Index, @Supplier_Index, @status_id, @by, getdate()) "
            Else
                strSQL = " UPDATE se_User SET user_id = @user_id, group_index = @group_index, userName = @userName, " & _
                         " userPasswd = @userPasswd, userFullName = @userFullName, Department_Index = @Department_Index, " & _
                         " Customer_Index = @Customer_Index, Supplier_Index = @Supplier_Index, status_id = @status_id, " & _
                         " update_by = @by, update_date = getdate() WHERE user_index = @user_index "
            End If
            ' The SQL is picked first and the parameters are set after, with the same set serving
            ' both statements. @by fills add_by on insert and update_by on update.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@user_index", SqlDbType.VarChar, 13).Value = user_index
                .Add("@user_id", SqlDbType.NVarChar, 50).Value = user_id
                .Add("@group_index", SqlDbType.VarChar, 13).Value = NullIfEmpty(group_index)
                .Add("@userName", SqlDbType.NVarChar, 50).Value = userName
                .Add("@userPasswd", SqlDbType.NVarChar, 100).Value = userPasswd
                .Add("@userFullName", SqlDbType.NVarChar, 100).Value = userFullName
                .Add("@Department_Index", SqlDbType.VarChar, 13).Value = NullIfEmpty(Department_Index)
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = NullIfEmpty(Customer_Index)
                .Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = NullIfEmpty(Supplier_Index)
                .Add("@status_id", SqlDbType.Int).Value = status_id
                .Add("@by", SqlDbType.NVarChar, 50).Value = W_Module.WV_UserName
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            ' True on every path that returns. Any failure comes out as an exception, since there
            ' is no Catch.
            Return True
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Both Nothing and "" become DBNull, so an empty index is stored as NULL rather than as empty
    ''' text. Other values pass through unchanged.
    ''' </summary>
    Private Shared Function NullIfEmpty(ByVal value As String) As Object
        If value Is Nothing OrElse value = "" Then Return DBNull.Value
        Return value
    End Function

End Class
