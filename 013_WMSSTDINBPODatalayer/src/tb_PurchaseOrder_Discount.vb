' Reads and writes rows of tb_PurchaseOrder_Discount, keyed by PurchaseOrder_Index and
' Discount_Seq, through members inherited from DBType_SQLServer. GetAllAsDataTable runs a SELECT
' with an optional caller-supplied filter, Insert adds one row from the current properties, Update
' rewrites the row matching PurchaseOrder_Index and Discount_Seq, and Delete sets Status_Id to -1
' on every row of one order. Each method loads parameters or SQL text onto the shared base
' command, connects, executes and disconnects in Finally, and each also sets _dataTable to Nothing
' there, so DataTable is Nothing once any call returns.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports WMS_STD_Formula

''' <summary>
''' String fields here have no initialiser and start as Nothing; Delete replaces a Nothing key with
''' "", while Insert and Update pass the fields to their parameters as they are.
''' </summary>
Public Class tb_PurchaseOrder_Discount
    Inherits DBType_SQLServer
#Region "Data Field Region"
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Private and never assigned in this class, so ScalarOutput returns Nothing.
    ''' </summary>
    Private _scalarOutput As String
#End Region

#Region "Constructor Region"

#End Region

#Region "Property Region"


#End Region

#Region "Property Region"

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
#End Region


#Region "Primary Key Region"
#End Region

#Region "Attribute Region"
    Dim _DisCount_Index As String
    Public Property DisCount_Index() As String
        Get
            Return _DisCount_Index
        End Get
        Set(ByVal Value As String)
            _DisCount_Index = Value
        End Set
    End Property

    Dim _PurchaseOrder_Index As String
    ''' <summary>
    ''' Combined with Discount_Seq it picks the single row Update touches; on its own it selects
    ''' every row of the order in Delete.
    ''' </summary>
    Public Property PurchaseOrder_Index() As String
        Get
            Return _PurchaseOrder_Index
        End Get
        Set(ByVal Value As String)
            _PurchaseOrder_Index = Value
        End Set
    End Property

    Dim _Discount_Seq As Integer
    Public Property Discount_Seq() As Integer
        Get
            Return _Discount_Seq
        End Get
        Set(ByVal Value As Integer)
            _Discount_Seq = Value
        End Set
    End Property

    Dim _Discount_Type As Int16
    ''' <summary>
    ''' Held as Int16 to match the SmallInt parameter used by Insert and Update.
    ''' </summary>
    Public Property Discount_Type() As Int16
        Get
            Return _Discount_Type
        End Get
        Set(ByVal Value As Int16)
            _Discount_Type = Value
        End Set
    End Property

    Dim _Discount_Amount1 As Double
    Public Property Discount_Amount1() As Double
        Get
            Return _Discount_Amount1
        End Get
        Set(ByVal Value As Double)
            _Discount_Amount1 = Value
        End Set
    End Property

    Dim _Discount_Amount2 As Double
    Public Property Discount_Amount2() As Double
        Get
            Return _Discount_Amount2
        End Get
        Set(ByVal Value As Double)
            _Discount_Amount2 = Value
        End Set
    End Property

    Dim _Discount_Total As Double
    Public Property Discount_Total() As Double
        Get
            Return _Discount_Total
        End Get
        Set(ByVal Value As Double)
            _Discount_Total = Value
        End Set
    End Property

    Dim _add_by As String
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Dim _add_date As DateTime
    ''' <summary>
    ''' Sent unchanged as SmallDateTime by both Insert and Update, with no MinValue-to-NULL mapping,
    ''' so it must hold a date in SmallDateTime range, as must update_date.
    ''' </summary>
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Dim _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Dim _update_by As String
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Dim _update_date As DateTime
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Dim _update_branch As Integer
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region

#Region "Function 'Get' Region"
    ''' <summary>
    ''' Selects every column of every row; WHERE 0 = 0 is always true and gives the overload below a
    ''' place to append conditions that start with AND.
    ''' </summary>
    Public Sub GetAllAsDataTable()

        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  " & _
                          "FROM tb_PurchaseOrder_Discount  " & _
                          "WHERE   0 = 0 "

            ' Only the SQL text is set here; the command type and execution kind stay as the base
            ' object currently holds them.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            ' _dataTable receives GetDataTable's result, and the Finally block then sets it to
            ' Nothing before the method returns.
            _dataTable = Me.GetDataTable

            Exit Sub
        Catch Ex As Exception
            Throw Ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' pstrAnd is appended verbatim after WHERE 0 = 0, so it must start with a space and a
    ''' connective: " AND Discount_Seq = 2" yields "... WHERE   0 = 0  AND Discount_Seq = 2"; an
    ''' empty string gives the same query as the parameterless overload.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrAnd As String)

        Dim strSQL As String = " "


        Try
            strSQL = " SELECT     *  " & _
                     "FROM tb_PurchaseOrder_Discount  " & _
                     "WHERE   0 = 0 "

            SetSQLString = strSQL & pstrAnd
            connectDB()
            EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

            Exit Sub
        Catch Ex As Exception
            Throw Ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

#Region "Function 'Insert' Region"

    ''' <summary>
    ''' Adds one row from the current properties; DisCount_Index is not in the column list, so this
    ''' method never supplies a value for it.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = " "

        Try
            strSQL = " INSERT INTO tb_PurchaseOrder_Discount(PurchaseOrder_Index,Discount_Seq,Discount_Type,Discount_Amount1,Discount_Amount2,Discount_Total,add_by,add_date,add_branch,update_by,update_date,update_branch)  " & _
                 "     VALUES(@PurchaseOrder_Index,@Discount_Seq,@Discount_Type,@Discount_Amount1,@Discount_Amount2,@Discount_Total,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"
            With SQLServerCommand.Parameters
                .Clear()


                .Add(New SqlClient.SqlParameter("@PurchaseOrder_Index", SqlDbType.VarChar, 13)).Value = _PurchaseOrder_Index
                ' The sizes given for Int, SmallInt and Float parameters have no effect, since
                ' those are fixed-length types; only the VarChar sizes limit the text sent.
                .Add(New SqlClient.SqlParameter("@Discount_Seq", SqlDbType.Int, 10)).Value = _Discount_Seq
                .Add(New SqlClient.SqlParameter("@Discount_Type", SqlDbType.SmallInt, 5)).Value = _Discount_Type
                .Add(New SqlClient.SqlParameter("@Discount_Amount1", SqlDbType.Float, 15)).Value = _Discount_Amount1
                .Add(New SqlClient.SqlParameter("@Discount_Amount2", SqlDbType.Float, 15)).Value = _Discount_Amount2
                .Add(New SqlClient.SqlParameter("@Discount_Total", SqlDbType.Float, 15)).Value = _Discount_Total
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int)).Value = _update_branch

            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.QueryString_Text
            Me.SetEXEC_TYPE = EXEC.Command

            connectDB()
            Me.EXEC_Command()

            Exit Sub
        Catch Ex As Exception
            Throw Ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

#Region "Function 'Update' Region"

    ''' <summary>
    ''' Matches on PurchaseOrder_Index and Discount_Seq and writes those same values back, so it
    ''' cannot move a row to another order or sequence; it also overwrites add_by, add_date and
    ''' add_branch with the current properties. Example: for an order with rows 1 and 2,
    ''' Discount_Seq = 2 changes only the second row.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "

        Try

            strSQL = " UPDATE tb_PurchaseOrder_Discount" & _
                    " SET PurchaseOrder_Index=@PurchaseOrder_Index,    " & _
                    " Discount_Seq=@Discount_Seq,    " & _
                    " Discount_Type=@Discount_Type,    " & _
                    " Discount_Amount1=@Discount_Amount1,    " & _
                    " Discount_Amount2=@Discount_Amount2,    " & _
                    " Discount_Total=@Discount_Total,    " & _
                    " add_by=@add_by,    " & _
                    " add_date=@add_date,    " & _
                    " add_branch=@add_branch,    " & _
                    " update_by=@update_by,    " & _
                    " update_date=@update_date,    " & _
                    " update_branch=@update_branch           " & _
                    " WHERE         " & _
                        " PurchaseOrder_Index = @PurchaseOrder_Index  " & _
                        "            " & _
                       " AND Discount_Seq=@Discount_Seq"
            With SQLServerCommand.Parameters
                ' Clearing is needed because the base command keeps the parameters of the previous
                ' call made on this instance.
                .Clear()
                .Add(New SqlClient.SqlParameter("@PurchaseOrder_Index", SqlDbType.VarChar, 13)).Value = _PurchaseOrder_Index
                .Add(New SqlClient.SqlParameter("@Discount_Seq", SqlDbType.Int)).Value = _Discount_Seq
                .Add(New SqlClient.SqlParameter("@Discount_Type", SqlDbType.SmallInt)).Value = _Discount_Type
                .Add(New SqlClient.SqlParameter("@Discount_Amount1", SqlDbType.Float)).Value = _Discount_Amount1
                .Add(New SqlClient.SqlParameter("@Discount_Amount2", SqlDbType.Float)).Value = _Discount_Amount2
                .Add(New SqlClient.SqlParameter("@Discount_Total", SqlDbType.Float)).Value = _Discount_Total
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int)).Value = _update_branch
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.QueryString_Text
            Me.SetEXEC_TYPE = EXEC.Command

            connectDB()
            Me.EXEC_Command()

            Exit Sub
        Catch Ex As Exception
            Throw Ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

#Region "Function 'Delete' Region"

    ''' <summary>
    ''' Marks all of an order's rows, not one: the WHERE uses only PurchaseOrder_Index, so an order
    ''' with three rows gets all three set to Status_Id -1, and no row is removed from the table.
    ''' </summary>
    Public Sub Delete()

        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_PurchaseOrder_Discount " & _
                     "SET Status_Id=-1 " & _
                     "WHERE PurchaseOrder_Index=@PurchaseOrder_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' The field starts as Nothing, so If(x, "") sends an empty string instead, and
                ' then only rows with an empty PurchaseOrder_Index match.
                .Add(New SqlClient.SqlParameter("@PurchaseOrder_Index", SqlDbType.VarChar)).Value = If(_PurchaseOrder_Index, "")
            End With
            Me.SetSQLString = strSQL

            Me.SetCommandType = enuCommandType.QueryString_Text
            Me.SetEXEC_TYPE = EXEC.Command

            connectDB()
            Me.EXEC_Command()

            Exit Sub
        Catch Ex As Exception
            Throw Ex
        Finally
            ' Runs on every exit, so DataTable is Nothing and the connection is closed after
            ' Delete succeeds or throws.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

End Class
