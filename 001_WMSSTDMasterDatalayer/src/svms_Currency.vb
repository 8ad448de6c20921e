' Reads and maintains currency rows in the svms_Currency table through the inherited SQL Server
' helper. Each method follows the same cycle: it builds the SQL text, hands it to SetSQLString,
' calls connectDB, and runs EXEC_DataAdapter or EXEC_Command. It then copies the result into
' _dataTable or _scalarOutput and calls disconnectDB in Finally. Writes go through SaveData, which
' copies its arguments into the private fields and, by the operation type fixed at construction,
' picks Insert_Master or Update_Master. Deletion marks a row with status_id -1 instead of removing
' it, and the read queries filter on status_id to hide such rows.
Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer

Public Class svms_Currency
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Holds the result of the most recent read; each Get or Search method replaces it with the
    ''' table the adapter filled, and the DataTable property hands that same table out.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Text of the last scalar result, set by isExistID and isChckID from the row count they run.
    ''' </summary>
    Private _scalarOutput As String
    Private _Currency_Index As String
    Private _Currency_Id As String
    Private _ExRate As Double
    Private _Description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer
    ''' <summary>
    ''' _baseCurrentIndex, _dtStart_C, _dtEnd_C and _ChkBase have no public properties; only
    ''' SaveData sets them, and Insert_Master and Update_Master write them to BaseCurrency_Index,
    ''' Start_Date, End_Date and IsBaseCurrency.
    ''' </summary>
    Private _baseCurrentIndex As String
    Private _dtStart_C As DateTime
    Private _dtEnd_C As DateTime
    Private _ChkBase As Boolean
    ''' <summary>
    ''' Written to the Currency_sy column by Insert_Master and Update_Master.
    ''' </summary>
    Private _symbol As String
    Private _symbol2 As String
    Private _symbol3 As String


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
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property
    Public Property Currency_Id() As String
        Get
            Return _Currency_Id
        End Get
        Set(ByVal value As String)
            _Currency_Id = value
        End Set
    End Property
    Public Property ExRate() As Double
        Get
            Return _ExRate
        End Get
        Set(ByVal value As Double)
            _ExRate = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property

    'add<4/8/2010>
    Public Property symbol() As String
        Get
            Return _symbol
        End Get
        Set(ByVal value As String)
            _symbol = value
        End Set
    End Property
    Public Property symbol2() As String
        Get
            Return _symbol2
        End Get
        Set(ByVal value As String)
            _symbol2 = value
        End Set
    End Property

    Public Property symbol3() As String
        Get
            Return _symbol3
        End Get
        Set(ByVal value As String)
            _symbol3 = value
        End Set
    End Property


    ''' <summary>
    ''' Leaves objStatus at its zero value, ADDNEW, so SaveData on an instance built this way
    ''' inserts.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The operation type chosen here decides what SaveData does; objStatus has no setter, so it
    ''' stays fixed for the life of the instance.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Members without values count up from 0 (ADDNEW 0, UPDATE 1, DELETE 2, SEARCH 3, NULL 4);
    ''' Insert is an alias of ADDNEW, so both take the insert branch in SaveData.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Inbound = 100
        Insert = ADDNEW
        [Nothing] = 101
        OpenLOV = 102
        opr_Select = 103
        SearchData = 104
    End Enum
    Private objStatus As enuOperation_Type
    'Porpose : Get All Currency
    Public Sub GetAllAsDataTable()
        Dim SQLString As String = " "

        Try
            'Type SQL Command
            SQLString = " SELECT     *  " & _
                        "FROM svms_Currency " & _
                        " WHERE    status_id = 0 "
            ' Only rows with status_id 0 are returned, so rows marked -1 by Delete_Master and rows
            ' with any other status are left out.
            Me.SetSQLString = SQLString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' disconnectDB sits in Finally so the connection is closed whether the query succeeds
            ' or throws; every method in this class repeats that pattern.
            Call disconnectDB()
        End Try
    End Sub


    ''Add  Get All Currency ที่เป็น BaseCurrency_Index คือ Currency ตัวเอง 28/8/2010
    Public Sub GetAllCurrency_Base()

        ' Narrows the status_id 0 rows to those flagged IsBaseCurrency = 1; the result lands in
        ' DataTable like the other reads.
        Dim SQLString As String = " "

        Try
            'Type SQL Command
            SQLString = " SELECT     *  " & _
                        "FROM svms_Currency " & _
                        " WHERE    status_id = 0 and IsBaseCurrency = 1 "
            ''ต้อง กรอง = 1 ด้วย
            Me.SetSQLString = SQLString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub
    Public Sub GetDes_Currency()

        ' Returns a one-column table holding only the Description of each row with status_id 0.
        Dim SQLString As String = " "

        Try
            'Type SQL Command
            SQLString = " SELECT     [Description]  " & _
                        "FROM svms_Currency " & _
                        " WHERE    status_id = 0  "
            Me.SetSQLString = SQLString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub
    Public Sub GetAllCurrency(ByVal Currency_Index As String)

        Dim SQLString As String = " "

        Try
            'Type SQL Command
            SQLString = " SELECT     *  " & _
                        "FROM svms_Currency " & _
                        " WHERE    status_id = 0"
            ' An empty Currency_Index returns every status_id 0 currency, and Nothing compares
            ' equal to an empty string in Visual Basic, so it does too. Otherwise the filter is
            ' added with each single quote doubled so the value stays one SQL literal, e.g. a'b
            ' becomes 'a''b'.
            If Currency_Index <> "" Then

                SQLString = SQLString & " AND  Currency_Index ='" & Replace(Currency_Index, "'", "''") & "'"

            End If

            Me.SetSQLString = SQLString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub
    'Purpose : Search Record 
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim SQLString As String = ""
        Dim WhereString As String = ""

        Try
            ' Only an empty ColumnName builds a query; any other value leaves SQLString empty when
            ' it reaches SetSQLString.
            Select Case ColumnName
                Case ""
                    ' Uses status_id != -1, so unlike GetAllAsDataTable it also includes rows
                    ' whose status is neither 0 nor -1.
                    SQLString = " SELECT     *   " & _
                                " FROM       svms_Currency where status_id != -1"
                    WhereString = ""

            End Select

            Me.SetSQLString = SQLString & WhereString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    Public Sub SearchCurrency(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Currency_Index As String)
        Dim SQLString As String = ""
        Dim WhereString As String = ""

        Try
            Select Case ColumnName
                Case ""
                    ' No status_id condition is applied, so a row marked -1 is still found by its
                    ' index.
                    SQLString = "SELECT     *   " & _
                                " FROM       svms_Currency where Currency_Index ='" & Replace(Currency_Index, "'", "''") & "'"
                    ' pFilterValue is appended verbatim after the Currency_Index condition, so it
                    ' must be empty or begin with its own connector such as AND.
                    WhereString = pFilterValue

            End Select

            Me.SetSQLString = SQLString & WhereString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one row from the private fields and returns True; a failure is rethrown, so this
    ''' never returns False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim SQLString As String
        Dim AutoBranch As Sy_AutoNumber
        Try

            'add .BaseCurrency_Index,Start_Date,End_Date  26/8/2010
            If Trim(_Currency_Id) = "" Then
                ' A blank Currency_Id is replaced by the next value from Sy_AutoNumber.getSys_ID
                ' before the row is written.
                AutoBranch = New Sy_AutoNumber()
                _Currency_Id = AutoBranch.getSys_ID("Currency_Id")
                _Currency_Id = _Currency_Id
                AutoBranch = Nothing
            End If
            SQLString = " insert into svms_Currency(Currency_Index,Currency_Id,Description,ExRate,add_by,add_date,add_branch,BaseCurrency_Index,Start_Date,End_Date,IsBaseCurrency,Currency_sy) "
            SQLString = SQLString & " values (@Currency_Index,@Currency_Id ,@description,@ExRate,@add_by,getdate(),@add_branch,@BaseCurrency_Index,@Start_Date,@End_Date,@IsBaseCurrency,@Currency_sy)"
            SQLString = SQLString

            With Me.SQLServerCommand
                ' Cleared first so parameters left by an earlier command on the shared
                ' SQLServerCommand are not sent again.
                .Parameters.Clear()
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Parameters.Add("@Currency_Id", SqlDbType.VarChar, 15).Value = _Currency_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _Description
                .Parameters.Add("@ExRate", SqlDbType.Float, 8).Value = _ExRate
                ' add_by and add_branch come from the W_Module session values rather than the
                ' add_by and add_branch properties, and add_date is set by the server through
                ' getdate().
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID

                'add 26/8/2010
                .Parameters.Add("@BaseCurrency_Index", SqlDbType.VarChar, 13).Value = _baseCurrentIndex
                .Parameters.Add("@Start_Date", SqlDbType.DateTime).Value = _dtStart_C
                .Parameters.Add("@End_Date", SqlDbType.DateTime).Value = _dtEnd_C
                .Parameters.Add("@IsBaseCurrency", SqlDbType.Bit).Value = _ChkBase

                'add symbol 4/8/2010
                .Parameters.Add("@Currency_sy", SqlDbType.NVarChar, 50).Value = _symbol

            End With
            Me.SetSQLString = SQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
            SQLString = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds the UPDATE mostly as text, doubling quotes in each string value, and binds only
    ''' IsBaseCurrency and Currency_sy as parameters; the row is chosen by _Currency_Index, which
    ''' SaveData sets from its argument on UPDATE.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim SQLString As String
        Try

            'add .BaseCurrency_Index,Start_Date,End_Date  26/8/2010
            SQLString = "update svms_Currency set Currency_Id='" & Replace(_Currency_Id, "'", "''") & "' ,Description='" & Replace(_Description, "'", "''") & "'"
            SQLString = SQLString & ",ExRate = '" & ExRate & "'"
            SQLString = SQLString & ",BaseCurrency_Index = '" & Replace(_baseCurrentIndex, "'", "''") & "'"
            ' Dates are written as yyyy/MM/dd with the invariant culture, so the time of day is
            ' dropped and the text does not follow the machine's calendar or date settings.
            SQLString = SQLString & ",Start_Date = '" & _dtStart_C.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            SQLString = SQLString & ",End_Date = '" & _dtEnd_C.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            SQLString = SQLString & ",IsBaseCurrency = @IsBaseCurrency "

            ' The audit columns are taken from W_Module and getdate(), ignoring the update_by,
            ' update_date and update_branch properties.
            SQLString = SQLString & ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            SQLString = SQLString & ",update_date=getdate() "
            SQLString = SQLString & ",update_branch= " & W_Module.WV_Branch_ID & " "
            SQLString = SQLString & ",Currency_sy= @Currency_sy "

            SQLString = SQLString & " WHERE Currency_Index='" & Replace(_Currency_Index, "'", "''") & "' "

            Me.SetSQLString = SQLString
            'add symbol 4/8/2010
            With Me.SQLServerCommand
                .Parameters.Add("@Currency_sy", SqlDbType.NVarChar, 50).Value = _symbol
                .Parameters.Add("@IsBaseCurrency", SqlDbType.Bit).Value = _ChkBase
            End With
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
            SQLString = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Sets status_id to -1 instead of deleting the row, which hides it from every read except
    ''' SearchCurrency. It also stores the given index in _Currency_Index, and returns True or
    ''' rethrows.
    ''' </summary>
    Public Function Delete_Master(ByVal Currency_Index As String) As Boolean
        Dim SQLString As String
        _Currency_Index = Currency_Index

        Try


            SQLString = "update svms_Currency set status_id = -1"
            SQLString = SQLString & " WHERE Currency_Index='" & Replace(_Currency_Index, "'", "''") & "' "
            Me.SetSQLString = SQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
            SQLString = Nothing
        End Try
    End Function

    'add Code   26/8/2010
    Public Function SaveData(ByVal _Currency_Index As String, ByVal _Currency_Id As String, ByVal _description As String, ByVal _ExRate As Double, ByVal _baseCurrentIndex As String, ByVal _dtStart_C As DateTime, ByVal _dtEnd_C As DateTime, ByVal _ChkBase As Boolean, ByVal _symbol As String) As Boolean
        Me._Currency_Id = _Currency_Id
        Me._Description = _description
        Me._ExRate = _ExRate
        Me._baseCurrentIndex = _baseCurrentIndex
        Me._dtStart_C = _dtStart_C
        Me._dtEnd_C = _dtEnd_C
        Me._ChkBase = _ChkBase
        Me._symbol = _symbol

        Dim AutoBranch As Sy_AutoNumber
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                AutoBranch = New Sy_AutoNumber
                Me._Currency_Index = AutoBranch.getSys_Value("Currency_Index")
                AutoBranch = Nothing
            Case enuOperation_Type.UPDATE
                Me._Currency_Index = _Currency_Index
        End Select
        Try
            ' On ADDNEW, a row with the same Currency_Id and a status other than -1 stops the
            ' insert and SaveData returns False. Any objStatus other than ADDNEW or UPDATE matches
            ' no case and reaches End Function, which returns the default False.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ''add Code 10 /8/2010
                    If isExistID(_Currency_Id) = True Then
                        Return False
                    End If
                    If Insert_Master() Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() Then
                        Return True
                    Else
                        Return False
                    End If

            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    '' Add Code 10/9/2010
    Public Function isExistID(ByVal _Currency_Id As String) As Boolean
        Dim SQLString As String
        Try
            SQLString = " select count(*) from svms_Currency where Currency_Id = @Currency_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Currency_Id", SqlDbType.VarChar, 20).Value = _Currency_Id
            SetSQLString = SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            Call EXEC_Command()
            _scalarOutput = GetScalarOutput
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

    '' Add Code 11/9/2010
    Public Function isChckID(ByVal _Currency_Id As String) As Boolean
        Dim SQLString As String
        Try
            SQLString = " select count(*) from svms_Currency where Currency_Id = @Currency_Id  and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Currency_Id", SqlDbType.VarChar, 15).Value = _Currency_Id
            SetSQLString = SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            Call EXEC_Command()
            _scalarOutput = GetScalarOutput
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
End Class
