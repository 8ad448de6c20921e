' Rebuilds the daily storage-charge balance table on a background worker thread. The DoWork
' handler loads one row per day into _dtDataSource. When the first document reference has
' Process_Id 2, it also loads a table keyed by day and order item and rolls each day's item
' figures into that day's row. Those figures are outbound amounts and, when _boolOnlyCalStockOut
' is set, brought-forward, inbound, balance and charge amounts. Charges come either from
' withdrawal records fetched for the indexes in _DtWithDrawOut or from the items' own charge
' columns, and items still inside the free-day window have that charge taken back out. Every RT
' figure is the larger of weight divided by 1000 and volume, rounded to four decimals.
Imports WMS_STD_CONFIGURATION.clsCheck_Condition
Imports BelvaLia_Datalayer
Imports WMS_STD_Master_Datalayer.svar_RENLARIA_PriceList_Transact
Imports WMS_STD_Master.W_Language
Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the worker thread and reads form fields filled before the worker starts
    ''' (_strCondition, _DtDocRefCharge, _DtWithDrawOut, the flags and the config row). It writes
    ''' its results into _dtDataSource and _dtDataSourceOrderItem rather than into e.Result.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            ' Sets this thread's culture, which decides how the dates concatenated into the filter
            ' strings below, and the FormatNumber output, are turned into text.
            Application.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Dim _BGW As System.ComponentModel.BackgroundWorker
            ' ReportProgress only works if the worker was created with WorkerReportsProgress
            ' enabled; otherwise it throws, and the Catch below shows the message.
            _BGW = TryCast(sender, System.ComponentModel.BackgroundWorker)
            _BGW.ReportProgress(1)

            ' Free-day threshold compared against Num_Day further down; CInt throws on a DBNull or
            ' non-numeric config value.
            Dim _FreeDay As Integer = CInt(_odrStorageCharge_Config.Item("FreeDay"))

            Dim _DTDataDailyBalance As New BelvaLia_Datalayer.svar_TransactionLocationBillingDaily

            Dim _Primarkeys_item() As DataColumn
            Dim NCurrentDay As Date
            Dim oDR_CurrDaily_Tmp As DataRow
            Dim oDR_CurrDaily As DataRow

            Dim _Total_Qty_Out As Double
            Dim _Weight_Out As Double
            Dim _Volume_Out As Double
            Dim _Pallet_Out As Double
            Dim _RT_Out As Double
            Dim _arrDr_Tmp() As DataRow
            Dim _oDrTmp() As DataRow
            Dim _DT_WithDraw_Out As DataTable
            Dim _DT2 As BelvaLia_Datalayer.svar_TransactionLocationBillingDaily
            Dim _str_SearchFilter As String
            Dim _oDR As DataRow
            Dim _oDRWithDraw As DataRow
            Dim _strOrderOROrderItem_Indexs As String

            ' With cross-docking ticked but no document references, the shared field itself is
            ' cleared, so the empty index list also stays in place after this run.
            If chkCrossdocking.Checked Then
                If _DtDocRefCharge.Rows.Count = 0 Then
                    _OrderOROrderItem_Indexs = ""
                End If
            End If
            _strOrderOROrderItem_Indexs = _OrderOROrderItem_Indexs
            If _DtDocRefCharge.Rows.Count > 0 Then
                ' For stock-in daily charging (Process_Id 2), unless only stock-out is being
                ' calculated, the day-level query is run without the order-item restriction.
                If _DtDocRefCharge.Rows(0)("Process_Id") = 2 Then  ' stockin daily
                    If _boolOnlyCalStockOut = False Then
                        _strOrderOROrderItem_Indexs = ""
                    End If
                End If
            End If

            _dtDataSource = Nothing
            _DTDataDailyBalance.getDataDailyBalance(_strCondition, CInt(_odrStorageCharge_Config.Item("FreeDay")), _boolPallet_Location, _strOrderOROrderItem_Indexs, False)
            _dtDataSource = _DTDataDailyBalance.DataTable

            _dtDataSource.PrimaryKey = New DataColumn() {_dtDataSource.Columns("add_Date")}

            If _dtDataSource.Rows.Count > 0 Then
                If _DtDocRefCharge.Rows.Count > 0 Then
                    If _DtDocRefCharge.Rows(0)("Process_Id") = 2 Then  ' stockin daily
                        ' This call passes the field _OrderOROrderItem_Indexs, not the local copy,
                        ' so the item rows stay limited to the chosen orders even when the day
                        ' query was not.
                        _DTDataDailyBalance.getDataDailyBalance(_strCondition, CInt(_odrStorageCharge_Config.Item("FreeDay")), _boolPallet_Location, _OrderOROrderItem_Indexs, True)
                        _dtDataSourceOrderItem = _DTDataDailyBalance.DataTable
                        ' With the key on date plus order item, each item has at most one row per
                        ' day. The SUM computes below therefore add up a single row, and
                        ' _arrDr_Tmp(0) is that same row.
                        _Primarkeys_item = New DataColumn() {_dtDataSourceOrderItem.Columns("add_Date"), _dtDataSourceOrderItem.Columns("OrderItem_Index")}
                        _dtDataSourceOrderItem.PrimaryKey = _Primarkeys_item
                        ' The RT columns are added only when the day query did not supply them,
                        ' because the loop below writes RT values into every day row.
                        If Not _dtDataSource.Columns.Contains("RT_BF") Then _dtDataSource.Columns.Add("RT_BF", GetType(Double))
                        If Not _dtDataSource.Columns.Contains("RT_In") Then _dtDataSource.Columns.Add("RT_In", GetType(Double))
                        If Not _dtDataSource.Columns.Contains("RT_Out") Then _dtDataSource.Columns.Add("RT_Out", GetType(Double))
                        If Not _dtDataSource.Columns.Contains("RT_Bal") Then _dtDataSource.Columns.Add("RT_Bal", GetType(Double))
                        If Not _dtDataSource.Columns.Contains("RT_Charge") Then _dtDataSource.Columns.Add("RT_Charge", GetType(Double))
                        NCurrentDay = CDate(_dtDataSource.Compute("max(add_date)", ""))
                        For Each oDR_CurrDaily_Tmp In _dtDataSource.Rows

                            oDR_CurrDaily = _dtDataSource.Rows.Find(oDR_CurrDaily_Tmp("add_date"))
                            oDR_CurrDaily.BeginEdit()

                            If _boolOnlyCalStockOut = True Then
                                oDR_CurrDaily.Item("Total_Qty_BF") = 0
                                oDR_CurrDaily.Item("Weight_BF") = 0
                                oDR_CurrDaily.Item("Volume_BF") = 0
                                oDR_CurrDaily.Item("Pallet_BF") = 0
                                oDR_CurrDaily.Item("RT_BF") = 0
                                oDR_CurrDaily.Item("Total_Qty_In") = 0
                                oDR_CurrDaily.Item("Weight_In") = 0
                                oDR_CurrDaily.Item("Volume_In") = 0
                                oDR_CurrDaily.Item("Pallet_In") = 0
                                oDR_CurrDaily.Item("RT_In") = 0
                                oDR_CurrDaily.Item("Total_Qty_Bal") = 0
                                oDR_CurrDaily.Item("Weight_Bal") = 0
                                oDR_CurrDaily.Item("Volume_Bal") = 0
                                oDR_CurrDaily.Item("Pallet_Bal") = 0
                                oDR_CurrDaily.Item("RT_Bal") = 0
                            End If
                            ' Outbound and charge figures are always rebuilt from scratch, so
                            ' running this more than once does not double them.
                            oDR_CurrDaily.Item("Total_Qty_Out") = 0
                            oDR_CurrDaily.Item("Weight_Out") = 0
                            oDR_CurrDaily.Item("Volume_Out") = 0
                            oDR_CurrDaily.Item("Pallet_Out") = 0
                            oDR_CurrDaily.Item("RT_Out") = 0
                            oDR_CurrDaily.Item("Total_Qty_Charge") = 0
                            oDR_CurrDaily.Item("Weight_Charge") = 0
                            oDR_CurrDaily.Item("Volume_Charge") = 0
                            oDR_CurrDaily.Item("Pallet_Charge") = 0
                            oDR_CurrDaily.Item("RT_Charge") = 0

                            _Total_Qty_Out = 0
                            _Weight_Out = 0
                            _Volume_Out = 0
                            _Pallet_Out = 0
                            _RT_Out = 0
                            ' All order-item rows for this day. Each one is processed in turn and
                            ' its amounts are added onto the day row.
                            _oDrTmp = _dtDataSourceOrderItem.Select("add_date = '" & oDR_CurrDaily_Tmp("add_date") & "'")
                            For Each _oDR In _oDrTmp
                                ' Any outbound quantity for this item on this day or a later one.
                                ' Items without any contribute nothing at all to the day row,
                                ' including brought-forward, inbound and balance.
                                _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_Out > 0 AND add_date >= '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                If _arrDr_Tmp.Length > 0 Then
                                    ' When withdrawal documents were chosen, the item's charge for
                                    ' the day is taken from its withdrawals instead of its own
                                    ' charge columns. The totals are reset per item so that an
                                    ' item without matching withdrawals adds zero.
                                    If _DtWithDrawOut.Rows.Count > 0 Then
                                        _Total_Qty_Out = 0
                                        _Weight_Out = 0
                                        _Volume_Out = 0
                                        _Pallet_Out = 0
                                        _RT_Out = 0
                                        _DT2 = New BelvaLia_Datalayer.svar_TransactionLocationBillingDaily
                                        _DT_WithDraw_Out = New DataTable


                                        _str_SearchFilter = ""
                                        ' Builds an IN list. With WithDraw_Index values A and B it
                                        ' becomes " AND WithDraw_Index in ( 'A', 'B' )" once the
                                        ' trailing comma is cut and the bracket closed.
                                        _str_SearchFilter = " AND WithDraw_Index in ("

                                        For Each _oDRWithDraw In _DtWithDrawOut.Rows
                                            _str_SearchFilter &= " '" & _oDRWithDraw("WithDraw_Index").ToString & "'"
                                            _str_SearchFilter &= ","
                                        Next

                                        ' Removes the comma left after the last index;
                                        ' _DtWithDrawOut has at least one row here, so a comma is
                                        ' always present.
                                        _str_SearchFilter = _str_SearchFilter.Remove(_str_SearchFilter.Length - 1, 1)
                                        _str_SearchFilter &= " )"

                                        ' Dates are passed as yyyy/MM/dd text and cover the period
                                        ' from the current day to the latest day in the data.
                                        _DT2.getWithDraw_Crossdock(_oDR("OrderItem_Index"), _str_SearchFilter, CDate(oDR_CurrDaily_Tmp("add_date")).ToString("yyyy/MM/dd"), NCurrentDay.ToString("yyyy/MM/dd"))
                                        _DT_WithDraw_Out = _DT2.DataTable
                                        If _DT_WithDraw_Out.Rows.Count > 0 Then
                                            ' This match only decides whether any totals are
                                            ' taken. The sums below run over every row the lookup
                                            ' returned, not just the rows matched here.
                                            _arrDr_Tmp = _DT_WithDraw_Out.Select("Withdraw_date >= '" & oDR_CurrDaily_Tmp("add_date") & "'")
                                            If _arrDr_Tmp.Length > 0 Then
                                                _Total_Qty_Out = _DT_WithDraw_Out.Compute("sum(Total_Qty)", "")
                                                _Weight_Out = _DT_WithDraw_Out.Compute("sum(Weight)", "")
                                                _Volume_Out = _DT_WithDraw_Out.Compute("sum(Volume)", "")
                                                _Pallet_Out = _DT_WithDraw_Out.Compute("sum(Pallet_Out)", "")
                                                ' RT is the larger of weight/1000 and volume,
                                                ' rounded to four decimals. For example, weight 2500
                                                ' and volume 1.8 give 2.5 against 1.8, so RT_Out is
                                                ' 2.5000.
                                                _RT_Out = FormatNumber(IIf((_Weight_Out / 1000) >= _Volume_Out, (_Weight_Out / 1000), _Volume_Out), 4)
                                            End If
                                        End If
                                    End If

                                    _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_Out > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                    If _arrDr_Tmp.Length > 0 Then
                                        oDR_CurrDaily.Item("Total_Qty_Out") += _dtDataSourceOrderItem.Compute("SUM(Total_Qty_Out)", "Total_Qty_Out > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        oDR_CurrDaily.Item("Weight_Out") += _dtDataSourceOrderItem.Compute("SUM(Weight_Out)", "Total_Qty_Out > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        oDR_CurrDaily.Item("Volume_Out") += _dtDataSourceOrderItem.Compute("SUM(Volume_Out)", "Total_Qty_Out > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        oDR_CurrDaily.Item("Pallet_Out") += _dtDataSourceOrderItem.Compute("SUM(Pallet_Out)", "Total_Qty_Out > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        ' The RT is taken from this item's own Weight_Out and
                                        ' Volume_Out for the day.
                                        oDR_CurrDaily.Item("RT_Out") += FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_Out") / 1000 >= _arrDr_Tmp(0).Item("Volume_Out"), _arrDr_Tmp(0).Item("Weight_Out") / 1000, _arrDr_Tmp(0).Item("Volume_Out")), 4)
                                    End If

                                    ' bf
                                    If _boolOnlyCalStockOut = True Then
                                        _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_BF > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        If _arrDr_Tmp.Length > 0 Then
                                            oDR_CurrDaily.Item("Total_Qty_BF") += _dtDataSourceOrderItem.Compute("SUM(Total_Qty_BF)", "Total_Qty_BF > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Weight_BF") += _dtDataSourceOrderItem.Compute("SUM(Weight_BF)", "Total_Qty_BF > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Volume_BF") += _dtDataSourceOrderItem.Compute("SUM(Volume_BF)", "Total_Qty_BF > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Pallet_BF") += _dtDataSourceOrderItem.Compute("SUM(Pallet_BF)", "Total_Qty_BF > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("RT_BF") += FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_BF") / 1000 >= _arrDr_Tmp(0).Item("Volume_BF"), _arrDr_Tmp(0).Item("Weight_BF") / 1000, _arrDr_Tmp(0).Item("Volume_BF")), 4)

                                        End If

                                        ' stockin
                                        _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_In > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        If _arrDr_Tmp.Length > 0 Then
                                            oDR_CurrDaily.Item("Total_Qty_In") += _dtDataSourceOrderItem.Compute("SUM(Total_Qty_In)", "Total_Qty_In > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Weight_In") += _dtDataSourceOrderItem.Compute("SUM(Weight_In)", "Total_Qty_In > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Volume_In") += _dtDataSourceOrderItem.Compute("SUM(Volume_In)", "Total_Qty_In > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Pallet_In") += _dtDataSourceOrderItem.Compute("SUM(Pallet_In)", "Total_Qty_In > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("RT_IN") += FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_In") / 1000 >= _arrDr_Tmp(0).Item("Volume_In"), _arrDr_Tmp(0).Item("Weight_In") / 1000, _arrDr_Tmp(0).Item("Volume_In")), 4)


                                        End If
                                        ' bal
                                        _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_Bal > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                        If _arrDr_Tmp.Length > 0 Then
                                            oDR_CurrDaily.Item("Total_Qty_Bal") += _dtDataSourceOrderItem.Compute("SUM(Total_Qty_Bal)", "Total_Qty_Bal > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Weight_Bal") += _dtDataSourceOrderItem.Compute("SUM(Weight_Bal)", "Total_Qty_Bal > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Volume_Bal") += _dtDataSourceOrderItem.Compute("SUM(Volume_Bal)", "Total_Qty_Bal > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("Pallet_Bal") += _dtDataSourceOrderItem.Compute("SUM(Pallet_Bal)", "Total_Qty_Bal > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            oDR_CurrDaily.Item("RT_Bal") += FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_Bal") / 1000 >= _arrDr_Tmp(0).Item("Volume_Bal"), _arrDr_Tmp(0).Item("Weight_Bal") / 1000, _arrDr_Tmp(0).Item("Volume_Bal")), 4)
                                        End If

                                        If _DtWithDrawOut.Rows.Count > 0 Then
                                            oDR_CurrDaily.Item("Total_Qty_Charge") += _Total_Qty_Out
                                            oDR_CurrDaily.Item("Weight_Charge") += _Weight_Out
                                            oDR_CurrDaily.Item("Volume_Charge") += _Volume_Out
                                            oDR_CurrDaily.Item("Pallet_Charge") += _Pallet_Out
                                            oDR_CurrDaily.Item("RT_Charge") += _RT_Out
                                        Else

                                            ' Without chosen withdrawals, the item's own charge
                                            ' columns for the day are used, but only when its
                                            ' charged quantity is positive.
                                            _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            If _arrDr_Tmp.Length > 0 Then
                                                oDR_CurrDaily.Item("Total_Qty_Charge") += _dtDataSourceOrderItem.Compute("SUM(Total_Qty_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Weight_Charge") += _dtDataSourceOrderItem.Compute("SUM(Weight_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Volume_Charge") += _dtDataSourceOrderItem.Compute("SUM(Volume_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Pallet_Charge") += _dtDataSourceOrderItem.Compute("SUM(Pallet_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("RT_Charge") += FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_Charge") / 1000 >= _arrDr_Tmp(0).Item("Volume_Charge"), _arrDr_Tmp(0).Item("Weight_Charge") / 1000, _arrDr_Tmp(0).Item("Volume_Charge")), 4)
                                            End If
                                        End If
                                    End If

                                    ' Items whose Num_Day is within the free days have their
                                    ' charge for the day taken back out. With _FreeDay 3, an item
                                    ' at day 2 is cancelled and one at day 4 stays charged.
                                    _arrDr_Tmp = _dtDataSourceOrderItem.Select("add_date = '" & oDR_CurrDaily_Tmp("add_date") & "'  AND Num_Day <= " & _FreeDay & " AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "'")
                                    If _arrDr_Tmp.Length > 0 Then
                                        If _DtWithDrawOut.Rows.Count > 0 Then
                                            oDR_CurrDaily.Item("Total_Qty_Charge") -= _Total_Qty_Out
                                            oDR_CurrDaily.Item("Weight_Charge") -= _Weight_Out
                                            oDR_CurrDaily.Item("Volume_Charge") -= _Volume_Out
                                            oDR_CurrDaily.Item("Pallet_Charge") -= _Pallet_Out
                                            oDR_CurrDaily.Item("RT_Charge") -= _RT_Out
                                        Else
                                            _arrDr_Tmp = _dtDataSourceOrderItem.Select("Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                            If _arrDr_Tmp.Length > 0 Then
                                                oDR_CurrDaily.Item("Total_Qty_Charge") -= _dtDataSourceOrderItem.Compute("SUM(Total_Qty_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Weight_Charge") -= _dtDataSourceOrderItem.Compute("SUM(Weight_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Volume_Charge") -= _dtDataSourceOrderItem.Compute("SUM(Volume_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("Pallet_Charge") -= _dtDataSourceOrderItem.Compute("SUM(Pallet_Charge)", "Total_Qty_Charge > 0 AND add_date = '" & oDR_CurrDaily_Tmp("add_date") & "' AND OrderItem_Index = '" & _oDR("OrderItem_Index") & "' ")
                                                oDR_CurrDaily.Item("RT_Charge") -= FormatNumber(IIf(_arrDr_Tmp(0).Item("Weight_Charge") / 1000 >= _arrDr_Tmp(0).Item("Volume_Charge"), _arrDr_Tmp(0).Item("Weight_Charge") / 1000, _arrDr_Tmp(0).Item("Volume_Charge")), 4)
                                            End If
                                        End If
                                    End If

                                    ' Negative charges are clamped to zero after each item, not
                                    ' once per day. When _boolOnlyCalStockOut is False, nothing is
                                    ' added to the charge columns, so any free-day subtraction is
                                    ' clamped back to zero here.
                                    If oDR_CurrDaily.Item("Total_Qty_Charge") < 0 Then
                                        oDR_CurrDaily.Item("Total_Qty_Charge") = 0
                                    End If
                                    If oDR_CurrDaily.Item("Weight_Charge") < 0 Then
                                        oDR_CurrDaily.Item("Weight_Charge") = 0
                                    End If
                                    If oDR_CurrDaily.Item("Volume_Charge") < 0 Then
                                        oDR_CurrDaily.Item("Volume_Charge") = 0
                                    End If
                                    If oDR_CurrDaily.Item("Pallet_Charge") < 0 Then
                                        oDR_CurrDaily.Item("Pallet_Charge") = 0
                                    End If
                                    If oDR_CurrDaily.Item("RT_Charge") < 0 Then
                                        oDR_CurrDaily.Item("RT_Charge") = 0
                                    End If
                                End If
                            Next
                            ' Commits all changes made to the day row since BeginEdit in one step.
                            oDR_CurrDaily.EndEdit()

                        Next
                    End If
                End If
            End If

            ' Also reached when no rows were found or Process_Id is not 2; in those cases
            ' _dtDataSource holds the day query result unchanged.
            _BGW.ReportProgress(100)
        Catch ex As Exception
            ' The exception is shown here and not rethrown, so progress 100 is not reported, and
            ' the worker's completion event gets no error.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
