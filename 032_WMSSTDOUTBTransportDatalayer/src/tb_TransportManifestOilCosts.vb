' Stores one oil-fill record for a transport manifest and moves it to and from the
' tb_TransportManifestOilCosts table through the inherited SQL Server command. Callers set the
' properties and then call Save to insert them, call Delete to remove one record by its oil-cost
' key, or call GetData to load the rows for a manifest into DataTable. Each method clears or
' replaces the shared command state, opens its own connection and closes it in Finally, so a
' failed call does not leave the connection open.
Imports WMS_STD_Formula
Public Class tb_TransportManifestOilCosts
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Starts empty and is replaced wholesale by each GetData call, so a reference taken earlier
    ''' keeps the old rows.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Private _TransportManifestOilCosts_Index As String
    Public Property TransportManifestOilCosts_Index() As String
        Get
            Return _TransportManifestOilCosts_Index
        End Get
        Set(ByVal value As String)
            _TransportManifestOilCosts_Index = value
        End Set
    End Property
    Private _TransportManifest_Index As String
    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal value As String)
            _TransportManifest_Index = value
        End Set
    End Property
    Private _QtyOil As Double
    Public Property QtyOil() As Double
        Get
            Return _QtyOil
        End Get
        Set(ByVal value As Double)
            _QtyOil = value
        End Set
    End Property
    Private _PricePerUnit As Double
    Public Property PricePerUnit() As Double
        Get
            Return _PricePerUnit
        End Get
        Set(ByVal value As Double)
            _PricePerUnit = value
        End Set
    End Property
    ''' <summary>
    ''' Stored exactly as the caller sets it; Save does not derive it from QtyOil and PricePerUnit.
    ''' </summary>
    Private _TotalPriceOil As Double
    Public Property TotalPriceOil() As Double
        Get
            Return _TotalPriceOil
        End Get
        Set(ByVal value As Double)
            _TotalPriceOil = value
        End Set
    End Property
    Private _TimeFillOil As String
    Public Property TimeFillOil() As String
        Get
            Return _TimeFillOil
        End Get
        Set(ByVal value As String)
            _TimeFillOil = value
        End Set
    End Property
    Private _MileFill As Integer
    Public Property MileFill() As Integer
        Get
            Return _MileFill
        End Get
        Set(ByVal value As Integer)
            _MileFill = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the insert runs; any error is rethrown, so the method never returns False.
    ''' </summary>
    Public Function Save() As Boolean
        Dim strSQL As String
        Try
            strSQL = " INSERT INTO tb_TransportManifestOilCosts(TransportManifestOilCosts_Index,TransportManifest_Index,QtyOil,PricePerUnit,TotalPriceOil,TimeFillOil,MileFill) "
            strSQL += " values (@TransportManifestOilCosts_Index,@TransportManifest_Index,@QtyOil,@PricePerUnit,@TotalPriceOil,@TimeFillOil,@MileFill)"
            With MyBase.SQLServerCommand
                ' The command object is shared with Delete and GetData, so parameters left over
                ' from an earlier call must be cleared before the insert's parameters are added.
                .Parameters.Clear()
                .Parameters.Add("@TransportManifestOilCosts_Index", SqlDbType.VarChar, 13).Value = _TransportManifestOilCosts_Index
                .Parameters.Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Parameters.Add("@QtyOil", SqlDbType.Float).Value = _QtyOil
                .Parameters.Add("@PricePerUnit", SqlDbType.Float).Value = _PricePerUnit
                .Parameters.Add("@TotalPriceOil", SqlDbType.Float).Value = _TotalPriceOil
                .Parameters.Add("@TimeFillOil", SqlDbType.VarChar, 13).Value = _TimeFillOil
                .Parameters.Add("@MileFill", SqlDbType.Int).Value = _MileFill

            End With
            MyBase.SetSQLString = strSQL
            MyBase.SetCommandType = enuCommandType.TextPlanitext
            MyBase.SetEXEC_TYPE = EXEC.NonQuery
            ' The connection opens only after the SQL text, command type and execution mode are
            ' set, and Finally closes it whether or not the insert succeeds.
            MyBase.connectDB()
            MyBase.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    Public Sub Delete(ByVal TransportManifestOilCosts_Index As String)
        Dim strSQL As String
        Try
            strSQL = " Delete tb_TransportManifestOilCosts where TransportManifestOilCosts_Index = @TransportManifestOilCosts_Index"
            MyBase.connectDB()
            With MyBase.SQLServerCommand
                .Parameters.Clear()
                ' A Nothing key is sent as DBNull. Under SQL Server's default null comparison, the
                ' equality test then matches no rows, so nothing is deleted.
                .Parameters.AddWithValue("@TransportManifestOilCosts_Index", If(TransportManifestOilCosts_Index, CObj(DBNull.Value)))
            End With
            MyBase.SetSQLString = strSQL
            MyBase.SetCommandType = enuCommandType.TextPlanitext
            MyBase.SetEXEC_TYPE = EXEC.NonQuery
            MyBase.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSQL = Nothing
        End Try
    End Sub

    Public Sub GetData(ByVal TransportManifestOilCosts_Index As String)
        Dim strSQL As String
        Try
            ' The argument is compared against the TransportManifest_Index column, so every oil
            ' record of that manifest is loaded. The value is built into the SQL text rather than
            ' passed as a parameter, so single quotes are doubled first; A'1 becomes 'A''1'.
            strSQL = " Select * from tb_TransportManifestOilCosts Where TransportManifest_Index = '" & Replace(TransportManifestOilCosts_Index, "'", "''") & "'"
            MyBase.SetSQLString = strSQL
            MyBase.connectDB()
            MyBase.EXEC_DataAdapter()
            ' An empty result still replaces the previous table, so callers can check the row
            ' count to see whether any records were found.
            _dataTable = MyBase.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            MyBase.disconnectDB()
            strSQL = Nothing
        End Try
    End Sub

End Class
