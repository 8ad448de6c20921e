' Records QC results in the ms_QCResult table. SaveData stores the caller's date, time and text in
' fields, takes a generated index from Sy_AutoNumber and then calls the private InsertQC. InsertQC
' binds those fields as parameters on the inherited SQLServerCommand, sets the SQL text and
' execution mode, then connects, executes and disconnects. No constructor sets objStatus, so it
' keeps the enum default ADDNEW and SaveData takes the insert path.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_QCResult
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Created empty at construction so Clear can run at once; Dispose sets it to Nothing.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    Dim _qCResult_Index As String
    Dim _qCResult_Date As Date
    Dim _qCRessult_Time As String
    Dim _qCResult_Txt As String
    Dim _qCResult As Integer
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer

    ''' <summary>
    ''' ADDNEW is the first member, so it has value 0, and objStatus holds it until something
    ''' assigns a different value.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    Dim objStatus As enuOperation_Type

#Region "Property"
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

    Public Property QCResult_Index() As String
        Get
            Return _qCResult_Index
        End Get
        Set(ByVal Value As String)
            _qCResult_Index = Value
        End Set
    End Property

    Public Property QCResult_Date() As Date
        Get
            Return _qCResult_Date
        End Get
        Set(ByVal Value As Date)
            _qCResult_Date = Value
        End Set
    End Property

    Public Property QCRessult_Time() As String
        Get
            Return _qCRessult_Time
        End Get
        Set(ByVal Value As String)
            _qCRessult_Time = Value
        End Set
    End Property

    Public Property QCResult_Txt() As String
        Get
            Return _qCResult_Txt
        End Get
        Set(ByVal Value As String)
            _qCResult_Txt = Value
        End Set
    End Property

    Public Property QCResult() As Integer
        Get
            Return _qCResult
        End Get
        Set(ByVal Value As Integer)
            _qCResult = Value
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
#End Region

#Region "Method"
    ''' <summary>
    ''' After this call _dataTable is Nothing, so Clear would then throw; Dispose has to be the last
    ''' call made on an instance.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Removes the rows but keeps the same DataTable object, and sets the scalar to an empty
    ''' string, not to the Nothing that Dispose leaves.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    ''' <summary>
    ''' Returns True when the insert runs; if objStatus held anything but ADDNEW, both Select blocks
    ''' would be skipped and the Boolean default False returned.
    ''' </summary>
    Public Function SaveData(ByVal _Index As String, _
                        ByVal _DateSent As String, _
                        ByVal _txttimesend As String, _
                        ByVal _txtResult As String) As Boolean

        _qCResult_Index = _Index
        ' The String argument is converted to Date on assignment, so text that cannot be read as a
        ' date throws here, before an index is taken or any SQL runs.
        _qCResult_Date = _DateSent
        _qCRessult_Time = _txttimesend
        _qCResult_Txt = _txtResult

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim obj As New Sy_AutoNumber
                ' Overwrites the caller's _Index with the value returned for the key
                ' "QCResult_Index", so the index passed in is never saved on the insert path.
                _qCResult_Index = obj.getSys_Value("QCResult_Index")
                obj = Nothing
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    If InsertQC() Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace.
            Throw
        End Try
    End Function

    Private Function InsertQC() As Boolean
        Dim Str As String
        Try
            Str = " insert into ms_QCResult(qCResult_Index,qCResult_Date,qCRessult_Time,qCResult_Txt,add_by,add_branch)"
            Str &= " values (@qCResult_Index,@qCResult_Date,@qCRessult_Time,@qCResult_Txt,@add_by,@add_branch)"

            With SQLServerCommand
                ' SQLServerCommand is inherited and shared by calls on this instance, so earlier
                ' parameters are removed before these are bound.
                .Parameters.Clear()
                .Parameters.Add("@qCResult_Index", SqlDbType.VarChar, 13).Value = _qCResult_Index
                .Parameters.Add("@qCResult_Date", SqlDbType.SmallDateTime, 4).Value = _qCResult_Date
                .Parameters.Add("@qCRessult_Time", SqlDbType.NVarChar, 50).Value = _qCRessult_Time
                .Parameters.Add("@qCResult_Txt", SqlDbType.NVarChar, 255).Value = _qCResult_Txt
                ' The creator and branch come from WV_User_Index and WV_Branch_ID, not from the
                ' Add_by and Add_branch properties; QCResult, add_date and the update columns are
                ' not written by this insert.
                .Parameters.Add("@add_by", SqlDbType.Int, 4).Value = WV_User_Index
                .Parameters.Add("@add_branch", SqlDbType.VarChar, 13).Value = WV_Branch_ID
            End With

            ' SQL text, command type and execution mode must all be set before connectDB and
            ' EXEC_Command, which run whatever the inherited command state holds at that moment.
            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTE

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Runs on success and failure alike, so the connection is closed even when the insert
            ' throws.
            disconnectDB()
            Str = Nothing
        End Try
    End Function
#End Region

End Class
