' Reads and writes fuel-price bands in svms_TransportFuelPriceGap and fuel-price calendar periods
' in svms_TransportFuelPriceCalendar, using the inherited DBType_SQLServer helpers. Each method
' sets the SQL text and, for writes, the command type and execution kind. It then opens the
' connection, runs the command and closes the connection in Finally. Inserts draw a new key from
' Sy_AutoNumber and mark the row with status 1. Deletes only set status_id to -1, and most reads
' skip those rows. The two update methods target the row named by the index field, which the
' caller sets through the index properties or an earlier delete call.
Imports System.Data
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient

Public Class ms_TransportFuelPrice
    Inherits DBType_SQLServer

    ''' <summary>
    ''' The aliases share values with the main members, so Insert equals ADDNEW (0) and Temp_Del
    ''' equals DELETE (2).
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Insert = ADDNEW
        Read_Data = SEARCH
        Temp_Del = DELETE
        [Nothing] = NULL
    End Enum
    Private _datatable As New DataTable
    ''' <summary>
    ''' Key of the band row that DeleteTransportFuelPriceGap_Master stores and
    ''' UpdateInsertTransportFuelGap targets.
    ''' </summary>
    Private _TransportFuelPriceGap_Index As String
    ''' <summary>
    ''' Key of the calendar row that DeleteTransportFuelPriceCalendar_Master stores and
    ''' UpdateInsertTransportFuelCalendar targets.
    ''' </summary>
    Private _TransportFuelPriceCalendar_Index As String
    Private _scarlarOutput As String
    Private _priceStart As Double
    Private _priceEnd As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private objStatus As enuOperation_Type

    Public Property Scarlar_Output() As String
        Get
            Return _scarlarOutput
        End Get
        Set(ByVal Value As String)
            _scarlarOutput = Value
        End Set
    End Property

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _datatable
        End Get
    End Property

    Public Property TransportFuelPriceCalendar_Index() As String
        Get
            Return _TransportFuelPriceCalendar_Index
        End Get
        Set(ByVal Value As String)
            _TransportFuelPriceCalendar_Index = Value
        End Set
    End Property

    Public Property TransportFuelPriceGap_Index() As String
        Get
            Return _TransportFuelPriceGap_Index
        End Get
        Set(ByVal Value As String)
            _TransportFuelPriceGap_Index = Value
        End Set
    End Property

    Public Property Price_Start() As Double
        Get
            Return _priceStart
        End Get
        Set(ByVal Value As Double)
            _priceStart = Value
        End Set
    End Property

    Public Property Price_End() As Double
        Get
            Return _priceEnd
        End Get
        Set(ByVal Value As Double)
            _priceEnd = Value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the base setup, then records the requested operation kind in objStatus.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Adds an active fuel-price band with a fresh key. The audit user and branch come from
    ''' W_Module, not from the Add_by and Add_branch properties.
    ''' </summary>
    Public Function InsertTransportFuelGap_Master() As Boolean
        Dim strSQL As String = ""
        Dim strIndex As String = ""
        Try
            ' Both fields are Double, so this check passes and a key is always fetched.
            If IsNumeric(_priceStart) And IsNumeric(_priceEnd) Then
                Dim objRunningNumber As New Sy_AutoNumber
                strIndex = objRunningNumber.getSys_Value("TransportFuelPriceGap_Index")
                objRunningNumber = Nothing
            End If


            ' add_date is not supplied, so its value is left to the table.
            strSQL = "  INSERT INTO svms_TransportFuelPriceGap (TransportFuelPriceGap_Index,Price_Start,Price_End,add_by,add_branch,status_id)"
            strSQL &= " VALUES (@TransportFuelPriceGap_Index,@Price_Start,@Price_End,@add_by,@add_branch,@status_id)"
            strSQL = strSQL

            With SQLServerCommand
                ' SQLServerCommand belongs to the instance, so parameters from an earlier call are
                ' cleared before this call's set is added.
                .Parameters.Clear()
                .Parameters.Add("@TransportFuelPriceGap_Index", SqlDbType.VarChar, 30).Value = strIndex
                .Parameters.Add("@Price_Start", SqlDbType.Float).Value = _priceStart
                .Parameters.Add("@Price_End", SqlDbType.Float).Value = _priceEnd
                .Parameters.Add("@add_by", SqlDbType.VarChar, 30).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.VarChar, 30).Value = W_Module.WV_Branch_ID
                ' Status 1 marks an active row; the delete methods set it to -1.
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 1
            End With



            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one active calendar period with its fuel price and setup year, keyed from
    ''' Sy_AutoNumber. The Year argument is stored as given and is not derived from the dates.
    ''' </summary>
    Public Function InsertTransportFuelCalendar(ByVal pStart_Date As Date, ByVal pEnd_Date As Date, ByVal FuelPrice As Double, ByVal Year As Integer) As Boolean
        Dim strSQL As String = ""
        Dim strIndex As String = ""

        Dim objRunningNumber As New Sy_AutoNumber

        Try
            strIndex = objRunningNumber.getSys_Value("TransportFuelPriceCalendar_Index")
            objRunningNumber = Nothing

            strSQL = " INSERT INTO svms_TransportFuelPriceCalendar"
            strSQL &= "(TransportFuelPriceCalendar_Index,Setup_Year,Start_Date,End_Date,Fuel_Price,add_by,add_branch,status_id)  "
            strSQL &= " VALUES (@TransportFuelPriceCalendar_Index,@Setup_Year,@Start_Date,@End_Date,@Fuel_Price,@add_by,@add_branch,@status_id)"
            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransportFuelPriceCalendar_Index", SqlDbType.VarChar, 13).Value = strIndex
                .Parameters.Add("@Setup_Year", SqlDbType.SmallInt).Value = Year
                ' The start is pinned to midnight. SmallDateTime keeps whole minutes and rounds 30
                ' seconds or more up, so the end time 23:58:58 is stored as 23:59 on End_Date.
                .Parameters.Add("@Start_Date", SqlDbType.SmallDateTime).Value = pStart_Date.ToString("yyyy/MM/dd 00:00:00")
                .Parameters.Add("@End_Date", SqlDbType.SmallDateTime).Value = pEnd_Date.ToString("yyyy/MM/dd 23:58:58")
                .Parameters.Add("@Fuel_Price", SqlDbType.Float).Value = FuelPrice
                .Parameters.Add("@add_by", SqlDbType.VarChar, 30).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.VarChar, 30).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 1
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' An empty Index returns every active band; otherwise only the band with that key is returned,
    ''' with single quotes doubled inside the literal.
    ''' </summary>
    Public Function SelectDataMinMax(ByVal Index As String) As DataTable
        Try
            Dim strSQL As String = ""

            strSQL = "  SELECT TransportFuelPriceGap_Index,Price_Start,Price_End FROM svms_TransportFuelPriceGap"
            strSQL &= " WHERE status_id not in (-1)"


            If Index <> "" Then
                strSQL &= "  AND TransportFuelPriceGap_Index = '" & Replace(Index, "'", "''") & "'"
            End If

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            Return _datatable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Puts the highest Price_End among the active bands into Scarlar_Output as text. When no
    ''' active band exists, the property keeps its previous value.
    ''' </summary>
    Public Sub getMaxPriceEnd()
        Try
            Dim strSQL As String = ""
            strSQL = "SELECT MAX(Price_End) as PriceEnd FROM svms_TransportFuelPriceGap WHERE status_id not in (-1)"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            If _datatable.Rows.Count > 0 AndAlso Not IsDBNull(_datatable.Rows(0).Item("PriceEnd")) Then
                _scarlarOutput = _datatable.Rows(0).Item("PriceEnd")
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Matches by text, because the numeric column is compared with LIKE: a search for 2.5 finds
    ''' 2.5, 12.5 and 2.55. Any ChkCondition other than 1 or 2 returns every active band.
    ''' </summary>
    Public Function SearchFuelPriceGap(ByVal ChkCondition As Integer, ByVal PriceFuelGap As Double) As DataTable
        Dim strSQL As String = ""
        Try
            'ChkCondition => 1: FuelPriceStart 2:FuelPriceEnd
            strSQL = "SELECT * FROM svms_TransportFuelPriceGap WHERE status_id not in (-1)  "
            If ChkCondition = 1 Then
                strSQL = strSQL & "and Price_Start like '%" & PriceFuelGap & "%'"
            ElseIf ChkCondition = 2 Then
                strSQL = strSQL & "and Price_End like '%" & PriceFuelGap & "%'"
            End If
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            Return _datatable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Reads every province row; no status filter is applied to ms_Province.
    ''' </summary>
    Public Function GetProvince() As DataTable
        Try
            Dim strSQL As String = ""

            strSQL = "  SELECT Province_Index,Province_Id,Province"
            strSQL &= " FROM ms_Province"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            Return _datatable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same key rule as SelectDataMinMax: an empty Index gives all active calendar rows,
    ''' and any other value gives the one row with that key.
    ''' </summary>
    Public Function getTransportFuelPriceCalendar(ByVal Index As String) As DataTable
        Dim strSQL As String = ""
        Try
            'GET DATA FOR SHOW DATA GRIDVIEW TO EDIT

            strSQL = "SELECT TransportFuelPriceCalendar_Index,Setup_Year,Start_Date,End_Date,Fuel_Price  "
            strSQL &= "FROM svms_TransportFuelPriceCalendar WHERE status_id not in (-1)"

            If Index <> "" Then
                strSQL &= " AND TransportFuelPriceCalendar_Index = '" & Replace(Index, "'", "''") & "'"
            End If

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            Return _datatable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the latest End_Date, converted to a string, or an empty string when nothing matches.
    ''' </summary>
    Public Function Select_End_Date(ByVal Setup_Year As Integer) As String
        Dim strSQL As String = "", strReturn As String = ""
        Try
            strSQL = "SELECT MAX(End_Date) as End_Date FROM svms_TransportFuelPriceCalendar"
            ' For an Integer, Nothing is 0. A year of 0 therefore adds no WHERE, and the status
            ' filter goes with it, so the maximum covers every row.
            If Setup_Year <> Nothing Then
                strSQL &= "  WHERE Setup_Year = '" & Setup_Year & "' and status_id not in (-1)"
            End If
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            If _datatable.Rows.Count > 0 AndAlso Not IsDBNull(_datatable.Rows(0).Item("End_Date")) Then
                strReturn = _datatable.Rows(0).Item("End_Date")
            End If
            Return strReturn
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' strWhere is appended after status_id = 1 with no joining word, so it must be empty or begin
    ''' with AND. Only status 1 rows qualify here, which is narrower than the not in (-1) filter
    ''' used by the other reads.
    ''' </summary>
    Public Function SearchTransportFuelPrice_Calendar(ByVal strWhere As String) As DataTable
        Dim strSQL As String
        Try
            strSQL = "SELECT * FROM svms_TransportFuelPriceCalendar  "
            strSQL &= " WHERE status_id = 1  "
            SetSQLString = strSQL & " " & strWhere
            connectDB()
            EXEC_DataAdapter()
            _datatable = GetDataTable
            Return _datatable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: the row stays, with status -1 and the current user, time and branch recorded.
    ''' The index is kept in the field, so a later UpdateInsertTransportFuelCalendar targets the
    ''' same row.
    ''' </summary>
    Public Function DeleteTransportFuelPriceCalendar_Master(ByVal TransportFuelPriceCalendar_Index As String) As Boolean
        _TransportFuelPriceCalendar_Index = TransportFuelPriceCalendar_Index
        Dim strSQL As String
        Try

            strSQL = "update svms_TransportFuelPriceCalendar set status_id = -1"

            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            ' The branch id is written unquoted, as a number.
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "

            strSQL &= " WHERE TransportFuelPriceCalendar_Index='" & Replace(_TransportFuelPriceCalendar_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes a band in the same way and keeps its index for a later
    ''' UpdateInsertTransportFuelGap.
    ''' </summary>
    Public Function DeleteTransportFuelPriceGap_Master(ByVal TransportFuelPriceGap_Index As String) As Boolean
        _TransportFuelPriceGap_Index = TransportFuelPriceGap_Index
        Dim strSQL As String
        Try

            strSQL = "update svms_TransportFuelPriceGap set status_id = -1"

            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "

            strSQL &= " WHERE TransportFuelPriceGap_Index='" & Replace(_TransportFuelPriceGap_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Changes only Fuel_Price on the calendar row named by the TransportFuelPriceCalendar_Index
    ''' field, so set that field first. The method returns True whenever no exception occurs, even
    ''' if no row matched.
    ''' </summary>
    Public Function UpdateInsertTransportFuelCalendar(ByVal FuelPrice As Double) As Boolean
        Dim strSQL As String

        Try
            ' The price is sent as a quoted literal, and SQL Server converts it to the column
            ' type.
            strSQL = "update svms_TransportFuelPriceCalendar set Fuel_Price = '" & FuelPrice & "'"

            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "

            strSQL &= " WHERE TransportFuelPriceCalendar_Index='" & Replace(_TransportFuelPriceCalendar_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites both ends of the band named by the TransportFuelPriceGap_Index field and stamps the
    ''' update audit columns. Like the calendar update, it returns True whenever no exception
    ''' occurs.
    ''' </summary>
    Public Function UpdateInsertTransportFuelGap(ByVal FuelPriceStart As Double, ByVal FuelPriceEnd As Double) As Boolean
        Dim strSQL As String

        Try
            ' Both prices are sent as quoted literals, and SQL Server converts them to the column
            ' type.
            strSQL = "update svms_TransportFuelPriceGap set Price_Start = '" & FuelPriceStart & "' , Price_End = '" & FuelPriceEnd & "'"

            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "

            strSQL &= " WHERE TransportFuelPriceGap_Index='" & Replace(_TransportFuelPriceGap_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
End Class
