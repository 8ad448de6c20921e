' Picks a storage location for a pallet by scoring zones against configured conditions, then asks
' the data layer for a location inside the best-scoring zones. Each row returned by
' SearchData_Config is one zone condition, weighted by a descending power of ten. Scores build up
' in _dtZone_Value over the loop and are read only once the weight reaches its last step.
' AutoPutAway_SingleLocation handles one tag and reserves the location it picks. AutoPutAway walks
' a table of order items, packing each into an already chosen location while it fits and otherwise
' calling fnPutAway. KeepLocation_Alias and _dtZone_Value are instance state shared by all of
' these, so the order and number of calls on one instance change the results.
Imports WMS_SM_Formula
Public Class PutAway_Pallet
    Dim _listLocation As New List(Of String)
    Dim DictLocation As New Dictionary(Of String, Double)
    ''' <summary>
    ''' Zone scoreboard with Zone_Index and Value columns. The first condition fills it through
    ''' SearchZone_Location, and each later condition adds to or drops rows through
    ''' ZoneLocation_AssigneValue. Only AutoPutAway clears it, so the single-location calls reuse
    ''' whatever an earlier call left here.
    ''' </summary>
    Dim _dtZone_Value As New DataTable
    ''' <summary>
    ''' Locations already handed out during one AutoPutAway run, with the quantity packed into each
    ''' (Reserv_Qty) and its capacity (Max_Qty). The columns are added on demand in AutoPutAway.
    ''' </summary>
    Dim _dtKeepAlias_Qty As New DataTable
    ''' <summary>
    ''' Must carry Total_Qty, OrderItem_Index and Location_Alias columns for AutoPutAway, which
    ''' writes the chosen alias back into each row.
    ''' </summary>
    Dim _dtSeach_Location As New DataTable 'เอาค่าของ Location วิ่งระบบเดียวกัน
    ''' <summary>
    ''' Comma-separated list of single-quoted, quote-escaped aliases, for example 'A01','B02'. It is
    ''' passed as text to every data-layer search and scoring call.
    ''' </summary>
    Dim KeepLocation_Alias As String = ""
    ''' <summary>
    ''' Reloaded from config at the start of each public entry point except fnPutAway.
    ''' searchLocationAlias_Zone forces it to True on a redraw, and that value stays on the instance
    ''' until the next reload.
    ''' </summary>
    Dim _USE_AUTOPUTAWAY_EMTRY_LOCATION As Boolean = False
    ''' <summary>
    ''' Holds the result of the first AutoPutAway_SingleLocation overload. Because it is a field, a
    ''' later call on the same instance starts with the previous alias, and the fallback search runs
    ''' only while it is empty.
    ''' </summary>
    Dim _Location_Alias As String = ""
    Dim _IsLoading As Boolean = False
    Dim _SKU_INDEX As String = ""
    Dim objStatus As enuOperation_Type

    ''' <summary>
    ''' Stores the operation type only, which leaves _dtSeach_Location as an empty table, so
    ''' AutoPutAway then returns no rows.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Supplies the table that AutoPutAway fills in place and returns.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal dtDataPutAway As DataTable)
        objStatus = Operation_Type
        _dtSeach_Location = dtDataPutAway
    End Sub

    Dim _dblQty As Double = 0
    Dim _dblWeight As Double = 0
    Dim _dblVolume As Double = 0
    Dim _Customer_Index As String = ""
    Dim _ProductType_Index As String = ""
    Dim _DocumentType_Index As String = ""
    Dim _ItemStatus_Index As String = ""
    Dim _Package_Index As String = ""
    ''' <summary>
    ''' Returns the alias chosen for one tag and reserves it with quantity 1, or returns "" when
    ''' nothing is found. It first tries the plot lookup when empty-location mode is off, then falls
    ''' back to zone scoring, and then to an unrestricted search.
    ''' </summary>
    Public Function AutoPutAway_SingleLocation(ByVal Tag_No As String, ByVal Customer_Index As String, ByVal ProductType_Index As String,
                                   ByVal desDocumentType_Index As String, ByVal desItemStatus_Index As String, ByVal Plot As String,
                                    ByVal dblQty As Double, ByVal dblWeight As Double, ByVal dblVolume As Double,
                                    ByVal IsReDraw As Boolean,
                                    ByVal OldLocation_Alias As String) As String
        Try
            _dblQty = dblQty
            _dblWeight = dblWeight
            _dblVolume = dblVolume

            _Customer_Index = Customer_Index
            _ProductType_Index = ProductType_Index
            _DocumentType_Index = desDocumentType_Index
            _ItemStatus_Index = desItemStatus_Index

            Dim objConfig As New WMS_SM_Formula.config_CustomSetting
            ' The flag decides both whether the plot shortcut below is tried and what the
            ' data-layer searches are told.
            _USE_AUTOPUTAWAY_EMTRY_LOCATION = objConfig.getConfig_Key_USE("USE_AUTOPUTAWAY_EMTRY_LOCATION")
            Dim Where_Other As String = objConfig.GetOther_Where("CUSTOM", "")
            Dim AutoPalleteSingleLocation() As String
            Dim objPutAway As New Datalayer_PutAway
            ' On a redraw, the old location is passed to the searches as a quoted literal, with
            ' embedded quotes doubled (O'Hara becomes 'O''Hara').
            If IsReDraw = True Then
                If OldLocation_Alias = "" Then
                    KeepLocation_Alias = "''"
                End If
                KeepLocation_Alias = "'" & Replace(OldLocation_Alias, "'", "''") & "'"
            End If
            If _USE_AUTOPUTAWAY_EMTRY_LOCATION = False Then 'ไม่เปิด
                AutoPalleteSingleLocation = objPutAway.getNumLocation_Plot(Plot, _dblQty, KeepLocation_Alias) '(Location_Alias,MSLocation_Index)
                ' The plot lookup answers through element 2: "NOLOCATION" ends the call with "",
                ' any other non-empty value is reserved and returned, and "" falls through to zone
                ' scoring.
                If AutoPalleteSingleLocation(2) <> "" Then
                    If AutoPalleteSingleLocation(2) = "NOLOCATION" Then
                        Return ""
                    Else
                        Dim objPutAway_Reserve As New Datalayer_PutAway
                        objPutAway_Reserve.Reserve_Location(Datalayer_PutAway.enuOperation_Type.ADD, Tag_No, AutoPalleteSingleLocation(2), 1)
                        Return AutoPalleteSingleLocation(2)
                    End If
                End If
            End If
            Dim dt As New DataTable

            Dim obj As New Datalayer_PutAway
            obj.SearchData_Config("")
            dt = New DataTable
            dt = obj.GetDataTable()
            ' Starting weight: with three condition rows it is 2, so the conditions weigh 100, 10
            ' and 1 in turn. It drops by one per row at the end of the loop.
            Dim intPower As Integer = dt.Rows.Count - 1
            Dim StrData As String = ""
            Dim WhereItem As String = " "
            For Each Row As DataRow In dt.Rows
                Dim strTableName As String = Row("TableName").ToString.Trim
                Dim ZoneIndexName As String = Row("ZoneCondition_Name").ToString.Trim
                Dim ConditionTableName As String = Row("ZoneTable_Name").ToString.Trim
                Select Case ZoneIndexName.ToUpper
                    Case "CUSTOMER_INDEX"
                        StrData = _Customer_Index
                    Case "PRODUCTTYPE_INDEX"
                        StrData = _ProductType_Index
                    Case "DOCUMENTTYPE_INDEX"
                        StrData = _DocumentType_Index
                    Case "ITEMSTATUS_INDEX"
                        StrData = _ItemStatus_Index
                End Select
                ' Builds a filter that matches either this item's value or the '-1' row, for
                ' example Customer_Index in ('C1' ,'-1'). StrData keeps the previous value when
                ' the condition name matches none of the four cases.
                WhereItem = ZoneIndexName & " in ('" & Replace(StrData, "'", "''") & "' ,'-1')" 'Where หายกระจาย
                Dim objPut As New Datalayer_PutAway

                ' The first condition, or any later one reached while the scoreboard is still
                ' empty, loads candidate zones. Later conditions rescore the zones already loaded.
                If _dtZone_Value.Rows.Count = 0 Then
                    objPut.SearchZone_Location(ZoneIndexName, WhereItem, _dblQty, intPower, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION, Where_Other, IsReDraw) 'คำสั่งที่1
                    _dtZone_Value = objPut.GetDataTable
                Else
                    ZoneLocation_AssigneValue(ConditionTableName, ZoneIndexName, WhereItem, _dblQty, intPower)

                    ' Zones are chosen only at the last weight. With a single condition row, the
                    ' first pass loads the table without choosing, and the empty-zone fallback
                    ' after the loop decides instead.
                    If intPower <= 0 Then
                        ' Ties are kept: the Select returns every row at the maximum, so for
                        ' scores 111, 111 and 101 two zones go forward.
                        Dim Max As Double = _dtZone_Value.Compute("Max(Value)", "Zone_Index <> ''") 'เอาค่ามากสุด
                        Dim RowMax() As DataRow = _dtZone_Value.Select("Value='" & Max & "'") '''''ดึงข้อมูล

                        Dim _dtResult_MaxValue As New DataTable

                        _dtResult_MaxValue = _dtZone_Value.Clone
                        ' When no row holds the maximum, an unrestricted search runs here. The
                        ' IN-list search below still runs afterwards and its result replaces this
                        ' one.
                        If RowMax.Length = 0 Then

                            _Location_Alias = searchLocationAlias_Zone("", _dblQty, Where_Other, IsReDraw, False).ToString
                        End If

                        ' Joins the winning zones into a SQL IN list, for example Z1 and Z2 give
                        ' ('Z1','Z2').
                        Dim strZone_Indexs As String = "('"
                        Dim intloop As Integer = 0
                        For intloop = 1 To RowMax.Length

                            strZone_Indexs = strZone_Indexs & RowMax(intloop - 1).Item("Zone_Index")
                            If intloop <> RowMax.Length Then
                                strZone_Indexs = strZone_Indexs & "','"
                            Else
                                strZone_Indexs = strZone_Indexs & "')"
                            End If

                        Next
                        _Location_Alias = searchLocationAlias_Zone(strZone_Indexs, _dblQty, Where_Other, IsReDraw, False).ToString 'คำสั่งที่2 
                    End If
                End If
                intPower -= 1
            Next
            ' Last resort: a search with no zone list, used when scoring produced no alias.
            If _Location_Alias = "" Then
                _Location_Alias = searchLocationAlias_Zone("", _dblQty, Where_Other, IsReDraw, False).ToString 'คำสั่งที่3
            End If
            ' Only a found location is reserved. Reservation always uses quantity 1 for the tag.
            If _Location_Alias <> "" Then
                Dim objPutAway_Reserve As New Datalayer_PutAway
                objPutAway_Reserve.Reserve_Location(Datalayer_PutAway.enuOperation_Type.ADD, Tag_No, _Location_Alias, 1)
            End If
            Return _Location_Alias
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Same flow as the overload above, but it passes SKU_Index to the plot lookup. It keeps the
    ''' result in a local, so nothing carries over between calls on that value.
    ''' </summary>
    Public Function AutoPutAway_SingleLocation(ByVal Tag_No As String, ByVal Customer_Index As String, ByVal ProductType_Index As String,
                                   ByVal desDocumentType_Index As String, ByVal desItemStatus_Index As String, ByVal Plot As String,
                                    ByVal dblQty As Double, ByVal dblWeight As Double, ByVal dblVolume As Double,
                                    ByVal IsReDraw As Boolean,
                                    ByVal OldLocation_Alias As String,
                                    ByVal SKU_Index As String) As String
        Try
            ' A local, unlike _Location_Alias in the other overload, so each call starts from "".
            Dim strLocation_Alias As String = ""
            _dblQty = dblQty
            _dblWeight = dblWeight
            _dblVolume = dblVolume

            _Customer_Index = Customer_Index
            _ProductType_Index = ProductType_Index
            _DocumentType_Index = desDocumentType_Index
            _ItemStatus_Index = desItemStatus_Index
            _SKU_INDEX = SKU_Index

            Dim objConfig As New WMS_SM_Formula.config_CustomSetting
            _USE_AUTOPUTAWAY_EMTRY_LOCATION = objConfig.getConfig_Key_USE("USE_AUTOPUTAWAY_EMTRY_LOCATION")
            Dim Where_Other As String = objConfig.GetOther_Where("CUSTOM", "")
            Dim AutoPalleteSingleLocation() As String
            Dim objPutAway As New Datalayer_PutAway
            If IsReDraw = True Then
                If OldLocation_Alias = "" Then
                    KeepLocation_Alias = "''"
                End If
                KeepLocation_Alias = "'" & Replace(OldLocation_Alias, "'", "''") & "'"
            End If
            If _USE_AUTOPUTAWAY_EMTRY_LOCATION = False Then 'ไม่เปิด
                ' Element 2 is read the same way as in the other overload.
                AutoPalleteSingleLocation = objPutAway.getNumLocation_Plot(Plot, _dblQty, KeepLocation_Alias, _SKU_INDEX) '(Location_Alias,MSLocation_Index)
                If AutoPalleteSingleLocation(2) <> "" Then
                    If AutoPalleteSingleLocation(2) = "NOLOCATION" Then
                        Return ""
                    Else
                        Dim objPutAway_Reserve As New Datalayer_PutAway
                        objPutAway_Reserve.Reserve_Location(Datalayer_PutAway.enuOperation_Type.ADD, Tag_No, AutoPalleteSingleLocation(2), 1)
                        Return AutoPalleteSingleLocation(2)
                    End If

                End If
            End If
            Dim dt As New DataTable

            Dim obj As New Datalayer_PutAway
            obj.SearchData_Config("")
            dt = New DataTable
            dt = obj.GetDataTable()
            Dim intPower As Integer = dt.Rows.Count - 1
            Dim StrData As String = ""
            Dim WhereItem As String = " "
            For Each Row As DataRow In dt.Rows
                Dim strTableName As String = Row("TableName").ToString.Trim
                Dim ZoneIndexName As String = Row("ZoneCondition_Name").ToString.Trim
                Dim ConditionTableName As String = Row("ZoneTable_Name").ToString.Trim
                Select Case ZoneIndexName.ToUpper
                    Case "CUSTOMER_INDEX"
                        StrData = _Customer_Index
                    Case "PRODUCTTYPE_INDEX"
                        StrData = _ProductType_Index
                    Case "DOCUMENTTYPE_INDEX"
                        StrData = _DocumentType_Index
                    Case "ITEMSTATUS_INDEX"
                        StrData = _ItemStatus_Index
                End Select
                WhereItem = ZoneIndexName & " in ('" & Replace(StrData, "'", "''") & "' ,'-1')" 'Where หายกระจาย
                Dim objPut As New Datalayer_PutAway

                If _dtZone_Value.Rows.Count = 0 Then
                    objPut.SearchZone_Location(ZoneIndexName, WhereItem, _dblQty, intPower, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION, Where_Other, IsReDraw) 'คำสั่งที่1
                    _dtZone_Value = objPut.GetDataTable
                Else

                    ZoneLocation_AssigneValue(ConditionTableName, ZoneIndexName, WhereItem, _dblQty, intPower)

                    If intPower <= 0 Then
                        Dim Max As Double = _dtZone_Value.Compute("Max(Value)", "Zone_Index <> ''") 'เอาค่ามากสุด
                        Dim RowMax() As DataRow = _dtZone_Value.Select("Value='" & Max & "'") '''''ดึงข้อมูล

                        Dim _dtResult_MaxValue As New DataTable

                        _dtResult_MaxValue = _dtZone_Value.Clone
                        ' When no row holds the maximum, this result is overwritten by the IN-list
                        ' search just below.
                        If RowMax.Length = 0 Then
                            strLocation_Alias = searchLocationAlias_Zone("", _dblQty, Where_Other, IsReDraw, False).ToString
                        End If

                        Dim strZone_Indexs As String = "('"
                        Dim intloop As Integer = 0
                        For intloop = 1 To RowMax.Length

                            strZone_Indexs = strZone_Indexs & RowMax(intloop - 1).Item("Zone_Index")
                            If intloop <> RowMax.Length Then
                                strZone_Indexs = strZone_Indexs & "','"
                            Else
                                strZone_Indexs = strZone_Indexs & "')"
                            End If

                        Next
                        strLocation_Alias = searchLocationAlias_Zone(strZone_Indexs, _dblQty, Where_Other, IsReDraw, False).ToString 'คำสั่งที่2 
                    End If
                End If
                intPower -= 1
            Next
            ' Fallback search without a zone restriction, used when the scoring loop left no
            ' alias.
            If strLocation_Alias = "" Then
                strLocation_Alias = searchLocationAlias_Zone("", _dblQty, Where_Other, IsReDraw, False).ToString 'คำสั่งที่3
            End If
            If strLocation_Alias <> "" Then
                Dim objPutAway_Reserve As New Datalayer_PutAway
                objPutAway_Reserve.Reserve_Location(Datalayer_PutAway.enuOperation_Type.ADD, Tag_No, strLocation_Alias, 1)
            End If
            Return strLocation_Alias
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Assigns a location to every row of _dtSeach_Location in order, first-fit. A row goes to the
    ''' first location picked earlier in this run whose capacity still covers it. Otherwise it gets
    ''' a new location from fnPutAway, which is then tracked for the rows that follow.
    ''' </summary>
    Public Function AutoPutAway() As DataTable
        Try
            Dim objConfig As New WMS_SM_Formula.config_CustomSetting
            _USE_AUTOPUTAWAY_EMTRY_LOCATION = objConfig.getConfig_Key_USE("USE_AUTOPUTAWAY_EMTRY_LOCATION")
            Dim Where_Other As String = objConfig.GetOther_Where("CUSTOM", "")

            ' Columns are added only if missing, so calling again on the same instance keeps the
            ' tracking table and its rows.
            With _dtKeepAlias_Qty.Columns
                If Not .Contains("Location_Alias") Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Location_Alias", GetType(String)))
                End If
                If Not .Contains("Reserv_Qty") Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Reserv_Qty", GetType(Double)))
                End If

                If Not .Contains("Max_Qty") Then
                    _dtKeepAlias_Qty.Columns.Add(New DataColumn("Max_Qty", GetType(Double)))
                End If
            End With

            Dim obj As New Datalayer_PutAway
            Dim intLoop As Integer = 0
            Dim SearchAllDataByCheckQty() As DataRow = Nothing
            Dim IsNewLocation As Boolean = False
            For Each Row As DataRow In _dtSeach_Location.Rows
                ' Drops locations that are already full before each row, by rebuilding the table
                ' from rows with Reserv_Qty below Max_Qty. A location whose first load already met
                ' or exceeded its capacity disappears on the next row.
                SearchAllDataByCheckQty = _dtKeepAlias_Qty.Select("Reserv_Qty < Max_Qty") 'ดึงข้อมูลเอาค่า Resolv_Qty น้อยกว่า Max_Qty
                Dim _dt As New DataTable
                _dt = _dtKeepAlias_Qty.Clone
                For Each ItemRow In SearchAllDataByCheckQty
                    _dt.Rows.Add(ItemRow.ItemArray)
                Next
                _dtKeepAlias_Qty.Rows.Clear()
                _dtKeepAlias_Qty = _dt
                Dim intLoop_Row As Integer = 0
                IsNewLocation = False
                For intLoop_Row = 0 To _dtKeepAlias_Qty.Rows.Count - 1
                    IsNewLocation = False
                    Dim Resolv_Qty As Double = 0
                    Dim Max_Qty As Double = 0
                    ' Val turns blank or non-numeric text into 0, so such a row fits anywhere that
                    ' is not yet full.
                    Dim Total_Qty As Double = Val(Row("Total_Qty").ToString) 'จำนวนที่จะเดิน
                    Max_Qty = Val(_dtKeepAlias_Qty.Rows(intLoop_Row)("Max_Qty").ToString)
                    Resolv_Qty = Val(_dtKeepAlias_Qty.Rows(intLoop_Row)("Reserv_Qty").ToString)
                    Total_Qty = Total_Qty + Resolv_Qty
                    ' Fit test. For example, Max_Qty 100 with Reserv_Qty 60 accepts Total_Qty 30
                    ' (90 ≤ 100), and the location then holds 90. A following 20 would need 110,
                    ' so the next location is tried.
                    If Max_Qty >= Total_Qty Then
                        Row("Location_Alias") = _dtKeepAlias_Qty.Rows(intLoop_Row)("Location_Alias").ToString
                        ' Updates every tracking row with that alias, so the reserved quantity
                        ' stays consistent if the alias appears more than once.
                        Dim RowFind() As DataRow = _dtKeepAlias_Qty.Select("Location_Alias='" & _dtKeepAlias_Qty.Rows(intLoop_Row)("Location_Alias").ToString & "'")
                        Dim intLoop_Find As Integer = 0
                        For intLoop_Find = 1 To RowFind.Length
                            RowFind(intLoop_Find - 1)("Reserv_Qty") = RowFind(intLoop_Find - 1)("Reserv_Qty") + Val(Row("Total_Qty").ToString)
                        Next
                        IsNewLocation = True
                        Exit For
                    Else
                        Continue For
                    End If

                Next
                ' Rows that did not fit any tracked location get a fresh search. That new location
                ' is tracked with this row's quantity as its first reservation.
                If IsNewLocation = True Then

                Else
                    Row("Location_Alias") = fnPutAway(Row("OrderItem_Index").ToString, Val(Row("Total_Qty").ToString), Where_Other).ToString
                    Dim Row_Add As DataRow = _dtKeepAlias_Qty.NewRow
                    Row_Add("Location_Alias") = Row("Location_Alias").ToString
                    Row_Add("Reserv_Qty") = Val(Row("Total_Qty").ToString)
                    ' Capacity comes from the data layer for the new alias and bounds later
                    ' first-fit packing.
                    Row_Add("Max_Qty") = obj.SearchMaxQty_LocationAlias(Row("Location_Alias").ToString)
                    _dtKeepAlias_Qty.Rows.Add(Row_Add)
                    ' Appends the new alias to the quoted list passed to later searches. The first
                    ' alias has no leading comma, and empty results are not added.
                    If KeepLocation_Alias = "" Then
                        If Row("Location_Alias").ToString <> "" Then
                            KeepLocation_Alias = KeepLocation_Alias & "'" & Row("Location_Alias").ToString.Replace("'", "''") & "'"
                        End If
                    Else
                        If Row("Location_Alias").ToString <> "" Then
                            KeepLocation_Alias = KeepLocation_Alias & ","
                            KeepLocation_Alias = KeepLocation_Alias & "'" & Row("Location_Alias").ToString.Replace("'", "''") & "'"
                        End If
                    End If
                    intLoop += 1
                    ' Clears the scores so the next fnPutAway call rescores from scratch instead
                    ' of reusing this item's zones.
                    If Not _dtZone_Value Is Nothing Then
                        _dtZone_Value.Rows.Clear()
                    End If
                End If
            Next
            Return _dtSeach_Location
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Scores zones from the order item's own stored values, one lookup per condition, and returns
    ''' a location alias, or "" if none is found. Unlike the single-location path, it reserves
    ''' nothing and asks the search with pIsMix_Plot True. pstrPicking_MsLocation carries the CUSTOM
    ''' where-text from the caller.
    ''' </summary>
    Public Function fnPutAway(ByVal OrderItem_Index As String, ByVal dblQty As Double, ByVal pstrPicking_MsLocation As String) As String
        Try
            Dim strLocation_Alias As String = ""
            Dim obj As New Datalayer_PutAway

            obj.SearchData_Config("")
            Dim dt As New DataTable
            dt = obj.GetDataTable()
            ' The weight here drops once per value returned for the item, not once per condition
            ' row. A condition with several values uses up several weights, and one with none uses
            ' up none.
            Dim intPower As Integer = dt.Rows.Count - 1

            Dim intLoop As Integer = 0
            Dim WhereItem As String = " "

            Dim Alllist As New List(Of String)
            For Each Row As DataRow In dt.Rows
                Dim strTableName As String = Row("TableName").ToString.Trim
                Dim ZoneIndexName As String = Row("ZoneCondition_Name").ToString.Trim
                Dim ConditionTableName As String = Row("ZoneTable_Name").ToString.Trim

                Dim drmasster_specialList As New DataTable
                Dim obj_specialList As New Datalayer_PutAway()
                ' Fetches the item's value for this condition name, read from column 0 of each
                ' returned row.
                obj_specialList.SearchData_OrderItem(OrderItem_Index, ZoneIndexName)
                drmasster_specialList = obj_specialList.GetDataTable
                For Each Row_Zone As DataRow In drmasster_specialList.Rows
                    Dim strData As String = Row_Zone(0).ToString.Trim
                    WhereItem = ZoneIndexName & " in ('" & strData.Replace("'", "''") & "' ,'-1')" 'Where หายกระจาย

                    Dim objPut As New Datalayer_PutAway

                    If _dtZone_Value.Rows.Count = 0 Then
                        objPut.SearchZone_Location(ZoneIndexName, WhereItem, dblQty, intPower, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION, pstrPicking_MsLocation, False) 'คำสั่งที่1
                        _dtZone_Value = objPut.GetDataTable
                    Else
                        ZoneLocation_AssigneValue(ConditionTableName, ZoneIndexName, WhereItem, dblQty, intPower)
                        ' Decides at exactly weight 0 and returns at once. If loading or rescoring
                        ' never happens at weight 0, the loop ends and the empty-zone fallback at
                        ' the bottom runs.
                        If intPower = 0 Then
                            Dim Max As Double = _dtZone_Value.Compute("Max(Value)", "Zone_Index <> ''") 'เอาค่ามากสุด
                            Dim RowMax() As DataRow = _dtZone_Value.Select("Value='" & Max & "'") '''''ดึงข้อมูล
                            Dim _dtResult_MaxValue As New DataTable
                            _dtResult_MaxValue = _dtZone_Value.Clone

                            ' No zone at the top score means no alias: the method returns "" at
                            ' once, without the fallback search.
                            If RowMax.Length = 0 Then
                                Return strLocation_Alias

                            End If

                            Dim strZone_Indexs As String = "('"
                            Dim intloop_Zone As Integer = 0
                            For intloop_Zone = 1 To RowMax.Length

                                strZone_Indexs = strZone_Indexs & RowMax(intloop_Zone - 1).Item("Zone_Index")
                                If intloop_Zone <> RowMax.Length Then
                                    strZone_Indexs = strZone_Indexs & "','"
                                Else
                                    strZone_Indexs = strZone_Indexs & "')"

                                End If

                            Next
                            ' Searches only inside the tied top zones, and the result is returned
                            ' directly even when it is "".
                            strLocation_Alias = searchLocationAlias_Zone(strZone_Indexs, dblQty, pstrPicking_MsLocation, False, True).ToString 'คำสั่งที่2
                            Return strLocation_Alias

                        End If


                    End If
                    intPower -= 1
                Next

            Next
            ' Reached when the loop finishes without deciding at weight 0. It searches without a
            ' zone list.
            If strLocation_Alias = "" Then
                strLocation_Alias = searchLocationAlias_Zone("", dblQty, pstrPicking_MsLocation, False, True).ToString

            End If
            Return strLocation_Alias
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Applies one condition to every zone on the scoreboard. A zone that matches has 10^intPower
    ''' added to its Value, and a zone that does not is removed. For example, a zone at 100 that
    ''' matches at weight 1 becomes 110, and at weight 0 becomes 111.
    ''' </summary>
    Private Sub ZoneLocation_AssigneValue(ByVal TableName As String, ByVal strZone_Condition_Index As String, ByVal strWhereZone_Condition_Index As String, ByVal dbQty As Double, ByVal intPower As Integer)
        Try
            Dim SumQty As Integer = 0
            ' Math.Pow returns a Double that is stored as an Integer: weight 2 gives 100, 1 gives
            ' 10, 0 gives 1.
            Dim intQty As Integer = Math.Pow(10, intPower) * 1
            Dim strZone_Index As String = ""
            Dim objPutaway As New Datalayer_PutAway
            Dim dt As New DataTable
            ' Loops over a snapshot because matching rows are rewritten and failing zones are cut
            ' from _dtZone_Value while the loop runs.
            dt = _dtZone_Value.Copy()
            For Each RowZone As DataRow In dt.Rows
                strZone_Index = RowZone("Zone_Index").ToString()
                SumQty = Val(RowZone("Value").ToString())
                ' Each zone gets a yes or no for this condition from the data layer, using the
                ' quoted alias list as well.
                If objPutaway.SearchZone_Index(strZone_Index, TableName, strZone_Condition_Index, strWhereZone_Condition_Index, dbQty, KeepLocation_Alias) = True Then
                    intQty = Math.Pow(10, intPower) * 1
                    ' The new score is the weight plus the Value read from the snapshot, written
                    ' to every live row for that zone.
                    For Each RowValue As DataRow In _dtZone_Value.Select("Zone_Index='" & strZone_Index & "'")
                        RowValue("Value") = intQty + SumQty
                    Next

                Else
                    ' Keeps every row except this zone and swaps in the rebuilt table, which
                    ' removes the zone from the scoreboard.
                    Dim RowDelet() As DataRow = _dtZone_Value.Select("Zone_Index<>'" & strZone_Index & "'")

                    Dim dtTemp As New DataTable
                    dtTemp = _dtZone_Value.Clone()
                    For Each RowKeep As DataRow In RowDelet
                        dtTemp.ImportRow(RowKeep)
                    Next
                    dtTemp.AcceptChanges()
                    _dtZone_Value.Rows.Clear()
                    _dtZone_Value.AcceptChanges()

                    _dtZone_Value = dtTemp
                    _dtZone_Value.AcceptChanges()
                End If

            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Finds one location alias, within the zone IN list when one is given. If the data layer
    ''' reports that the zones have no score, it uses the no-score search. Otherwise it takes the
    ''' first row of the scored search, or "" when that returns nothing.
    ''' </summary>
    Private Function searchLocationAlias_Zone(ByVal strConditionZone_Indexs As String, ByVal dblQty As Double, ByVal pstrPicking_MsLocation As String, ByVal pIsRedraw As Boolean, ByVal pIsMix_Plot As Boolean) As String
        Try
            Dim strLocationAlias As String = ""
            Dim objAuto As New Datalayer_PutAway
            Dim dt As New DataTable
            ' A redraw switches on empty-location mode for this search and all later calls until
            ' the flag is next reloaded from config.
            If pIsRedraw = True Then
                _USE_AUTOPUTAWAY_EMTRY_LOCATION = True
            End If
            If objAuto.CheckScore_Zone(strConditionZone_Indexs, dblQty, _USE_AUTOPUTAWAY_EMTRY_LOCATION, pstrPicking_MsLocation) = False Then
                Return objAuto.SearchLocationAlias_ZoneNoScore(strConditionZone_Indexs, dblQty, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION, pstrPicking_MsLocation, pIsMix_Plot)
            End If
            ' The ranking comes from the data layer; only the first row's Location_Alias is used.
            objAuto.SelectScore_Zone(strConditionZone_Indexs, dblQty, KeepLocation_Alias, _USE_AUTOPUTAWAY_EMTRY_LOCATION, pstrPicking_MsLocation, pIsMix_Plot)
            dt = objAuto.GetDataTable
            If dt.Rows.Count = 0 Then 'ดึงข้อมูลกรณี เจอ Location ว่าง
                strLocationAlias = ""
            Else
                strLocationAlias = dt.Rows(0)("Location_Alias").ToString()
            End If
            Return strLocationAlias
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' SEACH is the only value. The constructors store it in objStatus.
    ''' </summary>
    Public Enum enuOperation_Type
        SEACH
    End Enum
End Class
