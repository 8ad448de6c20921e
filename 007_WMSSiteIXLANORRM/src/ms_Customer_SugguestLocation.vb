' Reads, adds and deletes rows of ms_Customer_SugguestLocation, which pairs a customer with
' locations and a priority, and lists ms_Location rows with their zone description. Every query
' and command goes through members inherited from DBType_SQLServer, and queries fill the shared
' _dataTable exposed by DataTable. Single inserts use the instance's own fields, while the bulk
' insert walks a list of instances handed to the third constructor. Each method clears
' SQLServerCommand.Parameters before adding its own, so calls on one instance must not overlap.
Imports WMS_STD_Formula

Public Class ms_Customer_SugguestLocation
    Inherits DBType_SQLServer
#Region "Property & Init"

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _customer_Index As String = ""


    Public Property Customer_Index() As String
        Get
            Return _customer_Index
        End Get
        Set(value As String)

            _customer_Index = value

        End Set
    End Property

    Private _Location_Index As [String] = ""

    Public Property Location_Index() As [String]
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As [String])
            _Location_Index = value
        End Set
    End Property

    Private _Running_Index As Integer = 0

    ''' <summary>
    ''' The property is typed String but stored in an Integer field, so Visual Basic converts both
    ''' ways: setting "12" stores 12 and the getter returns "12".
    ''' </summary>
    Public Property Running_Index() As [String]
        Get
            Return _Running_Index
        End Get
        Set(ByVal value As [String])
            _Running_Index = value
        End Set
    End Property

    Private _Priorty As Integer = 0

    ''' <summary>
    ''' Like Running_Index, the value is held as an Integer and crosses the String property by
    ''' implicit conversion.
    ''' </summary>
    Public Property Priorty() As [String]
        Get
            Return _Priorty
        End Get
        Set(ByVal value As [String])
            _Priorty = value
        End Set
    End Property


#End Region

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    Private objStatus As enuOperation_Type

    Public Sub Dispose()
        _dataTable = Nothing
    End Sub
    Public Sub New()
    End Sub
    Public Sub New(Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Only this constructor fills _objItemCollection; Insert_Customer_SugguestLocation reads that
    ''' list.
    ''' </summary>
    Public Sub New(Operation_Type As enuOperation_Type, objItemCollection As List(Of ms_Customer_SugguestLocation))
        objStatus = Operation_Type
        _objItemCollection = objItemCollection
    End Sub

    ''' <summary>
    ''' Lists only locations already linked in ms_Customer_SugguestLocation, with the link's
    ''' Running_Index and Customer_Index. The LEFT JOIN keeps locations that have no zone, leaving
    ''' Description null.
    ''' </summary>
    Public Sub GetSettingReservLocation(Optional strWhere As String = "")
        Dim strSQL As String = ""
        Try

            strSQL += "SELECT chkSelect = 0,ms_Location.Location_Index, ms_Location.Location_Alias, ms_Zone.Description," &
                " ms_Location.Room, ms_Location.Lock, ms_Location.Row," &
                " ms_Location.Level, ms_Location.Max_Weight, ms_Location.Max_Volume, ms_Location.Max_Qty," &
                " ms_Customer_SugguestLocation.Running_Index, ms_Customer_SugguestLocation.Customer_Index "
            strSQL += "FROM ms_Customer_SugguestLocation INNER JOIN ms_Location "
            strSQL += "ON ms_Location.Location_Index = ms_Customer_SugguestLocation.Location_Index "
            strSQL += "LEFT OUTER JOIN ms_Zone ON ms_Zone.Zone_Index = ms_Location.Zone_Index "
            ' strWhere is pasted after "WHERE 1=1", so it must begin with a connector, e.g. " AND
            ' ms_Customer_SugguestLocation.Customer_Index = 'C1'".
            If strWhere <> String.Empty Then
                strSQL &= $"WHERE 1=1 {strWhere} "
            End If
            strSQL &= "ORDER BY ms_Location.Location_Alias "

            ' The base-class steps run in this order: set the SQL, open the connection, fill the
            ' adapter, then read GetDataTable into _dataTable.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Lists every location with its zone, whether linked to a customer or not. Errors are shown in
    ''' a message box rather than thrown, and _dataTable keeps its previous contents.
    ''' </summary>
    Public Sub GetLocation_Zone(Optional strWhere As String = "")
        Dim strSQL As String = ""
        Try
            strSQL += "SELECT chkSelect = 0,ms_Location.Location_Index, ms_Location.Location_Alias,ms_Zone.Description," &
                " ms_Location.Room, ms_Location.Lock, ms_Location.Row," &
                " ms_Location.Level, ms_Location.Max_Weight, ms_Location.Max_Volume, ms_Location.Max_Qty "
            strSQL += "FROM ms_Location "
            strSQL += "LEFT OUTER JOIN ms_Zone ON ms_Zone.Zone_Index = ms_Location.Zone_Index "
            If strWhere <> String.Empty Then
                strSQL &= $"WHERE 1=1 {strWhere} "
            End If
            strSQL &= "ORDER BY ms_Location.Location_Alias "

            _dataTable = DBExeQuery(strSQL, DBType_SQLServer.eCommandType.Text, DBType_SQLServer.eData.DataTable)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one link row has this Running_Index. If the query throws, the
    ''' message is shown and the function ends with no Return, so it yields False.
    ''' </summary>
    Public Function isRunningIndex(Running_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL &= "SELECT TOP 1 * FROM ms_Customer_SugguestLocation "
            strSQL &= "WHERE Running_Index = @Running_Index"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Running_Index", SqlDbType.VarChar, 13).Value = Running_Index
            End With

            Return CType(DBExeQuery(strSQL, DBType_SQLServer.eCommandType.Text, DBType_SQLServer.eData.DataTable), DataTable).Rows.Count > 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function


    Private Function Insert_Master() As Boolean
        Dim strSQL As String
        Try
            ' A zero Running_Index means none was assigned, so the next value is taken from
            ' Sy_AutoNumber under the key "Running_Index" before inserting.
            If _Running_Index = 0 Then
                Dim _Sy_AutoNumber As New Sy_AutoNumber
                _Running_Index = _Sy_AutoNumber.getSys_ID("Running_Index")
                _Sy_AutoNumber = Nothing
            End If

            strSQL = " insert into ms_Customer_SugguestLocation (Running_Index, Customer_Index, Location_Index,Priority) "
            strSQL &= " values (@Running_Index,@Customer_Index,@Location_Index,@Priority)"

            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Running_Index", SqlDbType.VarChar, 13).Value = _Running_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = _customer_Index
                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = _Location_Index
                ' The integer priority is sent as a VarChar parameter.
                .Parameters.Add("@Priority", SqlDbType.VarChar, 100).Value = _Priorty
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed whether the insert succeeded or threw; the exception is
            ' rethrown after this runs.
            DisConnectDB()
            strSQL = Nothing
        End Try
    End Function

    Private _objItemCollection As List(Of ms_Customer_SugguestLocation)
    Private _objItem As ms_Customer_SugguestLocation

    Public Sub Insert_Customer_SugguestLocation()
        Dim strSQL As String

        Try

            ' _objItem is a class field used as the loop variable, so after the loop it still
            ' holds the last item. If the instance was built without a list, _objItemCollection is
            ' Nothing, and the NullReferenceException is rethrown.
            For Each _objItem In _objItemCollection


                ' Unlike Insert_Master, this insert leaves out Running_Index.
                strSQL = " INSERT INTO ms_Customer_SugguestLocation (Customer_Index, Location_Index,Priority) "
                strSQL &= " VALUES (@Customer_Index,@Location_Index,@Priority)"

                strSQL = strSQL

                With SQLServerCommand
                    .Parameters.Clear()
                    ' The fields of each listed instance are read directly, so their properties
                    ' must be set before this call.
                    .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = _objItem._customer_Index
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 50).Value = _objItem._Location_Index
                    .Parameters.Add("@Priority", SqlDbType.VarChar, 100).Value = _objItem._Priorty
                End With
                DBExeNonQuery(strSQL, DBType_SQLServer.eCommandType.Text)
            Next

        Catch ex As Exception
            Throw ex
        Finally
            strSQL = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' With no Running_Index, every link row for the customer is removed; with one, only the
    ''' matching row. Errors are swallowed and reported only through the False return.
    ''' </summary>
    Public Function Delete_Master(customer_Index As String, Optional Running_Index As String = "") As Boolean
        _customer_Index = customer_Index

        Dim strSQL As String
        Try
            strSQL = " Delete   FROM ms_Customer_SugguestLocation  WHERE Customer_Index=@Customer_Index "

            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing customer index is sent as an empty string, which deletes only rows
                ' whose Customer_Index is empty.
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = If(_customer_Index, "")
            End With

            If Running_Index <> String.Empty Then
                ' The base statement ends in a space, so this clause joins as "...
                ' =@Customer_Index AND (...)".
                strSQL &= "AND (Running_Index = @Running_Index)"
                SQLServerCommand.Parameters.Add("@Running_Index", SqlDbType.VarChar, 13).Value = Running_Index
            End If

            DBExeNonQuery(strSQL, DBType_SQLServer.eCommandType.Text)
            Return True
        Catch ex As Exception

            Delete_Master = False
        Finally
            strSQL = Nothing
        End Try
    End Function


End Class
