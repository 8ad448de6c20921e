' Reads and writes the tb_Transaction table and the svar_DailyBalance, svar_LastReCalculate and
' svar_StorageCharge tables of a SQL Server database, on top of a base class that supplies the
' connection, the shared command object and the execution helpers. The public fields mirror one
' transaction row: Insert writes them all, while SaveData in update mode writes selected quantity
' columns taken from a second instance passed to the constructor. Query methods either fill
' DataTable through FillDataTable or run a scalar command and leave its text in ScalarOutput, so
' callers must read those properties after the call that set them and before the next call
' overwrites them. Every query and command method connects before executing and disconnects in its
' Finally block, and those that bind parameters clear the shared command's parameter list first.
' Many queries reduce timestamps to the calendar day by rebuilding them from year, month and day,
' so time of day plays no part in those comparisons.
Imports System.Text
Imports System.Data.SqlClient
Imports WMS_SM_Formula.DBType_SQLServer

''' <summary>
''' One instance serves one operation: the enuOperation_Type given to the constructor is the only
''' thing SaveData looks at to decide what to do.
''' </summary>
Public Class tb_Transaction

    Inherits WMS_SM_Formula.DBType_SQLServer

    ''' <summary>
    ''' Record whose values UpdateData writes. Only the two-argument constructor sets it, so
    ''' SaveData in UPDATE mode needs that constructor; otherwise UpdateData's first read of
    ''' _objTr.Transaction_Index fails on Nothing.
    ''' </summary>
    Private _objTr As tb_Transaction
    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first query. FillDataTable
    ''' replaces it, and Insert, UpdateData, Delete, DeleteDailyBal and SetLastRecal set it to
    ''' Nothing in their Finally blocks, so read it right after the query that filled it.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the text of the last scalar result, or the transaction index that UpdateData returns
    ''' through SaveData. The Boolean check functions also store their raw count or minimum here
    ''' before they turn it into True or False.
    ''' </summary>
    Private _scalarOutput As String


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


#Region "  PublicVariable"
    ''' <summary>
    ''' The fields mirror the tb_Transaction columns of the same names. Insert binds them to SQL
    ''' parameters, while UpdateData ignores this instance's fields and reads the copies held by
    ''' _objTr.
    ''' </summary>
    Private _Transaction_Index As String
    Private _Transaction_Id As String
    Private _Customer_Index As String
    Private _Order_Index As String
    ''' <summary>
    ''' Order_date, Transation_Date, add_date and update_date are sent as SQL smalldatetime, which
    ''' has minute precision and a narrower range than .NET DateTime. A field left at its default
    ''' DateTime value falls outside that range, so Insert needs every date field set.
    ''' </summary>
    Private _Order_date As DateTime
    Private _OrderItem_Index As String
    Private _Product_Index As String
    Private _ProductType_Index As String
    Private _DocumentType_Index As String
    Private _Description As String
    Private _ItemDefinition_Index As String
    Private _Sku_Index As String
    Private _Lot_No As String
    Private _PLot As String
    Private _ItemStatus_Index As String
    Private _New_ItemStatus_Index As String
    Private _Process_Id As Integer
    ''' <summary>
    ''' The spelling Transation_Date matches the column name used in every SQL string below, so
    ''' renaming it here without the queries would break the mapping.
    ''' </summary>
    Private _Transation_Date As DateTime
    Private _Tag_No As String
    Private _From_Location_Index As String
    Private _To_Location_Index As String
    Private _Location_Alias_To As String
    Private _Location_Alias_From As String
    Private _Qty_In As Double
    ''' <summary>
    ''' ItemQty_In is not bound by Insert. UpdateData writes ItemQty_In, ItemQty_Out and ItemQty_Bal
    ''' into the columns Qty_Item_In, Qty_Item_Out and Qty_Item_Bal.
    ''' </summary>
    Private _ItemQty_In As Double
    Private _ItemQty_Out As Double
    Private _ItemQty_Bal As Double
    Private _Weight_In As Double
    Private _Volume_In As Double
    Private _Qty_Out As Double
    Private _Weight_Out As Double
    Private _Volume_Out As Double
    Private _Qty_Sku_Bal As Double
    Private _Weight_Sku_Bal As Double
    Private _Volume_Sku_Bal As Double
    Private _Qty_PLot_Bal As Double
    Private _Weight_PLot_Bal As Double
    Private _Volume_PLot_Bal As Double
    Private _Qty_ItemStatus_Bal As Double
    Private _Weight_ItemStatus_Bal As Double
    Private _Volume_ItemStatus_Bal As Double
    Private _Move_Qty As Double
    Private _Qty_Variance As Double
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _Referent_1 As String
    Private _Referent_2 As String

    Public Property Transaction_Index() As String
        Get
            Return _Transaction_Index
        End Get
        Set(ByVal Value As String)
            _Transaction_Index = Value
        End Set
    End Property
    Public Property Transaction_Id() As String
        Get
            Return _Transaction_Id
        End Get
        Set(ByVal Value As String)
            _Transaction_Id = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property
    Public Property Order_date() As DateTime
        Get
            Return _Order_date
        End Get
        Set(ByVal Value As DateTime)
            _Order_date = Value
        End Set
    End Property
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal Value As String)
            _OrderItem_Index = Value
        End Set
    End Property
    Public Property Product_Index() As String
        Get
            Return _Product_Index
        End Get
        Set(ByVal Value As String)
            _Product_Index = Value
        End Set
    End Property
    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property ItemDefinition_Index() As String
        Get
            Return _ItemDefinition_Index
        End Get
        Set(ByVal Value As String)
            _ItemDefinition_Index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Public Property Lot_No() As String
        Get
            Return _Lot_No
        End Get
        Set(ByVal Value As String)
            _Lot_No = Value
        End Set
    End Property
    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal Value As String)
            _PLot = Value
        End Set
    End Property
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _ItemStatus_Index = Value
        End Set
    End Property
    Public Property New_ItemStatus_Index() As String
        Get
            Return _New_ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _New_ItemStatus_Index = Value
        End Set
    End Property
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal Value As Integer)
            _Process_Id = Value
        End Set
    End Property
    Public Property Transation_Date() As DateTime
        Get
            Return _Transation_Date
        End Get
        Set(ByVal Value As DateTime)
            _Transation_Date = Value
        End Set
    End Property
    Public Property Tag_No() As String
        Get
            Return _Tag_No
        End Get
        Set(ByVal Value As String)
            _Tag_No = Value
        End Set
    End Property
    Public Property From_Location_Index() As String
        Get
            Return _From_Location_Index
        End Get
        Set(ByVal Value As String)
            _From_Location_Index = Value
        End Set
    End Property
    Public Property To_Location_Index() As String
        Get
            Return _To_Location_Index
        End Get
        Set(ByVal Value As String)
            _To_Location_Index = Value
        End Set
    End Property
    Public Property Location_Alias_To() As String
        Get
            Return _Location_Alias_To
        End Get
        Set(ByVal Value As String)
            _Location_Alias_To = Value
        End Set
    End Property
    Public Property Location_Alias_From() As String
        Get
            Return _Location_Alias_From
        End Get
        Set(ByVal Value As String)
            _Location_Alias_From = Value
        End Set
    End Property
    Public Property Qty_In() As Double
        Get
            Return _Qty_In
        End Get
        Set(ByVal Value As Double)
            _Qty_In = Value
        End Set
    End Property
    Public Property ItemQty_In() As Double
        Get
            Return _ItemQty_In
        End Get
        Set(ByVal Value As Double)
            _ItemQty_In = Value
        End Set
    End Property

    Public Property ItemQty_Out() As Double
        Get
            Return _ItemQty_Out
        End Get
        Set(ByVal Value As Double)
            _ItemQty_Out = Value
        End Set
    End Property
    Public Property ItemQty_Bal() As Double
        Get
            Return _ItemQty_Bal
        End Get
        Set(ByVal Value As Double)
            _ItemQty_Bal = Value
        End Set
    End Property
    Public Property Weight_In() As Double
        Get
            Return _Weight_In
        End Get
        Set(ByVal Value As Double)
            _Weight_In = Value
        End Set
    End Property
    Public Property Volume_In() As Double
        Get
            Return _Volume_In
        End Get
        Set(ByVal Value As Double)
            _Volume_In = Value
        End Set
    End Property
    Public Property Qty_Out() As Double
        Get
            Return _Qty_Out
        End Get
        Set(ByVal Value As Double)
            _Qty_Out = Value
        End Set
    End Property
    Public Property Weight_Out() As Double
        Get
            Return _Weight_Out
        End Get
        Set(ByVal Value As Double)
            _Weight_Out = Value
        End Set
    End Property
    Public Property Volume_Out() As Double
        Get
            Return _Volume_Out
        End Get
        Set(ByVal Value As Double)
            _Volume_Out = Value
        End Set
    End Property
    Public Property Qty_Sku_Bal() As Double
        Get
            Return _Qty_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_Sku_Bal = Value
        End Set
    End Property
    Public Property Weight_Sku_Bal() As Double
        Get
            Return _Weight_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_Sku_Bal = Value
        End Set
    End Property
    Public Property Volume_Sku_Bal() As Double
        Get
            Return _Volume_Sku_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_Sku_Bal = Value
        End Set
    End Property
    Public Property Qty_PLot_Bal() As Double
        Get
            Return _Qty_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_PLot_Bal = Value
        End Set
    End Property
    Public Property Weight_PLot_Bal() As Double
        Get
            Return _Weight_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_PLot_Bal = Value
        End Set
    End Property
    Public Property Volume_PLot_Bal() As Double
        Get
            Return _Volume_PLot_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_PLot_Bal = Value
        End Set
    End Property
    Public Property Qty_ItemStatus_Bal() As Double
        Get
            Return _Qty_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_ItemStatus_Bal = Value
        End Set
    End Property
    Public Property Weight_ItemStatus_Bal() As Double
        Get
            Return _Weight_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_ItemStatus_Bal = Value
        End Set
    End Property
    Public Property Volume_ItemStatus_Bal() As Double
        Get
            Return _Volume_ItemStatus_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_ItemStatus_Bal = Value
        End Set
    End Property
    Public Property Move_Qty() As Double
        Get
            Return _Move_Qty
        End Get
        Set(ByVal Value As Double)
            _Move_Qty = Value
        End Set
    End Property
    Public Property Qty_Variance() As Double
        Get
            Return _Qty_Variance
        End Get
        Set(ByVal Value As Double)
            _Qty_Variance = Value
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
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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
    Public Property Referent_1() As String
        Get
            Return _Referent_1
        End Get
        Set(ByVal Value As String)
            _Referent_1 = Value
        End Set
    End Property
    Public Property Referent_2() As String
        Get
            Return _Referent_2
        End Get
        Set(ByVal Value As String)
            _Referent_2 = Value
        End Set
    End Property


#End Region

#Region "  UpdateData "
    ''' <summary>
    ''' Only UPDATE does any work: it runs UpdateData and returns the transaction index that
    ''' UpdateData hands back. ADDNEW and DELETE have empty cases, and SEARCH and NULL match no
    ''' case, so all four reach the final Return.
    ''' </summary>
    Public Function SaveData() As String

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                Case enuOperation_Type.UPDATE
                    ' The result is also kept in _scalarOutput, so ScalarOutput shows the updated
                    ' index after SaveData returns. Both branches of the following If return the
                    ' same value.
                    _scalarOutput = UpdateData()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.DELETE

            End Select
            ' The function returns a String, so Boolean True is converted implicitly and callers
            ' receive the text "True" for every mode other than UPDATE.
            Return True
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function
#End Region

#Region "  Operation Type "
    ''' <summary>
    ''' Chosen once at construction and stored in objStatus. SaveData names only ADDNEW, UPDATE and
    ''' DELETE; SEARCH and NULL are accepted but lead to no database work there.
    ''' </summary>
    Public Enum enuOperation_Type
        [ADDNEW]
        [UPDATE]
        [DELETE]
        [SEARCH]
        [NULL]
    End Enum

    ''' <summary>
    ''' Mode read by SaveData. No method changes it after the constructor sets it.
    ''' </summary>
    Dim objStatus As enuOperation_Type

    ''' <summary>
    ''' Leaves _objTr as Nothing, which suits the query, Insert and Delete methods, since they use
    ''' this instance's own fields or their arguments.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' objTr supplies the values for an UPDATE through SaveData. The reference is stored as given,
    ''' so later changes to objTr before SaveData runs are included in the update.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objTr As tb_Transaction)
        objStatus = Operation_Type
        _objTr = objTr
    End Sub
#End Region

#Region "  GetDataAsDataTable "

    ''' <summary>
    ''' Shared by every DataTable-returning query. The caller binds parameters first, and this
    ''' method sets only the connection, text and command type, so it does not disturb the
    ''' parameters already added.
    ''' </summary>
    Private Sub FillDataTable(ByVal sqlText As String)
        SQLServerCommand.Connection = Connection
        SQLServerCommand.CommandText = sqlText
        SQLServerCommand.CommandType = System.Data.CommandType.Text
        ' Filling a fresh local table and assigning it only after Fill returns means a failed
        ' query leaves the previous _dataTable in place rather than a half-filled one.
        Dim table As New DataTable
        Using adapter As New SqlDataAdapter(SQLServerCommand)
            adapter.Fill(table)
        End Using
        _dataTable = table
    End Sub

    ''' <summary>
    ''' Loads every column of the row or rows whose Transaction_Index equals the argument into
    ''' DataTable; no match leaves an empty table with the column schema.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal Transaction_Index As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT     * ")
            sqlStr.Append(" FROM tb_Transaction ")
            sqlStr.Append(" WHERE      Transaction_Index = @Transaction_Index")

            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing argument becomes an empty string, so the query looks for rows with an
                ' empty index rather than sending DBNull. The parameter is VarChar(13), so a
                ' longer value is cut to 13 characters before it is compared.
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = If(Transaction_Index, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns one row per calendar day that has transactions between the two dates, in ascending
    ''' order, in a single column named Transation_Date with the time set to midnight.
    ''' </summary>
    Public Sub selectAllTransactionDate(ByVal BeginTransaction_Date As String, ByVal EndTransaction_Date As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            ' Rebuilds the timestamp from its parts to drop the time: a row stamped at 14:30 in
            ' year Y, month 3, day 5 becomes the string 'Y/3/5', which converts back to that day
            ' at 00:00. Grouping on the same expression collapses all of a day's rows into one
            ' output row.
            sqlStr.Append("  SELECT      Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date))) as  Transation_Date")
            sqlStr.Append("  FROM        tb_Transaction")
            ' The time suffixes are appended to the parameter text in SQL, so callers must pass a
            ' date without a time part. With both arguments naming the same day, the range runs
            ' from midnight to 23:59:59 and takes in that whole day.
            sqlStr.Append("  WHERE        Transation_Date BETWEEN  @BeginTransaction_Date + ' 00:00:00' AND @EndTransaction_Date + ' 23:59:59'")
            sqlStr.Append("  GROUP       By Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date))) ")
            sqlStr.Append("  Order by    Transation_Date asc")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@BeginTransaction_Date", SqlDbType.VarChar, 50).Value = If(BeginTransaction_Date, "")
                .Parameters.Add("@EndTransaction_Date", SqlDbType.VarChar, 50).Value = If(EndTransaction_Date, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same distinct-day query as selectAllTransactionDate with the same parameters, and
    ''' leaves the ascending list of days in DataTable.
    ''' </summary>
    Public Sub selectAllDateBeforReCal(ByVal BeginTransaction_Date As String, ByVal EndTransaction_Date As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append("  SELECT       Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date)))   as Transation_Date ")
            sqlStr.Append("  FROM         tb_Transaction ")
            sqlStr.Append("  WHERE        Transation_Date BETWEEN  @BeginTransaction_Date + ' 00:00:00' AND @EndTransaction_Date + ' 23:59:59'")
            sqlStr.Append("  Group by      Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date))) ")
            sqlStr.Append("  Order by    Transation_Date asc")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@BeginTransaction_Date", SqlDbType.VarChar, 50).Value = If(BeginTransaction_Date, "")
                .Parameters.Add("@EndTransaction_Date", SqlDbType.VarChar, 50).Value = If(EndTransaction_Date, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads every transaction stamped on the given calendar day, ordered by Transaction_Index,
    ''' into DataTable.
    ''' </summary>
    Public Sub selectAllItemDateNowFromTransaction(ByVal Transaction_Date As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT     * FROM tb_Transaction ")
            ' The left side is the transaction's date reduced to midnight and the right side is
            ' the argument converted to DateTime. An argument that carries a time of day therefore
            ' matches nothing, and text SQL Server cannot read as a date makes the query fail.
            sqlStr.Append(" WHERE Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date))) =  convert(DateTime,@Transaction_Date)")
            sqlStr.Append(" Order by Transaction_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Date", SqlDbType.VarChar, 50).Value = If(Transaction_Date, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Gives the running balance of one SKU for one customer on the given day, counting only
    ''' transactions whose index sorts before the given Transaction_Index. The one summed row lands
    ''' in DataTable, or no row if nothing matches.
    ''' </summary>
    Public Sub selectGruoptemDateNowFromTransaction(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Transaction_Date As String, ByVal Transaction_Index As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            ' Each balance is total in minus total out over the matching rows. For example, rows
            ' with Qty_In 10 and 5 and one row with Qty_Out 3 give Sku_QtyBal 15 - 3 = 12; item,
            ' weight and volume follow the same rule.
            sqlStr.Append(" SELECT 	SUM(Qty_Item_In)-SUM(Qty_Item_Out) AS Qty_Item_Bal,SUM(Qty_In)-SUM(Qty_Out) AS Sku_QtyBal,SUM(Weight_In)-SUM(Weight_Out) AS Sku_WeightBal,SUM(Volume_In)-SUM(Volume_Out)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sqlStr.Append(" FROM tb_Transaction ")
            ' Transaction_Index is compared as text, so 'earlier' means string order; this matches
            ' numeric order only when the indexes have the same length, such as zero-padded
            ' values.
            sqlStr.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index AND  Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date)))  =  convert(DateTime,@Transaction_Date) AND Transaction_Index < @Transaction_Index")
            sqlStr.Append(" GROUP By Customer_Index,Sku_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = If(Sku_Index, "")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(Customer_Index, "")
                .Parameters.Add("@Transaction_Date", SqlDbType.VarChar, 50).Value = If(Transaction_Date, "")
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = If(Transaction_Index, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Gives the cumulative balance of one SKU for one customer over all transactions up to and
    ''' including the given day, using the same in-minus-out sums, as a single grouped row in
    ''' DataTable.
    ''' </summary>
    Public Sub selectAllItemDateFromTransaction(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Transaction_Date As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT 		SUM(Qty_Item_In)-SUM(Qty_Item_Out) AS Qty_Item_Bal,SUM(Qty_In)-SUM(Qty_Out) AS Sku_QtyBal,SUM(Weight_In)-SUM(Weight_Out) AS Sku_WeightBal,SUM(Volume_In)-SUM(Volume_Out)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sqlStr.Append(" FROM tb_Transaction ")
            sqlStr.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index AND ")
            ' Using <= against the day-truncated date includes every transaction on the given day
            ' whatever its time, plus all earlier days.
            sqlStr.Append(" Convert ( DateTime ,Convert(NVARCHAR(4) , year(Transation_Date)) + '/' + Convert(NVARCHAR(2) , Month(Transation_Date)) + '/'  + Convert(NVARCHAR(2) , day(Transation_Date))) <=  convert(DateTime,@Transaction_Date)")
            sqlStr.Append(" GROUP By Customer_Index,Sku_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = If(Sku_Index, "")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(Customer_Index, "")
                .Parameters.Add("@Transaction_Date", SqlDbType.VarChar, 50).Value = If(Transaction_Date, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Finds the earliest day in svar_DailyBalance on or after the given date and leaves it, as
    ''' text, in ScalarOutput.
    ''' </summary>
    Public Sub selectMinDateBeforRecal(ByVal Transaction_Date As String)
        Dim sqlStr As New StringBuilder
        connectDB()


        Try
            sqlStr.Append("  select   Min(Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_Date)) + '/' + Convert(NVARCHAR(2) , Month(add_Date)) + '/'  + Convert(NVARCHAR(2) , day(add_Date)))) AS DailyBal_Date")
            sqlStr.Append(" from svar_DailyBalance where ")
            sqlStr.Append(" Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_Date)) + '/' + Convert(NVARCHAR(2) , Month(add_Date)) + '/'  + Convert(NVARCHAR(2) , day(add_Date))) >=  convert(DateTime,@Transaction_Date)")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Date", SqlDbType.VarChar, 50).Value = If(Transaction_Date, "")
            End With

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            ' Runs as a scalar command instead of through FillDataTable, so the result is read
            ' from GetScalarOutput and DataTable keeps whatever it held before.
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Puts the earliest Transation_Date in tb_Transaction, with its time of day, into
    ''' ScalarOutput. No parameters are bound, and the SQL text sent to the base class does not
    ''' reference any.
    ''' </summary>
    Public Sub selectMinDateTransacTion()
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT Min(Transation_Date) AS MinDate FROM tb_transaction")

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try


    End Sub


    ''' <summary>
    ''' Puts the latest Transation_Date in tb_Transaction, with its time of day, into ScalarOutput.
    ''' </summary>
    Public Sub selectMaxDateTransacTion()
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT Max(Transation_Date) AS ManDate FROM tb_transaction")

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Puts the latest add_date in svar_DailyBalance into ScalarOutput. Unlike
    ''' selectDateLastRecalculate, the time part is kept.
    ''' </summary>
    Public Sub selectMaxDateDailyBalance()
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT Max(add_date) AS MaxDate FROM svar_DailyBalance")

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Puts the latest add_date in svar_LastReCalculate into ScalarOutput, reduced to midnight of
    ''' its day.
    ''' </summary>
    Public Sub selectDateLastRecalculate()
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT Max(Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_Date)) + '/' + Convert(NVARCHAR(2) , Month(add_Date)) + '/'  + Convert(NVARCHAR(2) , day(add_Date))))  AS MaxDate FROM svar_LastReCalculate")

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Loads the svar_DailyBalance rows for one customer, SKU, order and order item into DataTable;
    ''' every filter must match, and Nothing arguments are compared as empty strings.
    ''' </summary>
    Public Sub selectItemFromDailyBalance(ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal Order_Index As String, ByVal OrderItem_Index As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT *   FROM svar_DailyBalance ")
            sqlStr.Append(" WHERE Sku_Index =@Sku_Index AND Order_Index =  @Order_Index AND OrderItem_Index =  @OrderItem_Index AND Customer_Index =  @Customer_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = If(Sku_Index, "")
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = If(Order_Index, "")
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = If(OrderItem_Index, "")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(Customer_Index, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)

        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Sums the stored daily in and out totals for one customer and SKU across all days in
    ''' svar_DailyBalance and returns the balances as one grouped row in DataTable, or no row if
    ''' none exist.
    ''' </summary>
    Public Sub selectSumSkuDailyBalance(ByVal Customer_Index As String, ByVal Sku_Index As String)
        Dim sqlStr As New StringBuilder
        connectDB()

        Try
            sqlStr.Append(" SELECT 	SUM(Sum_ItemQtyIn)-SUM(Sum_ItemQtyOut) AS Sum_ItemQtyBal,SUM(Sum_QtyIn)-SUM(Sum_QtyOut) AS Sku_QtyBal,SUM(Sum_WeightIn)-SUM(Sum_WeightOut) AS Sku_WeightBal,SUM(Sum_VolumeIn)-SUM(Sum_VolumeOut)  AS Sku_VolumeBal ,Customer_Index,Sku_Index     ")
            sqlStr.Append(" FROM svar_DailyBalance ")
            sqlStr.Append(" WHERE Sku_Index =@Sku_Index AND  Customer_Index =  @Customer_Index")
            sqlStr.Append(" GROUP By Customer_Index,Sku_Index ")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = If(Sku_Index, "")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(Customer_Index, "")
            End With

            SetSQLString = sqlStr.ToString
            FillDataTable(sqlStr.ToString)


        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub
#End Region

#Region "  Insert "
    ''' <summary>
    ''' Writes this instance's fields as a new tb_Transaction row. All 48 columns are bound from the
    ''' private fields as they stand, so fields never set go in as Nothing or zero.
    ''' </summary>
    Public Sub Insert()
        Dim sqlStr As String = " "
        Try
            sqlStr = " INSERT INTO tb_Transaction(Transaction_Index,Transaction_Id,Customer_Index,Order_Index,Order_date,OrderItem_Index,Product_Index,ProductType_Index,DocumentType_Index,Description,ItemDefinition_Index,Sku_Index,Lot_No,PLot,ItemStatus_Index,New_ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Location_Alias_To,Location_Alias_From,Qty_In,Weight_In,Volume_In,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Weight_Sku_Bal,Volume_Sku_Bal,Qty_PLot_Bal,Weight_PLot_Bal,Volume_PLot_Bal,Qty_ItemStatus_Bal,Weight_ItemStatus_Bal,Volume_ItemStatus_Bal,Move_Qty,Qty_Variance,add_by,add_date,add_branch,update_by,update_date,update_branch,Referent_1,Referent_2)       VALUES(@Transaction_Index,@Transaction_Id,@Customer_Index,@Order_Index,@Order_date,@OrderItem_Index,@Product_Index,@ProductType_Index,@DocumentType_Index,@Description,@ItemDefinition_Index,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@New_ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Location_Alias_To,@Location_Alias_From,@Qty_In,@Weight_In,@Volume_In,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Weight_Sku_Bal,@Volume_Sku_Bal,@Qty_PLot_Bal,@Weight_PLot_Bal,@Volume_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_ItemStatus_Bal,@Volume_ItemStatus_Bal,@Move_Qty,@Qty_Variance,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@Referent_1,@Referent_2)"

            With SQLServerCommand
                .Parameters.Clear()
                ' String fields are not passed through If(..., ""), unlike the query methods, so a
                ' Nothing field is bound as is. Sizes on VarChar parameters cut longer values: an
                ' index over 13 characters is truncated.
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _Transaction_Index
                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 50).Value = _Transaction_Id
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
                ' SmallDateTime keeps only the minute, so seconds in _Order_date and the other
                ' dates are dropped when stored.
                .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 16).Value = _Order_date
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _OrderItem_Index
                .Parameters.Add("@Product_Index", SqlDbType.VarChar, 13).Value = _Product_Index
                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Parameters.Add("@Description", SqlDbType.NVarChar, 100).Value = _Description
                .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 13).Value = _ItemDefinition_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = _Sku_Index
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _Lot_No
                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = _PLot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = _New_ItemStatus_Index
                .Parameters.Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 16).Value = _Transation_Date
                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _Tag_No
                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 50).Value = _From_Location_Index
                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 50).Value = _To_Location_Index
                .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = _Location_Alias_To
                .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = _Location_Alias_From
                .Parameters.Add("@Qty_In", SqlDbType.Float, 15).Value = _Qty_In
                .Parameters.Add("@Weight_In", SqlDbType.Float, 15).Value = _Weight_In
                .Parameters.Add("@Volume_In", SqlDbType.Float, 15).Value = _Volume_In
                .Parameters.Add("@Qty_Out", SqlDbType.Float, 15).Value = _Qty_Out
                .Parameters.Add("@Weight_Out", SqlDbType.Float, 15).Value = _Weight_Out
                .Parameters.Add("@Volume_Out", SqlDbType.Float, 15).Value = _Volume_Out
                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 15).Value = _Qty_Sku_Bal
                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 15).Value = _Weight_Sku_Bal
                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 15).Value = _Volume_Sku_Bal
                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 15).Value = _Qty_PLot_Bal
                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 15).Value = _Weight_PLot_Bal
                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 15).Value = _Volume_PLot_Bal
                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Qty_ItemStatus_Bal
                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Weight_ItemStatus_Bal
                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 15).Value = _Volume_ItemStatus_Bal
                .Parameters.Add("@Move_Qty", SqlDbType.Float, 15).Value = _Move_Qty
                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 15).Value = _Qty_Variance
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@Referent_1", SqlDbType.VarChar, 100).Value = _Referent_1
                .Parameters.Add("@Referent_2", SqlDbType.VarChar, 100).Value = _Referent_2
            End With
            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            ' The connection is opened only after the parameters are bound; connecting does not
            ' touch the command's parameter list here.
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            ' DataTable reads Nothing after every Insert, successful or not, until the next query
            ' fills it again.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region


#Region "  UpdateData "
    ''' <summary>
    ''' Updates one tb_Transaction row with the quantities held in _objTr inside a local transaction
    ''' and returns _objTr.Transaction_Index when the commit succeeds. Only the listed quantity,
    ''' weight and volume columns change.
    ''' </summary>
    Private Function UpdateData() As String
        Dim sqlStr As New StringBuilder

        connectDB()

        Dim objTrans As SqlClient.SqlTransaction

        ' The transaction can begin only after connectDB has opened Connection. The shared command
        ' must be assigned to the transaction, because ADO.NET refuses to execute a command on a
        ' connection with a pending local transaction unless the command is enlisted in it.
        objTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = objTrans

        Try
            sqlStr.Append(" UPDATE tb_Transaction")
            ' Transaction_Index is set to the same value the WHERE clause matches on, so the key
            ' itself never changes through this update.
            sqlStr.Append(" SET Transaction_Index=@Transaction_Index,")
            sqlStr.Append("     Qty_In=@Qty_In,")
            sqlStr.Append("     Weight_In=@Weight_In,")
            sqlStr.Append("     Volume_In=@Volume_In,")
            sqlStr.Append("     Qty_Out=@Qty_Out,")
            sqlStr.Append("     Qty_Item_In=@Qty_Item_In,")
            sqlStr.Append("     Qty_Item_Out=@Qty_Item_Out,")
            sqlStr.Append("     Qty_Item_Bal=@Qty_Item_Bal,")
            sqlStr.Append("     Weight_Out=@Weight_Out,")
            sqlStr.Append("     Volume_Out=@Volume_Out,")
            sqlStr.Append("     Qty_Sku_Bal=@Qty_Sku_Bal,")
            sqlStr.Append("     Weight_Sku_Bal=@Weight_Sku_Bal,")
            sqlStr.Append("     Volume_Sku_Bal=@Volume_Sku_Bal")

            sqlStr.Append("           WHERE          Transaction_Index = @Transaction_Index")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _objTr.Transaction_Index
                .Parameters.Add("@Qty_In", SqlDbType.Float, 15).Value = _objTr.Qty_In
                .Parameters.Add("@Weight_In", SqlDbType.Float, 15).Value = _objTr.Weight_In
                .Parameters.Add("@Volume_In", SqlDbType.Float, 15).Value = _objTr.Volume_In
                .Parameters.Add("@Qty_Out", SqlDbType.Float, 15).Value = _objTr.Qty_Out
                .Parameters.Add("@Qty_Item_In", SqlDbType.Float, 15).Value = _objTr.ItemQty_In
                .Parameters.Add("@Qty_Item_Out", SqlDbType.Float, 15).Value = _objTr.ItemQty_Out
                .Parameters.Add("@Qty_Item_Bal", SqlDbType.Float, 15).Value = _objTr.ItemQty_Bal
                .Parameters.Add("@Weight_Out", SqlDbType.Float, 15).Value = _objTr.Weight_Out
                .Parameters.Add("@Volume_Out", SqlDbType.Float, 15).Value = _objTr.Volume_Out
                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Qty_Sku_Bal
                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Weight_Sku_Bal
                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 15).Value = _objTr.Volume_Sku_Bal
            End With

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            EXEC_Command()

            ' The commit runs only after EXEC_Command returns without an exception, so any failure
            ' skips the commit and the exception propagates to the caller.
            objTrans.Commit()
            Return _objTr.Transaction_Index
        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function
#End Region



#Region "  Delete DATA "
    ''' <summary>
    ''' Marks the row whose Transaction_Index equals this instance's field by setting Status_Id to
    ''' -1 instead of removing it.
    ''' </summary>
    Public Sub Delete()

        Dim sqlStr As String = ""

        Try
            ' The row stays in tb_Transaction, and none of the queries above filter on Status_Id,
            ' so marked rows still count in their sums and date lists.
            sqlStr = " UPDATE tb_Transaction SET Status_Id=-1 WHERE Transaction_Index=@Transaction_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = If(_Transaction_Index, "")
            End With
            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Removes every svar_DailyBalance row whose add_date falls on or after the given calendar day;
    ''' time of day is ignored on both sides.
    ''' </summary>
    Public Sub DeleteDailyBal(ByVal add_date As String)

        Dim sqlStr As String = ""

        Try
            ' The >= keeps the given day in the delete. SetLastRecal, by contrast, uses > and
            ' keeps that day's rows.
            sqlStr = " Delete svar_DailyBalance WHERE  Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_date)) + '/' + Convert(NVARCHAR(2) , Month(add_date)) + '/'  + Convert(NVARCHAR(2) , day(add_date))) >=  convert(DateTime,@add_date)"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@add_date", SqlDbType.VarChar, 50).Value = If(add_date, "")
            End With
            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' In one transaction, deletes daily balance rows after the given day, empties
    ''' svar_LastReCalculate, and copies that day's svar_DailyBalance rows into it, so the snapshot
    ''' table ends up holding exactly the chosen day.
    ''' </summary>
    Public Sub SetLastRecal(ByVal add_date As String)
        Dim sqlStr As New StringBuilder
        Try

            connectDB()

            Dim objTrans As SqlClient.SqlTransaction

            objTrans = Connection.BeginTransaction()
            SQLServerCommand.Transaction = objTrans

            ' The strict > keeps the given day's rows, which the INSERT below still needs to read.
            sqlStr.Append(" Delete svar_DailyBalance  WHERE Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_date)) + '/' + Convert(NVARCHAR(2) , Month(add_date)) + '/'  + Convert(NVARCHAR(2) , day(add_date))) >  convert(DateTime,@add_date)")

            ' All three statements go in one batch on one command, so they run in order and share
            ' the single @add_date parameter.
            sqlStr.Append(" Delete 	svar_LastReCalculate ")

            ' INSERT ... SELECT * with no column list depends on svar_LastReCalculate having the
            ' same columns in the same order as svar_DailyBalance. If the day has no rows, the
            ' snapshot table is left empty.
            sqlStr.Append(" INSERT INTO 	svar_LastReCalculate ")
            sqlStr.Append(" SELECT * FROM svar_DailyBalance WHERE Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_date)) + '/' + Convert(NVARCHAR(2) , Month(add_date)) + '/'  + Convert(NVARCHAR(2) , day(add_date))) =  convert(DateTime,@add_date)")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@add_date", SqlDbType.VarChar, 50).Value = If(add_date, "")
            End With

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            EXEC_Command()

            ' Commits only if the whole batch ran; any exception skips the commit.
            objTrans.Commit()
        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

#End Region

#Region "  Check Exist "
    ''' <summary>
    ''' Returns True when svar_DailyBalance holds any row at all. The count takes in the whole
    ''' table, with no filter on order or date.
    ''' </summary>
    Public Function isExistItemInOrderDate() As Boolean
        connectDB()
        Try
            Dim sqlStr As String = " select count(*) from svar_DailyBalance "

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar

            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            ' A count of "0" or a blank result after trimming counts as absent; any other text,
            ' such as "7", counts as present.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Returns True when tb_Transaction yields a minimum Transaction_Index, that is, when the
    ''' scalar result after trimming is neither blank nor "0".
    ''' </summary>
    Public Function isCheckTrasaction() As Boolean
        connectDB()
        Try
            Dim sqlStr As String = " select Min(Transaction_index) from tb_Transaction "

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar

            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Returns True when svar_DailyBalance has at least one row stamped on the given calendar day,
    ''' whatever its time.
    ''' </summary>
    Public Function isExistItemInDaily(ByVal add_date As String) As Boolean
        connectDB()
        Try
            Dim sqlStr As String = " select count(*) from svar_DailyBalance WHERE Convert ( DateTime ,Convert(NVARCHAR(4) , year(add_date)) + '/' + Convert(NVARCHAR(2) , Month(add_date)) + '/'  + Convert(NVARCHAR(2) , day(add_date))) =  convert(DateTime,@add_date)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@add_date", SqlDbType.VarChar, 50).Value = If(add_date, "")
            End With

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar

            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when svar_DailyBalance has a row for this customer and SKU whose Sum_QtyBal is
    ''' non-zero; rows with a zero balance are not counted.
    ''' </summary>
    Public Function isExistSKUItemInDaily(ByVal Customer_Index As String, ByVal Sku_Index As String) As Boolean
        connectDB()
        Try
            Dim sqlStr As String = " select count(*) from svar_DailyBalance WHERE Sku_Index =@Sku_Index  AND  Customer_Index =  @Customer_Index AND Sum_QtyBal <> 0 "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 50).Value = If(Sku_Index, "")
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(Customer_Index, "")
            End With

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar

            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Runs the day-end billing procedure for the given date, picking sp_Billing_DayEnd when the
    ''' customer has an active storage charge for the product type and sp_Billing_DayEndNoRate
    ''' otherwise. It returns True after the call; failures arrive as exceptions.
    ''' </summary>
    Public Function sp_Billing_DayEnd(ByVal Transaction_Date As String, ByVal strCustomer_Index As String, ByVal strProductType_Index As String) As Boolean
        Dim sqlStr As New StringBuilder
        Try
            ' CheckRate must run before the parameters below are bound, because it clears the
            ' shared command's parameter list and disconnects. Called after the binding, it would
            ' wipe @Transaction_Date.
            If CheckRate(strCustomer_Index, strProductType_Index) Then
                ' Only the date reaches the procedure; the customer and product type arguments
                ' serve only to choose which procedure runs.
                sqlStr.Append(" EXEC  dbo.sp_Billing_DayEnd" & " @Transaction_Date ")
            Else
                sqlStr.Append(" EXEC  dbo.sp_Billing_DayEndNoRate" & " @Transaction_Date ")
            End If

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transaction_Date", SqlDbType.VarChar, 50).Value = If(Transaction_Date, "")
            End With

            connectDB()

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when svar_StorageCharge has at least one row for the customer and product type
    ''' whose status_id is not -1. It opens and closes its own connection, so sp_Billing_DayEnd
    ''' connects again after calling it.
    ''' </summary>
    Public Function CheckRate(ByVal strCustomer_Index As String, ByVal strProductType_Index As String) As Boolean
        Dim sqlStr As New StringBuilder
        Try
            connectDB()

            ' status_id <> -1 skips marked rows; rows whose status_id is NULL also fail this
            ' comparison in SQL and are not counted.
            sqlStr.Append(" SELECT Count(*) FROM      svar_StorageCharge" & " WHERE Customer_Index =@Customer_Index" & " AND ProductType_Index=@ProductType_Index AND status_id <> -1 ")

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(strCustomer_Index, "")
                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = If(strProductType_Index, "")
            End With

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar

            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Replaces the contents of svar_LastReCalculate with the svar_DailyBalance rows carrying the
    ''' latest add_date, running all statements as one batch without an explicit transaction. It
    ''' returns True once the batch completes.
    ''' </summary>
    Public Function UpdateLastReCal() As Boolean
        Dim sqlStr As New StringBuilder
        Try
            connectDB()

            sqlStr.Append(" Delete svar_LastReCalculate")
            sqlStr.Append(" declare @MaxaddDate smalldatetime")
            ' The maximum keeps its full timestamp, so only rows whose add_date equals it exactly
            ' are copied; rows from the same day at an earlier minute are left out. If
            ' svar_DailyBalance is empty the variable is NULL, nothing matches, and the snapshot
            ' table ends empty.
            sqlStr.Append(" set @MaxaddDate = (Select Max(add_Date) From svar_DailyBalance)")
            sqlStr.Append(" INSERT INTO svar_LastReCalculate")
            ' SELECT * into a table with no column list needs both tables to share the same column
            ' layout and order.
            sqlStr.Append(" select * From svar_DailyBalance WHERE add_date = @MaxaddDate")

            SetSQLString = sqlStr.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

End Class
