' Maps one row of tb_PurchaseOrderOther onto plain properties and moves it to and from SQL Server
' through the inherited DBType_SQLServer helpers. A caller fills the properties and then calls
' Insert or Update, which bind every property as a typed parameter on the shared SQLServerCommand.
' Delete needs only PurchaseOrderOther_Index and marks the row with Status_Id -1 rather than
' removing it. GetAllAsDataTable loads only rows whose status_id is 0, so marked rows drop out of
' it. Each method sets its SQL on the base, connects, runs, and disconnects in Finally; the three
' writes also drop the held DataTable.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

''' <summary>
''' Everything this class runs goes through state held by the base instance: the SQL string, the
''' command type, the execution mode and SQLServerCommand's parameters. Each call overwrites what
''' the previous call on the same object left there.
''' </summary>
Public Class tb_PurchaseOrderOther
    Inherits DBType_SQLServer
#Region " Class Member Declarations "
    ''' <summary>
    ''' Starts as an empty table. GetAllAsDataTable replaces it, and Insert, Update and Delete set
    ''' it to Nothing.
    ''' </summary>
    Private _dataTable As New DataTable(), _scalarOutput As String
    ''' <summary>
    ''' String fields start as "", so an unset string property is written as an empty string, not
    ''' NULL. Date fields start at Date.MinValue, which Insert and Update test for when deciding to
    ''' send NULL.
    ''' </summary>
    Private _PurchaseOrderOther_Index As String = "", _PurchaseOrder_Index As String = "", _Seq As Integer, _Description As String = "", _Amount As Double, _Discount_Percent As Integer, _Discount_Amt As Double, _Deposit_Amt As Double, _Total_Amt As Double, _VAT_Percent As Integer, _VAT As Double, _Net_Amt As Double, _Str1 As String = "", _Str2 As String = "", _Str3 As String = "", _Str4 As String = "", _Str5 As String = "", _Str6 As String = "", _Str7 As String = "", _Str8 As String = "", _Str9 As String = "", _Str10 As String = "", _Flo1 As Double, _Flo2 As Double, _Flo3 As Double, _Flo4 As Double, _Flo5 As Double, _add_by As String = "", _add_date As Date, _add_branch As Integer, _update_by As String = "", _update_date As Date, _update_branch As Integer, _cancel_by As String = "", _cancel_date As Date, _cancel_branch As Integer, _Status As Integer
#End Region

#Region " Class Property Declarations "
    ''' <summary>
    ''' Gives the table from the last GetAllAsDataTable call, an empty table on a new object, or
    ''' Nothing after any write.
    ''' </summary>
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

    ''' <summary>
    ''' Insert writes this as the row's key. Update and Delete use it to pick the row to change, and
    ''' all three send it as a 13-character NVarChar.
    ''' </summary>
    Public Property PurchaseOrderOther_Index() As String
        Get
            Return Me._PurchaseOrderOther_Index
        End Get
        Set(ByVal Value As String)
            Me._PurchaseOrderOther_Index = Value
        End Set
    End Property
    Public Property PurchaseOrder_Index() As String
        Get
            Return Me._PurchaseOrder_Index
        End Get
        Set(ByVal Value As String)
            Me._PurchaseOrder_Index = Value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return Me._Seq
        End Get
        Set(ByVal Value As Integer)
            Me._Seq = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return Me._Amount
        End Get
        Set(ByVal Value As Double)
            Me._Amount = Value
        End Set
    End Property
    Public Property Discount_Percent() As Integer
        Get
            Return Me._Discount_Percent
        End Get
        Set(ByVal Value As Integer)
            Me._Discount_Percent = Value
        End Set
    End Property
    Public Property Discount_Amt() As Double
        Get
            Return Me._Discount_Amt
        End Get
        Set(ByVal Value As Double)
            Me._Discount_Amt = Value
        End Set
    End Property
    Public Property Deposit_Amt() As Double
        Get
            Return Me._Deposit_Amt
        End Get
        Set(ByVal Value As Double)
            Me._Deposit_Amt = Value
        End Set
    End Property
    Public Property Total_Amt() As Double
        Get
            Return Me._Total_Amt
        End Get
        Set(ByVal Value As Double)
            Me._Total_Amt = Value
        End Set
    End Property
    Public Property VAT_Percent() As Integer
        Get
            Return Me._VAT_Percent
        End Get
        Set(ByVal Value As Integer)
            Me._VAT_Percent = Value
        End Set
    End Property
    Public Property VAT() As Double
        Get
            Return Me._VAT
        End Get
        Set(ByVal Value As Double)
            Me._VAT = Value
        End Set
    End Property
    Public Property Net_Amt() As Double
        Get
            Return Me._Net_Amt
        End Get
        Set(ByVal Value As Double)
            Me._Net_Amt = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return Me._Str1
        End Get
        Set(ByVal Value As String)
            Me._Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return Me._Str2
        End Get
        Set(ByVal Value As String)
            Me._Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return Me._Str3
        End Get
        Set(ByVal Value As String)
            Me._Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return Me._Str4
        End Get
        Set(ByVal Value As String)
            Me._Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return Me._Str5
        End Get
        Set(ByVal Value As String)
            Me._Str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return Me._Str6
        End Get
        Set(ByVal Value As String)
            Me._Str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return Me._Str7
        End Get
        Set(ByVal Value As String)
            Me._Str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return Me._Str8
        End Get
        Set(ByVal Value As String)
            Me._Str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return Me._Str9
        End Get
        Set(ByVal Value As String)
            Me._Str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return Me._Str10
        End Get
        Set(ByVal Value As String)
            Me._Str10 = Value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return Me._Flo1
        End Get
        Set(ByVal Value As Double)
            Me._Flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return Me._Flo2
        End Get
        Set(ByVal Value As Double)
            Me._Flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return Me._Flo3
        End Get
        Set(ByVal Value As Double)
            Me._Flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return Me._Flo4
        End Get
        Set(ByVal Value As Double)
            Me._Flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return Me._Flo5
        End Get
        Set(ByVal Value As Double)
            Me._Flo5 = Value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return Me._add_by
        End Get
        Set(ByVal Value As String)
            Me._add_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike update_date and cancel_date, an unset value here is not turned into NULL by Insert or
    ''' Update.
    ''' </summary>
    Public Property add_date() As Date
        Get
            Return Me._add_date
        End Get
        Set(ByVal Value As Date)
            Me._add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return Me._add_branch
        End Get
        Set(ByVal Value As Integer)
            Me._add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return Me._update_by
        End Get
        Set(ByVal Value As String)
            Me._update_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Left at Date.MinValue, Insert stores NULL for this column.
    ''' </summary>
    Public Property update_date() As Date
        Get
            Return Me._update_date
        End Get
        Set(ByVal Value As Date)
            Me._update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return Me._update_branch
        End Get
        Set(ByVal Value As Integer)
            Me._update_branch = Value
        End Set
    End Property
    Public Property cancel_by() As String
        Get
            Return Me._cancel_by
        End Get
        Set(ByVal Value As String)
            Me._cancel_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Left at Date.MinValue, both Insert and Update store NULL for this column.
    ''' </summary>
    Public Property cancel_date() As Date
        Get
            Return Me._cancel_date
        End Get
        Set(ByVal Value As Date)
            Me._cancel_date = Value
        End Set
    End Property
    Public Property cancel_branch() As Integer
        Get
            Return Me._cancel_branch
        End Get
        Set(ByVal Value As Integer)
            Me._cancel_branch = Value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return Me._Status
        End Get
        Set(ByVal Value As Integer)
            Me._Status = Value
        End Set
    End Property

#End Region

#Region " Class Method Declarations "
    ''' <summary>
    ''' Fills DataTable with every row of the table whose status_id is 0, selecting all columns. No
    ''' properties are read, so it can be called on a fresh instance.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        'variable for SQL string
        Dim strSQL As String = " "
        Try
            ' Delete sets this column to -1, so soft-deleted rows are left out here. Any other
            ' non-zero value is left out too.
            strSQL = " SELECT     *  FROM tb_PurchaseOrderOther  WHERE    status_id = 0 "
            Me.SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            ' Replaces the held table wholesale; rows from an earlier call are not merged.
            Me._dataTable = Me.GetDataTable()
        Catch objException As Exception
            Throw objException
        Finally
            ' Runs on success and on failure, so the connection opened above is always closed
            ' before the exception reaches the caller.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes all 37 properties as one new row, each bound as a typed parameter, so quotes in text
    ''' values need no escaping. Every property goes in as currently set, including audit and cancel
    ''' fields.
    ''' </summary>
    Public Sub Insert()
        'variable for SQL string
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_PurchaseOrderOther(PurchaseOrderOther_Index,PurchaseOrder_Index,Seq,Description,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Status)       VALUES(@PurchaseOrderOther_Index,@PurchaseOrder_Index,@Seq,@Description,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Status)"
            With Me.SQLServerCommand
                ' SQLServerCommand keeps its parameters between calls on this object. Clearing
                ' first stops an earlier Insert or Update from leaving a second set of the same
                ' names.
                .Parameters.Clear()
                ' A string longer than the parameter size is cut to that size when sent. For
                ' example, a 15-character key goes in as its first 13 characters.
                .Parameters.Add("@PurchaseOrderOther_Index", SqlDbType.NVarChar, 13).Value = Me._PurchaseOrderOther_Index
                .Parameters.Add("@PurchaseOrder_Index", SqlDbType.NVarChar, 13).Value = Me._PurchaseOrder_Index
                .Parameters.Add("@Seq", SqlDbType.Int).Value = Me._Seq
                .Parameters.Add("@Description", SqlDbType.NVarChar, 200).Value = Me._Description
                .Parameters.Add("@Amount", SqlDbType.Float).Value = Me._Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int).Value = Me._Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float).Value = Me._Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float).Value = Me._Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float).Value = Me._Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int).Value = Me._VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float).Value = Me._VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float).Value = Me._Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = Me._Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = Me._Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Me._Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Me._Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Me._Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = Me._Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = Me._Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = Me._Str8
                ' Str9 and Str10 take up to 2000 characters; Str1 to Str8 take 100.
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = Me._Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = Me._Str10
                .Parameters.Add("@Flo1", SqlDbType.Float).Value = Me._Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float).Value = Me._Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float).Value = Me._Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float).Value = Me._Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float).Value = Me._Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime).Value = Me._add_date
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = Me._add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                ' A never-assigned Date holds Date.MinValue and is sent as DBNull, giving a NULL
                ' column; any other value is stored. IIf evaluates both branches, which is
                ' harmless here because neither has side effects.
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime).Value = IIf(Me._update_date = Date.MinValue, DBNull.Value, Me._update_date)
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = Me._update_branch
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = Me._cancel_by
                .Parameters.Add("@cancel_date", SqlDbType.SmallDateTime).Value = IIf(Me._cancel_date = Date.MinValue, DBNull.Value, Me._cancel_date)
                .Parameters.Add("@cancel_branch", SqlDbType.Int).Value = Me._cancel_branch
                .Parameters.Add("@Status", SqlDbType.Int).Value = Me._Status
            End With
            ' Parameters are bound first, then the SQL text, Text command type and command
            ' execution mode are set on the base. Only then does the code connect, and
            ' EXEC_Command runs the statement without reading rows back.
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()
        Catch objException As Exception
            Throw objException
        Finally
            ' Runs even when the insert throws, so after any Insert the DataTable property returns
            ' Nothing until GetAllAsDataTable is called again.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose key equals PurchaseOrderOther_Index from the current
    ''' property values. Fields the caller never set overwrite stored values with "" or 0.
    ''' </summary>
    Public Sub Update()
        'variable for SQL string
        Dim strSQL As String = " "
        Try
            ' The same @PurchaseOrderOther_Index appears in SET and WHERE, so the key is written
            ' back to itself. The key cannot be changed through this method: a new value only
            ' redirects which row is updated, and if no row has it, nothing changes.
            strSQL = " UPDATE tb_PurchaseOrderOther SET PurchaseOrderOther_Index=@PurchaseOrderOther_Index,     PurchaseOrder_Index=@PurchaseOrder_Index,     Seq=@Seq,     Description=@Description,     Amount=@Amount,     Discount_Percent=@Discount_Percent,     Discount_Amt=@Discount_Amt,     Deposit_Amt=@Deposit_Amt,     Total_Amt=@Total_Amt,     VAT_Percent=@VAT_Percent,     VAT=@VAT,     Net_Amt=@Net_Amt,     Str1=@Str1,     Str2=@Str2,     Str3=@Str3,     Str4=@Str4,     Str5=@Str5,     Str6=@Str6,     Str7=@Str7,     Str8=@Str8,     Str9=@Str9,     Str10=@Str10,     Flo1=@Flo1,     Flo2=@Flo2,     Flo3=@Flo3,     Flo4=@Flo4,     Flo5=@Flo5,     add_by=@add_by,     add_date=@add_date,     add_branch=@add_branch,     update_by=@update_by,     update_date=@update_date,     update_branch=@update_branch,     cancel_by=@cancel_by,     cancel_date=@cancel_date,     cancel_branch=@cancel_branch,     Status=@Status            WHERE          PurchaseOrderOther_Index = @PurchaseOrderOther_Index"
            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@PurchaseOrderOther_Index", SqlDbType.NVarChar, 13).Value = Me._PurchaseOrderOther_Index
                .Parameters.Add("@PurchaseOrder_Index", SqlDbType.NVarChar, 13).Value = Me._PurchaseOrder_Index
                .Parameters.Add("@Seq", SqlDbType.Int, 10).Value = Me._Seq
                .Parameters.Add("@Description", SqlDbType.NVarChar, 200).Value = Me._Description
                .Parameters.Add("@Amount", SqlDbType.Float, 15).Value = Me._Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = Me._Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 15).Value = Me._Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 15).Value = Me._Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 15).Value = Me._Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = Me._VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 15).Value = Me._VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 15).Value = Me._Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = Me._Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = Me._Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Me._Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Me._Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Me._Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = Me._Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = Me._Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = Me._Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = Me._Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = Me._Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = Me._Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = Me._Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = Me._Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = Me._Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = Me._Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = Me._cancel_by
                ' In this statement only cancel_date gets the Date.MinValue-to-NULL mapping.
                .Parameters.Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = IIf(Me._cancel_date = Date.MinValue, DBNull.Value, Me._cancel_date)
                .Parameters.Add("@cancel_branch", SqlDbType.Int, 10).Value = Me._cancel_branch
                .Parameters.Add("@Status", SqlDbType.Int, 10).Value = Me._Status
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()
        Catch objException As Exception
            Throw objException
        Finally
            ' As in Insert, the held table is dropped whether or not the update succeeds.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with Status_Id -1, and only PurchaseOrderOther_Index
    ''' is read from the object.
    ''' </summary>
    Public Sub Delete()
        'variable for SQL string
        Dim strSQL As String = ""
        Try
            ' The key is placed inside a quoted literal after doubling single quotes, so a key A'B
            ' becomes 'A''B' and stays one value. No parameters are bound for this statement.
            strSQL = " UPDATE tb_PurchaseOrderOther" & _
                            " SET Status_Id=-1" & _
            " WHERE PurchaseOrderOther_Index='" & Replace(Me._PurchaseOrderOther_Index, "'", "''") & "'"
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_Command
            connectDB()
            EXEC_Command()
        Catch objException As Exception
            Throw objException
        Finally
            ' After a delete the DataTable property returns Nothing, even if the statement failed.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
