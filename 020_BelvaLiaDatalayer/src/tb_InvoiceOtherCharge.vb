' Holds the fields of one invoice "other charge" line as properties and reads charge rows from SQL
' Server through helpers inherited from DBType_SQLServer. The two get methods share one pattern:
' set the SQL text, connect, run the data adapter, and copy the result into the DataTable
' property, closing the connection in Finally. Search_InvoiceOtherCharge fills a DataSet from a
' report view. It then runs a grouped query over the invoice's items of ServiceCharge_Type 0 and
' rewrites each view row's totals and Amount from the matching grouped rows.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Text 'use by StringBuilder
Imports WMS_STD_Formula

Public Class tb_InvoiceOtherCharge
    Inherits DBType_SQLServer

#Region "Enumeration Opertation"
    ''' <summary>
    ''' Values run 0 to 5. GetByInvoice_Index is an alias of SEARCH, so both equal 3 and compare as
    ''' the same operation.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        UPDATE_RESET = 5
        GetByInvoice_Index = SEARCH
    End Enum
#End Region

#Region "Members Variable"

#Region "Properties Variable"
    ''' <summary>
    ''' Starts as an empty table, so reading DataTable before any get method runs returns zero rows.
    ''' Each get method replaces it with the adapter's result.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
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

#End Region

#Region "Declare Member Variable"
    ''' <summary>
    ''' Set only by the three-argument constructor. No other member in this class reads or writes
    ''' it.
    ''' </summary>
    Private _StatusPrint As String = ""
    Private _InvoiceOtherCharge_Index As String = ""
    Private _Invoice_Index As String = ""
    Private _Invoice_No As String = ""
    ''' <summary>
    ''' Date fields hold the default Date value until a caller assigns them, since they are not
    ''' initialised here.
    ''' </summary>
    Private _Invoice_Date As Date
    Private _ServiceCharge_Index As String = ""
    Private _ServiceCharge_Desc As String = ""
    Private _ServiceChargeGroup_Index As String = ""
    Private _ServiceChargeGroup_Desc As String = ""
    Private _ServiceCharge_Type As String = ""

    Private _Container_Index As String = ""
    Private _Container_desc As String = ""

    Private _VehicleType_Index As String = ""
    Private _VehicleType_desc As String = ""

    Private _Type As String = ""
    Private _Type_Index As String = ""
    Private _Type_Id As String = ""
    Private _Type_desc As String = ""

    Private _ServiceFee_Unit_Index As String = ""
    ''' <summary>
    ''' Charge_Value, Pallet and RT correspond to the Flo5, Flo3 and Flo2 sums that
    ''' Search_InvoiceOtherCharge reads from tb_InvoiceItem.
    ''' </summary>
    Private _Charge_Value As Double = 0
    Private _Pallet As Double = 0
    Private _RT As Double = 0
    Private _Item_Seq As Integer = 0
    Private _Customer_Name As String = ""
    Private _Start_Date As Date
    Private _End_Date As Date
    Private _UnitPrice As Double = 0
    Private _Qty As Integer = 0
    Private _Total_Qty As Integer = 0
    Private _Weight As Double = 0
    Private _Volume As Double = 0
    Private _Customer_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _Company_Name As String = ""
    Private _Remark As String = ""
    Private _Amount As Double = 0
    Private _AmountItem As Double = 0
    Private _Transaction_Date As Date
    Private _Description As String = ""
    Private _Status As Integer = 0
    ''' <summary>
    ''' In Search_InvoiceOtherCharge the matching column comes from tb_InvoiceItem.Flo4. It is a
    ''' grouping key there, not a sum.
    ''' </summary>
    Private _MinimumCharge As Double = 0
    Private _InvoiceItem_Index As String = ""
#End Region

#Region "Property Member Variable"
    Public Property InvoiceOtherCharge_Index() As String
        Get
            Return _InvoiceOtherCharge_Index
        End Get
        Set(ByVal Value As String)
            _InvoiceOtherCharge_Index = Value
        End Set
    End Property
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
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
    Public Property Invoice_Date() As Date
        Get
            Return _Invoice_Date
        End Get
        Set(ByVal Value As Date)
            _Invoice_Date = Value
        End Set
    End Property
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property
    Public Property ServiceCharge_Desc() As String
        Get
            Return _ServiceCharge_Desc
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Desc = Value
        End Set
    End Property
    Public Property ServiceChargeGroup_Index() As String
        Get
            Return _ServiceChargeGroup_Index
        End Get
        Set(ByVal Value As String)
            _ServiceChargeGroup_Index = Value
        End Set
    End Property
    Public Property ServiceChargeGroup_Desc() As String
        Get
            Return _ServiceChargeGroup_Desc
        End Get
        Set(ByVal Value As String)
            _ServiceChargeGroup_Desc = Value
        End Set
    End Property
    Public Property ServiceCharge_Type() As String
        Get
            Return _ServiceCharge_Type
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Type = Value
        End Set
    End Property
    Public Property Start_Date() As Date
        Get
            Return _Start_Date
        End Get
        Set(ByVal Value As Date)
            _Start_Date = Value
        End Set
    End Property
    Public Property End_Date() As Date
        Get
            Return _End_Date
        End Get
        Set(ByVal Value As Date)
            _End_Date = Value
        End Set
    End Property

    'Container 
    Public Property Container_Index() As String
        Get
            Return _Container_Index
        End Get
        Set(ByVal Value As String)
            _Container_Index = Value
        End Set
    End Property
    Public Property Container_desc() As String
        Get
            Return _Container_desc
        End Get
        Set(ByVal Value As String)
            _Container_desc = Value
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
    Public Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
        Set(ByVal Value As String)
            _Customer_Name = Value
        End Set
    End Property
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
        End Set
    End Property
    Public Property Company_Name() As String
        Get
            Return _Company_Name
        End Get
        Set(ByVal Value As String)
            _Company_Name = Value
        End Set
    End Property

    'VehicleType 
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property
    Public Property VehicleType_Desc() As String
        Get
            Return _VehicleType_desc
        End Get
        Set(ByVal Value As String)
            _VehicleType_desc = Value
        End Set
    End Property

    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal Value As String)
            _Type = Value
        End Set
    End Property

    Public Property Type_Index() As String
        Get
            Return _Type_Index
        End Get
        Set(ByVal Value As String)
            _Type_Index = Value
        End Set
    End Property

    Public Property Type_Id() As String
        Get
            Return _Type_Id
        End Get
        Set(ByVal Value As String)
            _Type_Id = Value
        End Set
    End Property

    Public Property Type_desc() As String
        Get
            Return _Type_desc
        End Get
        Set(ByVal Value As String)
            _Type_desc = Value
        End Set
    End Property

    Public Property ServiceFee_Unit_Index() As String
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Search_InvoiceOtherCharge multiplies the summed charge value by UnitPrice to get Amount. A
    ''' summed value of 0 makes it fall back to the item amount instead.
    ''' </summary>
    Public Property Charge_Value() As Double
        Get
            Return _Charge_Value
        End Get
        Set(ByVal Value As Double)
            _Charge_Value = Value
        End Set
    End Property

    Public Property RT() As Double
        Get
            Return _RT
        End Get
        Set(ByVal Value As Double)
            _RT = Value
        End Set
    End Property

    Public Property Item_Seq() As Integer
        Get
            Return _Item_Seq
        End Get
        Set(ByVal Value As Integer)
            _Item_Seq = Value
        End Set
    End Property

    Public Property Pallet() As Double
        Get
            Return _Pallet
        End Get
        Set(ByVal Value As Double)
            _Pallet = Value
        End Set
    End Property
    Public Property UnitPrice() As Double
        Get
            Return _UnitPrice
        End Get
        Set(ByVal Value As Double)
            _UnitPrice = Value
        End Set
    End Property
    Public Property Qty() As Integer
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Integer)
            _Qty = Value
        End Set
    End Property
    Public Property Total_Qty() As Integer
        Get
            Return _Total_Qty
        End Get
        Set(ByVal Value As Integer)
            _Total_Qty = Value
        End Set
    End Property
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal Value As Double)
            _Weight = Value
        End Set
    End Property
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal Value As Double)
            _Volume = Value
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
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property
    ''' <summary>
    ''' Grouped rather than summed in the search query. Items with different minimum charges
    ''' therefore produce separate grouped rows.
    ''' </summary>
    Public Property MinimumCharge() As Double
        Get
            Return _MinimumCharge
        End Get
        Set(ByVal Value As Double)
            _MinimumCharge = Value
        End Set
    End Property
    Public Property AmountItem() As Double
        Get
            Return _AmountItem
        End Get
        Set(ByVal Value As Double)
            _AmountItem = Value
        End Set
    End Property
    Public Property Transaction_Date() As Date
        Get
            Return _Transaction_Date
        End Get
        Set(ByVal Value As Date)
            _Transaction_Date = Value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property
    Public Property InvoiceItem_Index() As String
        Get
            Return _InvoiceItem_Index
        End Get
        Set(ByVal Value As String)
            _InvoiceItem_Index = Value
        End Set
    End Property
#End Region

#Region "Private Member"
    ''' <summary>
    ''' Set by the second and third constructors. With the parameterless constructor it keeps the
    ''' enum default, ADDNEW (0).
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region
#End Region

#Region "Construtor "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Records the requested operation and leaves every data field at its initial value.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Stores the invoice key and print status, so the object carries the invoice before any method
    ''' runs. The get methods still take their own Invoice_Index argument and do not read this
    ''' field.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Invoice_Index As String, ByVal StatusPrint As String)
        MyBase.New()
        objStatus = Operation_Type
        _StatusPrint = StatusPrint
        _Invoice_Index = Invoice_Index
    End Sub

#End Region

#Region "Method "
    ''' <summary>
    ''' Loads every tb_InvoiceOtherCharge row for one invoice, ordered by Item_Seq, into DataTable.
    ''' An unmatched key leaves DataTable with no rows. Any error is rethrown after the connection
    ''' is closed in Finally.
    ''' </summary>
    Public Sub getInvoiceOtherChargeView(ByVal Invoice_Index As String)
        Dim strSQLWhere As String
        Dim sb As StringBuilder = New StringBuilder
        Try
            strSQLWhere = " select * from tb_InvoiceOtherCharge "
            ' Doubling single quotes keeps the value inside the SQL string literal. For example,
            ' A'1 becomes 'A''1'.
            strSQLWhere = strSQLWhere & "  WHERE  Invoice_Index ='" & Replace(Invoice_Index, "'", "''") & "'"
            strSQLWhere = strSQLWhere & " Order by Item_Seq "

            ' The inherited helpers depend on this order: set the SQL text, open the connection,
            ' run the adapter, then read GetDataTable.
            SetSQLString = strSQLWhere
            connectDB()

            EXEC_DataAdapter()

            ' Replaces the previous table rather than merging into it. Each call therefore
            ' reflects only the last invoice requested.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query with the same steps as getInvoiceOtherChargeView and leaves an identical
    ''' result in DataTable.
    ''' </summary>
    Public Sub getInvoiceOtherCharge(ByVal Invoice_Index As String)
        Dim strSQLWhere As String
        Dim sb As StringBuilder = New StringBuilder
        Try
            strSQLWhere = " select * from tb_InvoiceOtherCharge "
            strSQLWhere = strSQLWhere & "  WHERE  Invoice_Index ='" & Replace(Invoice_Index, "'", "''") & "'"
            strSQLWhere = strSQLWhere & " Order by Item_Seq "

            SetSQLString = strSQLWhere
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
    ''' Returns a DataSet named dsInvoiceOtherCharge whose table VIEW_RPT_InvoiceOtherCharge holds
    ''' the view rows for the invoice. Before returning, it overwrites Qty, Weight, Volume, Pallet,
    ''' RT, Charge_Value and Amount in those rows from the grouped invoice items. The connection is
    ''' opened before the Try and again before the second query, and Finally closes it once.
    ''' </summary>
    Function Search_InvoiceOtherCharge(ByVal pstrInvoice_Index As String) As DataSet
        Dim strSQL As String = ""
        Dim dr As DataRow()
        Dim dtWK As DataTable
        Dim Seq As Integer
        Dim chkWK As String
        Dim drWK As DataRow
        Dim chkNull1 As Boolean
        connectDB()
        Try
            ' Prepends constant Item_Seq 0 and an empty InvoiceOtherCharge_Index to the view's own
            ' columns.
            strSQL = " SELECT 0 as Item_Seq,'' as InvoiceOtherCharge_Index,*"
            strSQL = strSQL & " FROM VIEW_RPT_InvoiceOtherCharge_Data "
            strSQL = strSQL & " WHERE  Invoice_Index='" & Replace(pstrInvoice_Index, "'", "''") & "'"
            ' The first query bypasses SetSQLString and fills DS directly through the command and
            ' adapter. This places the rows under the table name that the loop below reads.
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsInvoiceOtherCharge")
            DataAdapter.Fill(DS, "VIEW_RPT_InvoiceOtherCharge")

            ' Totals the invoice's items of ServiceCharge_Type 0, one row per combination of the
            ' GROUP BY columns. Status and Flo4 are among those columns, so several grouped rows
            ' can share the keys the loop filters on. Compute then sums across them.
            strSQL = " SELECT   tb_InvoiceItem.Status"
            strSQL = strSQL & "         ,0 as Seq,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index"
            strSQL = strSQL & "         ,svar_Service_Charge.Description as ServiceCharge_Desc,svar_ServiceChargeGroup.Description as ServiceChargeGroup_Desc, tb_InvoiceItem.UnitPrice "
            strSQL = strSQL & "         ,SUM(tb_InvoiceItem.Qty) AS Qty, SUM(tb_InvoiceItem.Weight) AS Weight"
            strSQL = strSQL & "         ,SUM(tb_InvoiceItem.Volume) AS Volume, SUM(tb_InvoiceItem.Amount) AS Amount"
            strSQL = strSQL & "         ,SUM(tb_InvoiceItem.Flo5) AS Charge_Value"
            strSQL = strSQL & "         ,SUM(tb_InvoiceItem.Flo3) AS Pallet"
            strSQL = strSQL & "         ,tb_InvoiceItem.Flo4 AS MinimumCharge"
            strSQL = strSQL & "         ,SUM(tb_InvoiceItem.Flo2) AS RT"
            ' Uses the memo header's date when an item is linked to a memo with a date. Otherwise
            ' it uses the invoice date, so every grouped row carries a Transaction_Date to match
            ' on.
            strSQL = strSQL & "         ,CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END AS Transaction_Date"
            strSQL = strSQL & "         ,tb_InvoiceItem.Container_Index,tb_InvoiceItem.VehicleType_Index,tb_InvoiceItem.Type_Index,tb_InvoiceItem.Type"
            strSQL = strSQL & " FROM    tb_InvoiceItem INNER JOIN"
            strSQL = strSQL & "                      dbo.tb_Invoice ON dbo.tb_InvoiceItem.Invoice_Index = dbo.tb_Invoice.Invoice_Index LEFT OUTER JOIN"
            ' Service charge is a left join, but the group is an inner join, so items whose
            ' ServiceChargeGroup_Index finds no group row are left out of the totals.
            strSQL = strSQL & "                      svar_Service_Charge ON tb_InvoiceItem.ServiceCharge_Index = svar_Service_Charge.ServiceCharge_Index  INNER JOIN"
            strSQL = strSQL & "                      svar_ServiceChargeGroup ON tb_InvoiceItem.ServiceChargeGroup_Index = svar_ServiceChargeGroup.ServiceChargeGroup_Index"
            strSQL = strSQL & "           LEFT Outer join            dbo.tb_MemoHeader ON dbo.tb_InvoiceItem.Memo_Index =  dbo.tb_MemoHeader.Memo_Index"
            strSQL = strSQL & " WHERE  dbo.tb_Invoice.Invoice_Index='" & Replace(pstrInvoice_Index, "'", "''") & "' AND  (dbo.tb_InvoiceItem.ServiceCharge_Type = 0)"
            strSQL = strSQL & " GROUP BY tb_InvoiceItem.UnitPrice, svar_Service_Charge.Description,svar_ServiceChargeGroup.Description,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index,tb_InvoiceItem.Status,tb_InvoiceItem.Flo4"
            strSQL = strSQL & "         ,CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END"
            strSQL = strSQL & "         ,tb_InvoiceItem.Container_Index,tb_InvoiceItem.VehicleType_Index,tb_InvoiceItem.Type_Index,tb_InvoiceItem.Type"
            strSQL = strSQL & " ORDER BY svar_Service_Charge.ServiceCharge_Index,tb_InvoiceItem.UnitPrice"

            SetSQLString = strSQL
            connectDB()

            EXEC_DataAdapter()

            dtWK = New DataTable

            ' The grouped rows are read back through GetDataTable, because this query ran through
            ' SetSQLString and EXEC_DataAdapter.
            dtWK = GetDataTable

            Seq = 0
            chkWK = ""
            ' Each view row is matched to grouped item rows by service charge, group, unit price,
            ' transaction date, container, vehicle type, type index and type.
            For Each drWK In DS.Tables("VIEW_RPT_InvoiceOtherCharge").Rows
                ' The filter is a DataTable.Select expression built from each column's string
                ' form. For example, a row with UnitPrice 12.5 produces UnitPrice='12.5' in the
                ' filter.
                chkWK = "ServiceCharge_Index='" & drWK("ServiceCharge_Index").ToString & "' AND ServiceChargeGroup_Index='" & drWK("ServiceChargeGroup_Index").ToString & "' AND UnitPrice='" & drWK("UnitPrice").ToString & "' AND Transaction_Date = '" & drWK("Transaction_Date") & "'"
                chkWK = chkWK & " and Container_Index ='" & drWK("Container_Index").ToString & "'"
                chkWK = chkWK & " and VehicleType_Index ='" & drWK("VehicleType_Index").ToString & "'"
                chkWK = chkWK & " and Type_Index ='" & drWK("Type_Index").ToString & "'"
                chkWK = chkWK & " and Type ='" & drWK("Type").ToString & "'"
                dr = dtWK.Select(chkWK)
                ' With at least one match, the totals are replaced only when the first match has a
                ' non-empty Transaction_Date. Otherwise the view row keeps its own values.
                If dr.Length > 0 Then
                    chkNull1 = dr(0)("Transaction_Date").ToString() <> ""
                    If chkNull1 Then
                        ' Compute sums over every grouped row the filter matches, not just dr(0).
                        ' Two matches with Qty 4 and 6 give Qty 10.
                        drWK("Qty") = dtWK.Compute("SUM(Qty)", chkWK)
                        drWK("Weight") = dtWK.Compute("SUM(Weight)", chkWK)
                        drWK("Volume") = dtWK.Compute("SUM(Volume)", chkWK)
                        drWK("Pallet") = dtWK.Compute("SUM(Pallet)", chkWK)
                        drWK("RT") = dtWK.Compute("SUM(RT)", chkWK)
                        drWK("Charge_Value") = dtWK.Compute("SUM(Charge_Value)", chkWK)
                        ' Amount is the summed Charge_Value times UnitPrice, rounded to four
                        ' decimals. For example, 3 × 12.5 gives 37.5000.
                        drWK("Amount") = FormatNumber(drWK("Charge_Value") * drWK("UnitPrice"), 4)
                        ' When the summed charge value is zero, the product would be zero. The row
                        ' keeps the view's AmountItem instead.
                        chkNull1 = drWK("Charge_Value") = 0
                        If chkNull1 Then
                            drWK("Amount") = drWK("AmountItem")
                        End If
                    End If
                Else
                    ' A view row with no matching grouped item also takes AmountItem as its
                    ' Amount.
                    drWK("Amount") = drWK("AmountItem")
                End If

                Seq = Seq + 1
            Next

            ' The edited rows are returned without AcceptChanges, so they still carry a Modified
            ' row state.
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on error, closing the connection opened at the start of the
            ' method.
            disconnectDB()
        End Try
    End Function
#End Region

End Class
