' Maps one row of the svar_TransportPaymentPerDropItem table onto properties and moves it to and
' from SQL Server through the inherited command and adapter helpers. The reads build SELECT text
' and fill the shared DataTable, while Insert, Update and Delete bind the property values as typed
' parameters and run a non-query. Every database method follows the same sequence: set the SQL
' text, connect, execute, then disconnect in a Finally block so the connection is released even
' when the statement throws. Rows are not removed by this class; Delete marks status_id as -1, and
' both reads leave such rows out.
Imports System.Data.SqlClient

''' <summary>
''' Connection handling, SetSQLString, EXEC_DataAdapter, EXEC_Command and SQLServerCommand come from
''' DBType_SQLServer; the methods here supply SQL text and parameter values to them.
''' </summary>
Public Class svar_TransportPaymentPerDropItem
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the result of the most recent read, which each Get method replaces. Insert, Update and
    ''' Delete set it to Nothing, so DataTable returns Nothing after a write until another read
    ''' runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get

    End Property
    ''' <summary>
    ''' Row key that Update and Delete use to find the row. It is bound as VarChar(13), so a longer
    ''' value is cut to 13 characters when sent.
    ''' </summary>
    Private _TransportPaymentPerDropItem_Index As String = ""
    Public Property TransportPaymentPerDropItem_Index() As String
        Get
            Return _TransportPaymentPerDropItem_Index
        End Get
        Set(ByVal Value As String)
            _TransportPaymentPerDropItem_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Parent reference that GetAllAsDataTable(String) filters on; it is bound as VarChar(13), like
    ''' the row key.
    ''' </summary>
    Private _TransportPayment_Index As String = ""
    Public Property TransportPayment_Index() As String
        Get
            Return _TransportPayment_Index
        End Get
        Set(ByVal Value As String)
            _TransportPayment_Index = Value
        End Set
    End Property

    Private _QtyDropStart As Double = 0
    Public Property QtyDropStart() As Double
        Get
            Return _QtyDropStart
        End Get
        Set(ByVal Value As Double)
            _QtyDropStart = Value
        End Set
    End Property

    Private _QtyDropEnd As Double = 0
    Public Property QtyDropEnd() As Double
        Get
            Return _QtyDropEnd
        End Get
        Set(ByVal Value As Double)
            _QtyDropEnd = Value
        End Set
    End Property

    Private _QtyDropMax As Double = 0
    Public Property QtyDropMax() As Double
        Get
            Return _QtyDropMax
        End Get
        Set(ByVal Value As Double)
            _QtyDropMax = Value
        End Set
    End Property

    Private _RateTransportPerDrop As Double = 0
    Public Property RateTransportPerDrop() As Double
        Get
            Return _RateTransportPerDrop
        End Get
        Set(ByVal Value As Double)
            _RateTransportPerDrop = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so a new object writes False (bit 0) unless this is set.
    ''' </summary>
    Private _isOverflow As Boolean
    Public Property isOverflow() As Boolean
        Get
            Return _isOverflow
        End Get
        Set(ByVal Value As Boolean)
            _isOverflow = Value
        End Set
    End Property

    Private _OverflowPerDrop As Double = 0
    Public Property OverflowPerDrop() As Double
        Get
            Return _OverflowPerDrop
        End Get
        Set(ByVal Value As Double)
            _OverflowPerDrop = Value
        End Set
    End Property

    Private _OverflowPerDropUnit As Integer = 0
    Public Property OverflowPerDropUnit() As Integer
        Get
            Return _OverflowPerDropUnit
        End Get
        Set(ByVal Value As Integer)
            _OverflowPerDropUnit = Value
        End Set
    End Property

    Private _OverflowRate As Double = 0
    Public Property OverflowRate() As Double
        Get
            Return _OverflowRate
        End Get
        Set(ByVal Value As Double)
            _OverflowRate = Value
        End Set
    End Property

    ''' <summary>
    ''' Str1 to Str3 are bound as NVarChar(100) and Str4 and Str5 as NVarChar(2000); the parameter
    ''' truncates longer text to that size.
    ''' </summary>
    Private _Str1 As String = ""
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Private _Str2 As String = ""
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Private _Str3 As String = ""
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Private _Str4 As String = ""
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Private _Str5 As String = ""
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Private _Flo1 As Double = 0
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Private _Flo2 As Double = 0
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Private _Flo3 As Double = 0
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Private _Flo4 As Double = 0
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Private _Flo5 As Double = 0
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Private _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Left unset, this holds DateTime.MinValue, which is outside the range SmallDateTime accepts,
    ''' so Insert and Update fail unless add_date and update_date are assigned first.
    ''' </summary>
    Private _add_date As DateTime
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Int32 = 0
    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Int32)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String = ""
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As DateTime
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Int32 = 0
    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Int32)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0. The parameterless GetAllAsDataTable returns only rows with 0; the other reads
    ''' return every status except -1, which is the value Delete writes.
    ''' </summary>
    Private _status_id As Int32 = 0
    Public Property status_id() As Int32
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Int32)
            _status_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads rows whose status_id is not -1 into DataTable; an empty argument drops the
    ''' TransportPayment_Index condition and returns all of them. The value is spliced into the SQL
    ''' text with each single quote doubled, so for example ab'c becomes 'ab''c' and stays one
    ''' literal.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportPayment_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM svar_TransportPaymentPerDropItem "
            strSQL &= " WHERE    status_id <> -1 "
            If pstrTransportPayment_Index <> "" Then
                strSQL &= "   AND    TransportPayment_Index ='" & pstrTransportPayment_Index.Replace("'", "''") & "'"
            End If
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' The new table replaces the previous one and is not merged with earlier results.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection opened before the query is
            ' released on every path.
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the view VIEW_TransportPaymentPerDropItem and adds one equality condition for each
    ''' non-empty argument. For example, a customer and a region with empty carrier and job type
    ''' give WHERE status_id &lt;&gt; -1 AND Customer_Index=... AND TransportRegion_Index=...; if
    ''' all four are empty, every non-deleted row is returned. Conditions are appended as customer,
    ''' carrier, region, job type, which differs from the parameter order but does not change the
    ''' result.
    ''' </summary>
    Public Sub GetTransportPaymentPerDropItem(ByVal pstrCustomer_Index As String, ByVal pstrCarrier_Index As String, ByVal pstrTransportJobType_Index As String, ByVal pstrTransportRegion_Index As String)
        Dim strSQL As String = " "
        Try
            ' The inner Try only rethrows; disconnection sits in the outer Finally, which gives
            ' the same release-on-every-path behaviour as the other reads.
            Try
                strSQL = " SELECT     * "
                strSQL &= " FROM VIEW_TransportPaymentPerDropItem "
                strSQL &= " WHERE    status_id <> -1 "
                If pstrCustomer_Index <> "" Then
                    strSQL &= "   AND    Customer_Index ='" & pstrCustomer_Index.Replace("'", "''") & "'"
                End If
                If pstrCarrier_Index <> "" Then
                    strSQL &= "   AND    Carrier_Index ='" & pstrCarrier_Index.Replace("'", "''") & "'"
                End If
                If pstrTransportRegion_Index <> "" Then
                    strSQL &= "   AND    TransportRegion_Index ='" & pstrTransportRegion_Index.Replace("'", "''") & "'"
                End If
                If pstrTransportJobType_Index <> "" Then
                    strSQL &= "   AND    TransportJobType_Index ='" & pstrTransportJobType_Index.Replace("'", "''") & "'"
                End If
                Me.SetSQLString = strSQL
                Me.connectDB()
                Me.EXEC_DataAdapter()
                _dataTable = Me.GetDataTable
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the overload that takes an index, this one keeps only status_id = 0, so a row with
    ''' status 1 appears in that overload's result but not in this one's.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     * " & _
                    " FROM svar_TransportPaymentPerDropItem " & _
                    " WHERE    status_id = 0 "
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every property as a new row through parameters, so the values need no quote escaping.
    ''' The caller must fill TransportPaymentPerDropItem_Index beforehand, because nothing here
    ''' generates it.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO svar_TransportPaymentPerDropItem(TransportPaymentPerDropItem_Index,TransportPayment_Index,QtyDropStart,QtyDropEnd,QtyDropMax,RateTransportPerDrop,isOverflow,OverflowPerDrop,OverflowPerDropUnit,OverflowRate,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)       VALUES(@TransportPaymentPerDropItem_Index,@TransportPayment_Index,@QtyDropStart,@QtyDropEnd,@QtyDropMax,@RateTransportPerDrop,@isOverflow,@OverflowPerDrop,@OverflowPerDropUnit,@OverflowRate,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"
            With Me.SQLServerCommand.Parameters
                ' The command object belongs to this instance and persists between calls; clearing
                ' drops the parameters left by an earlier Insert, Update or Delete before the new
                ' set is bound.
                .Clear()
                .Add("@TransportPaymentPerDropItem_Index", SqlDbType.VarChar, 13).Value = _TransportPaymentPerDropItem_Index
                .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = _TransportPayment_Index
                ' The size argument has no effect on fixed-size types such as Float, Int and Bit;
                ' only the VarChar and NVarChar sizes limit the value.
                .Add("@QtyDropStart", SqlDbType.Float, 15).Value = _QtyDropStart
                .Add("@QtyDropEnd", SqlDbType.Float, 15).Value = _QtyDropEnd
                .Add("@QtyDropMax", SqlDbType.Float, 15).Value = _QtyDropMax
                .Add("@RateTransportPerDrop", SqlDbType.Float, 15).Value = _RateTransportPerDrop
                .Add("@isOverflow", SqlDbType.Bit, 1).Value = _isOverflow
                .Add("@OverflowPerDrop", SqlDbType.Float, 15).Value = _OverflowPerDrop
                .Add("@OverflowPerDropUnit", SqlDbType.Int, 10).Value = _OverflowPerDropUnit
                .Add("@OverflowRate", SqlDbType.Float, 15).Value = _OverflowRate
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime stores minutes only, so seconds are rounded away when the row is
                ' saved.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With
            Me.SetSQLString = strSQL
            ' Each write sets the command type and execution mode before connecting, so settings
            ' from a previous call on this object do not carry over.
            Me.SetCommandType = Me.enuCommandType.Text
            Me.SetEXEC_TYPE = Me.EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' The cached read result is discarded after every write, whether it succeeded or not,
            ' because it may no longer match the table.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all columns of the row whose key equals TransportPaymentPerDropItem_Index. The
    ''' key also appears in the SET list but receives its own value, so this method cannot change
    ''' the key, and a key with no matching row changes nothing. add_by, add_date and add_branch are
    ''' rewritten too, so they must still hold the original values if those are to be kept.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE svar_TransportPaymentPerDropItem SET" & _
                    " TransportPaymentPerDropItem_Index=@TransportPaymentPerDropItem_Index," & _
                    "     TransportPayment_Index=@TransportPayment_Index," & _
                    "     QtyDropStart=@QtyDropStart," & _
                    "     QtyDropEnd=@QtyDropEnd," & _
                    "     QtyDropMax=@QtyDropMax," & _
                    "     RateTransportPerDrop=@RateTransportPerDrop," & _
                    "     isOverflow=@isOverflow," & _
                    "     OverflowPerDrop=@OverflowPerDrop," & _
                    "     OverflowPerDropUnit=@OverflowPerDropUnit," & _
                    "     OverflowRate=@OverflowRate," & _
                    "     Str1=@Str1," & _
                    "     Str2=@Str2," & _
                    "     Str3=@Str3," & _
                    "     Str4=@Str4," & _
                    "     Str5=@Str5," & _
                    "     Flo1=@Flo1," & _
                    "     Flo2=@Flo2," & _
                    "     Flo3=@Flo3," & _
                    "     Flo4=@Flo4," & _
                    "     Flo5=@Flo5," & _
                    "     add_by=@add_by," & _
                    "     add_date=@add_date," & _
                    "     add_branch=@add_branch," & _
                    "     update_by=@update_by," & _
                    "     update_date=@update_date," & _
                    "     update_branch=@update_branch," & _
                    "     status_id=@status_id" & _
                    "            WHERE          TransportPaymentPerDropItem_Index = @TransportPaymentPerDropItem_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportPaymentPerDropItem_Index", SqlDbType.VarChar, 13).Value = _TransportPaymentPerDropItem_Index
                .Add("@TransportPayment_Index", SqlDbType.VarChar, 13).Value = _TransportPayment_Index
                .Add("@QtyDropStart", SqlDbType.Float, 15).Value = _QtyDropStart
                .Add("@QtyDropEnd", SqlDbType.Float, 15).Value = _QtyDropEnd
                .Add("@QtyDropMax", SqlDbType.Float, 15).Value = _QtyDropMax
                .Add("@RateTransportPerDrop", SqlDbType.Float, 15).Value = _RateTransportPerDrop
                .Add("@isOverflow", SqlDbType.Bit, 1).Value = _isOverflow
                .Add("@OverflowPerDrop", SqlDbType.Float, 15).Value = _OverflowPerDrop
                .Add("@OverflowPerDropUnit", SqlDbType.Int, 10).Value = _OverflowPerDropUnit
                .Add("@OverflowRate", SqlDbType.Float, 15).Value = _OverflowRate
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = Me.enuCommandType.Text
            Me.SetEXEC_TYPE = Me.EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: sets status_id to -1 on the row with the current key, which both reads then
    ''' exclude. Only the key parameter is bound, so the other properties do not need to be filled.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE svar_TransportPaymentPerDropItem SET Status_Id=-1" & _
                    " WHERE TransportPaymentPerDropItem_Index=@TransportPaymentPerDropItem_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportPaymentPerDropItem_Index", SqlDbType.VarChar, 13).Value = _TransportPaymentPerDropItem_Index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = Me.enuCommandType.Text
            Me.SetEXEC_TYPE = Me.EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


End Class
