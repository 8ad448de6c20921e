' Handles database work for pallet location reservations and SKU capacity data, all through the
' inherited SQL Server helper and its one shared command. Each method clears and sets parameters,
' assigns the SQL text, command type and execution kind, connects, executes, and disconnects in
' Finally. InsertTmpResever creates a reservation row and returns its index. InsertTmpReseverItem
' attaches barcodes to that index, and UpdateTmpResever later subtracts quantities from the same
' row. Query results land in the DataTable or ScalarOutput properties, so callers read them right
' after the matching call; UpdateMasterSKU writes SKU limits and package weight.
Imports WMS_STD_Formula
Imports System.Data.SqlClient


Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports WMS_STD_Master_Datalayer.ms_SKU


Public Class clsPrintBarcode
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Holds the last table loaded by geTmpClearResever, GetCalSku or the parameterless
    ''' GetLocationBlank; each of those calls replaces it.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the last value read by GetLocationBlank(pGroupPallet).
    ''' </summary>
    Private _scalarOutput As String = ""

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


    ''' <summary>
    ''' Lowers the remaining Amount_Reserv of one reservation row by qty and leaves
    ''' Begin_Amount_Reserv as it was. For example, an amount of 10 with qty "3" becomes 7. Index
    ''' goes into the SQL text with its single quotes doubled. qty is bound as an Int, so text that
    ''' is not a whole number makes the execution throw.
    ''' </summary>
    Sub UpdateTmpResever(ByVal Index As String, ByVal qty As String)
        Dim strSQL As String = ""
        Try
            strSQL = " update tmp_LocationReserv set Amount_Reserv = Amount_Reserv - @qty "
            strSQL &= " where LocationReserv_Index = '" & Replace(Index, "'", "''") & "' "

            With Me.SQLServerCommand
                ' Clearing removes parameters left on the shared command by an earlier method, so
                ' only @qty goes with this statement.
                .Parameters.Clear()
                .Parameters.Add("@qty", SqlDbType.Int).Value = qty
            End With

            SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Command

            connectDB()
            Call EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Creates a reservation row whose Begin_Amount_Reserv and Amount_Reserv start equal, and
    ''' returns its new index for InsertTmpReseverItem. The index is the current maximum plus one:
    ''' with rows 1 to 4 the new row gets 5. On an empty table the isnull yields 0, so the first row
    ''' gets 1. Any failure rolls back both steps and rethrows.
    ''' </summary>
    Function InsertTmpResever(ByVal SO_NO As String, ByVal Lot_No As String, ByVal SKU_NAME As String, ByVal Type_Pallet As String, ByVal Amount_Reserv As String, ByVal SKU_Index As String) As Integer
        Dim strSQL As String = ""
        Call connectDB()
        Dim LocationReserv_Index As String
        ' The last index is read under a lock and the row is inserted in the same transaction, so
        ' two users cannot take the same index.
        Dim trans As SqlTransaction = Connection.BeginTransaction
        ' The shared command must carry the transaction so that both the locked select and the
        ' insert run inside it.
        SQLServerCommand.Transaction = trans
        Try

            strSQL = "select  isnull(max(isnull(LocationReserv_Index,'0')),0)  from  tmp_LocationReserv WITH (UPDLOCK, HOLDLOCK)"
            SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Scalar
            EXEC_Command()
            ' LocationReserv_Index is a String, so the sum is stored as text and turned back into
            ' an Integer with CInt for the parameter and the return value.
            LocationReserv_Index = CType(Me.GetScalarOutput, Integer) + 1
            strSQL = " INSERT INTO tmp_LocationReserv  (LocationReserv_Index,SO_NO,Lot_No,SKU_NAME,Type_Pallet,Begin_Amount_Reserv,Amount_Reserv,SKU_Index) VALUES (@LocationReserv_Index,@SO_NO,@Lot_No,@SKU_NAME,@Type_Pallet,@Begin_Amount_Reserv,@Amount_Reserv,@SKU_Index)"

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@LocationReserv_Index", SqlDbType.Int, 10).Value = CInt(LocationReserv_Index)
                .Parameters.Add("@SO_NO", SqlDbType.VarChar, 50).Value = SO_NO
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = Lot_No
                .Parameters.Add("@SKU_NAME", SqlDbType.VarChar, 100).Value = SKU_NAME
                ' Type_Pallet and Amount_Reserv arrive as strings but are bound as Int, so they
                ' must hold whole numbers or the insert throws and the transaction is rolled back.
                .Parameters.Add("@Type_Pallet", SqlDbType.Int).Value = Type_Pallet

                .Parameters.Add("@Begin_Amount_Reserv", SqlDbType.Int).Value = Amount_Reserv
                .Parameters.Add("@Amount_Reserv", SqlDbType.Int).Value = Amount_Reserv
                .Parameters.Add("@SKU_Index", SqlDbType.VarChar, 13).Value = SKU_Index

            End With
            Call connectDB()
            SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Command
            Call EXEC_Command()
            trans.Commit()

            Return CInt(LocationReserv_Index)
        Catch ex As Exception
            trans.Rollback()
            Throw ex
        Finally
            ' Detaching the finished transaction keeps the next method that uses the shared
            ' command from being tied to it.
            SQLServerCommand.Transaction = Nothing
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one barcode row under the reservation index returned by InsertTmpResever; call it once
    ''' for each barcode. It runs without a transaction, so each insert stands alone.
    ''' </summary>
    Sub InsertTmpReseverItem(ByVal LocationReserv_Index As Integer, ByVal Barcode As String)
        Dim strSQL As String = ""
        Call connectDB()
        Try


            strSQL = " INSERT INTO tmp_locationReserv_Item  (LocationReserv_Index,Barcode) VALUES (@LocationReserv_Index,@Barcode)"

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@LocationReserv_Index", SqlDbType.Int).Value = LocationReserv_Index
                .Parameters.Add("@Barcode", SqlDbType.VarChar, 4000).Value = Barcode

            End With
            SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Command
            Call EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads reservation rows with two extra columns, chk and QtyClear, both starting at 0.
    ''' strwhere is appended after "where 1=1", so an empty string returns every row and any filter
    ''' must begin with AND, such as " and SO_NO = '...'".
    ''' </summary>
    Sub geTmpClearResever(ByVal strwhere As String)
        Dim strSQL As String = ""
        Try
            strSQL &= " select 0 as chk,0 as QtyClear,* from tmp_LocationReserv "
            strSQL &= " where 1=1 "

            SetSQLString = strSQL & strwhere

            connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one row of capacity figures for a SKU. The package weight is looked up in ms_Package
    ''' through the SKU's Package_Index, and Max_Weight, Max_Volume and Qty_Per_Pallet come from the
    ''' SKU itself; each is 0 when null. An unknown SKU gives an empty table.
    ''' </summary>
    Sub GetCalSku(ByVal SKU_Index As String)
        Dim strSQL As String = ""

        Try


            strSQL = " select  Isnull((select Weight from ms_Package where Package_Index = SKU.Package_Index),0) AS WeightPerPackage "
            strSQL &= " ,Isnull(SKU.Max_Weight,0) as Max_Weight,Isnull(SKU.Max_Volume,0) as Max_Volume,Isnull(SKU.Qty_Per_Pallet,0) as Qty_Per_Pallet from ms_SKU SKU "
            strSQL &= " Where SKU.sku_Index = '" & Replace(SKU_Index, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Returns the SKU's UnitWeight_Index as a Double. When there is no row or the value is null,
    ''' Convert.ToString yields an empty string, so the method returns 0.
    ''' </summary>
    Function GetUntiWeight_BYSku_index(ByVal pSku_index As String) As Double
        Try

            Dim strSQL As String = ""
            Dim Result As String = ""
            strSQL = ""
            Result = ""
            strSQL = " SELECT UnitWeight_Index from ms_Sku where Sku_index=@Sku_index "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_index", SqlDbType.VarChar, 13).Value = pSku_index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Scalar
            connectDB()
            Call EXEC_Command()
            Result = Convert.ToString(Me.GetScalarOutput)
            ' This is a string comparison that is true for any non-empty text; CDbl then throws if
            ' that text is not numeric.
            If Result > "" Then
                Return CDbl(Result)
            End If

            Return 0
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try


    End Function
    ''' <summary>
    ''' Loads the whole VIEW_LocationBlank view into DataTable.
    ''' </summary>
    Sub GetLocationBlank()
        Try
            Dim strSQL As String = ""


            strSQL = " SELECT * FROM VIEW_LocationBlank Where 1=1 "

            SetSQLString = strSQL

            connectDB()
            Call EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Sub


    ''' <summary>
    ''' Reads one column of VIEW_LocationBlank as a scalar: 0 picks LocationHI and 1 picks
    ''' LocationLOW. The value is kept in ScalarOutput and also returned, converted to Integer, so
    ''' it must be numeric text.
    ''' </summary>
    Function GetLocationBlank(ByVal pGroupPallet As Integer) As Integer
        Try
            Dim strSQL As String = ""
            Dim ColumnName As String = ""
            Select Case pGroupPallet
                Case 0 'พาเลทใหญ่
                    ColumnName = "LocationHI"
                Case 1 ' พาเลทเล็ก
                    ColumnName = "LocationLOW"

            End Select


            strSQL = " SELECT " & ColumnName & "  FROM VIEW_LocationBlank Where 1=1 "


            SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Scalar
            connectDB()
            Call EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

            Return _scalarOutput

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Runs sp_LocationReserv with the three integers joined into the command text. For example,
    ''' (1, 2, 0) becomes "exec sp_LocationReserv 1,2,0".
    ''' </summary>
    Function FncLocationReserve(ByVal pTypePallet As Integer, ByVal pFunction As Integer, ByVal pAmountReservePallet As Integer) As Boolean
        Try
            'pTypePallet
            '0 palletgroup sku
            '1 pallet group item
            '2 package
            'pFunction
            '0 insert
            '1 update
            '2 clear 
            SetSQLString = "exec sp_LocationReserv " & pTypePallet & "," & pFunction & "," & pAmountReservePallet & ""


            connectDB()
            Me.SetCommandType = enuCommandType.zSet_CommandType_Text
            Me.SetEXEC_TYPE = EXEC.zEXEC_Command
            Call EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Copies each input row into _TableResult, renaming columns by position between two comma
    ''' lists. The output columns are PN, FIX, YYMMDD and Barcode, built from the input columns
    ''' Str2, Str1, str5 and Barcode.
    ''' </summary>
    Public Function SetReport(ByVal Datatable As DataTable) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try

            Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim _Table As New DataTable


            Dim _Index As Object

            Dim _DSMapSplit() As String
            Dim _ConfigMapSplit() As String

            Dim _TmpFildsConfigMap As New DataTable
            _TmpFildsConfigMap.Columns.Add("MapFildsDS")
            _TmpFildsConfigMap.Columns.Add("MapFildsConfig")

            Dim _rowy As DataRow
            _rowy = _TmpFildsConfigMap.NewRow
            ' Both lists must have the same count and order: the nth name in MapFildsDS takes its
            ' value from the nth name in MapFildsConfig, so YYMMDD is filled from str5.
            _rowy("MapFildsDS") = "PN,FIX,YYMMDD,Barcode"
            _rowy("MapFildsConfig") = "Str2,Str1,str5,Barcode"
            _TmpFildsConfigMap.Rows.Add(_rowy)

            _DSMapSplit = _TmpFildsConfigMap.Rows(0).Item("MapFildsDS").ToString.Split(",")
            _ConfigMapSplit = _TmpFildsConfigMap.Rows(0).Item("MapFildsConfig").ToString.Split(",")

            Dim _TableResult As New DataTable
            For Each itemFields In _DSMapSplit

                If itemFields = "Barcode" Then
                    ' The Barcode column is typed as a byte array, so it holds bytes rather than
                    ' text.
                    _TableResult.Columns.Add(itemFields, GetType(Byte()))
                Else
                    _TableResult.Columns.Add(itemFields)
                End If


            Next

            Dim _Tmp As Byte()
            Dim _rowResult As DataRow
            _Tmp = Nothing
            Dim indexSplit As Integer = 0
            For Each _rowGroupDS As DataRow In Datatable.Rows

                _rowResult = _TableResult.NewRow
                indexSplit = 0
                For Each itemFields In _DSMapSplit

                    ' The DataRow indexer throws ArgumentException when the input lacks a mapped
                    ' column. A DBNull value passes this check and becomes an empty string through
                    ' ToString.
                    If (_rowGroupDS(_ConfigMapSplit(indexSplit)) IsNot Nothing) Then

                        If itemFields = "Barcode" Then
                            ' Barcode cells receive _Tmp, which is set to Nothing before the loop
                            ' and never reassigned.
                            _rowResult(itemFields) = _Tmp
                        Else
                            _rowResult(itemFields) = _rowGroupDS(_ConfigMapSplit(indexSplit)).ToString
                        End If


                    End If

                    indexSplit = indexSplit + 1
                Next
                _TableResult.Rows.Add(_rowResult)
            Next

            _Index = 1

            Return oRpt

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Runs two separate statements, one for the SKU's weight, volume and pallet limits and one for
    ''' the package weight, without a transaction. If the second fails, the first stays applied and
    ''' the exception is rethrown. When both succeed the method returns "PASS".
    ''' </summary>
    Function UpdateMasterSKU(ByVal objSku As WMS_STD_Master_Datalayer.ms_SKU) As String
        Try

            Dim strSQL As String = ""

            strSQL = ""

            strSQL = "UPDATE ms_SKU Set "
            strSQL += "Max_Weight = @Max_Weight "
            strSQL += ",Max_Volume = @Max_Volume "
            strSQL += ",Qty_Per_Pallet = @Qty_Per_Pallet "
            strSQL += "WHERE Sku_Index = @Sku_Index "

            With SQLServerCommand.Parameters
                .Clear()
                .AddWithValue("@Max_Weight", objSku.Max_Weight)
                .AddWithValue("@Max_Volume", objSku.Max_Volume)
                .AddWithValue("@Qty_Per_Pallet", objSku.Qty_Per_Pallet)
                ' A null Sku_Index becomes an empty string, which matches no SKU, so nothing is
                ' updated.
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = If(objSku.Sku_Index, "")
            End With

            SetSQLString = strSQL

            SetCommandType = enuCommandType.zSet_CommandType_Text
            SetEXEC_TYPE = EXEC.zEXEC_Scalar

            connectDB()
            EXEC_Command()

            strSQL = " update ms_Package set Weight = @Weight where Package_Index = @Package_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' The package Weight is taken from UnitWeight_Index, the same column that
                ' GetCalSku reads back as WeightPerPackage.
                .AddWithValue("@Weight", objSku.UnitWeight_Index)
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = If(objSku.Package_Index, "")
            End With

            SetSQLString = strSQL

            SetCommandType = enuCommandType.zSet_CommandType_Text
            SetEXEC_TYPE = EXEC.zEXEC_Scalar

            connectDB()
            EXEC_Command()


            Return "PASS"
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
End Class
