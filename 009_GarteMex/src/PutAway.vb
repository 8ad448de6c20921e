' Assigns a put-away Location_Alias to each order-item row of a caller-supplied table through
' ms_Location lookups. A Location_Alias already chosen in this run is reused while its reserved
' quantity plus the item's Total_Qty stays within its Max_Qty. When no kept alias fits, fnPutAway
' weights candidate zones against the item's configured zone conditions, with
' ZoneLocation_AssigneValue adding powers of ten, and searchLocationAlias_Zone picks an alias from
' the top-weighted zones. The fields _dtKeepAlias_Qty, _dtZone_Value and KeepLocation_Alias carry
' state between these methods, and AutoPutAway empties _dtZone_Value after each item so the next
' zone search restarts.
Imports System.Data.SqlClient
Imports WMS_SM_Formula


Public Class PutAway
    Inherits WMS_SM_Formula.DBType_SQLServer

    Enum enuOperation_Type
        SEACH
        ADDNEW
    End Enum

    Dim _listLocation As New List(Of String)
    Dim DictLocation As New Dictionary(Of String, Double)
    Dim _dtZone_Value As New DataTable

    ''' <summary>
    ''' Running reservation per alias (Location_Alias, Reserv_Qty, Max_Qty); as a field it keeps
    ''' rows across AutoPutAway calls on the same instance.
    ''' </summary>
    Dim _dtKeepAlias_Qty As New DataTable
    Dim _dtSeach_Location As New DataTable
    ''' <summary>
    ''' Quoted, comma-separated list of every alias picked by fnPutAway, e.g. 'A' then 'A','B',
    ''' handed to each ms_Location zone and alias search.
    ''' </summary>
    Dim KeepLocation_Alias As String = ""
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Loaded from custom settings at the start of AutoPutAway and passed to both alias searches in
    ''' searchLocationAlias_Zone.
    ''' </summary>
    Dim _USE_AUTOPUTAWAY_EMTRY_LOCATION As Boolean = False

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type


    End Sub
    ''' <summary>
    ''' Only this overload supplies rows to AutoPutAway; with the other, _dtSeach_Location stays an
    ''' empty table and AutoPutAway processes no rows.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal dtSeach_Location As DataTable)
        objStatus = Operation_Type

        _dtSeach_Location = dtSeach_Location


    End Sub


    ''' <summary>
    ''' Fills Location_Alias in place on each row of _dtSeach_Location, which needs Total_Qty,
    ''' OrderItem_Index and Location_Alias columns, and returns that same table.
    ''' </summary>
    Public Function AutoPutAway() As DataTable

        Try
            Dim objConfig As New config_CustomSetting

            _USE_AUTOPUTAWAY_EMTRY_LOCATION = objConfig.getConfig_Key_USE("USE_AUTOPUTAWAY_EMTRY_LOCATION")
            ' Columns are added only when missing, so a second call keeps the existing schema and
            ' any reservations left from the first.
            With _dtKeepAlias_Qty.Columns


                If .Contains("Location_Alias") = False Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Location_Alias", GetType(String)))
                End If
                If .Contains("Reserv_Qty") = False Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Reserv_Qty", GetType(Double)))
                End If
                If .Contains("Max_Qty") = False Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Max_Qty", GetType(Double)))
                End If
            End With

            Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim indx As Integer = 0
            Dim drsKeepLocation_Alias_Qty_AddNumber() As DataRow = Nothing
            Dim bolCheckUse_Alias As Boolean = False
    
            For Each drOrderItem As DataRow In _dtSeach_Location.Rows
                ' Aliases already full drop out before each item, e.g. Reserv_Qty 10 with Max_Qty
                ' 10 is not kept.
                Dim drsKeepLocation_Alias_Qty() As DataRow = _dtKeepAlias_Qty.Select("Reserv_Qty < Max_Qty")
              

                Dim dtKeepLocation_Alias_Qty As New DataTable
                dtKeepLocation_Alias_Qty = _dtKeepAlias_Qty.Clone
                For Each dr As DataRow In drsKeepLocation_Alias_Qty
                    dtKeepLocation_Alias_Qty.Rows.Add(dr.ItemArray)
                Next
                ' The kept rows were copied by ItemArray into the clone first, so clearing the old
                ' table here loses nothing.
                _dtKeepAlias_Qty.Rows.Clear()
                _dtKeepAlias_Qty = dtKeepLocation_Alias_Qty
              
                Dim indx_ As Integer = 0
                bolCheckUse_Alias = False
                For indx_ = 0 To _dtKeepAlias_Qty.Rows.Count - 1
                    bolCheckUse_Alias = False
                    Dim Reserv_Qty As Double = 0
                    Dim Max_Qty As Double = 0
                    ' Val yields 0 for empty or non-numeric text, so such an item fits any kept
                    ' alias with room.
                    Dim Total_Qty As Double = Val(drOrderItem("Total_Qty").ToString)
                    Max_Qty = Val(_dtKeepAlias_Qty.Rows(indx_)("Max_Qty").ToString)
                    Reserv_Qty = Val(_dtKeepAlias_Qty.Rows(indx_)("Reserv_Qty").ToString)
                    Total_Qty += Reserv_Qty
                    ' Example: item 5 against alias A at 8 of 10 gives 13 and is skipped; alias B
                    ' at 2 of 10 gives 7, so B is assigned and its Reserv_Qty becomes 7.
                    If Max_Qty >= Total_Qty Then
                        drOrderItem("Location_Alias") = _dtKeepAlias_Qty.Rows(indx_)("Location_Alias").ToString
                        ' Every kept row for the same alias gets the quantity added, not only the
                        ' row that was tested.
                        drsKeepLocation_Alias_Qty_AddNumber = _dtKeepAlias_Qty.Select("Location_Alias='" & _dtKeepAlias_Qty.Rows(indx_)("Location_Alias").ToString & "'")

                        For i_zone As Integer = 1 To drsKeepLocation_Alias_Qty_AddNumber.Length
                            drsKeepLocation_Alias_Qty_AddNumber(i_zone - 1)("Reserv_Qty") += Val(drOrderItem("Total_Qty").ToString)
                        Next
                        bolCheckUse_Alias = True
                        Exit For
                    Else
                        Continue For
                    End If
                Next

                If bolCheckUse_Alias = True Then
                    Continue For
                End If

                ' Reached only when no kept alias has room; an empty result still produces a keep
                ' row below.
                drOrderItem("Location_Alias") = fnPutAway(drOrderItem("OrderItem_Index").ToString, Val(drOrderItem("Total_Qty").ToString)).ToString


                Dim drKeepLocation_Alias_Qty As DataRow = _dtKeepAlias_Qty.NewRow


                drKeepLocation_Alias_Qty("Location_Alias") = drOrderItem("Location_Alias").ToString

                drKeepLocation_Alias_Qty("Reserv_Qty") = Val(drOrderItem("Total_Qty").ToString)
                ' Capacity comes from ms_Location for the new alias and the item's quantity
                ' becomes its first reservation.
                drKeepLocation_Alias_Qty("Max_Qty") = objLocation.SearchMaxQty_LocationAlias(drOrderItem("Location_Alias").ToString)
                _dtKeepAlias_Qty.Rows.Add(drKeepLocation_Alias_Qty)


                ' Empty aliases are not appended, so the list never holds ''.
                If KeepLocation_Alias = "" Then

                    If drOrderItem("Location_Alias").ToString <> "" Then
                        KeepLocation_Alias = KeepLocation_Alias & "'" & drOrderItem("Location_Alias").ToString & "'"
                    End If

                Else

                    If drOrderItem("Location_Alias").ToString <> "" Then
                        KeepLocation_Alias = KeepLocation_Alias & ","
                        KeepLocation_Alias = KeepLocation_Alias & "'" & drOrderItem("Location_Alias").ToString & "'"

                    End If

                End If
                indx = indx + 1


                ' searchLocationAlias_Zone may have left scoring rows here; clearing them makes
                ' the next fnPutAway start again at SearchZone_Location.
                If _dtZone_Value IsNot Nothing Then

                    _dtZone_Value.Rows.Clear()
                End If

            Next

            Return _dtSeach_Location
        Catch ex As Exception
            Throw ex

        End Try



    End Function
    ''' <summary>
    ''' Walks the configured zone conditions in order, building zone weights in _dtZone_Value, and
    ''' returns the alias chosen once the exponent row reaches 0, or an unfiltered search result if
    ''' that never happens.
    ''' </summary>
    Public Function fnPutAway(ByVal OrderItem_Index As String, ByVal dblQty As Double) As String
        Try

            Dim strKeepLocation_Alias As String = ""

            Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            objLocation.SearchData_Config("")


            Dim dt As New DataTable

            dt = objLocation.GetDataTable


            ' Exponent for the weight of the next condition value; it starts at the config row
            ' count minus one and drops by one per value, not per config row.
            Dim row As Integer = dt.Rows.Count - 1
            Dim indx_DT As Integer = 0

            Dim strWhereZone_Condition_Index As String = " "

            Dim listZone_Condition_NameIndex As New List(Of String)

            For Each dr As DataRow In dt.Rows
                Dim TableName As String = dr.Item("TableName").ToString.Trim
                Dim strZone_Condition_Index As String = dr.Item("ZoneCondition_Name").ToString.Trim
                Dim strKey_Index As String = dr.Item("ZoneTable_Name").ToString.Trim
           

                Dim dtZoneCondition_Value As New DataTable
                Dim objGetOrderItem_Index As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                ' Fetches this order item's own values for the current condition column; each
                ' value is handled separately below.
                objGetOrderItem_Index.SearchData_OrderItem(OrderItem_Index, strZone_Condition_Index)

                dtZoneCondition_Value = objGetOrderItem_Index.GetDataTable

                For Each dr1 As DataRow In dtZoneCondition_Value.Rows

                    Dim Value As String = dr1(0).ToString.Trim

                
                    ' Single quotes in the value are doubled, so X'Y gives <condition> in ('X''Y'
                    ' ,'-1'), which also matches rows holding -1.
                    strWhereZone_Condition_Index = strZone_Condition_Index & " in ('" & Value.Replace("'", "''") & "' ,'-1')"
                    Dim objSearch As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                    ' The first value seen builds the zone list with its Value column; later
                    ' values only adjust or remove zones in it.
                    If _dtZone_Value.Rows.Count = 0 Then

                        objSearch.SearchZone_Location(strZone_Condition_Index, strWhereZone_Condition_Index, dblQty, row, KeepLocation_Alias)
                        _dtZone_Value = objSearch.GetDataTable
                    Else
                        ZoneLocation_AssigneValue(strKey_Index, strZone_Condition_Index, strWhereZone_Condition_Index, dblQty, row)

                        ' Example with three config rows of one value each: the first builds the
                        ' list at exponent 2, the second adds 10, the third adds 1 and then
                        ' selects at row 0.
                        If row = 0 Then

                            Dim maxValue As Double = _dtZone_Value.Compute("Max(Value)", "Zone_Index <> ''")
                            Dim drsZone_Index() As DataRow = _dtZone_Value.Select("Value='" & maxValue & "'")
                            Dim dtLastZone_Index As New DataTable
                            dtLastZone_Index = _dtZone_Value.Clone

                            ' No zone carries the top Value, so the still-empty alias is returned
                            ' without any alias search.
                            If drsZone_Index.Length = 0 Then
                                Return strKeepLocation_Alias
                            End If

                            ' Joins the tied zones as ('Z1','Z2') for use as an IN list.
                            Dim strConditionZone_Indexs As String = "('"
                            For indx As Integer = 1 To drsZone_Index.Length
                                strConditionZone_Indexs = strConditionZone_Indexs & drsZone_Index(indx - 1).Item("Zone_Index")

                                If indx <> drsZone_Index.Length Then
                                    strConditionZone_Indexs = strConditionZone_Indexs & "','"
                                Else
                                    strConditionZone_Indexs = strConditionZone_Indexs & "')"

                                End If
                            Next
                            strKeepLocation_Alias = searchLocationAlias_Zone(strConditionZone_Indexs, dblQty).ToString

                            Return strKeepLocation_Alias
                        End If
                    End If
                    row = row - 1


                Next

            Next


            ' Reached when the exponent never hit 0, e.g. the item had no values for some
            ' condition; the search then runs with no zone list.
            If strKeepLocation_Alias = "" Then

                strKeepLocation_Alias = searchLocationAlias_Zone("", dblQty).ToString

            End If

            Return strKeepLocation_Alias
        Catch ex As Exception
            Throw ex

        End Try

    End Function


    ''' <summary>
    ''' Adds 10 ^ intPower to the Value of each zone that still satisfies the condition and drops
    ''' every other zone from _dtZone_Value.
    ''' </summary>
    Private Sub ZoneLocation_AssigneValue(ByVal TableName As String, ByVal strZone_Condition_Index As String, ByVal strWhereZone_Condition_Index As String, ByVal dbQty As Double, ByVal intPower As Integer)
        Try

            Dim indx As Integer = 0
            Dim Number As Integer = (10 ^ intPower) * 1


            Dim strZone_Index As String = ""
            Dim objSearch As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            Dim dtZone_Value As New DataTable
            ' Iterates a copy because the Else branch replaces _dtZone_Value while the loop is
            ' running.
            dtZone_Value = _dtZone_Value.Copy


            For Each dr As DataRow In dtZone_Value.Rows

                strZone_Index = dr("Zone_Index")

                indx = Val(dr("Value").ToString)

                ' Example with intPower 1: a zone at Value 100 that passes becomes 110; ones that
                ' fail vanish and cannot win in fnPutAway.
                If objSearch.SearchZone_Index(strZone_Index, TableName, strZone_Condition_Index, strWhereZone_Condition_Index, dbQty, KeepLocation_Alias) = True Then
                    Number = (10 ^ intPower) * 1
                    For Each drValue As DataRow In _dtZone_Value.Select("Zone_Index='" & strZone_Index & "'")
                        drValue("Value") = Number + indx
                    Next

                Else

                    ' Rebuilds the table from all rows of the other zones, leaving no row for the
                    ' failing zone.
                    Dim drsZone_Index() As DataRow = _dtZone_Value.Select("Zone_Index<>'" & strZone_Index & "'")

                    Dim dte As New DataTable

                    dte = _dtZone_Value.Clone
                    For Each drZone As DataRow In drsZone_Index
                        dte.ImportRow(drZone)
                    Next
                    dte.AcceptChanges()
                    _dtZone_Value.Rows.Clear()
                    _dtZone_Value.AcceptChanges()
                    _dtZone_Value = dte
                    _dtZone_Value.AcceptChanges()

                End If

            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the alias for the given zone IN list, or for no zone filter when it is empty; the
    ''' scored path also overwrites _dtZone_Value with its result rows.
    ''' </summary>
    Private Function searchLocationAlias_Zone(ByVal strConditionZone_Indexs As String, ByVal dblQty As Double) As String
        Try
            Dim strLocationAlias As String = ""
            Dim objSearch As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
            Dim dt As New DataTable
            ' When the zones have no score, the unscored search result is returned directly and
            ' _dtZone_Value is left as it was.
            If objSearch.CheckScore_Zone(strConditionZone_Indexs, dblQty) = False Then

                Return objSearch.SearchLocationAlias_ZoneNoScore(strConditionZone_Indexs, dblQty, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION)
            Else
                objSearch.SelectScore_Zone(strConditionZone_Indexs, dblQty, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION)
                ' Only the first returned row is used; an empty result yields an empty alias,
                ' which AutoPutAway still records.
                _dtZone_Value = objSearch.GetDataTable
                If _dtZone_Value.Rows.Count = 0 Then
                    strLocationAlias = ""
                Else
                    strLocationAlias = _dtZone_Value.Rows(0).Item("Location_Alias").ToString

                End If

                Return strLocationAlias


            End If

            

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
