' Wraps the ms_Machinery table for a machinery picker, using the inherited SQL Server helpers in a
' fixed order: set SQL text, connect, fill through the data adapter, read the table, then
' disconnect in Finally. getPopup_Search loads active machines with an unticked chkSelect column
' for the user to tick. ConTOBit turns the ticked rows into a comma-separated string of 0/1 flags,
' one per table row. ConTODT turns such a string back into rows. Both conversions match flags to
' rows only by position, so they rely on the unordered queries returning rows in the same order
' each time.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.EventArgs
Public Class ms_Machinery
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "private property"
    ''' <summary>
    ''' Holds the most recent result. Only getPopup_Search replaces it; ConTOBit and ConTODT work on
    ''' their own local tables.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _machinery_index As String
    Private _machinery_id As String
    Private _description As String
    Private _productionline_index As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer
    Private objStatus As enuOperation_Type
#End Region

#Region "public  DataTable Property"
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
    Public Property Machinery_Index() As String
        Get
            Return _machinery_index
        End Get
        Set(ByVal Value As String)
            _machinery_index = Value
        End Set
    End Property
    Public Property Machinery_Id() As String
        Get
            Return _machinery_id
        End Get
        Set(ByVal Value As String)
            _machinery_id = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property
    Public Property ProductionLine_Index() As String
        Get
            Return _productionline_index
        End Get
        Set(ByVal Value As String)
            _productionline_index = Value
        End Set
    End Property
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
#End Region

#Region "Operation"
    ''' <summary>
    ''' Describes the mode the instance is created for. The constructor stores it, and none of the
    ''' methods shown read it.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' WhereString is appended as-is after the status filter, so it must be empty or begin with a
    ''' connective such as " and ".
    ''' </summary>
    Sub getPopup_Search(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            ' convert(bit,0) gives every row an unticked Boolean column. The grid can toggle it,
            ' and ConTOBit later reads it with chkSelect=true.
            strSQL = " select convert(bit,0) as chkSelect,Machinery_Index,Machinery_Id,Description from ms_Machinery "
            strSQL = strSQL & " where status_id  not in (-1)"
            SetSQLString = strSQL & WhereString
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after success and after the rethrow, so the connection is released either way.
            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns one flag per ms_Machinery row in query order, including rows with status_id -1. For
    ''' example, with rows A,B,C and only B ticked in Dt, it returns "0,1,0". An empty table gives
    ''' "".
    ''' </summary>
    Public Function ConTOBit(ByVal Dt As DataTable) As String
        Dim strSQL As String = ""
        Dim strCheck As String = ""
        Dim dt1 As New DataTable
        Dim chk As Integer = 0
        Try
            ' Reads every index with no status filter, so the flag count matches the row count
            ' that ConTODT walks.
            strSQL = " SELECT Machinery_Index from ms_Machinery "
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()

            dt1 = GetDataTable
            '-----------------
            If Not Dt Is Nothing Then
                ' Only ticked rows are matched, so a machine that is in Dt but unticked is flagged
                ' 0, the same as one that is absent from Dt.
                Dim dr1() As DataRow = Dt.Select("chkSelect=true")
                Dim selected As Boolean = False
                For Each dataRow_A As DataRow In dt1.Rows
                    For Each DataRow_B As DataRow In dr1
                        If DataRow_B("Machinery_Index").ToString = dataRow_A("Machinery_Index").ToString Then
                            selected = True
                            Exit For
                        End If
                    Next

                    ' อยู่ในตารางเดิม ไม่ถูกเลือก ให้เป็น 0
                    If Not selected Then
                        ' chk counts rows already written, so only the first flag has no leading
                        ' comma.
                        If chk = 0 Then
                            strCheck = "0"
                        Else
                            strCheck = strCheck & ",0"
                        End If

                        ' อยู่ในตารางเดิม ถูกเลือก ให้เป็น 1
                    Else
                        If chk = 0 Then
                            strCheck = "1"
                        Else
                            strCheck = strCheck & ",1"
                        End If
                    End If

                    chk += 1
                    selected = False
                Next
            Else
                ' With no Dt, every row is flagged 0. This is the same output the loop above gives
                ' when nothing is ticked.
                For i As Integer = 0 To dt1.Rows.Count - 1
                    If i = 0 Then
                        strCheck = "0"
                    Else
                        strCheck = strCheck & ",0"
                    End If
                Next
            End If
            '--------------------
            Return strCheck
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' pStr must not be Nothing, because Split is called on it directly. The returned table has the
    ''' full ms_Machinery schema and holds only the flagged active rows.
    ''' </summary>
    Public Function ConTODT(ByVal pStr As String) As DataTable
        Dim strSQL As String = ""
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim chk As Integer = 0
        Dim aryStr As String()
        Try
            strSQL = " SELECT * from ms_Machinery "
            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            dt2 = GetDataTable

            ' Clone copies the columns but no rows, so the result starts empty with the same
            ' schema as dt2.
            dt1 = dt2.Clone
            ' Dropping empty entries means "1,,0" becomes two flags, which moves every later flag
            ' one row earlier.
            aryStr = pStr.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To aryStr.Length - 1
                ' A single token that is not "0" or "1" makes the method return the empty clone,
                ' so no rows are selected.
                If aryStr(i).ToString <> "1" And aryStr(i).ToString <> "0" Then
                    Return dt1
                End If
            Next

            chk = 0
            For Each dr As DataRow In dt2.Rows()
                ' Rows beyond the number of flags are skipped. A short string such as "1" selects
                ' at most the first row.
                If aryStr.Length - 1 >= chk Then
                    If aryStr(chk).ToString = "1" Then
                        ' A row flagged 1 whose status_id is -1 is still dropped. For "0,1,1" over
                        ' rows A,B,C with C at -1, only B is returned.
                        If dr("status_id").ToString <> -1 Then
                            dt1.Rows.Add(dr.ItemArray)
                        End If
                    End If
                End If
                chk += 1
            Next
            Return dt1
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
#End Region

End Class
