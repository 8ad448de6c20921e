' Reads and writes pallet tag rows in tb_ProductionOrderTAG, plus the production-order totals,
' running counters and lookup views that go with them. The class inherits a shared connection,
' command and data adapter from DBType_SQLServer. Query methods fill _dataTable, which callers
' read through the DataTable property, and write methods copy field values into command
' parameters. Most methods call connectDB first and disconnectDB in a Finally block. InsertData,
' DeleteAllTagForOrderItem, UpdateBalQtyItem and CounterSlip wrap their statements in one
' SqlTransaction, and some let a later statement reuse parameters still bound by an earlier one.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

''' <summary>
''' Each instance is both the field set of one tag row and the gateway that runs SQL. Queries store
''' their result in _dataTable, writes read the private fields, and InsertData walks a list of other
''' instances. The command object is reused by every method on the same instance, so command text
''' and parameters left by one statement are still present for the next one.
''' DeleteAllTagForOrderItem, InsertData and CounterSlip depend on that carry-over.
''' </summary>
Public Class tb_ProductionOrderTAG
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Source rows for InsertData. Each element supplies its own field values, while this instance
    ''' only provides the connection and transaction. The list stays Nothing until the
    ''' objItemCollection setter runs; in that case the For Each in InsertData throws and the
    ''' transaction is rolled back.
    ''' </summary>
    Dim _objItemCollection As List(Of tb_ProductionOrderTAG)


    ''' <summary>
    ''' Several names share one value: Normal_Insert equals ADDNEW (0), and GETDATA, SELECTION,
    ''' getDetail, getPalletType and PreLoadFacility all equal SEARCH (3). Code that compares
    ''' objStatus cannot tell these aliases apart, so giving one of them a new meaning needs its own
    ''' numeric value.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        ' The names the production-order screens give these operations.
        Normal_Insert = ADDNEW
        GETDATA = SEARCH
        SELECTION = SEARCH
        getDetail = SEARCH
        getPalletType = SEARCH
        PreLoadFacility = SEARCH
    End Enum

    ' TAG_Status of a pallet tag: -1 cancelled, 1 made (not yet received), 2 received.
    Enum enuTAG_Status
        ''' <summary>
        ''' -1 is the value that Delete and DeleteAllTagForOrderItem write, and most queries in this
        ''' class exclude it with TAG_Status &lt;&gt; -1. Update_NewTAG writes 3, which has no
        ''' member here. Such rows therefore drop out of the filters on 1 or 2 but still pass the
        ''' &lt;&gt; -1 filters.
        ''' </summary>
        Cancel = -1
        Init = 1
        Received = 2
    End Enum


#Region "Variable Collection"
    ''' <summary>
    ''' Holds the result of the most recent query method, and callers read it back through the
    ''' DataTable property. Insert, Update, UpdateQtyPerTAG and the Update_* functions set it to
    ''' Nothing in their Finally blocks, so read the results before calling one of them.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Last scalar text kept by SearchBarcode_Status_ByTagNO, isChckID, isExistID and CHECK_Exists;
    ''' each of them overwrites the previous value.
    ''' </summary>
    Private _scalarOutput As String = ""

    Dim _ProductionOrderTAG_No As String = ""
    Dim _LinkOrderFlag As Boolean
    Dim _ProductionOrder_No As String = ""
    Dim _ProductionOrder_Index As String = ""
    ''' <summary>
    ''' Defaults to the moment the instance was constructed, not the moment it is saved. Insert
    ''' sends only the date part, and InsertData sends the full value into a SmallDateTime
    ''' parameter.
    ''' </summary>
    Dim _ProductionOrder_Date As Date = Date.Now
    Dim _ProductionOrder_Time As String = ""
    Dim _Customer_Index As String = ""
    Dim _Supplier_Index As String = ""
    Dim _Sku_Index As String = ""
    Dim _PLot As String = ""
    Dim _ItemStatus_Index As String = ""
    Dim _Package_Index As String = ""
    Dim _Unit_Weight As Double
    Dim _Size_Index As String = ""
    Dim _Pallet_No As String = ""
    Dim _Qty As Double
    Dim _Weight As Double
    Dim _Volume As Double
    Dim _Qty_per_TAG As Double
    Dim _Weight_per_TAG As Double
    Dim _Volume_per_TAG As Double
    ''' <summary>
    ''' Neither Insert nor InsertData reads this field; both write the literal 1 to the column.
    ''' Update leaves the stored status untouched.
    ''' </summary>
    Dim _TAG_Status As Integer
    Dim _Ref_No1 As String = ""
    Dim _Ref_No2 As String = ""
    Dim _Ref_No3 As String = ""
    Dim _Ref_No4 As String = ""
    Dim _Ref_No5 As String = ""
    Dim _tag_id As String = ""
    Dim _description As String = ""
    Dim _add_by As String = ""
    Dim _add_date As Date = Date.Now
    Dim _add_branch As Integer
    Dim _update_by As String = ""
    Dim _update_date As Date = Date.Now
    Dim _update_branch As Integer
    Dim _str1 As String = ""
    Dim _str2 As String = ""
    Dim _str3 As String = ""
    Dim _str4 As String = ""
    Dim _str5 As String = ""
    Dim _str6 As String = ""
    Dim _str7 As String = ""
    Dim _str8 As String = ""
    Dim _str9 As String = ""
    Dim _str10 As String = ""
    Dim _flo1 As Double
    Dim _flo2 As Double
    Dim _flo3 As Double
    Dim _flo4 As Double
    Dim _flo5 As Double
    ''' <summary>
    ''' Read only by UpdateQtyPerTAG, which writes it to tb_ProductionOrder.Qty_TAG. It must hold
    ''' the order-level total rather than this tag's quantity.
    ''' </summary>
    Dim _Total_Qty As Double
    Dim _Barcode_Print_Status As Integer
    ''' <summary>
    ''' Unlike the string fields above, this one and the fields down to _ERP_Location have no
    ''' initializer and start as Nothing. InsertData passes them straight into parameters, and only
    ''' Machinery_Index gets an explicit Nothing-to-empty conversion there.
    ''' </summary>
    Dim _Plant_Index As String
    Dim _Machinery_Index As String
    Dim _Shift As String
    Dim _DocumentTypePrintPallet_Index As String
    Dim _Pallet_Seq As Integer
    ''' <summary>
    ''' Exp_Date and Mfg_Date start at Date's default of 1 January 0001. InsertData binds them to
    ''' SmallDateTime parameters, whose range starts in 1900, so both must be set before a row is
    ''' inserted.
    ''' </summary>
    Dim _Exp_Date As Date
    Dim _Mfg_Date As Date
    Dim _ProductionLine_Index As String
    Dim _ProductionOrderTAG_Index As String
    Dim _DocumentPlan_Index As String
    Dim _ERP_Location As String
    ''' <summary>
    ''' Set once by the constructor and never changed by the methods shown.
    ''' </summary>
    Dim objStatus As enuOperation_Type

#End Region

#Region "Property Collection"

    ''' <summary>
    ''' Fill this with fully populated instances before calling InsertData. The list is stored by
    ''' reference, so changes the caller makes afterwards are seen by the insert.
    ''' </summary>
    Public Property objItemCollection() As List(Of tb_ProductionOrderTAG)
        Get
            Return _objItemCollection
        End Get
        Set(ByVal value As List(Of tb_ProductionOrderTAG))
            _objItemCollection = value
        End Set
    End Property

    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal value As String)
            _ProductionLine_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Written only by InsertData. Insert and Update leave the column as it is.
    ''' </summary>
    Public Property Exp_Date() As Date
        Get
            Return _Exp_Date
        End Get
        Set(ByVal value As Date)
            _Exp_Date = value
        End Set
    End Property

    Public Property Mfg_Date() As Date
        Get
            Return _Mfg_Date
        End Get
        Set(ByVal value As Date)
            _Mfg_Date = value
        End Set
    End Property

    Public Property Plant_Index() As String
        Get
            Return _Plant_Index
        End Get
        Set(ByVal value As String)
            _Plant_Index = value
        End Set
    End Property

    Public Property Machinery_Index() As String
        Get
            Return _Machinery_Index
        End Get
        Set(ByVal value As String)
            _Machinery_Index = value
        End Set
    End Property

    Public Property Shift() As String
        Get
            Return _Shift
        End Get
        Set(ByVal value As String)
            _Shift = value
        End Set
    End Property

    Public Property DocumentTypePrintPallet_Index() As String
        Get
            Return _DocumentTypePrintPallet_Index
        End Get
        Set(ByVal value As String)
            _DocumentTypePrintPallet_Index = value
        End Set
    End Property

    Public Property Pallet_Seq() As Integer
        Get
            Return _Pallet_Seq
        End Get
        Set(ByVal value As Integer)
            _Pallet_Seq = value
        End Set
    End Property

    ''' <summary>
    ''' No method here reads this property. SearchBarcode_Status_ByTagNO queries the database column
    ''' directly, and UpdateBarcodeStatus writes Print_Status instead.
    ''' </summary>
    Public Property Barcode_Print_Status() As Integer
        Get
            Return _Barcode_Print_Status
        End Get
        Set(ByVal value As Integer)
            _Barcode_Print_Status = value
        End Set
    End Property

    ''' <summary>
    ''' See _Total_Qty; UpdateQtyPerTAG uses this value for the whole production order, not for the
    ''' one tag being updated.
    ''' </summary>
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property

    Public Property ProductionOrderTAG_Index() As String
        Get
            Return _ProductionOrderTAG_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrderTAG_Index = value
        End Set
    End Property

    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property

    Public Property ERP_Location() As String
        Get
            Return _ERP_Location
        End Get
        Set(ByVal value As String)
            _ERP_Location = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the table the last query method filled. It is Nothing after any write method whose
    ''' Finally block clears _dataTable. GetData_Product_Receive and getConfig_Text_Itemstatus
    ''' return their tables directly and do not set it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Text of the last scalar check. An empty string or "0" is what the checking methods treat as
    ''' false.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property ProductionOrderTAG_No() As String
        Get
            Return _ProductionOrderTAG_No
        End Get
        Set(ByVal value As String)
            _ProductionOrderTAG_No = value
        End Set
    End Property


    Public Property LinkOrderFlag() As Boolean
        Get
            Return _LinkOrderFlag
        End Get
        Set(ByVal value As Boolean)
            _LinkOrderFlag = value
        End Set
    End Property

    Public Property ProductionOrder_No() As String
        Get
            Return _ProductionOrder_No
        End Get
        Set(ByVal value As String)
            _ProductionOrder_No = value
        End Set
    End Property


    Public Property ProductionOrder_Index() As String
        Get
            Return _ProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrder_Index = value
        End Set
    End Property


    ''' <summary>
    ''' Insert formats this value with ToString("yyyy/MM/dd") before binding, so the time of day is
    ''' not stored by that path.
    ''' </summary>
    Public Property ProductionOrder_Date() As Date
        Get
            Return _ProductionOrder_Date
        End Get
        Set(ByVal value As Date)
            _ProductionOrder_Date = value
        End Set
    End Property

    Public Property ProductionOrder_Time() As String
        Get
            Return _ProductionOrder_Time
        End Get
        Set(ByVal value As String)
            _ProductionOrder_Time = value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property


    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal value As String)
            _Supplier_Index = value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property

    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal value As String)
            _PLot = value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _ItemStatus_Index = value
        End Set
    End Property


    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property Unit_Weight() As Double
        Get
            Return _Unit_Weight
        End Get
        Set(ByVal value As Double)
            _Unit_Weight = value
        End Set
    End Property

    Public Property Size_Index() As String
        Get
            Return _Size_Index
        End Get
        Set(ByVal value As String)
            _Size_Index = value
        End Set
    End Property

    Public Property Pallet_No() As String
        Get
            Return _Pallet_No
        End Get
        Set(ByVal value As String)
            _Pallet_No = value
        End Set
    End Property


    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = value
        End Set
    End Property
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = value
        End Set
    End Property
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = value
        End Set
    End Property

    ''' <summary>
    ''' getVIEW_ProductionOrderTAG_Header lists only rows whose Qty_per_TAG is above zero, so a tag
    ''' saved with 0 here will not appear there.
    ''' </summary>
    Public Property Qty_per_TAG() As Double
        Get
            Return _Qty_per_TAG
        End Get
        Set(ByVal value As Double)
            _Qty_per_TAG = value
        End Set
    End Property
    Public Property Weight_per_TAG() As Double
        Get
            Return _Weight_per_TAG
        End Get
        Set(ByVal value As Double)
            _Weight_per_TAG = value
        End Set
    End Property
    Public Property Volume_per_TAG() As Double
        Get
            Return _Volume_per_TAG
        End Get
        Set(ByVal value As Double)
            _Volume_per_TAG = value
        End Set
    End Property

    ''' <summary>
    ''' Carries the enuTAG_Status numbers as a plain Integer, so values such as the 3 written by
    ''' Update_NewTAG fit without error.
    ''' </summary>
    Public Property TAG_Status() As Integer
        Get
            Return _TAG_Status
        End Get
        Set(ByVal value As Integer)
            _TAG_Status = value
        End Set
    End Property

    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal value As String)
            _Ref_No1 = value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal value As String)
            _Ref_No2 = value
        End Set
    End Property

    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal value As String)
            _Ref_No3 = value
        End Set
    End Property
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal value As String)
            _Ref_No4 = value
        End Set
    End Property

    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal value As String)
            _Ref_No5 = value
        End Set
    End Property

    ''' <summary>
    ''' Sent by Insert only. InsertData ignores it and writes W_Module.WV_UserName instead.
    ''' </summary>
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

    ''' <summary>
    ''' None of the update methods read this; they all take the user name from W_Module.WV_UserName.
    ''' </summary>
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

    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal value As String)
            _str3 = value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal value As String)
            _str4 = value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal value As String)
            _str5 = value
        End Set
    End Property


    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal value As String)
            _str6 = value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal value As String)
            _str7 = value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal value As String)
            _str8 = value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal value As String)
            _str9 = value
        End Set
    End Property
    ''' <summary>
    ''' UpdateQtyPerTAG writes this field to the str10 column. Update_TAG and UpdatePrintStatus
    ''' write str10 from their arguments instead.
    ''' </summary>
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal value As String)
            _str10 = value
        End Set
    End Property
    ''' <summary>
    ''' The Flo1 column is what UpdatePrintStatus increments or clears in SQL; this property is not
    ''' read by that method.
    ''' </summary>
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal value As Double)
            _flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal value As Double)
            _flo2 = value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal value As Double)
            _flo3 = value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal value As Double)
            _flo4 = value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal value As Double)
            _flo5 = value
        End Set
    End Property
#End Region


#Region "Function Collection"

    ''' <summary>
    ''' Only records the operation type; nothing is loaded from the database until a query method is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Converts a Nothing value to an empty string. Without this, SqlClient would treat the
    ''' parameter as not supplied and reject the query. A Nothing argument therefore matches rows
    ''' holding empty text, not rows holding NULL.
    ''' </summary>
    Private Function TextParameter(ByVal pstrName As String, ByVal pType As SqlDbType, ByVal pstrValue As String) As SqlParameter
        Dim objParameter As New SqlParameter(pstrName, pType)
        objParameter.Value = If(pstrValue, "")
        Return objParameter
    End Function

    ''' <summary>
    ''' Shared by most single-query readers here. It points the shared command at the open
    ''' connection, replaces its parameters and fills a fresh table. Callers must call connectDB
    ''' before it and disconnectDB afterwards. The parameters stay on the command after it returns.
    ''' </summary>
    Private Function FillParameterized(ByVal pstrSQL As String, ByVal ParamArray pParameters() As SqlParameter) As DataTable
        Dim Tmp_DataTable As New DataTable
        With Me.SQLServerCommand
            .Connection = Me.Connection
            .CommandType = CommandType.Text
            .CommandText = pstrSQL
            .Parameters.Clear()
            .Parameters.AddRange(pParameters)
        End With
        Me.DataAdapter.SelectCommand = Me.SQLServerCommand
        Me.DataAdapter.Fill(Tmp_DataTable)
        Return Tmp_DataTable
    End Function


    ''' <summary>
    ''' Puts at most one row into DataTable: the non-cancelled row for this production line and lot
    ''' with the highest ProductionOrderTAG_No, using that column's sort order. No match leaves the
    ''' table empty.
    ''' </summary>
    Public Sub GetLastTAG(ByVal pstrProductionLine_Index As String, ByVal pstrBatch As String)
        Dim strSQL As String = ""

        Try
            strSQL = "  SELECT Top 1 * "
            strSQL += " FROM     VIEW_LORDATIX_Edit_Order "
            strSQL += " WHERE Status <> -1  "
            strSQL += " And ProductionLine_Index = @ProductionLine_Index"
            strSQL += " AND PLot = @PLot"
            strSQL += " Order By ProductionOrderTAG_No  DESC "
            connectDB()
            Me._dataTable = FillParameterized(strSQL, _
                TextParameter("@ProductionLine_Index", SqlDbType.VarChar, pstrProductionLine_Index), _
                TextParameter("@PLot", SqlDbType.NVarChar, pstrBatch))
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns Qty_Product and Qty_Receive for one order as a new table without touching
    ''' _dataTable. An unknown index gives zero rows.
    ''' </summary>
    Public Function GetData_Product_Receive(ByVal pProductionOrder_Index As String) As DataTable
        Try
            Dim Tmp_SQLString As String = ""
            Tmp_SQLString = " SELECT Qty_Product,Qty_Receive FROM tb_ProductionOrder "
            Tmp_SQLString += " WHERE ProductionOrder_Index = @ProductionOrder_Index"
            connectDB()
            Return FillParameterized(Tmp_SQLString, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pProductionOrder_Index))
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns every item-status text row whose Status_Id is not -1, through the base class's
    ''' SetSQLString, EXEC_DataAdapter and GetDataTable path. This method has no Finally block and
    ''' does not call disconnectDB.
    ''' </summary>
    Public Function getConfig_Text_Itemstatus() As DataTable

        Dim strSQL As String = ""

        Try
            strSQL = "  SELECT  * "
            strSQL += " FROM     Config_Text_ItemStatus  "
            strSQL += " WHERE Status_Id <> -1  "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            Return GetDataTable
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Because MAX runs without GROUP BY, the result always has exactly one row. Pallet_No is
    ''' DBNull when no live tag matches the line, lot and order, so callers must test for DBNull
    ''' before using it.
    ''' </summary>
    Public Sub GetLastPalletNo(ByVal pstrProductLine As String, ByVal pstrBacth As String, ByVal pstrProductionOrder_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT  max(Pallet_No) as Pallet_No "
            strSQL += " FROM     VIEW_LORDATIX_LastPalletNo "
            strSQL += " WHERE TAG_Status <> -1  "
            ' ProductLine and Bacth are column names as spelled in VIEW_LORDATIX_LastPalletNo; the
            ' parameter names simply mirror them.
            strSQL += " and   ProductLine = @ProductLine" & _
                      "  and Bacth = @Bacth"
            strSQL += " and ProductionOrder_Index = @ProductionOrder_Index"
            connectDB()

            Me._dataTable = FillParameterized(strSQL, _
                TextParameter("@ProductLine", SqlDbType.VarChar, pstrProductLine), _
                TextParameter("@Bacth", SqlDbType.NVarChar, pstrBacth), _
                TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrProductionOrder_Index))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same single-row MAX as GetLastPalletNo, filtered by production order alone. It yields DBNull
    ''' when the order has no live tags.
    ''' </summary>
    Public Sub GetLastPalletNo2(ByVal pstrProductionOrder_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT  max(Pallet_No) as Pallet_No "
            strSQL += " FROM     VIEW_LORDATIX_LastPalletNo "
            strSQL += " WHERE TAG_Status <> -1  "
            strSQL += " and ProductionOrder_Index = @ProductionOrder_Index"

            connectDB()

            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrProductionOrder_Index))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overload without arguments that scans every live tag in the view. It returns one row holding
    ''' the highest tag number, or DBNull when there is none.
    ''' </summary>
    Public Sub GetLastTAG()
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT  max(ProductionOrderTAG_No) as ProductionOrderTAG_No "
            strSQL += " FROM     VIEW_LORDATIX_LastPalletNo "
            strSQL += " WHERE TAG_Status <> -1  "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Stores and returns the live tags for one pallet number. The function has no declared return
    ''' type, so callers receive the DataTable typed as Object.
    ''' </summary>
    Public Function getRePack_Pallet(ByVal psrtPallet_No As String)
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT  * "
            strSQL += " FROM     VIEW_LORDATIX_RePack_Pallet "
            strSQL += " WHERE TAG_Status <> -1 "
            strSQL += " and   Pallet_No = @Pallet_No  "
            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@Pallet_No", SqlDbType.VarChar, psrtPallet_No))
            Return Me._dataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' pstrWhere is appended directly after "TAG_Status &lt;&gt; -1". It must therefore be empty or
    ''' begin with AND, and it is sent as raw SQL text.
    ''' </summary>
    Public Sub getView_Tag(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try

            strSQL = "select * from view_tag where TAG_Status <> -1"

            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Lists only tags with status 1 for the order, the state that the status comment above
    ''' describes as made but not yet received.
    ''' </summary>
    Public Sub getAutoPutAway(ByVal pstrProductionOrder_Index As String)
        Dim strSQL As String = ""
        Try

            strSQL = "select * from VIEW_LORDATIX_TAG_Header where TAG_Status =1 " & " And ProductionOrder_Index = @ProductionOrder_Index"

            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrProductionOrder_Index))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Adds a chkSelect bit column, starting at 0, ahead of the view columns so callers get a
    ''' tickable selection field. pstrWhere comes before the fixed ORDER BY, so it must start with
    ''' AND and must not contain its own ORDER BY.
    ''' </summary>
    Public Sub getVIEW_ProductionOrderTAG_Header(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select convert(bit,0) as chkSelect,* from VIEW_ProductionOrderTAG_Header where Qty_per_TAG >0 "
            SetSQLString = strSQL & pstrWhere & " ORDER BY ProductionOrderTAG_No"
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The "1 =1" gives pstrWhere a condition to chain onto, so callers always start their filter
    ''' with AND. No ORDER BY is added, so row order is left to the server.
    ''' </summary>
    Public Sub getView_Tag_Log(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select convert(bit,0) as chkSelect,* from VIEW_TAG_Log where 1 =1"
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the log query, with rows sorted by tag number after the caller's filter.
    ''' </summary>
    Public Sub getView_Tag_Header_Transfer(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select convert(bit,0) as chkSelect,* from VIEW_TAG_Header_Transfer  where 1 =1"
            SetSQLString = strSQL & pstrWhere & " ORDER BY ProductionOrderTAG_No"
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' chkSelect starts as 1 here, so every status-1 row comes back already selected.
    ''' </summary>
    Public Sub getView_Tag_Header_EditPalletSlip(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select convert(bit,1) as chkSelect,* from VIEW_LORDATIX_TAG_Header where TAG_Status =1"
            SetSQLString = strSQL & pstrWhere & " ORDER BY ProductionOrderTAG_No"
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Returns one summary row per order with the total tag count and separate counts for status 2,
    ''' 1 and -1. Example: five tags, three with status 2, one with 1 and one with -1, give 5, 3, 1
    ''' and 1. A status with no tags yields NULL rather than 0. Status 3 is counted only in the
    ''' total. An order with no tags returns no row.
    ''' </summary>
    Public Sub getLOADItemPutAway(ByVal pstrOrderIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT  dbo.tb_ProductionOrderTAG.ProductionOrder_Index, COUNT(dbo.tb_ProductionOrderTAG.ProductionOrderTAG_No) AS Tag_Count, tag_putaway.Tag_Count_putaway,ProductionOrderTAG_Noputaway.Tag_Count_Noputaway,tag_Cancel.Tag_Count_Cancel"
            strSQL += "  FROM dbo.tb_ProductionOrderTAG "
            strSQL += "  Left Join"
            strSQL += "       (SELECT     ProductionOrder_Index, COUNT(ProductionOrderTAG_No) AS Tag_Count_putaway"
            strSQL += "    FROM  tb_ProductionOrderTAG "
            strSQL += "   WHERE TAG_Status = 2 "
            strSQL += "     GROUP BY ProductionOrder_Index)  tag_putaway ON dbo.tb_ProductionOrderTAG.ProductionOrder_Index = tag_putaway.ProductionOrder_Index"
            strSQL += "    Left Join "
            strSQL += "  (SELECT     ProductionOrder_Index, COUNT(ProductionOrderTAG_No) AS Tag_Count_Noputaway"
            strSQL += "  FROM tb_ProductionOrderTAG "
            strSQL += "    WHERE TAG_Status = 1 "
            strSQL += "     GROUP BY ProductionOrder_Index)  ProductionOrderTAG_Noputaway ON dbo.tb_ProductionOrderTAG.ProductionOrder_Index = ProductionOrderTAG_Noputaway.ProductionOrder_Index"
            strSQL += "      Left Join "
            strSQL += "  (SELECT     ProductionOrder_Index, COUNT(ProductionOrderTAG_No) AS Tag_Count_Cancel"
            strSQL += "    FROM tb_ProductionOrderTAG "
            strSQL += "      WHERE TAG_Status = -1 "
            strSQL += "    GROUP BY ProductionOrder_Index)  tag_Cancel ON dbo.tb_ProductionOrderTAG.ProductionOrder_Index = tag_Cancel.ProductionOrder_Index"
            strSQL += "  WHERE      dbo.tb_ProductionOrderTAG.ProductionOrder_Index = @ProductionOrder_Index"
            ' The sub-count columns have to be listed in GROUP BY because they come from the
            ' joined derived tables and not from an aggregate.
            strSQL += "  GROUP BY dbo.tb_ProductionOrderTAG.ProductionOrder_Index, tag_putaway.Tag_Count_putaway,ProductionOrderTAG_Noputaway.Tag_Count_Noputaway,tag_Cancel.Tag_Count_Cancel"


            connectDB()

            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrOrderIndex))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' pstrVIEW is placed into the FROM clause as it is given. The view or table it names must have
    ''' a ProductionOrderTAG_No column, because only the tag number is bound as a parameter.
    ''' </summary>
    Public Sub getConfig_View(ByVal pstrVIEW As String, ByVal pTagNo As String)
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT * from " & pstrVIEW

            strSQL = strSQL & " WHERE ProductionOrderTAG_No = @ProductionOrderTAG_No"

            connectDB()

            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pTagNo))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Like getView_Tag, but reads VIEW_ELLELIA_TAG_Header; pstrWhere must be empty or begin with
    ''' AND.
    ''' </summary>
    Public Sub getVIEW_ELLELIA_TAG_Header(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Try

            strSQL = "select * from VIEW_ELLELIA_TAG_Header where TAG_Status <> -1"
            SetSQLString = strSQL & pstrWhere


            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Fills DataTable with the numbers of the live tags made for one order item, one row per tag.
    ''' </summary>
    Public Sub get_Tag(ByVal OrderItem_Index As String)
        Dim strSQL As String = ""
        Try

            strSQL = "  select ProductionOrderTAG_No from tb_ProductionOrderTAG "
            strSQL = strSQL & "  where OrderItem_Index = @OrderItem_Index  and TAG_Status <> -1"

            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@OrderItem_Index", SqlDbType.VarChar, OrderItem_Index))

        Catch Exp As Exception
            Throw Exp


        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Builds a DataSet named dsTAG with a table named VIEW_TAG, and report bindings must use those
    ''' names. connectDB is not called here; DataAdapter.Fill opens a closed connection itself and
    ''' closes it again. The command type is left as the previous call set it.
    ''' </summary>
    Public Function getRptView_Tag(ByVal pstrWhere As String) As DataSet
        Dim strSQL As String = ""
        Try
            strSQL = "select * from view_tag where TAG_Status <> -1 "
            strSQL = strSQL & pstrWhere

            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = strSQL
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DS = New DataSet("dsTAG")
            Me.DataAdapter.Fill(Me.DS, "VIEW_TAG")
            Return Me.DS
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' True only when a live tag row exists and its Barcode_Print_Status text is neither "0" nor
    ''' blank. Example: 1 gives True, while 0, NULL or a missing tag give False.
    ''' </summary>
    Public Function SearchBarcode_Status_ByTagNO(ByVal pstrTagNO As String) As Boolean
        Dim strTmp_SQLString As String = ""
        Dim Tmp_scalar_Output As String = ""
        Try
            strTmp_SQLString = " select Barcode_Print_Status  from tb_ProductionOrderTAG where ProductionOrderTAG_No = @ProductionOrderTAG_No and tag_Status <> -1"
            connectDB()
            Me._dataTable = FillParameterized(strTmp_SQLString, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pstrTagNO))
            ' DBNull.ToString gives an empty string, so a NULL status falls into the False branch
            ' below just like a missing row.
            Me._scalarOutput = If(Me._dataTable.Rows.Count > 0, Me._dataTable.Rows(0).Item("Barcode_Print_Status").ToString, "")
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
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

    ''' <summary>
    ''' pstrColumnName becomes the select list and pstrFilterValue follows the status filter, both
    ''' as raw SQL text. The filter must be empty or start with AND.
    ''' </summary>
    Public Sub SearchData_Click(ByVal pstrColumnName As String, ByVal pstrFilterValue As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " SELECT  " & pstrColumnName & " FROM       tb_ProductionOrderTAG where TAG_Status != -1"
            strWhere = pstrFilterValue
            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch ex As Exception
            Throw (ex)


        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Loads the full row or rows whose tag_id equals the given value. Cancelled rows are not
    ''' excluded here.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQL As String = " SELECT     *    FROM       tb_ProductionOrderTAG "
            Dim strWhere As String = ""
            strWhere &= " WHERE  tb_ProductionOrderTAG.tag_id = @tag_id"
            connectDB()
            Me._dataTable = FillParameterized(strSQL & strWhere, TextParameter("@tag_id", SqlDbType.VarChar, pFilterValue))
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' An empty ColumnName selects every column. pFilterValue is added after the index condition,
    ''' so it must start with AND or be empty.
    ''' </summary>
    Public Sub SearchTAG(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal ProductionOrderTAG_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = "SELECT " & If(ColumnName = "", "*", ColumnName) & " FROM       tb_ProductionOrderTAG where ProductionOrderTAG_Index = @ProductionOrderTAG_Index"
            strWhere = pFilterValue
            connectDB()
            Me._dataTable = FillParameterized(strSQL & strWhere, TextParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, ProductionOrderTAG_Index))
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the status-1 tags of one order from the put-away view, sorted by tag number.
    ''' </summary>
    Public Sub getPutawayWithTAG(ByVal ProductionOrder_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " select * from VIEW_LORDATIX_PutawayWithTAG "
            strWhere = "  WHERE ProductionOrder_Index = @ProductionOrder_Index and Tag_Status =1 "
            strSQL = strSQL & strWhere & " ORDER BY ProductionOrderTAG_No"
            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, ProductionOrder_Index))

        Catch ex As Exception
            Throw (ex)

        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the status rows for process 101 that are flagged for display, in their Seq order.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSQL As String = ""

        Try
            strSQL = "  SELECT * "
            strSQL += " FROM     VIEW_ProcessStatus "
            strSQL += " WHERE Process_Id= 101  AND Show=1  "
            strSQL += " ORDER BY Seq ASC "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            Me._dataTable = GetDataTable
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Reads the header fields of one production order straight from tb_ProductionOrder. It returns
    ''' no tag or item rows, so the result has at most the rows matching that index.
    ''' </summary>
    Public Sub getOrderItemNonTag(ByVal pstrProductionOrder_Index As String)

        Dim strSQL As String = ""
        Try

            strSQL = " Select   tb_ProductionOrder.ProductionOrder_No"
            strSQL += "		        ,tb_ProductionOrder.ProductionOrder_Index"
            strSQL += "				,tb_ProductionOrder.ProductionOrder_Date"
            strSQL += "				,tb_ProductionOrder.Customer_Index"
            strSQL += "				,tb_ProductionOrder.SKU_Index"
            strSQL += "				,tb_ProductionOrder.Plot"
            strSQL += "				,tb_ProductionOrder.ItemStatus_Index"
            strSQL += "				,tb_ProductionOrder.Package_Index"
            strSQL += "				,tb_ProductionOrder.Qty_Product"
            strSQL += "				,tb_ProductionOrder.Weight"
            strSQL += "				,tb_ProductionOrder.Volume"
            strSQL += "				,tb_ProductionOrder.Str1"
            strSQL += "				,tb_ProductionOrder.Str2"
            strSQL += "	FROM    tb_ProductionOrder  "
            strSQL += " WHERE  tb_ProductionOrder.ProductionOrder_Index = @ProductionOrder_Index"

            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrProductionOrder_Index))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns one row per item of the order, joining tb_Order to tb_OrderItem. Because the join is
    ''' inner, an order with no items gives an empty table.
    ''' </summary>
    Public Sub getOrderItem(ByVal pstrProductionOrder_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = " Select  tb_Order.ProductionOrder_No"
            strSQL += ",tb_Order.ProductionOrder_Index"
            strSQL += ",tb_Order.ProductionOrder_Date"
            strSQL += ",tb_Order.ProductionOrder_Time"
            strSQL += ",tb_Order.Customer_Index"
            strSQL += ",tb_Order.Supplier_Index"
            strSQL += ",tb_OrderItem.OrderItem_Index"
            strSQL += ",tb_OrderItem.SKU_Index"
            strSQL += ",tb_OrderItem.Plot"
            strSQL += ",tb_OrderItem.ItemStatus_Index"
            strSQL += ",tb_OrderItem.Package_Index"
            strSQL += ",tb_OrderItem.Qty"
            strSQL += ",tb_OrderItem.Weight"
            strSQL += ",tb_OrderItem.Volume"
            strSQL += ",tb_OrderItem.PalletType_Index"
            strSQL += ",tb_OrderItem.Str1"
            strSQL += ",tb_OrderItem.Str2"
            strSQL += " FROM  tb_Order INNER JOIN tb_OrderItem ON"
            strSQL += " tb_Order.ProductionOrder_Index = tb_OrderItem.ProductionOrder_Index "
            strSQL += " WHERE  tb_Order.ProductionOrder_Index = @ProductionOrder_Index"

            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrder_Index", SqlDbType.VarChar, pstrProductionOrder_Index))
        Catch Exp As Exception
            Throw Exp
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first matching LocationBalance_Index as text, or "" when the tag has no balance
    ''' row. With several rows and no ORDER BY, which one comes first is up to the server.
    ''' </summary>
    Public Function Get_LocationBalance_By_Tag(ByVal pstrTagNO As String) As String
        Dim strTmp_SQLString As String = ""
        Dim Tmp_scalar_Output As String = ""
        Try
            strTmp_SQLString = " select LocationBalance_Index  from tb_LocationBalance where ProductionOrderTAG_No = @ProductionOrderTAG_No "
            connectDB()
            Me._dataTable = FillParameterized(strTmp_SQLString, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pstrTagNO))

            If Me._dataTable.Rows.Count > 0 Then
                Return Me._dataTable.Rows(0).Item("LocationBalance_Index").ToString
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try


    End Function

    ''' <summary>
    ''' True when the tag number exists with status 1. A received, cancelled or unknown tag gives
    ''' False.
    ''' </summary>
    Public Function chkTAG_RB(ByVal pstrProductionOrderTAG_No As String) As Boolean
        Dim Tmp_SQLString As String = ""

        Try
            Tmp_SQLString = "  SELECT * "
            Tmp_SQLString += " FROM     tb_ProductionOrderTAG "
            Tmp_SQLString += " WHERE TAG_Status =1  "
            Tmp_SQLString += " And ProductionOrderTAG_No = @ProductionOrderTAG_No"
            connectDB()
            Me._dataTable = FillParameterized(Tmp_SQLString, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pstrProductionOrderTAG_No))
            If Me._dataTable.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' True when the tag has at least one location balance row with qty_bal above zero. A tag with
    ''' balances that have all reached zero counts as not in use.
    ''' </summary>
    Public Function chkTAG_IN_USE(ByVal pstrProductionOrderTAG_No As String) As Boolean
        Dim Tmp_SQLString As String = ""

        Try
            Tmp_SQLString = "  SELECT * "
            Tmp_SQLString += " FROM     tb_ProductionOrderTAG inner join tb_locationbalance on tb_locationbalance.ProductionOrderTAG_No=tb_ProductionOrderTAG.ProductionOrderTAG_No "
            Tmp_SQLString += " WHERE tb_locationbalance.qty_bal>0  "
            Tmp_SQLString += " And tb_ProductionOrderTAG.ProductionOrderTAG_No = @ProductionOrderTAG_No"
            connectDB()
            Me._dataTable = FillParameterized(Tmp_SQLString, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pstrProductionOrderTAG_No))
            If Me._dataTable.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' The aliases orderQTY, ordertotal_QTY, orderWeight and orderVolume keep the order-item values
    ''' apart from the tag's own Qty, Weight and Volume columns. The inner join drops tags whose
    ''' orderitem_index has no tb_orderitem row.
    ''' </summary>
    Public Sub getTag(ByVal pstrProductionOrderTAG_No As String)
        Dim strSQL As String = ""

        Try
            strSQL = "select tb_ProductionOrderTAG.*,tb_orderitem.qty orderQTY,tb_orderitem.total_qty ordertotal_QTY,tb_orderitem.ratio,tb_orderitem.Weight orderWeight,tb_orderitem.Volume orderVolume "
            strSQL += " from tb_ProductionOrderTAG inner join tb_orderitem on tb_ProductionOrderTAG.orderitem_index=tb_orderitem.orderitem_index  "
            strSQL = strSQL & " where ProductionOrderTAG_No = @ProductionOrderTAG_No"

            connectDB()
            Me._dataTable = FillParameterized(strSQL, TextParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, pstrProductionOrderTAG_No))

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Writes one tag from this instance's fields. TAG_Status is fixed to 1 and add_date to the
    ''' server clock, and the Str, date-range and plant columns that InsertData fills are not
    ''' written. It does not change tb_ProductionOrder totals.
    ''' </summary>
    Public Sub Insert()

        Dim tmp_SQLString As String = " "
        Try

            tmp_SQLString = " INSERT INTO tb_ProductionOrderTAG(ProductionOrderTAG_Index,ProductionOrderTAG_No,LinkOrderFlag,ProductionOrder_No,ProductionOrder_Index,ProductionOrder_Date,ProductionOrder_Time,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch)       VALUES(@ProductionOrderTAG_Index,@ProductionOrderTAG_No,@LinkOrderFlag,@ProductionOrder_No,@ProductionOrder_Index,@ProductionOrder_Date,@ProductionOrder_Time,@Customer_Index,@Supplier_Index,@Sku_Index,@PLot,@ItemStatus_Index,@Package_Index,@Unit_Weight,@Size_Index,@Pallet_No,@Qty,@Weight,@Volume,@Qty_per_TAG,@Weight_per_TAG,@Volume_per_TAG,@TAG_Status,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@add_by,getdate(),@add_branch)"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_No
                .Add(New SqlParameter("@LinkOrderFlag", SqlDbType.Bit, 1)).Value = Me._LinkOrderFlag
                .Add(New SqlParameter("@ProductionOrder_No", SqlDbType.VarChar, 50)).Value = Me._ProductionOrder_No
                .Add(New SqlParameter("@ProductionOrder_Index", SqlDbType.VarChar, 13)).Value = Me._ProductionOrder_Index
                ' ToString("yyyy/MM/dd") drops the time of day, so the SmallDateTime column
                ' receives midnight of that date.
                .Add(New SqlParameter("@ProductionOrder_Date", SqlDbType.SmallDateTime, 4)).Value = Me._ProductionOrder_Date.ToString("yyyy/MM/dd")
                .Add(New SqlParameter("@ProductionOrder_Time", SqlDbType.VarChar, 50)).Value = Me._ProductionOrder_Time
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = Me._Customer_Index
                .Add(New SqlParameter("@Supplier_Index", SqlDbType.VarChar, 13)).Value = Me._Supplier_Index
                .Add(New SqlParameter("@Sku_Index", SqlDbType.Char, 13)).Value = Me._Sku_Index
                .Add(New SqlParameter("@PLot", SqlDbType.NVarChar, 50)).Value = Me._PLot
                .Add(New SqlParameter("@ItemStatus_Index", SqlDbType.VarChar, 13)).Value = Me._ItemStatus_Index
                .Add(New SqlParameter("@Package_Index", SqlDbType.VarChar, 13)).Value = Me._Package_Index
                .Add(New SqlParameter("@Unit_Weight", SqlDbType.Float, 15)).Value = Me._Unit_Weight
                .Add(New SqlParameter("@Size_Index", SqlDbType.VarChar, 13)).Value = Me._Size_Index
                .Add(New SqlParameter("@Pallet_No", SqlDbType.VarChar, 50)).Value = Me._Pallet_No
                .Add(New SqlParameter("@Qty", SqlDbType.Float, 15)).Value = Me._Qty
                .Add(New SqlParameter("@Weight", SqlDbType.Float, 15)).Value = Me._Weight
                .Add(New SqlParameter("@Volume", SqlDbType.Float, 15)).Value = Me._Volume
                .Add(New SqlParameter("@Qty_per_TAG", SqlDbType.Float, 15)).Value = Me._Qty_per_TAG
                .Add(New SqlParameter("@Weight_per_TAG", SqlDbType.Float, 15)).Value = Me._Weight_per_TAG
                .Add(New SqlParameter("@Volume_per_TAG", SqlDbType.Float, 15)).Value = Me._Volume_per_TAG
                ' Every new row starts at status 1 whatever the TAG_Status property holds.
                .Add(New SqlParameter("@TAG_Status", SqlDbType.Int, 10)).Value = 1
                .Add(New SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = Me._Ref_No1
                .Add(New SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = Me._Ref_No2
                .Add(New SqlParameter("@Ref_No3", SqlDbType.VarChar, 50)).Value = Me._Ref_No3
                .Add(New SqlParameter("@Ref_No4", SqlDbType.VarChar, 50)).Value = Me._Ref_No4
                .Add(New SqlParameter("@Ref_No5", SqlDbType.VarChar, 50)).Value = Me._Ref_No5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = Me._add_by
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = Me._add_branch
            End With

            ' The base class runs the statement through the shared command whose parameters were
            ' just replaced.
            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the identity, item and quantity columns of the row whose ProductionOrderTAG_Index
    ''' matches this instance. ProductionOrder_Date and Time, Package_Index, Weight, Volume, Ref_No3
    ''' to Ref_No5 and TAG_Status keep their stored values. If no row matches, nothing changes and
    ''' no error is raised.
    ''' </summary>
    Public Sub Update()
        Dim tmp_SQLString As String = " "
        Try

            tmp_SQLString = " UPDATE tb_ProductionOrderTAG SET" & _
            " ProductionOrderTAG_No=@ProductionOrderTAG_No," & _
            "     LinkOrderFlag=@LinkOrderFlag," & _
            "     ProductionOrder_No=@ProductionOrder_No," & _
            "     ProductionOrder_Index=@ProductionOrder_Index," & _
            "     Customer_Index=@Customer_Index," & _
            "     Supplier_Index=@Supplier_Index," & _
            "     Sku_Index=@Sku_Index," & _
            "     PLot=@PLot," & _
            "     ItemStatus_Index=@ItemStatus_Index," & _
            "     Unit_Weight=@Unit_Weight," & _
            "     Size_Index=@Size_Index," & _
            "     Pallet_No=@Pallet_No," & _
            "     Qty=@Qty," & _
            "     Qty_per_TAG=@Qty_per_TAG," & _
            "     Weight_per_TAG=@Weight_per_TAG," & _
            "     Volume_per_TAG=@Volume_per_TAG," & _
            "     Ref_No1=@Ref_No1," & _
            "     Ref_No2=@Ref_No2," & _
            "     update_by=@update_by," & _
            "     update_date=(getdate())," & _
            "     update_branch=@update_branch" & _
            "            WHERE          ProductionOrderTAG_Index = @ProductionOrderTAG_Index"


            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@ProductionOrderTAG_No", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_No
                .Add(New SqlParameter("@LinkOrderFlag", SqlDbType.Bit, 1)).Value = Me._LinkOrderFlag
                .Add(New SqlParameter("@ProductionOrder_No", SqlDbType.VarChar, 50)).Value = Me._ProductionOrder_No
                .Add(New SqlParameter("@ProductionOrder_Index", SqlDbType.VarChar, 13)).Value = Me._ProductionOrder_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = Me._Customer_Index
                .Add(New SqlParameter("@Supplier_Index", SqlDbType.VarChar, 13)).Value = Me._Supplier_Index
                .Add(New SqlParameter("@Sku_Index", SqlDbType.Char, 13)).Value = Me._Sku_Index
                .Add(New SqlParameter("@PLot", SqlDbType.NVarChar, 50)).Value = Me._PLot
                .Add(New SqlParameter("@ItemStatus_Index", SqlDbType.VarChar, 13)).Value = Me._ItemStatus_Index
                .Add(New SqlParameter("@Unit_Weight", SqlDbType.Float, 15)).Value = Me._Unit_Weight
                .Add(New SqlParameter("@Size_Index", SqlDbType.VarChar, 13)).Value = Me._Size_Index
                .Add(New SqlParameter("@Pallet_No", SqlDbType.VarChar, 50)).Value = Me._Pallet_No
                .Add(New SqlParameter("@Qty", SqlDbType.Float, 15)).Value = Me._Qty
                .Add(New SqlParameter("@Qty_per_TAG", SqlDbType.Float, 15)).Value = Me._Qty_per_TAG
                .Add(New SqlParameter("@Weight_per_TAG", SqlDbType.Float, 15)).Value = Me._Weight_per_TAG
                .Add(New SqlParameter("@Volume_per_TAG", SqlDbType.Float, 15)).Value = Me._Volume_per_TAG
                .Add(New SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = Me._Ref_No1
                .Add(New SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = Me._Ref_No2
                ' The audit user and branch come from W_Module rather than from the update_by and
                ' update_branch properties.
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery


            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Runs two statements in order on the same open connection. The first rewrites this tag's Qty,
    ''' Qty_per_TAG, Ref_No2 and Str10. The second sets the parent order's Qty_TAG to Total_Qty, so
    ''' the caller must compute that order-wide sum before calling.
    ''' </summary>
    Public Sub UpdateQtyPerTAG()
        Dim tmp_SQLString As String = " "
        Try


            tmp_SQLString = " UPDATE tb_ProductionOrderTAG SET"
            tmp_SQLString += "     Qty=@Qty,"
            tmp_SQLString += "     Qty_per_TAG=@Qty_per_TAG,"
            tmp_SQLString += "     Ref_No2=@Ref_No2,"
            tmp_SQLString += "     Str10=@Str10,"
            tmp_SQLString += "     update_by=@update_by,"
            tmp_SQLString += "     update_date= getdate(),"
            tmp_SQLString += "     update_branch=@update_branch "
            tmp_SQLString += "  WHERE  ProductionOrderTAG_Index = @ProductionOrderTAG_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@Qty", SqlDbType.Float, 15)).Value = Me._Qty
                .Add(New SqlParameter("@Qty_per_TAG", SqlDbType.Float, 15)).Value = Me._Qty_per_TAG
                .Add(New SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = Me._Ref_No2
                .Add(New SqlParameter("@Str10", SqlDbType.VarChar, 50)).Value = Me._str10

                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID

            End With

            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            ' connectDB is not called again before this statement; it runs on the connection
            ' opened for the first update.
            tmp_SQLString = " UPDATE tb_ProductionOrder SET"
            tmp_SQLString += "   Qty_TAG=@Qty_TAG "
            ' The same condition appears twice, so the row is chosen by ProductionOrder_Index
            ' alone.
            tmp_SQLString += " WHERE ProductionOrder_Index = @ProductionOrder_Index And ProductionOrder_Index=@ProductionOrder_Index "
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrder_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrder_Index
                .Add(New SqlParameter("@Qty_TAG", SqlDbType.Float, 15)).Value = Me._Total_Qty

            End With
            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Only Ref_No5 and the audit columns change; TAG_Status is not touched, so the tag stays
    ''' visible to status-based queries. Returns the index it was given, typed as Object because no
    ''' return type is declared.
    ''' </summary>
    Public Function Update_TAG_Cancel(ByVal ProductionOrderTAG_Index As String, ByVal Ref_No5 As String)
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        _Ref_No5 = Ref_No5
        Dim tmp_SQLString As String = " "
        Try

            tmp_SQLString = " UPDATE tb_ProductionOrderTAG SET" & _
             " Ref_No5=@Ref_No5 ," & _
             "     update_by=@update_by," & _
             "     update_date=(getdate())," & _
             "     update_branch=@update_branch " & _
             "  WHERE  ProductionOrderTAG_Index = @ProductionOrderTAG_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@Ref_No5", SqlDbType.VarChar, 50)).Value = Me._Ref_No5
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID

            End With

            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()
            Return _ProductionOrderTAG_Index
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Like Update_TAG_Cancel, and also writes str10 from the argument. It returns the tag index as
    ''' an Object.
    ''' </summary>
    Public Function Update_TAG(ByVal ProductionOrderTAG_Index As String, ByVal Ref_No5 As String, ByVal str10 As String)
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        _Ref_No5 = Ref_No5
        _str10 = str10
        Dim tmp_SQLString As String = " "
        Try
            tmp_SQLString = " UPDATE tb_ProductionOrderTAG SET" & _
             " Ref_No5=@Ref_No5 ," & _
             "     str10=@str10," & _
             "     update_by=@update_by," & _
             "     update_date=(getdate())," & _
             "     update_branch=@update_branch " & _
             "  WHERE  ProductionOrderTAG_Index = @ProductionOrderTAG_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@Ref_No5", SqlDbType.VarChar, 50)).Value = Me._Ref_No5
                .Add(New SqlParameter("@str10", SqlDbType.VarChar, 50)).Value = Me._str10
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID

            End With

            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()
            Return _ProductionOrderTAG_Index
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sets Print_Status to 1 for every row carrying this tag number, cancelled ones included. It
    ''' leaves the audit columns unchanged.
    ''' </summary>
    Public Sub UpdatePrintTagStatus(ByVal ProductionOrderTAG_No As String)

        Dim tmp_SQLString As String = " "
        Try

            tmp_SQLString = " UPDATE tb_ProductionOrderTAG Set "
            tmp_SQLString += " Print_Status = 1  "
            tmp_SQLString += " where ProductionOrderTAG_No = @ProductionOrderTAG_No"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductionOrderTAG_No", SqlDbType.VarChar, 50).Value = If(ProductionOrderTAG_No, "")
            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Stores str1 and moves the tag to status 3. That status matches no filter on 1 or 2 in this
    ''' class but still passes the &lt;&gt; -1 filters.
    ''' </summary>
    Public Function Update_NewTAG(ByVal ProductionOrderTAG_Index As String, ByVal str1 As String)
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        _str1 = str1
        Dim tmp_SQLString As String = " "
        Try

            tmp_SQLString = " UPDATE tb_ProductionOrderTAG SET" & _
             " str1=@str1 ," & _
             "     TAG_Status = 3 ," & _
             "     update_by=@update_by," & _
             "     update_date=(getdate())," & _
             "     update_branch=@update_branch " & _
             "  WHERE  ProductionOrderTAG_Index = @ProductionOrderTAG_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50)).Value = Me._ProductionOrderTAG_Index
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = Me._str1
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID

            End With

            SetSQLString = tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()
            Return _ProductionOrderTAG_Index
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Soft delete: the row stays and is marked -1, so most readers here stop returning it. The
    ''' function returns True whenever the statement runs, even if no row matched the index.
    ''' </summary>
    Public Function Delete(ByVal ProductionOrderTAG_Index As String) As Boolean
        Dim strTmp_SQLString As String
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index

        Try
            strTmp_SQLString = "update tb_ProductionOrderTAG set TAG_status = -1"
            strTmp_SQLString = strTmp_SQLString & ",update_date=getdate() "
            ' The branch ID is placed into the SQL text as a number rather than bound as a
            ' parameter.
            strTmp_SQLString = strTmp_SQLString & ",update_branch= " & W_Module.WV_Branch_ID & " "
            strTmp_SQLString = strTmp_SQLString & ",update_by= @update_by "
            strTmp_SQLString = strTmp_SQLString & " WHERE ProductionOrderTAG_Index = @ProductionOrderTAG_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = If(W_Module.WV_UserName, "")
            SQLServerCommand.Parameters.Add("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50).Value = If(_ProductionOrderTAG_Index, "")
            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
            strTmp_SQLString = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Cancels one tag and subtracts pQTY from its order's Qty_Receive inside a single transaction.
    ''' Tags already at -1 or 2, or unknown indexes, return True with nothing written. On any error
    ''' the transaction is rolled back and the exception is rethrown.
    ''' </summary>
    Public Function DeleteAllTagForOrderItem(ByVal ProductionOrderTAG_Index As String, ByVal pProductionOrder_Index As String, ByVal pQTY As Double, ByVal pstrRemark As String) As Boolean
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        connectDB()
        Dim objTrans As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = objTrans
        Dim Tmp_SQLString As String
        Try
            Dim Tmp_DataTable As New DataTable
            Tmp_SQLString = ""
            Tmp_SQLString = " SELECT TAG_status FROM tb_ProductionOrderTAG "
            Tmp_SQLString = Tmp_SQLString & " WHERE ProductionOrderTAG_Index   = @ProductionOrderTAG_Index"
            ' Excluding -1 and 2 means cancelled and received tags are left alone. The same
            ' condition is repeated on the final UPDATE so the two steps agree.
            Tmp_SQLString = Tmp_SQLString & " And TAG_status not in (-1,2) "

            With Me.SQLServerCommand
                .Connection = Me.Connection
                .Transaction = objTrans
                .CommandText = Tmp_SQLString
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50).Value = If(ProductionOrderTAG_Index, "")
                ' @ProductionOrder_Index is not used by this first query. It is bound now because
                ' the next SELECT adds no parameters of its own and uses this one.
                .Parameters.Add("@ProductionOrder_Index", SqlDbType.VarChar, 50).Value = If(pProductionOrder_Index, "")
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = objTrans
            Me.DataAdapter.Fill(Tmp_DataTable)

            ' This return happens before any write is executed.
            If Tmp_DataTable.Rows.Count = 0 Then
                Return True
            End If

            Dim Tmp_Qty_Receive As Double = 0
            Dim Tmp_DataTable_Order As New DataTable
            Tmp_SQLString = ""
            Tmp_SQLString = " SELECT Qty_Receive FROM tb_ProductionOrder "
            Tmp_SQLString += " WHERE ProductionOrder_Index = @ProductionOrder_Index"


            ' The parameter list is not cleared here, so @ProductionOrder_Index from the first
            ' query is what this SELECT uses.
            With Me.SQLServerCommand
                .Connection = Me.Connection
                .Transaction = objTrans
                .CommandText = Tmp_SQLString
                .CommandTimeout = 0
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = objTrans
            Me.DataAdapter.Fill(Tmp_DataTable_Order)
            If Tmp_DataTable_Order.Rows.Count > 0 Then
                Dim dr As DataRow = Tmp_DataTable_Order.Rows(0)
                Tmp_Qty_Receive = dr("Qty_Receive")
                dr = Nothing

                ' FormatNumber rounds to four decimals and the result is converted back to Double.
                ' Example: Qty_Receive 100 and pQTY 12.5 give 87.5. If the order row is missing,
                ' the value stays 0 and the UPDATE below matches nothing.
                Tmp_Qty_Receive = FormatNumber(Tmp_Qty_Receive - pQTY, 4)

            End If
            Tmp_SQLString = ""
            Tmp_SQLString = " UPDATE tb_ProductionOrder SET "
            Tmp_SQLString += " Qty_Receive = @Qty_Receive "
            Tmp_SQLString += " WHERE ProductionOrder_Index = @ProductionOrder_Index"

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Qty_Receive", SqlDbType.Float, 15).Value = Tmp_Qty_Receive
                .Parameters.Add("@ProductionOrder_Index", SqlDbType.VarChar, 50).Value = If(pProductionOrder_Index, "")
                ' @ProductionOrderTAG_Index and @str9 are not used by this UPDATE. They are bound
                ' here so the tag UPDATE that follows, which adds no parameters, can use them.
                .Parameters.Add("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50).Value = If(ProductionOrderTAG_Index, "")
                .Parameters.Add("@str9", SqlDbType.VarChar).Value = If(pstrRemark, "")
            End With

            Me.SetSQLString = Tmp_SQLString
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            Tmp_SQLString = ""
            ' str9 records pstrRemark, or an empty string when it is Nothing.
            Tmp_SQLString = "UPDATE tb_ProductionOrderTAG  SET TAG_status = -1 "
            Tmp_SQLString = Tmp_SQLString & " , str9 = @str9 "
            Tmp_SQLString = Tmp_SQLString & " WHERE ProductionOrderTAG_Index   = @ProductionOrderTAG_Index"
            Tmp_SQLString = Tmp_SQLString & " And TAG_status not in (-1,2) "


            SetSQLString = Tmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            EXEC_Command()

            ' Both the order total and the tag status become visible together only at this commit.
            objTrans.Commit()

            Return True
        Catch ex As Exception
            objTrans.Rollback()

            Throw ex

        Finally
            disconnectDB()
            Tmp_SQLString = Nothing

        End Try
    End Function

    ''' <summary>
    ''' Subtracts quantities from one purchase order item inside a transaction. Example:
    ''' Total_Received_Qty 50 and Received_Qty 20 with _Qty "10" and pdblqty_per_tag 5 become 40 and
    ''' 15. Inside this method, the parameter named _Qty hides the class field with the same name.
    ''' </summary>
    Public Function UpdateBalQtyItem(ByVal PoItem_Index As String, ByVal _Qty As String, ByVal pdblqty_per_tag As Double) As Boolean
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        connectDB()
        Dim objTrans As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = objTrans
        Dim Tmp_SQLString As String
        Try
            Tmp_SQLString = " update tb_PurchaseOrderItem SET "
            Tmp_SQLString = Tmp_SQLString & "     Total_Received_Qty = Total_Received_Qty - @Total_Received_Qty"
            Tmp_SQLString = Tmp_SQLString & "     ,Received_Qty = Received_Qty - @Received_Qty"
            Tmp_SQLString = Tmp_SQLString & " where	PurchaseOrderItem_Index = @PurchaseOrderItem_Index"

            SQLServerCommand.Parameters.Clear()
            ' _Qty arrives as text and is bound as VarChar, so SQL Server converts it to a number
            ' during the subtraction; text that is not numeric makes the statement fail and the
            ' transaction roll back.
            SQLServerCommand.Parameters.Add("@Total_Received_Qty", SqlDbType.VarChar).Value = _Qty
            SQLServerCommand.Parameters.Add("@Received_Qty", SqlDbType.Float, 15).Value = pdblqty_per_tag
            SQLServerCommand.Parameters.Add("@PurchaseOrderItem_Index", SqlDbType.VarChar, 50).Value = If(PoItem_Index, "")
            Me.SetSQLString = Tmp_SQLString
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            objTrans.Commit()

            Return True
        Catch ex As Exception
            objTrans.Rollback()

            Throw ex

        Finally
            disconnectDB()
            Tmp_SQLString = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets Print_Status to the given number and str10 to pstrPrint. An empty pstrPrint, or Nothing
    ''' since VB compares Nothing equal to "", clears Flo1. Any other text adds one to Flo1, with
    ''' NULL counted as 0: NULL becomes 1 and 2 becomes 3.
    ''' </summary>
    Public Function UpdatePrintStatus(ByVal ProductionOrderTAG_Index As String, ByVal status As Integer, Optional ByVal pstrPrint As String = "") As Boolean
        _ProductionOrderTAG_Index = ProductionOrderTAG_Index
        Dim strTmp_SQLString As String
        Try

            strTmp_SQLString = "UPDATE tb_ProductionOrderTAG SET "
            strTmp_SQLString = strTmp_SQLString & " Print_Status =  " & status

            ' The SQL is assembled differently in the two branches, so Flo1 is reset or
            ' incremented on the server in the same statement that sets the status.
            If pstrPrint = "" Then
                strTmp_SQLString = strTmp_SQLString & " ,Flo1 = null "
            Else
                strTmp_SQLString = strTmp_SQLString & " ,Flo1 = isnull(Flo1,0)+1 "
            End If
            strTmp_SQLString = strTmp_SQLString & " ,str10 = @str10"
            strTmp_SQLString = strTmp_SQLString & ",update_branch= " & W_Module.WV_Branch_ID & " "
            strTmp_SQLString = strTmp_SQLString & ",update_by= @update_by "
            strTmp_SQLString = strTmp_SQLString & " WHERE  ProductionOrderTAG_Index = @ProductionOrderTAG_Index "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@str10", SqlDbType.VarChar, 50).Value = If(pstrPrint, "")
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = If(W_Module.WV_UserName, "")
            SQLServerCommand.Parameters.Add("@ProductionOrderTAG_Index", SqlDbType.VarChar, 50).Value = If(_ProductionOrderTAG_Index, "")
            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strTmp_SQLString = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Sets Print_Status to 1 for the tag number and stamps update_by and update_branch, leaving
    ''' update_date unchanged. The tag number is bound as NVarChar(255), unlike the VarChar(50) used
    ''' by UpdatePrintTagStatus.
    ''' </summary>
    Public Function UpdateBarcodeStatus(ByVal ProductionOrderTAG_No As String) As Boolean
        _ProductionOrderTAG_No = ProductionOrderTAG_No

        Dim strTmp_SQLString As String
        Try

            strTmp_SQLString = "UPDATE tb_ProductionOrderTAG SET "
            strTmp_SQLString = strTmp_SQLString & " Print_Status = 1 "
            strTmp_SQLString = strTmp_SQLString & ",update_branch= " & W_Module.WV_Branch_ID & " "
            strTmp_SQLString = strTmp_SQLString & ",update_by= @update_by "
            strTmp_SQLString = strTmp_SQLString & " WHERE  ProductionOrderTAG_No = @ProductionOrderTAG_No "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = If(W_Module.WV_UserName, "")
            SQLServerCommand.Parameters.Add("@ProductionOrderTAG_No", SqlDbType.NVarChar, 255).Value = If(_ProductionOrderTAG_No, "")
            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
            strTmp_SQLString = Nothing

        End Try


    End Function



    ''' <summary>
    ''' Counts rows with this tag_id whose status_id is not -1 and returns True for any count above
    ''' zero. The tag_id parameter is declared with size 15, while isExistID uses 20.
    ''' </summary>
    Public Function isChckID(ByVal _tag_id As String) As Boolean

        Try
            Dim strTmp_SQLString As String = " select count(*) from tb_ProductionOrderTAG where tag_id = @tag_id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@tag_id", SqlDbType.VarChar, 15).Value = _tag_id
            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar


            connectDB()
            EXEC_Command()
            Me._scalarOutput = GetScalarOutput

            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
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


    ''' <summary>
    ''' Same count check as isChckID, with a 20-character parameter size.
    ''' </summary>
    Public Function isExistID(ByVal _tag_id As String) As Boolean

        Try

            Dim strTmp_SQLString As String = " select count(*) from tb_ProductionOrderTAG where tag_id = @tag_id  and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@tag_id", SqlDbType.VarChar, 20).Value = _tag_id

            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar


            connectDB()
            EXEC_Command()
            Me._scalarOutput = GetScalarOutput

            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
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

    ''' <summary>
    ''' Looks up a user table named ms_DocumentType_PrintPallet in sysobjects. An empty scalar
    ''' output means the table is absent and gives False. This method has no Finally block and does
    ''' not call disconnectDB.
    ''' </summary>
    Function CHECK_Exists() As Boolean
        Try
            Dim strTmp_SQLString As String = ""
            strTmp_SQLString = "select id from sysobjects where xtype='u' and name = 'ms_DocumentType_PrintPallet'"
            SetSQLString = strTmp_SQLString
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar

            connectDB()
            EXEC_Command()
            Me._scalarOutput = GetScalarOutput
            If Me._scalarOutput = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Inserts every tag in objItemCollection, and after each insert adds that tag's Qty and Weight
    ''' to its order's received totals. Everything runs in one transaction, so a failure on any item
    ''' rolls back all of them. The return value is the last item's tag number, or "" when the list
    ''' is empty.
    ''' </summary>
    Public Function InsertData() As String


        Dim strSQL As String = ""
        Dim objItem As tb_ProductionOrderTAG
        ' This placeholder is what the function returns when the loop never runs. Its tag number
        ' defaults to "".
        objItem = New tb_ProductionOrderTAG(enuOperation_Type.ADDNEW)


        connectDB()

        ' The transaction is assigned to the shared command so every statement in the loop,
        ' including the adapter reads, joins it.
        Dim objTrans As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = objTrans

        Try
            ' Items are processed in list order, and each one re-reads the order totals, so
            ' several tags for the same order accumulate. Example: Qty_Receive 40 plus items of 10
            ' and 5 gives 50, then 55.
            For Each objItem In Me._objItemCollection
                strSQL = " INSERT INTO tb_ProductionOrderTAG(ProductionOrderTAG_Index,ProductionOrderTAG_No,LinkOrderFlag,ProductionOrder_No,ProductionOrder_Index,ProductionOrder_Date,ProductionOrder_Time,Customer_Index,Supplier_Index,Sku_Index,PLot,ItemStatus_Index,Package_Index,Unit_Weight,Size_Index,Pallet_No,Qty,Weight,Volume,Qty_per_TAG,Weight_per_TAG,Volume_per_TAG,TAG_Status,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_branch,Str1,DocumentPlan_Index,str2,ERP_Location,Process_id,Plant_Index,Machinery_Index,Shift_Index,DocumentTypePrintPallet_Index,Pallet_Seq,Exp_Date,Mfg_Date,ProductionLine_Index,str6,str7)    VALUES(@ProductionOrderTAG_Index,@ProductionOrderTAG_No,@LinkOrderFlag,@ProductionOrder_No,@ProductionOrder_Index,@ProductionOrder_Date,@ProductionOrder_Time,@Customer_Index,@Supplier_Index,@Sku_Index,@PLot,@ItemStatus_Index,@Package_Index,@Unit_Weight,@Size_Index,@Pallet_No,@Qty,@Weight,@Volume,@Qty_per_TAG,@Weight_per_TAG,@Volume_per_TAG,@TAG_Status,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@add_by,@add_branch,@Str1,@DocumentPlan_Index,@str2,@ERP_Location,@Process_id,@Plant_Index,@Machinery_Index,@Shift_Index,@DocumentTypePrintPallet_Index,@Pallet_Seq,@Exp_Date,@Mfg_Date,@ProductionLine_Index,@str6,@str7)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@ProductionOrderTAG_Index", SqlDbType.VarChar, 13).Value = objItem._ProductionOrderTAG_Index
                    .Parameters.Add("@ProductionOrderTAG_No", SqlDbType.VarChar, 13).Value = objItem.ProductionOrderTAG_No
                    .Parameters.Add("@LinkOrderFlag", SqlDbType.Bit, 1).Value = objItem._LinkOrderFlag
                    .Parameters.Add("@ProductionOrder_No", SqlDbType.VarChar, 50).Value = objItem._ProductionOrder_No
                    .Parameters.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = objItem._ProductionOrder_Index
                    .Parameters.Add("@ProductionOrder_Date", SqlDbType.SmallDateTime, 16).Value = objItem._ProductionOrder_Date
                    .Parameters.Add("@ProductionOrder_Time", SqlDbType.VarChar, 50).Value = objItem._ProductionOrder_Time
                    .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objItem._Customer_Index
                    .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = objItem._Supplier_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.Char, 13).Value = objItem._Sku_Index
                    .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = objItem._PLot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItem._ItemStatus_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = objItem._Package_Index
                    .Parameters.Add("@Unit_Weight", SqlDbType.Float, 15).Value = objItem._Unit_Weight
                    .Parameters.Add("@Size_Index", SqlDbType.VarChar, 13).Value = objItem._Size_Index
                    .Parameters.Add("@Pallet_No", SqlDbType.VarChar, 50).Value = objItem._Pallet_No
                    .Parameters.Add("@Qty", SqlDbType.Float, 15).Value = objItem._Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 15).Value = objItem._Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 15).Value = objItem._Volume
                    .Parameters.Add("@Qty_per_TAG", SqlDbType.Float, 15).Value = objItem._Qty_per_TAG
                    .Parameters.Add("@Weight_per_TAG", SqlDbType.Float, 15).Value = objItem._Weight_per_TAG
                    .Parameters.Add("@Volume_per_TAG", SqlDbType.Float, 15).Value = objItem._Volume_per_TAG
                    ' Status starts at 1 for each inserted tag regardless of the item's
                    ' TAG_Status.
                    .Parameters.Add("@TAG_Status", SqlDbType.Int, 10).Value = 1
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = objItem._Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = objItem._Ref_No2
                    .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = objItem._Ref_No3
                    .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = objItem._Ref_No4
                    .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = objItem._Ref_No5
                    ' The audit user and branch come from W_Module, not from each item's add_by or
                    ' add_branch.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Parameters.Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = objItem.DocumentPlan_Index
                    .Parameters.Add("@str1", SqlDbType.VarChar).Value = objItem.Str1
                    .Parameters.Add("@str2", SqlDbType.VarChar).Value = objItem.Str2
                    .Parameters.Add("@str6", SqlDbType.VarChar, 100).Value = objItem.Str6
                    .Parameters.Add("@str7", SqlDbType.VarChar, 100).Value = objItem.Str7
                    .Parameters.Add("@ERP_Location", SqlDbType.VarChar, 50).Value = objItem._ERP_Location
                    ' Every tag inserted by this path is written with Process_id 202.
                    .Parameters.Add("@Process_id", SqlDbType.Int, 4).Value = 202
                    .Parameters.Add("@Plant_Index", SqlDbType.VarChar, 13).Value = objItem.Plant_Index
                    ' Machinery_Index is the one optional field turned into "" here. The other
                    ' Nothing-by-default fields, such as Shift or Plant_Index, must be set on each
                    ' item, or SqlClient treats their parameters as not supplied.
                    If objItem.Machinery_Index Is Nothing Then
                        .Parameters.Add("@Machinery_Index", SqlDbType.VarChar, 13).Value = ""
                    Else
                        .Parameters.Add("@Machinery_Index", SqlDbType.VarChar, 13).Value = objItem.Machinery_Index

                    End If
                    .Parameters.Add("@Shift_Index", SqlDbType.VarChar, 13).Value = objItem.Shift
                    .Parameters.Add("@ProductionLine_Index", SqlDbType.VarChar, 13).Value = objItem.ProductionLine_Index
                    .Parameters.Add("@DocumentTypePrintPallet_Index", SqlDbType.VarChar, 13).Value = objItem.DocumentTypePrintPallet_Index
                    .Parameters.Add("@Pallet_Seq", SqlDbType.Int, 8).Value = objItem.Pallet_Seq
                    ' Both dates must lie inside the SmallDateTime range, so items need real
                    ' values here rather than the Date default.
                    .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 16).Value = objItem._Exp_Date
                    .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 16).Value = objItem._Mfg_Date

                End With

                SetSQLString = strSQL
                SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
                SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery


                EXEC_Command()

                Dim Tmp_Qty_Receive As Double = 0
                Dim Tmp_Weight_Receive As Double = 0
                Dim Tmp_DataTable As New DataTable
                strSQL = ""
                strSQL = " SELECT Qty_Receive,Weight_Receive FROM tb_ProductionOrder "

                strSQL = strSQL & " WHERE ProductionOrder_Index = @ProductionOrder_Index"

                ' No parameters are added for this SELECT. It relies on @ProductionOrder_Index
                ' still being bound from the INSERT parameters above, so clearing the parameter
                ' list before it would break the lookup.
                With Me.SQLServerCommand
                    .Connection = Me.Connection
                    .Transaction = objTrans
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With

                Me.DataAdapter.SelectCommand = Me.SQLServerCommand
                Me.DataAdapter.SelectCommand.Transaction = objTrans
                Me.DataAdapter.Fill(Tmp_DataTable)

                If Tmp_DataTable.Rows.Count > 0 Then
                    Dim dr As DataRow = Tmp_DataTable.Rows(0)
                    Tmp_Qty_Receive = dr("Qty_Receive")
                    Tmp_Weight_Receive = dr("Weight_Receive")
                    dr = Nothing
                    ' Rounded to four decimals with FormatNumber and converted back to Double. If
                    ' the order row is missing, both totals stay 0 and the UPDATE below matches
                    ' nothing.
                    Tmp_Qty_Receive = FormatNumber(Tmp_Qty_Receive + objItem._Qty, 4)
                    Tmp_Weight_Receive = FormatNumber(Tmp_Weight_Receive + objItem._Weight, 4)

                End If
                strSQL = ""
                strSQL = " UPDATE tb_ProductionOrder SET "
                strSQL = strSQL & " Qty_Receive = @Qty_Receive "
                strSQL = strSQL & " ,Weight_Receive = @Weight_Receive "
                strSQL = strSQL & " WHERE ProductionOrder_Index = @ProductionOrder_Index"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Qty_Receive", SqlDbType.Float, 15).Value = Tmp_Qty_Receive
                    .Parameters.Add("@Weight_Receive", SqlDbType.Float, 15).Value = Tmp_Weight_Receive
                    .Parameters.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = objItem._ProductionOrder_Index
                End With

                SetSQLString = strSQL
                SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
                SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery


                EXEC_Command()
            Next

            objTrans.Commit()
            ' objItem still refers to the last element from the loop, so only that tag's number is
            ' reported back.
            Return objItem._ProductionOrderTAG_No

        Catch ex As Exception
            objTrans.Rollback()
            Throw ex
        Finally

            disconnectDB()
        End Try

    End Function


    ''' <summary>
    ''' Returns the package description of the SKU's ratio flagged as the warehouse unit. It returns
    ''' "" when no ratio row, or more than one, has IsWHUnit = 1.
    ''' </summary>
    Public Function getDataWHUnit(ByVal strSku_Index As String) As String
        Dim strSQL As String = ""
        Try
            strSQL = " select SR.IsWHUnit  ,S.Sku_Id   ,P.Description"
            strSQL = strSQL & " from ms_SKURatio SR ,ms_SKU S , ms_Package P "
            strSQL = strSQL & "             where(SR.Sku_Index = S.Sku_Index)"
            strSQL = strSQL & " and SR.Package_Index  = P.Package_Index "
            strSQL = strSQL & " and SR.IsWHUnit = 1"
            strSQL = strSQL & " and s.Sku_Index  = @Sku_Index"
            connectDB()
            Me._dataTable = FillParameterized(strSQL.ToString, TextParameter("@Sku_Index", SqlDbType.VarChar, strSku_Index))
            If Me._dataTable.Rows.Count = 1 Then
                Return Me._dataTable.Rows(0).Item("Description").ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function


    ''' <summary>
    ''' strWhere follows "1 = 1" as raw SQL, so it must start with AND or be empty. Results go to
    ''' DataTable. This method has no Finally block and does not call disconnectDB.
    ''' </summary>
    Public Sub getPalletType(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = " select * "
            strSQL = strSQL & " from ms_PalletType  "
            strSQL = strSQL & " Where 1 = 1  " & strWhere
            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()

            Me._dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets Running_no to 0 for the matching counter row. It returns "OK" even when no row matched,
    ''' and returns "FAIL" instead of throwing when the statement errors.
    ''' </summary>
    Public Function ResetConterPrint(ByVal TempName As String, ByVal TempIndex1 As String, ByVal TempIndex2 As String) As String
        Dim strSQL As String = ""
        Dim strResult As String = ""

        Try
            strSQL = "  UPDATE  sy_temprunning SET "
            strSQL += " 	    Running_no = 0"
            strSQL += " WHERE  Running_Name = @Running_Name"
            strSQL += "   AND  Running_tempIndex1 = @Running_tempIndex1"
            strSQL += "   AND  Running_tempIndex2 = @Running_tempIndex2"


            connectDB()
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Running_Name", SqlDbType.VarChar).Value = If(TempName, "")
            SQLServerCommand.Parameters.Add("@Running_tempIndex1", SqlDbType.VarChar).Value = If(TempIndex1, "")
            SQLServerCommand.Parameters.Add("@Running_tempIndex2", SqlDbType.VarChar).Value = If(TempIndex2, "")
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            EXEC_Command()
            strResult = "OK"

            Return strResult

        Catch ex As Exception
            strResult = "FAIL"
            Return strResult


        Finally
            disconnectDB()

        End Try

    End Function


    ''' <summary>
    ''' Returns the next value of the running counter identified by the name and two index strings,
    ''' as plain digits with no padding. Example: a stored Running_no of 7 becomes 8 and returns
    ''' "8". A counter with no row is created at 1 and returns "1".
    ''' </summary>
    Public Function CounterSlip(ByVal TempName As String, ByVal TempIndex1 As String, Optional ByVal TempIndex2 As String = "") As String


        connectDB()
        Dim objTrans As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = objTrans

        Try

            Dim strResult As String = ""
            Dim strSQL As String = ""
            Dim intCounter As Integer = 1
            Dim intNumberOfZero As Integer = 4
            Dim PalletNoString As String = ""
            strSQL = "   SELECT	Running_no,Digit "
            ' UPDLOCK with HOLDLOCK keeps the row, or the empty key range when there is no row,
            ' locked until the commit below. Two callers with the same key therefore wait for each
            ' other instead of both reading the same number.
            strSQL += "  FROM   sy_temprunning WITH (UPDLOCK, HOLDLOCK) "
            strSQL += "  WHERE   Running_Name = @Running_Name"
            strSQL += " 	AND Running_tempIndex1 = @Running_tempIndex1"
            strSQL += " 	AND Running_tempIndex2 = @Running_tempIndex2"


            With Me.SQLServerCommand
                .Connection = Me.Connection
                .Transaction = objTrans
                .CommandText = strSQL
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Running_Name", SqlDbType.VarChar).Value = If(TempName, "")
                .Parameters.Add("@Running_tempIndex1", SqlDbType.VarChar).Value = If(TempIndex1, "")
                .Parameters.Add("@Running_tempIndex2", SqlDbType.VarChar).Value = If(TempIndex2, "")
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = objTrans
            Me._dataTable = New DataTable
            Me.DataAdapter.Fill(Me._dataTable)


            ' The UPDATE and INSERT below reuse the three parameters already bound for this
            ' SELECT, because the parameter list is not cleared between the statements.
            If Me._dataTable.Rows.Count > 0 Then

                intCounter = Me._dataTable.Rows(0).Item("Running_no")
                intCounter = intCounter + 1

                strSQL = "  UPDATE  sy_temprunning SET "
                ' The new counter is placed into the SQL as quoted text, and SQL Server converts
                ' it back to a number for Running_no.
                strSQL += " 	    Running_no ='" & intCounter & "'"
                strSQL += " WHERE  Running_Name = @Running_Name"
                strSQL += "   AND  Running_tempIndex1 = @Running_tempIndex1"
                strSQL += "   AND  Running_tempIndex2 = @Running_tempIndex2"

                connectDB()
                SetSQLString = strSQL
                SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
                SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                EXEC_Command()

            Else

                strSQL = " INSERT INTO sy_temprunning  ("
                strSQL += "		Running_Name ,"
                strSQL += "		Running_tempIndex1 ,"
                strSQL += "		Running_tempIndex2 ,"
                strSQL += "        Running_no"
                strSQL += "	) VALUES ("
                strSQL += "	    @Running_Name,"
                strSQL += "	    @Running_tempIndex1,"
                strSQL += "		@Running_tempIndex2,"
                ' intCounter is still its starting value of 1 on this branch, so a new counter's
                ' first issued number is 1.
                strSQL += "     " & intCounter & ""
                strSQL += " )"


                connectDB()
                SetSQLString = strSQL
                SetCommandType = DBType_SQLServer.enuCommandType.SQL_Command
                SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                EXEC_Command()

            End If

            ' The value is captured before the commit; if the commit throws, the Catch rolls back
            ' and the number is never returned.
            strResult = intCounter.ToString
            objTrans.Commit()

            Return strResult
        Catch ex As Exception
            objTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

#End Region

End Class
