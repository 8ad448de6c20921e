' Issues and maintains per-key sequence values stored in the sy_AutoNumber table, which other
' classes use for new record keys. Two paths increment a key's counter. The main one, getSys_Value
' through SelectMax_Sys_Value, reads and writes the counter inside one transaction and returns a
' 13-character value with a 3-digit branch prefix. getSys_ID uses SelectMaxID_Sys_Value to compute
' a 5-digit value and then stores it with UpdateSys_Value as a separate step. GetSeqIndex is a
' pure string helper that does not touch the database.
Imports System.Data.SqlClient
Public Class Sy_AutoNumber
    Inherits DBType_SQLServer
    Private _dataTable As DataTable = New DataTable()
    Private _scalarOutput As String
    Private _sys_Key As String
    Private _sys_Value As String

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
    Public Property Sys_Key() As String
        Get
            Return _sys_Key
        End Get
        Set(ByVal Value As String)
            _sys_Key = Value
        End Set
    End Property
    Public Property Sys_Value() As String
        Get
            Return _sys_Value
        End Get
        Set(ByVal Value As String)
            _sys_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Increments and returns the counter for Sys_Key, creating its row on first use. For example,
    ''' with branch 5 and a stored value of 0050000000041, RIGHT(...,10) gives 0000000041; 41+1=42
    ''' becomes 0050000000042. With pbUsePrefix True the result is only the ten digits, 0000000042.
    ''' An empty stored value starts the count at 1.
    ''' </summary>
    Public Function SelectMax_Sys_Value(ByVal Sys_Key As String, Optional ByVal pbUsePrefix As Boolean = False)
        Dim nCurSys_Value As Integer = 0
        Dim strNewSys_Value As String
        Dim tmpSys_Value As String
        '############# Create autogen ####################
        Dim pvsBranchID As String = WV_Branch_ID.ToString("000")
        Dim pvsStartID As String = "0000000000"
            strNewSys_Value = pvsBranchID & pvsStartID
            '###############################################
            Dim dsTmp As New DataSet
            Connectdb()
            ' The connection is opened and the transaction begun before Try. The read, the
            ' optional insert and the update all run on this one transaction, so either all of
            ' them are committed or all are rolled back.
            Dim tranSQL As SqlTransaction = Connection.BeginTransaction()
            SQLServerCommand.Transaction = tranSQL
            Try

            tmpSys_Value = " SELECT     RIGHT(Sys_Value, 10)  as CurSys_Value " _
                    & "    FROM       sy_AutoNumber" _
                    & " WHERE   sys_key = @Sys_Key"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = tranSQL
                .CommandText = tmpSys_Value
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Sys_Key", SqlDbType.VarChar).Value = If(Sys_Key, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = tranSQL
            DataAdapter.Fill(dsTmp, "AUTOGEN")

            ' A key with no row yet gets a new row seeded with the branch prefix and ten zeros.
            ' Control then falls through to the update, which writes that same value back, so the
            ' first value returned for a new key ends in 0000000000.
            If dsTmp.Tables("AUTOGEN").Rows.Count() = 0 Then
                tmpSys_Value = " insert into sy_AutoNumber(Sys_Key,Sys_Value,Branch_ID) "
                ' This statement reuses @Sys_Key without adding it again. It relies on the
                ' parameter already attached to SQLServerCommand above, so clearing the parameters
                ' between these steps would break the insert and the update below.
                tmpSys_Value = tmpSys_Value & " values(@Sys_Key,'" & strNewSys_Value & "','" & WV_Branch_ID & "')"
                SetSQLString = tmpSys_Value
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Else
                Dim tmpRow As DataRow = dsTmp.Tables("AUTOGEN").Rows(0)
                If tmpRow("CurSys_Value").ToString().Trim() <> "" Then
                    ' Val reads the leading digits and gives 0 for text that is not a number, so a
                    ' non-numeric tail restarts the count at 1.
                    nCurSys_Value = Val(tmpRow("CurSys_Value").ToString()) + 1
                    If pbUsePrefix = True Then
                        strNewSys_Value = nCurSys_Value.ToString("0000000000")
                    Else
                        strNewSys_Value = pvsBranchID & nCurSys_Value.ToString("0000000000")
                    End If
                Else
                    nCurSys_Value = 1
                    If pbUsePrefix = True Then
                        strNewSys_Value = nCurSys_Value.ToString("0000000000")
                    Else
                        strNewSys_Value = pvsBranchID & nCurSys_Value.ToString("0000000000")
                    End If
                End If
            End If


            tmpSys_Value = " update Sy_AutoNumber set Sys_Value='" & strNewSys_Value & "' " _
                  & " WHERE Sys_Key = @Sys_Key "

            SetSQLString = tmpSys_Value
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' The commit happens only after the new value has been written, so the value returned
            ' is already stored when the caller gets it.
            tranSQL.Commit()
            Return strNewSys_Value
        Catch ex As System.Exception
            tranSQL.Rollback()
            Throw ex
        Finally
            dsTmp = Nothing
            disconnectDB()
        End Try


    End Function

    ''' <summary>
    ''' Reads the whole stored Sys_Value for the key, adds 1 and left-pads the result to five
    ''' digits; for example, a stored 41 becomes 00042. This method does not write the new value.
    ''' getSys_ID stores it afterwards with UpdateSys_Value, outside any transaction. The code reads
    ''' the first row, so the key's row must already exist.
    ''' </summary>
    Public Function SelectMaxID_Sys_Value(ByVal Sys_Key As String, Optional ByVal pbUsePrefix As Boolean = False)
        Dim nCurSys_Value As Integer = 0
        Dim strNewSys_Value As String
        Dim strSQL1, strSQL2 As String

            Dim pvsBranchID As String = "000000"
            strNewSys_Value = pvsBranchID
            Try


            strSQL1 = " SELECT      Sys_Value " _
                & "    FROM       sy_AutoNumber  "
            strSQL2 = " WHERE   sys_key = @Sys_Key"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sys_Key", SqlDbType.VarChar).Value = If(Sys_Key, "")
            End With
            SetSQLString = strSQL1 & strSQL2
            ConnectDB()
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_DataAdapter()
            EXEC_Command()
            _dataTable = GetDataTable
            nCurSys_Value = Val(_dataTable.Rows(0)("Sys_Value").ToString()) + 1

            strNewSys_Value = StrDup(5 - CStr(nCurSys_Value).Length, "0") & CStr(nCurSys_Value)

            Return strNewSys_Value
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns the stored Sys_Value unchanged, or "" when no row exists for the key. It does not
    ''' increment the counter.
    ''' </summary>
    Public Function SelectLast_Sys_Value(ByVal Sys_Key As String)
        Dim strNewSys_Value As String

        Dim dataReader As SqlDataReader = Nothing
        Dim strSQL1, strSQL2 As String
        Try

            strSQL1 = " SELECT     Sys_Value " _
                   & "    FROM       sy_AutoNumber  "
            strSQL2 = " WHERE   sys_key = @Sys_Key"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sys_Key", SqlDbType.VarChar).Value = If(Sys_Key, "")
            End With
            SetSQLString = strSQL1 & strSQL2
            ConnectDB()
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            dataReader = GetDataReader

            If dataReader.Read() Then
                strNewSys_Value = dataReader("Sys_Value").ToString
            Else
                Return ""
            End If

        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
        Return strNewSys_Value
    End Function

    ''' <summary>
    ''' Splits the index into a text prefix and its trailing digits, optionally adds 1, and pads
    ''' back to the original digit width. For example, PO0099 with pboolInc_Index True gives
    ''' 99+1=100, padded to 0100, so the result is PO0100. A value like 999 becomes 1000, longer
    ''' than before, because padding only adds zeros and never trims digits. Input with no trailing
    ''' digits returns "".
    ''' </summary>
    Public Function GetSeqIndex(ByVal pstrCurrent_Index As String, ByVal pboolInc_Index As Boolean) As String
        Dim strNewIndex As String = ""
        Dim strNumberString As String = ""
        Dim strCharString As String = ""


        Dim intLenNumber As Integer
        Dim intRunIndex As Integer

        'find the numeric part of pstrCurrent_Index
        For intRunIndex = pstrCurrent_Index.Length - 1 To 0 Step -1
            If IsNumeric(pstrCurrent_Index(intRunIndex)) = True Then
                strNumberString = pstrCurrent_Index(intRunIndex) & strNumberString
            Else
                Exit For
            End If
        Next

        'find the character part of pstrCurrent_Index
        If strNumberString.Length > 0 And strNumberString.Length <> pstrCurrent_Index.Length Then
            strCharString = pstrCurrent_Index.Substring(0, pstrCurrent_Index.Length - strNumberString.Length)
        End If


        If IsNumeric(strNumberString) = True Then
            If pboolInc_Index = True Then
                strNewIndex = CDbl(strNumberString) + 1
            Else
                strNewIndex = CDbl(strNumberString)
            End If

            'assign ZERO to the left of strNewIndex
            intLenNumber = strNumberString.Length - strNewIndex.Length
            For intRunIndex = 0 To intLenNumber - 1
                strNewIndex = "0" & strNewIndex
            Next
        End If

        strNewIndex = strCharString & strNewIndex
        Return strNewIndex
    End Function

    ''' <summary>
    ''' Overwrites the stored value for the key with no check of the existing value. A key with no
    ''' row is left unchanged, because the UPDATE matches nothing.
    ''' </summary>
    Public Sub UpdateSys_Value(ByVal Sys_Key As String, ByVal Sys_Value As String)
        Dim strSQL As String

        Try

            strSQL = " update Sy_AutoNumber set Sys_Value = @Sys_Value " _
                  & " WHERE Sys_Key = @Sys_Key "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sys_Value", SqlDbType.VarChar).Value = If(Sys_Value, "")
                .Parameters.Add("@Sys_Key", SqlDbType.VarChar).Value = If(Sys_Key, "")
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()


        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing

        End Try


    End Sub

    ''' <summary>
    ''' Keeps the returned value in Sys_Value too, so the property shows the last value this
    ''' instance issued.
    ''' </summary>
    Public Function getSys_Value(ByVal Sys_Key As String) As String
        Try
            _sys_Value = SelectMax_Sys_Value(Sys_Key)
            Return _sys_Value
        Catch ex As System.Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The increment and the write run as two separate database calls. Another caller that reads
    ''' between them gets the same number.
    ''' </summary>
    Public Function getSys_ID(ByVal Sys_Key As String) As String
        Try
            _sys_Value = SelectMaxID_Sys_Value(Sys_Key)
            UpdateSys_Value(Sys_Key, _sys_Value)
            Return _sys_Value
        Catch ex As System.Exception
            Throw ex
        End Try
    End Function


End Class
