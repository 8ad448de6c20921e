' Reads and writes withdraw item data in SQL Server and also serves a few lookups that a picking
' screen needs: SKUs matched by barcode, package ratios and field configuration rows. Each method
' builds SQL text, passes it through the inherited SetSQLString, opens the connection with
' connectDB, runs it with EXEC_DataAdapter or EXEC_Command and closes the connection in a Finally
' block. Query results are stored in the shared _dataTable, which the DataTable property exposes,
' so each call replaces what the previous one left. Callers therefore read DataTable right after
' the call they care about. The many properties only hold values between the caller and this
' object.
Imports System.Data.SqlClient
Public Class tb_WithdrawItem
    Inherits WMS_STD_Formula.DBType_SQLServer



#Region "Fields"
    ''' <summary>
    ''' Created up front so that Clear can run before any query. Every query method later reassigns
    ''' this reference from GetDataTable instead of filling it.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    '----------------------------
    Private _withdrawItem_Index As String '3
    Private _withdraw_Index As String '-9
    Private _sku_Index As String '13
    Private _package_Index As String = ""
    Private _pLot As String = ""
    Private _itemStatus_Index As String = ""
    Private _serial_No As String = "" '50
    Private _qty As Double '8
    Private _ratio As Double '8
    Private _total_Qty As Double '8
    Private _weight As Double '8
    Private _volume As Double '8

    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _flo1 As Double = 0
    Private _flo2 As Double = 0
    Private _flo3 As Double = 0
    Private _flo4 As Double = 0
    Private _flo5 As Double = 0
    Private _status As Int32 '4
    Private _add_by As String = "" '20
    Private _add_date As Date '8
    Private _add_branch As Int32 '4
    Private _update_by As String '20
    Private _update_date As Date '8
    Private _update_branch As Int32 '4

    Private _plan_Qty As Double '8
    Private _plan_Total_Qty As Double '8


    Private _ItemDefinition_Index As String = ""
    Private _ItemQty As Double = 0.0
    Private _Price As Double = 0.0
    Private _Item_Package_Index As String = ""
    Private _Invoice_No As String = ""
    Private _SO_No As String = ""
    Private _Declaration_No As String = ""
    Private _HandlingType_Index As String = ""
    '-----------------------------
    Private _LocationBalane_index As String = ""
    Private _NewItem As Int32 = 0
    Private _DocumentPlan_No As String = ""
    Private _DocumentPlanItem_Index As String = ""
    Private _DocumentPlan_Index As String = ""
    Private _AssetLocationBalance_Index As String = ""
    Private _Seq As Integer = -9
    Private _Plan_Process As Integer = -9

    Private _Tax1 As Double = 0
    Private _Tax2 As Double = 0
    Private _Tax3 As Double = 0
    Private _Tax4 As Double = 0
    Private _Tax5 As Double = 0
    Private _HS_Code As String = ""
    Private _ItemDescription As String = ""
    Private _Consignee_Index As String = ""
    Private _str6 As String = ""
    Private _str7 As String = ""
    Private _str8 As String = ""
    Private _str9 As String = ""
    Private _str10 As String = ""

    Private _OrderItem_Index As String = ""

    ''' <summary>
    ''' Public so that callers can read the converted quantity after getPackage_BarcodeForPICK. It
    ''' holds the requested quantity times the package ratio, for example 2 packages × ratio 12 =
    ''' 24. It keeps its previous value when that method finds no package.
    ''' </summary>
    Public _DBLQTY_WITHDRAW As Double = 0

    '----------------------------
#End Region

#Region "newProperty"

    ''' <summary>
    ''' This property and the others in this region only carry values for callers; none of the query
    ''' methods in this class reads them.
    ''' </summary>
    Public Property ItemDefinition_Index() As String
        Get
            Return _ItemDefinition_Index
        End Get
        Set(ByVal Value As String)
            _ItemDefinition_Index = Value
        End Set
    End Property

    Public Property ItemQty() As Double
        Get
            Return _ItemQty
        End Get
        Set(ByVal Value As Double)
            _ItemQty = Value
        End Set
    End Property

    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            _Price = Value
        End Set
    End Property

    Public Property Item_Package_Index() As String
        Get
            Return _Item_Package_Index
        End Get
        Set(ByVal Value As String)
            _Item_Package_Index = Value
        End Set
    End Property

    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal Value As String)
            _Invoice_No = Value
        End Set
    End Property

    Public Property SO_No() As String
        Get
            Return _SO_No
        End Get
        Set(ByVal Value As String)
            _SO_No = Value
        End Set
    End Property

    Public Property Declaration_No() As String
        Get
            Return _Declaration_No
        End Get
        Set(ByVal Value As String)
            _Declaration_No = Value
        End Set
    End Property

    Public Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal Value As String)
            _HandlingType_Index = Value
        End Set
    End Property
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns whatever table the most recent query method stored. Because each method replaces the
    ''' reference, a reference taken before a later call still points at the older result.
    ''' </summary>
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

    Public Property LocationBalane_index() As String
        Get
            Return _LocationBalane_index
        End Get
        Set(ByVal value As String)
            _LocationBalane_index = value
        End Set
    End Property

    Public Property WithdrawItem_Index() As String
        Get
            Return _withdrawItem_Index
        End Get
        Set(ByVal Value As String)
            _withdrawItem_Index = Value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return _withdraw_Index
        End Get
        Set(ByVal Value As String)
            _withdraw_Index = Value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _package_Index
        End Get
        Set(ByVal Value As String)
            _package_Index = Value
        End Set
    End Property

    Public Property PLot() As String
        Get
            Return _pLot
        End Get
        Set(ByVal Value As String)
            _pLot = Value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _itemStatus_Index
        End Get
        Set(ByVal Value As String)
            _itemStatus_Index = Value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _serial_No
        End Get
        Set(ByVal Value As String)
            _serial_No = Value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _qty
        End Get
        Set(ByVal Value As Double)
            _qty = Value
        End Set
    End Property

    Public Property Ratio() As Double
        Get
            Return _ratio
        End Get
        Set(ByVal Value As Double)
            _ratio = Value
        End Set
    End Property

    Public Property Total_Qty() As Double
        Get
            Return _total_Qty
        End Get
        Set(ByVal Value As Double)
            _total_Qty = Value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return _weight
        End Get
        Set(ByVal Value As Double)
            _weight = Value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _volume
        End Get
        Set(ByVal Value As Double)
            _volume = Value
        End Set
    End Property


    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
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
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal value As String)
            _str10 = value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property

    Public Property Status() As Int32
        Get
            Return _status
        End Get
        Set(ByVal Value As Int32)
            _status = Value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property Add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Int32)
            _add_branch = Value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property Update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Int32)
            _update_branch = Value
        End Set
    End Property

    Public Property Plan_Qty() As Double
        Get
            Return _plan_Qty
        End Get
        Set(ByVal Value As Double)
            _plan_Qty = Value
        End Set
    End Property

    Public Property Plan_Total_Qty() As Double
        Get
            Return _plan_Total_Qty
        End Get
        Set(ByVal Value As Double)
            _plan_Total_Qty = Value
        End Set
    End Property


    ''' <summary>
    ''' SearchWithDrawAssetItemLocation returns a NewItem column fixed at 0 for every row, the same
    ''' value this field starts with.
    ''' </summary>
    Public Property NewItem() As Int32
        Get
            Return _NewItem
        End Get
        Set(ByVal Value As Int32)
            _NewItem = Value
        End Set
    End Property


    Public Property Plan_Process() As Integer
        Get
            Return _Plan_Process
        End Get
        Set(ByVal value As Integer)
            _Plan_Process = value
        End Set
    End Property

    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal Value As String)
            _DocumentPlan_No = Value
        End Set
    End Property

    Public Property DocumentPlanItem_Index() As String
        Get
            Return _DocumentPlanItem_Index
        End Get
        Set(ByVal Value As String)
            _DocumentPlanItem_Index = Value
        End Set
    End Property

    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal Value As String)
            _DocumentPlan_Index = Value
        End Set
    End Property


    Public Property AssetLocationBalance_Index() As String
        Get
            Return _AssetLocationBalance_Index
        End Get
        Set(ByVal Value As String)
            _AssetLocationBalance_Index = Value
        End Set
    End Property


    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal value As Integer)
            _Seq = value
        End Set
    End Property

    Public Property Tax1() As Double
        Get
            Return _Tax1
        End Get
        Set(ByVal value As Double)
            _Tax1 = value
        End Set
    End Property

    Public Property Tax2() As Double
        Get
            Return _Tax2
        End Get
        Set(ByVal value As Double)
            _Tax2 = value
        End Set
    End Property

    Public Property Tax3() As Double
        Get
            Return _Tax3
        End Get
        Set(ByVal value As Double)
            _Tax3 = value
        End Set
    End Property

    Public Property Tax4() As Double
        Get
            Return _Tax4
        End Get
        Set(ByVal value As Double)
            _Tax4 = value
        End Set
    End Property

    Public Property Tax5() As Double
        Get
            Return _Tax5
        End Get
        Set(ByVal value As Double)
            _Tax5 = value
        End Set
    End Property

    Public Property HS_Code() As String
        Get
            Return _HS_Code
        End Get
        Set(ByVal value As String)
            _HS_Code = value
        End Set
    End Property

    Public Property ItemDescription() As String
        Get
            Return _ItemDescription
        End Get
        Set(ByVal value As String)
            _ItemDescription = value
        End Set
    End Property


    Public Property Consignee_Index() As String
        Get
            Return _Consignee_Index
        End Get
        Set(ByVal value As String)
            _Consignee_Index = value
        End Set
    End Property


    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal value As String)
            _OrderItem_Index = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Sets _dataTable to Nothing. Clear dereferences that field, so Clear can only follow Dispose
    ''' once a query method has assigned a new table.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Empties the current table's rows in place and resets the scalar text to an empty string,
    ''' without creating a new table.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

#Region "method"

    ''' <summary>
    ''' Returns every column of VIEW_WithDrawItemLocation. The rows are filtered by a caller-built
    ''' predicate, or no filter is applied when the predicate is empty.
    ''' </summary>
    Public Sub SearchData_Click(ByVal strCondition As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            strSql = " SELECT * "
            strSql &= " FROM  VIEW_WithDrawItemLocation "

            ' strCondition is inserted verbatim after " where ", so it must be a complete SQL
            ' predicate with its own quoting. For example, "Withdraw_Index='W1'" gives " SELECT *
            ' FROM  VIEW_WithDrawItemLocation  where Withdraw_Index='W1'".
            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            SetSQLString = strSql & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' Rethrows to the caller; the Finally block below still closes the connection before
            ' the exception leaves the method.
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as SearchData_Click, but it reads tb_VIEW_WithdrawITEMLocation; an empty
    ''' condition returns the whole view.
    ''' </summary>
    Public Sub SearchDataWithDraw_Barcode(ByVal strCondition As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            strSql = " SELECT * "
            strSql &= " FROM  tb_VIEW_WithdrawITEMLocation "

            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            SetSQLString = strSql & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Finds active SKUs by barcode or RFID code whose total reservable balance covers the
    ''' requested quantity, and leaves them in _dataTable with an extra Qty_Bal column.
    ''' </summary>
    Public Sub getSKU_BarcodeForPICK(ByVal Barcode1 As String, ByVal Barcode2 As String, ByVal RFIDCode As String, ByVal strAndCondition As String, ByVal pdblQty_WithDraw As Double)
        Dim strSql As String = ""
        Try
            ' The correlated subquery sums Qty_Bal over all reserve-location rows of the same SKU.
            ' It appears twice, once as an output column and once as the filter below, so both
            ' must be changed together.
            strSql = " SELECT * ,(SELECT     SUM(Qty_Bal) FROM VIEW_WithdrawReserveLocation  WHERE      sKU_Index = VIEW_MS_SKU_Detail.sKU_Index) as Qty_Bal  "
            strSql &= " FROM VIEW_MS_SKU_Detail"
            strSql &= " WHERE  status_id  not in (-1) "
            ' A SKU with no rows in VIEW_WithdrawReserveLocation has a NULL sum, and the
            ' comparison is then not true, so that SKU is dropped. With a balance of 30 and a
            ' request of 24 the SKU passes; with a request of 31 it does not.
            strSql &= " and  (SELECT     SUM(Qty_Bal) FROM VIEW_WithdrawReserveLocation  WHERE      sKU_Index = VIEW_MS_SKU_Detail.sKU_Index) >= " & pdblQty_WithDraw

            ' Each code filter is added only when its argument is non-empty; single quotes are
            ' doubled so that they stay inside the literal. Passing all three empty matches on
            ' quantity and status alone.
            If Barcode1 <> "" Then
                strSql &= " AND Barcode1='" & Replace(Barcode1, "'", "''") & "'"
            End If
            If Barcode2 <> "" Then
                strSql &= " AND Barcode2='" & Replace(Barcode2, "'", "''") & "'"
            End If
            If RFIDCode <> "" Then
                strSql &= " AND RFIDCode='" & Replace(RFIDCode, "'", "''") & "'"
            End If
            ' Appended directly after the last clause with no separator, so the caller's text must
            ' begin with its own " AND ...".
            If strAndCondition <> "" Then
                strSql &= strAndCondition
            End If
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Two-step lookup: it resolves a package barcode to its SKU and unit ratio, converts the
    ''' requested package quantity into base units, then runs the same balance-filtered SKU query as
    ''' getSKU_BarcodeForPICK for that single SKU.
    ''' </summary>
    Public Sub getPackage_BarcodeForPICK(ByVal Barcode As String, ByVal strAndCondition As String, ByVal pdblQty_WithDraw As Double)
        Dim strSql As String = ""
        Try
            ' Joins each SKU to its ratio rows and package, so one barcode can return several rows
            ' if more than one SKU or ratio uses that package.
            strSql = " select sku.Sku_Index,Ratio.Ratio,Package.Description,Package.Package_Index,Package.Barcode"
            strSql &= " from   ms_sku sku inner join"
            strSql &= " 		ms_skuratio Ratio On sku.Sku_index = Ratio.Sku_Index inner join"
            strSql &= " 		ms_Package Package On Package.Package_Index = Ratio.Package_Index"
            strSql &= " where  Package.Barcode = '" & Replace(Barcode, "'", "''") & "'  "
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            ' On no match, the method returns with _dataTable holding the empty first-query
            ' result; the Finally block still disconnects.
            If _dataTable.Rows.Count = 0 Then
                Exit Sub
            End If


            ' Only the first matching row is used. Ratio comes back as an Object and is multiplied
            ' late-bound; for example, 3 requested × ratio 6 stores 18.
            _DBLQTY_WITHDRAW = pdblQty_WithDraw * _dataTable.Rows(0).Item("Ratio")

            ' Built with the converted quantity, so the balance check compares base units. A
            ' request of 2 cases at ratio 12 needs Qty_Bal ≥ 24.
            strSql = " SELECT * ,(SELECT     SUM(Qty_Bal) FROM VIEW_WithdrawReserveLocation  WHERE      sKU_Index = VIEW_MS_SKU_Detail.sKU_Index) as Qty_Bal  "
            strSql &= " FROM VIEW_MS_SKU_Detail"
            strSql &= " WHERE  status_id  not in (-1) "
            strSql &= " and  (SELECT     SUM(Qty_Bal) FROM VIEW_WithdrawReserveLocation  WHERE      sKU_Index = VIEW_MS_SKU_Detail.sKU_Index) >= " & _DBLQTY_WITHDRAW
            ' Sku_index is read from the first result before _dataTable is overwritten by the
            ' second query, so these two steps must keep this order.
            strSql &= " and  Sku_index  ='" & _dataTable.Rows(0).Item("Sku_index").ToString & "' "

            If strAndCondition <> "" Then
                strSql &= strAndCondition
            End If
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Reads asset item locations, with the same verbatim-predicate rule as SearchData_Click.
    ''' </summary>
    Public Sub SearchWithDrawAssetItemLocation(ByVal strCondition As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            ' Adds a constant NewItem column of 0 ahead of the view's own columns, so every
            ' returned row is marked 0 in that column.
            strSql = " SELECT  NewItem=0,*"
            strSql &= " FROM  VIEW_WithDrawAssetItemLocation "

            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            SetSQLString = strSql & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Updates one withdraw item's definition, reference, pallet and note text plus weight and
    ''' volume, identified by WithdrawItem_Index. It returns True whenever no exception is raised,
    ''' whether or not a row matched.
    ''' </summary>
    Public Function UpdateData_Click(ByVal Index As String _
                                   , ByVal ItemDefinition_Index As String _
                                   , ByVal Ref1 As String _
                                   , ByVal Ref2 As String _
                                   , ByVal Pallet_No As String _
                                   , ByVal strNote As String _
                                   , ByVal volume As Double _
                                   , ByVal Weight As Double) As Boolean

        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try

            strSql = " Update tb_WithdrawItem "
            ' Ref1 and Ref2 go to Str1 and Str2, Pallet_No to Str4 and strNote to Str5; Str3 is
            ' left alone, so any invoice list SaveWithDraw_Invoice wrote there survives this
            ' overload.
            strSql &= " Set ItemDefinition_Index='" & Replace(ItemDefinition_Index, "'", "''") & "'"

            strSql &= ",Str1='" & Replace(Ref1, "'", "''") & "'"
            strSql &= ",Str2='" & Replace(Ref2, "'", "''") & "'"
            strSql &= ",Str4='" & Replace(Pallet_No, "'", "''") & "'"
            strSql &= ",Str5='" & Replace(strNote, "'", "''") & "'"
            ' Numbers are concatenated as text rather than quoted, so Weight and volume appear as
            ' bare numeric literals in the statement.
            strSql &= "     ,Weight=" & Weight
            strSql &= "     ,volume=" & volume
            strSql &= " where WithdrawItem_Index ='" & Replace(Index, "'", "''") & "'"

            SetSQLString = strSql
            connectDB()
            ' The UPDATE is run through the data-adapter path, and the resulting table replaces
            ' _dataTable.
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Parameterised version that sets the definition, all five text and numeric slots, weight,
    ''' volume, price, invoice, declaration, handling type and item quantity in one statement.
    ''' Unlike the other overload it also overwrites Str3.
    ''' </summary>
    Public Function UpdateData_Click(ByVal Index As String _
                                     , ByVal ItemDefinition_Index As String _
                                     , ByVal Ref1 As String _
                                     , ByVal Ref2 As String _
                                     , ByVal str3 As String _
                                     , ByVal str4 As String _
                                     , ByVal str5 As String _
                                     , ByVal Flo1 As Double _
                                     , ByVal Flo2 As Double _
                             , ByVal Flo3 As Double _
                             , ByVal volume As Double _
                             , ByVal Flo4 As Double _
                             , ByVal Flo5 As Double _
                             , ByVal Weight As Double _
                             , ByVal Price As Double _
                             , ByVal Invoice_Out As String _
                             , ByVal Declaration_No As String _
                             , ByVal HandlingType_Index As String _
                             , ByVal Item_Qty As Double) As Boolean

        Dim strSql As String = ""
        Dim strWhere As String = ""
        ' Runs before the Try, so a failure while connecting propagates without reaching the
        ' Finally's disconnectDB.
        connectDB()
        Try
            strSql = " UPDATE tb_WithdrawItem" _
                   & " SET " _
                   & "ItemDefinition_Index=@ItemDefinition_Index, " _
                   & "    Str1=@Str1, " _
                   & "    Str2=@Str2, " _
                   & "    Str3=@Str3, " _
                   & "    Str4=@Str4, " _
                   & "    Str5=@Str5, " _
                   & "    Flo1=@Flo1, " _
                   & "    Flo2=@Flo2, " _
                   & "    Flo3=@Flo3, " _
                   & "    Flo4=@Flo4, " _
                   & "    Flo5=@Flo5, " _
                   & "    Weight=@Weight, " _
                   & "    Price=@Price, " _
                   & "    Item_Qty=@Item_Qty, " _
                   & "    Invoice_No=@Invoice_No, " _
                   & "    Declaration_No=@Declaration_No, " _
                   & "    HandlingType_Index=@HandlingType_Index, " _
                    & "    volume=@volume " _
                   & "          WHERE " _
                   & "         WithdrawItem_Index = @WithdrawItem_Index"

            With SQLServerCommand.Parameters
                ' SQLServerCommand is shared by every method of the object, so parameters left by
                ' an earlier call are removed before this statement's set is added.
                .Clear()
                ' Index values are declared VarChar(13) and text slots VarChar(50). SqlParameter
                ' cuts input strings longer than the declared size to that length.
                .Add("@WithdrawItem_Index", SqlDbType.VarChar, 13).Value = Index
                .Add("@ItemDefinition_Index", SqlDbType.VarChar, 13).Value = ItemDefinition_Index
                .Add("@Str1", SqlDbType.VarChar, 50).Value = Ref1
                .Add("@Str2", SqlDbType.VarChar, 50).Value = Ref2
                .Add("@Str3", SqlDbType.VarChar, 50).Value = str3
                .Add("@Str4", SqlDbType.VarChar, 50).Value = str4
                .Add("@str5", SqlDbType.VarChar, 50).Value = str5

                ' The argument named Invoice_Out is what fills the Invoice_No column.
                .Add("@Invoice_No", SqlDbType.VarChar, 50).Value = Invoice_Out

                .Add("@Flo1", SqlDbType.Float, 8).Value = Flo1
                .Add("@Flo2", SqlDbType.Float, 8).Value = Flo2
                .Add("@Flo3", SqlDbType.Float, 8).Value = Flo3
                .Add("@Flo4", SqlDbType.Float, 8).Value = Flo4
                .Add("@Flo5", SqlDbType.Float, 8).Value = Flo5
                .Add("@Weight", SqlDbType.Float, 8).Value = Weight
                .Add("@Price", SqlDbType.Float, 8).Value = Price
                .Add("@volume", SqlDbType.Float, 8).Value = volume
                .Add("@Item_Qty", SqlDbType.Float, 8).Value = Item_Qty
                .Add("@Declaration_No", SqlDbType.VarChar, 50).Value = Declaration_No

                .Add("@HandlingType_Index", SqlDbType.VarChar, 50).Value = HandlingType_Index
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            ' The statement is sent as plain text through the inherited EXEC_Command; no result
            ' from it is read here.
            SetEXEC_TYPE = EXEC.SCALAR
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        ' Reached only when no exception was thrown, so True means that the statement executed,
        ' not that a row changed.
        Return True
    End Function

    ''' <summary>
    ''' For each item of one withdraw, it collects the distinct invoice numbers of order items that
    ''' share the item's SKU and order, then writes them comma-separated into that item's Str3.
    ''' </summary>
    Public Sub SaveWithDraw_Invoice(ByVal Withdraw_Index As String)

        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            ' Lists the items of the withdraw; this result becomes _dataTable and drives the loop
            ' below.
            strSql = " SELECT WithdrawItem_Index,SKU_Index "
            strSql &= " FROM  tb_WithdrawItem WHERE Withdraw_Index='" & Replace(Withdraw_Index, "'", "''") & "'  "
            SetSQLString = strSql
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            disconnectDB()


            ' Each pass works on one item and fills DS instead of _dataTable, which leaves the
            ' table being enumerated untouched.
            For Each R As DataRow In _dataTable.Rows
                Dim strWithdrawItem_Index As String = R("WithdrawItem_Index").ToString
                ' The inner query links order items to withdraw locations by SKU and by order. The
                ' WHERE on a tb_WithdrawItemLocation column drops rows that have no location, and
                ' the GROUP BY reduces the result to one row per distinct Invoice_No.
                strSql = "      Select  Invoice_No"
                strSql &= "     FROM	(	SELECT     	tb_OrderItem.Invoice_No AS Invoice_No, tb_Order.Customer_Index, tb_OrderItem.OrderItem_Index, tb_Order.Order_Index, "
                strSql &= "       		                tb_WithdrawItemLocation.Withdraw_Index, tb_WithdrawItemLocation.WithdrawItem_Index, tb_OrderItem.Sku_Index AS Sku_Index_o, "
                strSql &= "       		                tb_WithdrawItemLocation.Sku_Index AS Sku_Index_w"
                strSql &= "                 FROM         tb_OrderItem INNER JOIN"
                strSql &= "        		                tb_WithdrawItemLocation ON tb_OrderItem.Sku_Index = tb_WithdrawItemLocation.Sku_Index RIGHT OUTER JOIN"
                strSql &= "        		                tb_Order ON tb_OrderItem.Order_Index = tb_Order.Order_Index AND "
                strSql &= "                             tb_WithdrawItemLocation.Order_Index = tb_Order.Order_Index"
                ' strWithdrawItem_Index comes from the database rows read above and is placed in
                ' the literal unchanged.
                strSql &= "                 WHERE	    tb_WithdrawItemLocation.WithdrawItem_Index ='" & strWithdrawItem_Index & "' ) AS INV  group by  Invoice_No "

                Me.connectDB()
                ' Each item gets its own transaction. SqlClient requires every command on a
                ' connection with a pending local transaction to carry that transaction, so it is
                ' set on both the command and the adapter's select command.
                Dim SQLTransaction As System.Data.SqlClient.SqlTransaction = Connection.BeginTransaction()
                SQLServerCommand.Transaction = SQLTransaction
                With Me.SQLServerCommand
                    .Connection = Connection
                    .Transaction = SQLTransaction
                    .CommandText = strSql
                    ' A timeout of 0 lets the invoice query run with no time limit.
                    .CommandTimeout = 0
                End With
                DataAdapter.SelectCommand = Me.SQLServerCommand
                DataAdapter.SelectCommand.Transaction = SQLTransaction

                ' A fresh DataSet each pass, so "tbInv" holds only this item's invoices.
                DS = New DataSet
                DataAdapter.Fill(DS, "tbInv")
                Dim i As Integer
                Dim strInvoice As String = ""
                ' Joins with commas and skips the separator after the last row: invoices A, B and
                ' C give "A,B,C". No rows gives "", and a NULL invoice group contributes an empty
                ' piece.
                For i = 0 To DS.Tables("tbInv").Rows.Count - 1
                    strInvoice &= DS.Tables("tbInv").Rows(i).Item("Invoice_No").ToString
                    If Not i = DS.Tables("tbInv").Rows.Count - 1 Then

                        strInvoice &= ","
                    End If
                Next


                ' Always runs, so an item with no matching invoice has its Str3 set to an empty
                ' string.
                strSql = " UPDATE tb_WithdrawItem SET  "
                strSql &= " Str3 ='" & Replace(strInvoice, "'", "''") & "' "
                strSql &= " WHERE WithdrawItem_Index ='" & strWithdrawItem_Index & "'"
                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.SCALAR
                EXEC_Command()
                ' Commits per item; items already processed stay committed if a later item throws.
                SQLTransaction.Commit()
            Next

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads every tb_WithdrawItem column for one withdraw into _dataTable.
    ''' </summary>
    Public Sub GetItemDefination(ByVal Withdraw_Index As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            strSql &= " SELECT    *  "
            strSql &= " FROM tb_WithdrawItem  "
            ' The closing quote follows a space, so the literal ends in a blank. SQL Server's = on
            ' character columns ignores trailing blanks, so the stored index still matches.
            strSql &= "  where Withdraw_Index ='" & Replace(Withdraw_Index, "'", "''") & " ' "
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes withdraw item location rows matching a caller-built predicate; an empty condition
    ''' deletes every row of tb_WithdrawItemLocation.
    ''' </summary>
    Public Sub DeleteWTLocationbal_Click(ByVal strCondition As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            strSql = " delete  "
            strSql &= " FROM  tb_WithdrawItemLocation "

            ' Inserted verbatim, like the search methods, so the caller supplies the full
            ' predicate and its quoting.
            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            SetSQLString = strSql & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Same as DeleteWTLocationbal_Click but on tb_WithdrawItem; an empty condition deletes all
    ''' item rows.
    ''' </summary>
    Public Sub DeleteWTItem_Click(ByVal strCondition As String)
        Dim strSql As String = ""
        Dim strWhere As String = ""
        Try
            strSql = " delete  "
            strSql &= " FROM  tb_WithdrawItem "

            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            SetSQLString = strSql & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the config_WithdrawItem rows whose IsUse is 0. It also stores them in _dataTable, so
    ''' DataTable yields the same rows afterwards.
    ''' </summary>
    Public Function getFieldConfig() As DataTable
        Try
            Dim strSql As String = " SELECT *    " _
                                    & "FROM   config_WithdrawItem  " _
                                    & "WHERE IsUse=0 "
            SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the config_Withdraw_Reserv rows with IsUse 0 for one seq value. It also leaves them
    ''' in _dataTable.
    ''' </summary>
    Public Function getFieldConfigWithDrawAsset_Reserv(ByVal seq_Control As Integer) As DataTable
        ' Built outside the Try and appended after the IsUse filter. For example, seq_Control 2
        ' produces "... WHERE IsUse=0  and seq = 2".
        Dim strCon As String = " and seq = " & seq_Control
        Try
            Dim strSql As String = " SELECT *    " _
                                    & "FROM   config_Withdraw_Reserv  " _
                                    & "WHERE IsUse=0 "

            SetSQLString = strSql & strCon
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

#End Region
End Class
