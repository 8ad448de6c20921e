' Fills one daily storage-billing row. It copies the charge settings from the selected
' configuration row, derives RT figures as the larger of weight divided by 1000 and volume, and
' picks the measure that the fee unit names. It then looks up a tiered rate and computes the
' storage and overflow charges. Form fields carry state from one call to the next: _dblRT_BF holds
' the previous day's RT balance, and the day and group counters, accumulated IN totals and
' captured brought-forward amounts cover one billing period of StorageDay days. Because of that
' carried state, the results are only consistent when rows arrive one per day in date order,
' starting with the row dated _dMinTransaction_Date. For unit -11 the row is priced from a
' per-category database query, and for rental types 1 and 2 only the overflow charge remains.
Imports WMS_STD_Master.Util
Imports WMS_STD_Formula
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer

Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a row that already holds the day's quantity columns (the BF, IN, OUT, BAL and Charge
    ''' sets for quantity, weight, volume, pallet and their overflow variants) plus add_date. It
    ''' writes the settings, RT values, chosen measure, rate and charges into that same row and
    ''' returns it. It also advances the form's carried counters, so calling it twice for one row
    ''' counts two days.
    ''' </summary>
    Private Function CalculateAmount(ByVal drNewRow As DataRow) As DataRow
        Try


            ' Settings are read from _odrStorageCharge_Config under generic column names (Str and
            ' Flo columns) and mapped here to named columns. The descriptions come from the combo
            ' boxes instead, so they only match the indexes while the combos show the selection
            ' that produced this config row.
            drNewRow.Item("ServiceChargeGroup_Index") = _odrStorageCharge_Config.Item("Str2").ToString

            drNewRow.Item("ServiceChargeGroup_desc") = cboServiceChargeGroup.Text
            drNewRow.Item("ServiceCharge_Index") = _odrStorageCharge_Config.Item("ServiceCharge_Index").ToString

            drNewRow.Item("Servicecharge_desc") = cboServiceCharge.Text
            ' CInt and CDbl throw when the config value is DBNull or not numeric.
            ' ServiceFee_Unit_Index and Rental_Type are stored as integers here and drive the
            ' Select Case blocks below.
            drNewRow.Item("ServiceFee_Unit_Index") = CInt(_odrStorageCharge_Config.Item("Unit_Index"))
            drNewRow.Item("Rental_Type") = CInt(_odrStorageCharge_Config.Item("Str4"))

            drNewRow.Item("RentalFix_Storage_Charge") = _odrStorageCharge_Config.Item("Flo4")
            drNewRow.Item("Charge_Overflow") = CInt(_odrStorageCharge_Config.Item("Flo2"))
            drNewRow.Item("OverFlow_Rental_Unit_Index") = _odrStorageCharge_Config.Item("Str1")
            drNewRow.Item("OverFlow_Rental_Unit_desc") = _odrStorageCharge_Config.Item("UnitOverFlow")
            drNewRow.Item("OverFlow_Rental") = _odrStorageCharge_Config.Item("Flo1")
            drNewRow.Item("OverFlow_Rental_Unit_Charge_Index") = _odrStorageCharge_Config.Item("Str5")
            drNewRow.Item("OverFlow_Rental_Unit_Charge_desc") = _odrStorageCharge_Config.Item("UnitOverFlowCharge")
            drNewRow.Item("Booking_Rental_Unit_Index") = _odrStorageCharge_Config.Item("Str3")
            drNewRow.Item("Booking_Rental_Unit_desc") = _odrStorageCharge_Config.Item("UNITOBooking")
            drNewRow.Item("Booking_Rental") = _odrStorageCharge_Config.Item("Flo3")
            drNewRow.Item("Unit") = _odrStorageCharge_Config.Item("Unit")
            ' StorageDay is the length of one billing period in days. Any value above 1 switches
            ' the code below to grouped billing, where a period is charged on one row instead of
            ' on every day.
            drNewRow.Item("StorageDay") = CDbl(_odrStorageCharge_Config.Item("Flo5"))
            drNewRow.Item("FreeDay") = CDbl(_odrStorageCharge_Config.Item("FreeDay"))

            ' Overflow quantities supplied with the row are kept only for rental type 1. Every
            ' other type starts with zero overflow totals in all five measures.
            Select Case drNewRow.Item("Rental_Type")
                Case Is = 1
                Case Else
                    drNewRow.Item("Total_Qty_OverFlow") = 0
                    drNewRow.Item("Weight_OverFlow") = 0
                    drNewRow.Item("Volume_OverFlow") = 0
                    drNewRow.Item("RT_OverFlow") = 0
                    drNewRow.Item("Pallet_OverFlow") = 0
            End Select

            ' Every output column is reset so that values from an earlier use of the row cannot
            ' leak through. StorageGroupDay stays 1 unless grouped billing sets it further down.
            drNewRow.Item("Overflow_Value") = 0
            drNewRow.Item("Overflow_Charge") = 0
            drNewRow.Item("Charge_Value_OverflowDay") = 0
            drNewRow.Item("Overflow") = "NO"

            drNewRow.Item("Charge_Value") = 0
            drNewRow.Item("Storage_Charge") = 0
            drNewRow.Item("StorageGroupDay") = 1

            drNewRow.Item("Charge_Value_BF") = 0
            drNewRow.Item("Overflow_Value_BF") = 0
            drNewRow.Item("Charge_Value_StorageDay") = 0
            drNewRow.Item("Overflow_Value_StorageDay") = 0


            drNewRow.Item("Charge_Value_IN") = 0
            drNewRow.Item("Charge_Value_BF") = 0
            drNewRow.Item("Overflow_Value_IN") = 0

            Dim boolRT As Boolean = False

            ' RT handling applies when the first config row's unit is "4", or when it is "-11" and
            ' that row's Str7 is "4" (Str7 is the same column that picks the measure in the -11
            ' pricing loop). Only config row 0 is consulted here, not _odrStorageCharge_Config.
            If _odtStorageCharge_Config.Rows(0).Item("Unit_Index").ToString = "4" Then
                boolRT = True
            ElseIf _odtStorageCharge_Config.Rows(0).Item("Unit_Index").ToString = "-11" Then
                If _odtStorageCharge_Config.Rows(0).Item("Str7").ToString = "4" Then

                    boolRT = True
                End If
            End If


            If boolRT = True Then
                ' Without cross-docking, unit -11 derives RT from the row's own weight and volume,
                ' while unit "4" reads daily RT balances from the database. With cross-docking,
                ' the weight and volume derivation is used for either unit.
                If chkCrossdocking.Checked = False Then

                    If _odtStorageCharge_Config.Rows(0).Item("Unit_Index").ToString = "-11" Then
                        ' On the first transaction date every RT figure is derived directly: the
                        ' larger of weight divided by 1000 and volume, rounded to 4 decimals. For
                        ' example, Weight_BF 2500 and Volume_BF 1.8 compare 2.5 against 1.8, so
                        ' RT_BF becomes 2.5000. RT_Bal then seeds _dblRT_BF for the next day.
                        If drNewRow.Item("add_date") = _dMinTransaction_Date Then
                            drNewRow.Item("RT_BF") = FormatNumber(IIf(drNewRow.Item("Weight_BF") / 1000 >= drNewRow.Item("Volume_BF"), _
                                                                      drNewRow.Item("Weight_BF") / 1000, drNewRow.Item("Volume_BF")), 4)
                            drNewRow.Item("RT_IN") = FormatNumber(IIf(drNewRow.Item("Weight_IN") / 1000 >= drNewRow.Item("Volume_IN"), _
                                                                      drNewRow.Item("Weight_IN") / 1000, drNewRow.Item("Volume_IN")), 4)
                            drNewRow.Item("RT_OUT") = FormatNumber(IIf(drNewRow.Item("Weight_OUT") / 1000 >= drNewRow.Item("Volume_OUT"), _
                                                                      drNewRow.Item("Weight_OUT") / 1000, drNewRow.Item("Volume_OUT")), 4)
                            drNewRow.Item("RT_BAL") = FormatNumber(IIf(drNewRow.Item("Weight_BAL") / 1000 >= drNewRow.Item("Volume_BAL"), _
                                                                      drNewRow.Item("Weight_BAL") / 1000, drNewRow.Item("Volume_BAL")), 4)
                            drNewRow.Item("RT_CHARGE") = FormatNumber(IIf(drNewRow.Item("Weight_CHARGE") / 1000 >= drNewRow.Item("Volume_CHARGE"), _
                                                                      drNewRow.Item("Weight_CHARGE") / 1000, drNewRow.Item("Volume_CHARGE")), 4)
                            _dblRT_BF = drNewRow.Item("RT_Bal")
                        Else
                            ' On later dates only IN and OUT are derived. The opening balance is
                            ' the previous call's closing balance, so the balance rolls forward
                            ' day by day instead of being derived from Weight_BAL and Volume_BAL.
                            drNewRow.Item("RT_IN") = FormatNumber(IIf(drNewRow.Item("Weight_IN") / 1000 >= drNewRow.Item("Volume_IN"), _
                                                                      drNewRow.Item("Weight_IN") / 1000, drNewRow.Item("Volume_IN")), 4)
                            drNewRow.Item("RT_OUT") = FormatNumber(IIf(drNewRow.Item("Weight_OUT") / 1000 >= drNewRow.Item("Volume_OUT"), _
                                                                      drNewRow.Item("Weight_OUT") / 1000, drNewRow.Item("Volume_OUT")), 4)
                            drNewRow.Item("RT_BF") = _dblRT_BF
                            ' The closing balance is opening plus in minus out, while the charged
                            ' quantity is opening plus in, so goods that leave during the day are
                            ' still charged. Example: BF 2, IN 1.5 and OUT 0.5 give RT_Bal 3.0000
                            ' and RT_Charge 3.5000, and the next day opens at 3.
                            drNewRow.Item("RT_Bal") = FormatNumber(drNewRow.Item("RT_BF") + drNewRow.Item("RT_In") - drNewRow.Item("RT_Out"), 4)
                            drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("RT_BF") + drNewRow.Item("RT_In"), 4)

                            ' When the first referenced document has Process_Id 2 and the run is
                            ' not limited to stock-out, RT_Charge is replaced by the larger of the
                            ' row's own Weight_Charge/1000 and Volume_Charge instead of the rolled
                            ' balance.
                            If _DtDocRefCharge.Rows.Count > 0 Then
                                If _DtDocRefCharge.Rows(0).Item("Process_Id") = 2 Then
                                    If _boolOnlyCalStockOut = False Then
                                        If drNewRow.Item("Weight_Charge") / 1000 >= drNewRow.Item("Volume_Charge") Then
                                            drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("Weight_Charge") / 1000, 4)
                                        Else
                                            drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("Volume_Charge"), 4)
                                        End If
                                    End If
                                End If
                            End If
                            ' Stores the closing balance for the next call. This has to follow the
                            ' RT_Bal assignment, or the next day would open with an outdated
                            ' figure.
                            _dblRT_BF = drNewRow.Item("RT_Bal")
                        End If
                    Else
                        ' For unit "4" without cross-docking, the RT figures come from the daily
                        ' balance query for this customer and date, formatted yyyy/MM/dd with the
                        ' invariant culture. The query runs first, then GetDataTable returns its
                        ' result, and only the first result row is read.
                        Dim oStorageCharge As New svar_TransactionLocationBillingDaily
                        Dim odtdata As New DataTable
                        oStorageCharge.getRT_DailyBalance(_Customer_Index, CDate(drNewRow.Item("add_date")).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
                        odtdata = oStorageCharge.GetDataTable
                        If odtdata.Rows.Count > 0 Then
                            drNewRow.Item("RT_BF") = 0
                            drNewRow.Item("RT_IN") = 0
                            drNewRow.Item("RT_OUT") = 0
                            drNewRow.Item("RT_BAL") = 0
                            drNewRow.Item("RT_CHARGE") = 0

                            Dim dblNum As Double = 0
                            ' Each RT figure is the queried value minus the row's overflow part,
                            ' floored at zero so that overflow never drives the base quantity
                            ' negative. Example: a queried RT_BF of 5.2 with RT_OverFlow_BF 1.0
                            ' gives 4.2000, while RT_OverFlow_BF 6 gives 0.0000.
                            dblNum = odtdata.Rows(0).Item("RT_BF") - drNewRow.Item("RT_OverFlow_BF")
                            drNewRow.Item("RT_BF") = FormatNumber(IIf(dblNum > 0, dblNum, 0), 4)
                            dblNum = odtdata.Rows(0).Item("RT_IN") - drNewRow.Item("RT_OverFlow_IN")
                            drNewRow.Item("RT_IN") = FormatNumber(IIf(dblNum > 0, dblNum, 0), 4)
                            dblNum = odtdata.Rows(0).Item("RT_OUT") - drNewRow.Item("RT_OverFlow_OUT")
                            drNewRow.Item("RT_OUT") = FormatNumber(IIf(dblNum > 0, dblNum, 0), 4)
                            dblNum = odtdata.Rows(0).Item("RT_BAL") - drNewRow.Item("RT_OverFlow_BAL")
                            drNewRow.Item("RT_BAL") = FormatNumber(IIf(dblNum > 0, dblNum, 0), 4)
                            ' RT_CHARGE is built from the already floored BF and IN, so it is
                            ' their sum and cannot be negative.
                            dblNum = drNewRow.Item("RT_BF") + drNewRow.Item("RT_IN")
                            drNewRow.Item("RT_CHARGE") = FormatNumber(IIf(dblNum > 0, dblNum, 0), 4)
                        Else
                            ' When there is no balance row for this date, there is no RT to
                            ' charge, and all five RT figures are set to zero.
                            drNewRow.Item("RT_BF") = 0
                            drNewRow.Item("RT_IN") = 0
                            drNewRow.Item("RT_OUT") = 0
                            drNewRow.Item("RT_BAL") = 0
                            drNewRow.Item("RT_CHARGE") = 0
                        End If
                    End If
                Else
                    ' Cross-docking uses the same derivation as unit -11 above. All RT figures are
                    ' seeded on the first transaction date, then the balance rolls forward through
                    ' _dblRT_BF.
                    If drNewRow.Item("add_date") = _dMinTransaction_Date Then
                        drNewRow.Item("RT_BF") = FormatNumber(IIf(drNewRow.Item("Weight_BF") / 1000 >= drNewRow.Item("Volume_BF"), _
                                                                  drNewRow.Item("Weight_BF") / 1000, drNewRow.Item("Volume_BF")), 4)
                        drNewRow.Item("RT_IN") = FormatNumber(IIf(drNewRow.Item("Weight_IN") / 1000 >= drNewRow.Item("Volume_IN"), _
                                                                  drNewRow.Item("Weight_IN") / 1000, drNewRow.Item("Volume_IN")), 4)
                        drNewRow.Item("RT_OUT") = FormatNumber(IIf(drNewRow.Item("Weight_OUT") / 1000 >= drNewRow.Item("Volume_OUT"), _
                                                                  drNewRow.Item("Weight_OUT") / 1000, drNewRow.Item("Volume_OUT")), 4)
                        drNewRow.Item("RT_BAL") = FormatNumber(IIf(drNewRow.Item("Weight_BAL") / 1000 >= drNewRow.Item("Volume_BAL"), _
                                                                  drNewRow.Item("Weight_BAL") / 1000, drNewRow.Item("Volume_BAL")), 4)
                        drNewRow.Item("RT_CHARGE") = FormatNumber(IIf(drNewRow.Item("Weight_CHARGE") / 1000 >= drNewRow.Item("Volume_CHARGE"), _
                                                                  drNewRow.Item("Weight_CHARGE") / 1000, drNewRow.Item("Volume_CHARGE")), 4)
                        _dblRT_BF = drNewRow.Item("RT_Bal")
                    Else
                        drNewRow.Item("RT_IN") = FormatNumber(IIf(drNewRow.Item("Weight_IN") / 1000 >= drNewRow.Item("Volume_IN"), _
                                                                  drNewRow.Item("Weight_IN") / 1000, drNewRow.Item("Volume_IN")), 4)
                        drNewRow.Item("RT_OUT") = FormatNumber(IIf(drNewRow.Item("Weight_OUT") / 1000 >= drNewRow.Item("Volume_OUT"), _
                                                                  drNewRow.Item("Weight_OUT") / 1000, drNewRow.Item("Volume_OUT")), 4)
                        drNewRow.Item("RT_BF") = _dblRT_BF
                        drNewRow.Item("RT_Bal") = FormatNumber(drNewRow.Item("RT_BF") + drNewRow.Item("RT_In") - drNewRow.Item("RT_Out"), 4)
                        drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("RT_BF") + drNewRow.Item("RT_In"), 4)

                        If _DtDocRefCharge.Rows.Count > 0 Then
                            If _DtDocRefCharge.Rows(0).Item("Process_Id") = 2 Then
                                If _boolOnlyCalStockOut = False Then
                                    If drNewRow.Item("Weight_Charge") / 1000 >= drNewRow.Item("Volume_Charge") Then
                                        drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("Weight_Charge") / 1000, 4)
                                    Else
                                        drNewRow.Item("RT_Charge") = FormatNumber(drNewRow.Item("Volume_Charge"), 4)
                                    End If
                                End If
                            End If
                        End If
                        _dblRT_BF = drNewRow.Item("RT_Bal")
                    End If
                End If
            Else
                ' Units other than RT get zero RT columns, so the later RT-based cases and
                ' overflow comparisons read 0 instead of leftover data.
                drNewRow.Item("RT_BF") = 0
                drNewRow.Item("RT_IN") = 0
                drNewRow.Item("RT_OUT") = 0
                drNewRow.Item("RT_BAL") = 0
                drNewRow.Item("RT_CHARGE") = 0
            End If
            ' Final normalisation of the RT columns. Any RT column that is not numeric (DBNull
            ' fails IsNumeric, for instance) becomes 0, and every value is rounded to 4 decimals
            ' whichever branch produced it.
            drNewRow.Item("RT_BF") = FormatNumber(IIf(IsNumeric(drNewRow.Item("RT_BF")), drNewRow.Item("RT_BF"), 0), 4)
            drNewRow.Item("RT_IN") = FormatNumber(IIf(IsNumeric(drNewRow.Item("RT_IN")), drNewRow.Item("RT_IN"), 0), 4)
            drNewRow.Item("RT_OUT") = FormatNumber(IIf(IsNumeric(drNewRow.Item("RT_OUT")), drNewRow.Item("RT_OUT"), 0), 4)
            drNewRow.Item("RT_BAL") = FormatNumber(IIf(IsNumeric(drNewRow.Item("RT_BAL")), drNewRow.Item("RT_BAL"), 0), 4)
            drNewRow.Item("RT_CHARGE") = FormatNumber(IIf(IsNumeric(drNewRow.Item("RT_CHARGE")), drNewRow.Item("RT_CHARGE"), 0), 4)

            ' In grouped billing, this runs when the row falls on the group end date and leftover
            ' days remain (_intNumDayMod). The user is then asked whether to bill the leftover
            ' days as a separate group. A Yes sets _boolSplitDay, which this method never clears,
            ' so it affects every later row. The current group number is written to
            ' StorageGroupDay.
            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                If drNewRow.Item("add_date") = _dEndGroupDay And _intNumDayMod > 0 Then
                    If W_Language.W_MSG_Confirm("มีเศษวัน :" & _intNumDayMod & " วันสุดท้าย" & vbCr & "คุณต้องการแยกชุดคิดเงินหรือไม่ ?") = Windows.Forms.DialogResult.Yes Then
                        _boolSplitDay = True
                    End If
                End If
                drNewRow.Item("StorageGroupDay") = _intCountCalendaGroupDay
            End If

            ' The fee unit selects the charged measure: "1" total quantity, "2" weight, "3"
            ' volume, "4" RT and "9" pallets. In grouped billing Charge_Value starts from the
            ' brought-forward amount, and the day's IN is added further down. So Weight_BF 400
            ' with Weight_IN 100 ends with Charge_Value 500.
            Select Case drNewRow.Item("ServiceFee_Unit_Index")
                Case Is = "1"
                    drNewRow.Item("Charge_Value_IN") = FormatNumber(drNewRow.Item("Total_Qty_IN"), 4)
                    drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Total_Qty_Charge"), 4)
                    If CInt(drNewRow.Item("StorageDay")) > 1 Then
                        drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Total_Qty_BF"), 4)
                    End If
                    drNewRow.Item("Charge_Value_BF") = FormatNumber(drNewRow.Item("Total_Qty_BF"), 4)
                Case Is = "2"
                    drNewRow.Item("Charge_Value_IN") = FormatNumber(drNewRow.Item("Weight_IN"), 4)
                    drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Weight_Charge"), 4)
                    If CInt(drNewRow.Item("StorageDay")) > 1 Then
                        drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Weight_BF"), 4)
                    End If

                    drNewRow.Item("Charge_Value_BF") = FormatNumber(drNewRow.Item("Weight_BF"), 4)
                Case Is = "3"
                    drNewRow.Item("Charge_Value_IN") = FormatNumber(drNewRow.Item("Volume_IN"), 4)
                    drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Volume_Charge"), 4)


                    If CInt(drNewRow.Item("StorageDay")) > 1 Then
                        drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("Volume_BF"), 4)
                    End If

                    drNewRow.Item("Charge_Value_BF") = FormatNumber(drNewRow.Item("Volume_BF"), 4)
                Case Is = "4"
                    drNewRow.Item("Charge_Value_IN") = FormatNumber(drNewRow.Item("RT_IN"), 4)
                    drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("RT_Charge"), 4)


                    If CInt(drNewRow.Item("StorageDay")) > 1 Then
                        drNewRow.Item("Charge_Value") = FormatNumber(drNewRow.Item("RT_BF"), 4)
                    End If
                    drNewRow.Item("Charge_Value_BF") = FormatNumber(drNewRow.Item("RT_BF"), 4)

                ' Pallet values are copied without rounding, unlike the other measures.
                Case Is = "9"
                    drNewRow.Item("Charge_Value_IN") = FormatNumber(drNewRow.Item("Pallet_IN"), 4)
                    drNewRow.Item("Charge_Value") = drNewRow.Item("Pallet_Charge")
                    If CInt(drNewRow.Item("StorageDay")) > 1 Then
                        drNewRow.Item("Charge_Value") = drNewRow.Item("Pallet_BF")
                    End If
                    drNewRow.Item("Charge_Value_BF") = drNewRow.Item("Pallet_BF")

                ' Unit -11 sets no measure here. Its Charge_Value and Storage_Charge are built
                ' later from the per-category query.
                Case Is = "-11"

            End Select

            ' _Minimumrate is taken from the first config row and is not read again in this
            ' method.
            If _odtStorageCharge_Config.Rows.Count > 0 Then
                _Minimumrate = _odtStorageCharge_Config.Rows(0).Item("minimumrate")
            End If

            ' Tiered rate lookup over all config rows. A row whose QtyStart to QtyEnd range (both
            ' ends inclusive) contains Charge_Value sets Charge_Storage to that row's Rate, and
            ' any row with QtyEnd 0 sets it to the last config row's Rate at that point in the
            ' loop. Later rows overwrite earlier ones, so table order decides the result. Example
            ' with tiers 0–100 at 5 and 101–200 at 3: Charge_Value 150 gives 3. If nothing
            ' matches, Charge_Storage keeps the value the row already held.
            For Each row As DataRow In _odtStorageCharge_Config.Rows
                If row.Item("QtyEnd") = 0 Then
                    drNewRow.Item("Charge_Storage") = _odtStorageCharge_Config.Rows(_odtStorageCharge_Config.Rows.Count - 1).Item("Rate")
                End If
                If drNewRow.Item("Charge_Value") >= row.Item("QtyStart") And drNewRow.Item("Charge_Value") <= row.Item("QtyEnd") Then
                    drNewRow.Item("Charge_Storage") = row.Item("Rate")
                End If
            Next

            ' On the first day of a group, if that day is before the group end date, the day's
            ' Charge_Value_BF becomes the group's opening amount. Every row of the group then
            ' reports that same opening through the assignment to Charge_Value_BF below.
            If _intCountCalendaDay = 1 Then
                If drNewRow.Item("add_date") < _dEndGroupDay Then
                    _dblCharge_Value_BF = FormatNumber(drNewRow.Item("Charge_Value_BF"), 4)
                End If
            End If

            ' The day's IN is added to the running group total, and the row shows the cumulative
            ' figure. INs of 10, 20 and 5 over three days show 10, 30 and 35.
            _dblCharge_Value_IN_GroupCalendaDay += FormatNumber(drNewRow.Item("Charge_Value_IN"), 4)
            drNewRow.Item("Charge_Value_IN_GroupCalendaDay") = FormatNumber(_dblCharge_Value_IN_GroupCalendaDay, 4)
            drNewRow.Item("Charge_Value_BF") = _dblCharge_Value_BF

            ' Grouped billing adds the day's IN on top of the brought-forward base chosen above.
            ' Single-day billing records the day's measure directly as the period value.
            If drNewRow.Item("StorageDay") > 1 Then
                drNewRow.Item("Charge_Value") += FormatNumber(drNewRow.Item("Charge_Value_IN"), 4)
            Else
                drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value"), 4)
            End If


            ' Nothing is charged when the measured value is zero or negative. In grouped billing
            ' the per-day Storage_Charge is cleared, and the whole period is billed on one row as
            ' rate times (group opening plus accumulated IN).
            If drNewRow.Item("Charge_Value") > 0 Then
                If CInt(drNewRow.Item("StorageDay")) > 1 Then
                    drNewRow.Item("Storage_Charge") = 0
                    ' With no leftover days, a group is billed on its last day, when the day
                    ' counter reaches StorageDay. Example: StorageDay 7, opening 400, INs
                    ' totalling 150 and rate 2 give Charge_Value_StorageDay 550 and Storage_Charge
                    ' 1100 on the seventh row, and rows one to six carry 0.
                    If _intNumDayMod = 0 Then
                        If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                            drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                            drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                        End If
                    Else
                        ' With leftover days and a split, a charge is posted when a group
                        ' completes, on the last transaction date and on the group end date, so
                        ' the partial group is billed as well.
                        If _boolSplitDay = True Then
                            If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                                drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                            End If
                            If drNewRow.Item("add_date") = _dMaxTransaction_Date Then
                                drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                            End If

                            If drNewRow.Item("add_date") = _dEndGroupDay Then
                                drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                            End If
                        Else
                            ' Without a split, the open days are billed on the last transaction
                            ' date. Groups that complete before the group end date are still
                            ' billed on their last day.
                            If drNewRow.Item("add_date") = _dMaxTransaction_Date Then
                                drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                            End If
                            If drNewRow.Item("add_date") < _dEndGroupDay Then
                                If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                                    drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                                    drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Single-day billing: rental type 0 records Charge_Value as the period value,
                    ' type 2 records the group opening plus accumulated IN, and type 1 records
                    ' nothing. Storage_Charge is then set to Charge_Value times the rate for every
                    ' type, which replaces the product computed for type 2.
                    Select Case drNewRow.Item("Rental_Type")
                        Case 0
                            drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value"), 4)
                        Case 1
                        Case 2
                            drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value_BF") + _dblCharge_Value_IN_GroupCalendaDay, 4)
                            drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Storage") * drNewRow.Item("Charge_Value_StorageDay"), 4)
                    End Select
                    drNewRow.Item("Charge_Storage") = FormatNumber(drNewRow.Item("Charge_Storage"), 4)
                    drNewRow.Item("Storage_Charge") = FormatNumber(drNewRow.Item("Charge_Value") * drNewRow.Item("Charge_Storage"), 4)
                End If

            End If

            ' Unit -11 prices the day from a query broken down by product category. The filter
            ' text is built here and passed to getPackage_StorageCharge. Quotes in the customer
            ' index and the category values are doubled before they go inside literals, and the
            ' date uses the invariant yyyy/MM/dd form.
            Select Case drNewRow.Item("ServiceFee_Unit_Index")
                Case Is = "-11"
                    Dim oStorageCharge As New svar_TransactionLocationBillingDaily
                    Dim odtdata As New DataTable
                    Dim strWhere As String = ""
                    strWhere &= " AND svd.Customer_Index = '" & Replace(_Customer_Index, "'", "''") & "'"
                    strWhere &= " AND svd.add_date = '" & CDate(drNewRow.Item("add_date")).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"

                    ' A positive FreeDay limits the query to rows whose Num_Day exceeds it, so the
                    ' first FreeDay days are not charged.
                    If CDbl(_odrStorageCharge_Config.Item("FreeDay")) > 0 Then
                        strWhere &= " AND svd.Num_Day > " & CDbl(_odrStorageCharge_Config.Item("FreeDay"))
                    End If

                    ' With a single config row, the query is restricted to the one category value
                    ' in Str9, on the field that Str8 names; an unrecognised Str8 adds no filter.
                    ' With several config rows every category is fetched and matched to a rate in
                    ' the loop below.
                    If _odtStorageCharge_Config.Rows.Count = 1 Then
                        Select Case _odrStorageCharge_Config.Item("Str8").ToUpper
                            Case "PRODUCTCLASS"
                                strWhere &= " AND (Sku.ProductClass_Index = '" & _odtStorageCharge_Config.Rows(0).Item("Str9").ToString.Replace("'", "''") & "')"
                            Case "PACKAGE"
                                strWhere &= " AND (Package.Description ='" & _odtStorageCharge_Config.Rows(0).Item("Str9").ToString.Replace("'", "''") & "')"
                            Case "PRODUCT"
                                strWhere &= " AND (Sku.Sku_Index = '" & _odtStorageCharge_Config.Rows(0).Item("Str9").ToString.Replace("'", "''") & "')"
                            Case "PRODUCTTYPE"
                                strWhere &= " AND (Product.ProductType_Index = '" & _odtStorageCharge_Config.Rows(0).Item("Str9").ToString.Replace("'", "''") & "')"
                        End Select
                    End If
                    ' The order filter is reused with its svdb. alias rewritten to svd. For
                    ' Process_Id 2 documents outside stock-out-only runs it is dropped, so the
                    ' query is not limited to the referenced orders.
                    Dim str_prodSql As String = _OrderOROrderItem_Indexs.Replace("svdb.", "svd.")
                    If _DtDocRefCharge.Rows.Count > 0 Then
                        If _DtDocRefCharge.Rows(0).Item("Process_Id") = 2 Then
                            If _boolOnlyCalStockOut = False Then
                                str_prodSql = ""
                            End If
                        End If
                    End If
                    strWhere &= str_prodSql
                    oStorageCharge.getPackage_StorageCharge(_odrStorageCharge_Config.Item("Str8").ToUpper, strWhere)
                    odtdata = oStorageCharge.GetDataTable
                    ' Each result row is matched to config rows whose Str9 equals its Description.
                    ' The Charge columns are zeroed at the start of every iteration, so after the
                    ' loop they hold only the last result row's figures. Charge_Value and
                    ' Storage_Charge, by contrast, accumulate across all result rows.
                    For Each row As DataRow In odtdata.Rows
                        Dim arrRow As DataRow() = _odtStorageCharge_Config.Select("Str9='" & row.Item("Description").ToString.Replace("'", "''") & "'")
                        Dim dblCharge_Storage As Double = 0
                        drNewRow.Item("Total_Qty_Charge") = 0
                        drNewRow.Item("Weight_Charge") = 0
                        drNewRow.Item("Volume_Charge") = 0
                        drNewRow.Item("Pallet_Charge") = 0
                        drNewRow.Item("RT_Charge") = 0

                        If arrRow.Length > 0 Then
                            drNewRow.Item("Total_Qty_Charge") += FormatNumber(row.Item("Qty_Charge"), 4)
                            drNewRow.Item("Weight_Charge") += FormatNumber(row.Item("Weight_Charge"), 4)
                            drNewRow.Item("Volume_Charge") += FormatNumber(row.Item("Volume_Charge"), 4)
                            drNewRow.Item("Pallet_Charge") += 0

                            ' The RT for the category row is again the larger of weight divided by
                            ' 1000 and volume.
                            If drNewRow.Item("Weight_Charge") / 1000 >= drNewRow.Item("Volume_Charge") Then
                                drNewRow.Item("RT_Charge") += FormatNumber(drNewRow.Item("Weight_Charge") / 1000, 4)
                            Else
                                drNewRow.Item("RT_Charge") += FormatNumber(drNewRow.Item("Volume_Charge"), 4)
                            End If

                            ' Only the first matching config row's Rate is used. Str7 picks which
                            ' measure of the result row is added to Charge_Value, and only that
                            ' increase is multiplied by the rate. Example: Charge_Value 10, an
                            ' added RT_Charge of 2.5 and rate 40 raise Charge_Value to 12.5 and
                            ' Storage_Charge by 100. Str7 "9" adds nothing.
                            dblCharge_Storage = arrRow(0).Item("Rate")
                            Dim dblCharge_Value_Before As Double = CDbl(drNewRow.Item("Charge_Value"))
                            Select Case _odrStorageCharge_Config.Item("Str7")
                                Case Is = "1"
                                    drNewRow.Item("Charge_Value") += FormatNumber(row.Item("Qty_Charge"), 4)
                                Case Is = "2"
                                    drNewRow.Item("Charge_Value") += FormatNumber(row.Item("Weight_Charge"), 4)
                                Case Is = "3"
                                    drNewRow.Item("Charge_Value") += FormatNumber(row.Item("Volume_Charge"), 4)
                                Case Is = "4"
                                    drNewRow.Item("Charge_Value") += FormatNumber(row.Item("RT_Charge"), 4)
                                Case Is = "9"
                                    drNewRow.Item("Charge_Value") += 0
                            End Select

                            drNewRow.Item("Charge_Storage") = dblCharge_Storage
                            drNewRow.Item("Storage_Charge") += FormatNumber((CDbl(drNewRow.Item("Charge_Value")) - dblCharge_Value_Before) * drNewRow.Item("Charge_Storage"), 4)
                        Else
                            ' A category without a configured rate keeps dblCharge_Storage at 0.
                            ' It therefore sets Charge_Storage to 0 and adds nothing to
                            ' Storage_Charge.
                            drNewRow.Item("Charge_Value") += 0
                            drNewRow.Item("Charge_Storage") = dblCharge_Storage
                            drNewRow.Item("Storage_Charge") += FormatNumber(drNewRow.Item("Charge_Value") * drNewRow.Item("Charge_Storage"), 4)
                        End If

                    Next
                    ' The period value for unit -11 is the Charge_Value accumulated over all
                    ' matched categories.
                    drNewRow.Item("Charge_Value_StorageDay") = FormatNumber(drNewRow.Item("Charge_Value"), 4)

            End Select

            ' For rental types 1 and 2, the overflow measure is chosen by
            ' OverFlow_Rental_Unit_Charge_Index, in the same way as the storage measure. Grouped
            ' billing starts from the overflow brought-forward and adds IN later. Type 0 leaves
            ' Overflow_Value at 0 at this point.
            Select Case drNewRow.Item("Rental_Type")
                Case Is = 0

                Case Is = 1, 2

                    Select Case drNewRow.Item("OverFlow_Rental_Unit_Charge_Index")
                        Case Is = "1"
                            drNewRow.Item("OverFlow_Value_IN") = FormatNumber(drNewRow.Item("Total_Qty_OverFlow_IN"), 4)
                            drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Total_Qty_OverFlow"), 4)
                            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                                drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Total_Qty_OverFlow_BF"), 4)
                            End If
                            drNewRow.Item("OverFlow_Value_BF") = FormatNumber(drNewRow.Item("Total_Qty_OverFlow_BF"), 4)
                        Case Is = "2"
                            drNewRow.Item("OverFlow_Value_IN") = FormatNumber(drNewRow.Item("Weight_OverFlow_IN"), 4)
                            drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Weight_OverFlow"), 4)
                            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                                drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Weight_OverFlow_BF"), 4)
                            End If
                            drNewRow.Item("OverFlow_Value_BF") = FormatNumber(drNewRow.Item("Weight_OverFlow_BF"), 4)
                        Case Is = "3"
                            drNewRow.Item("OverFlow_Value_IN") = FormatNumber(drNewRow.Item("Volume_OverFlow_IN"), 4)
                            drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Volume_OverFlow"), 4)
                            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                                drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("Volume_OverFlow_BF"), 4)
                            End If
                            drNewRow.Item("OverFlow_Value_BF") = FormatNumber(drNewRow.Item("Volume_OverFlow_BF"), 4)
                        Case Is = "4"
                            drNewRow.Item("OverFlow_Value_IN") = FormatNumber(drNewRow.Item("RT_OverFlow_IN"), 4)
                            drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("RT_OverFlow"), 4)

                            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                                drNewRow.Item("OverFlow_Value") = FormatNumber(drNewRow.Item("RT_OverFlow_BF"), 4)
                            End If
                            drNewRow.Item("OverFlow_Value_BF") = FormatNumber(drNewRow.Item("RT_OverFlow_BF"), 4)
                        Case Is = "9"
                            drNewRow.Item("OverFlow_Value_IN") = FormatNumber(drNewRow.Item("Pallet_OverFlow_IN"), 4)
                            drNewRow.Item("OverFlow_Value") = drNewRow.Item("Pallet_OverFlow")
                            If CInt(drNewRow.Item("StorageDay")) > 1 Then
                                drNewRow.Item("OverFlow_Value") = drNewRow.Item("Pallet_OverFlow_BF")
                            End If
                            drNewRow.Item("OverFlow_Value_BF") = drNewRow.Item("Pallet_OverFlow_BF")
                        Case Is = "-11"

                    End Select
            End Select

            ' Same group bookkeeping as for storage: the first day's overflow brought-forward
            ' becomes the group opening, and overflow INs accumulate across the group.
            If _intCountCalendaDay = 1 Then
                If drNewRow.Item("add_date") < _dEndGroupDay Then
                    _dblOverflow_Value_BF = FormatNumber(drNewRow.Item("Overflow_Value_BF"), 4)
                End If
            End If

            _dblOverflow_Value_IN_GroupCalendaDay += FormatNumber(drNewRow.Item("Overflow_Value_IN"), 4)
            drNewRow.Item("Overflow_Value_IN_GroupCalendaDay") = FormatNumber(_dblOverflow_Value_IN_GroupCalendaDay, 4)
            drNewRow.Item("Overflow_Value_BF") = _dblOverflow_Value_BF

            If drNewRow.Item("StorageDay") > 1 Then
                drNewRow.Item("Overflow_Value") += FormatNumber(drNewRow.Item("Overflow_Value_IN"), 4)
            Else
                drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value"), 4)
            End If

            ' Rental types 1 and 2 bill only overflow, so the storage charge and rate computed
            ' above, including any -11 result, are cleared.
            Select Case drNewRow.Item("Rental_Type")
                Case 0

                Case 1, 2
                    drNewRow.Item("Storage_Charge") = 0
                    drNewRow.Item("Charge_Storage") = 0
            End Select

            ' For rental types 0 and 2, overflow is the part of the charged measure above the
            ' OverFlow_Rental threshold, with the measure chosen by OverFlow_Rental_Unit_Index; it
            ' replaces the value set above. Example: threshold 100 and Total_Qty_Charge 130 give
            ' Overflow_Value 30, and a value equal to the threshold gives 0. Below the threshold
            ' the value is left unchanged.
            Select Case drNewRow.Item("Rental_Type")
                Case Is = 0, 2
                    Select Case drNewRow.Item("OverFlow_Rental_Unit_Index")
                        Case Is = "1"
                            If drNewRow.Item("Total_Qty_Charge") >= drNewRow.Item("OverFlow_Rental") Then
                                drNewRow.Item("Overflow_Value") = FormatNumber((drNewRow.Item("Total_Qty_Charge") - drNewRow.Item("OverFlow_Rental")), 4)
                            End If
                        Case Is = "2"
                            If drNewRow.Item("Weight_Charge") >= drNewRow.Item("OverFlow_Rental") Then
                                drNewRow.Item("Overflow_Value") = FormatNumber((drNewRow.Item("Weight_Charge") - drNewRow.Item("OverFlow_Rental")), 4)
                            End If
                        Case Is = "3"
                            If drNewRow.Item("Volume_Charge") >= drNewRow.Item("OverFlow_Rental") Then
                                drNewRow.Item("Overflow_Value") = FormatNumber((drNewRow.Item("Volume_Charge") - drNewRow.Item("OverFlow_Rental")), 4)
                            End If
                        Case Is = "4"
                            If drNewRow.Item("RT_Charge") >= drNewRow.Item("OverFlow_Rental") Then
                                drNewRow.Item("Overflow_Value") = FormatNumber((drNewRow.Item("RT_Charge") - drNewRow.Item("OverFlow_Rental")), 4)
                            End If
                        Case Is = "9"
                            Select Case drNewRow.Item("Rental_Type")
                                Case Is = 1
                                    If drNewRow.Item("OverFlow_Rental_Unit_Charge_Index") = drNewRow.Item("OverFlow_Rental_Unit_Index") Then
                                        drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("Pallet_Overflow"), 4)
                                    Else
                                        Select Case drNewRow.Item("OverFlow_Rental_Unit_Charge_Index")
                                            Case Is = "1"
                                                drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("Total_Qty_Overflow"), 4)
                                            Case Is = "2"
                                                drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("Weight_Overflow"), 4)
                                            Case Is = "3"
                                                drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("Volume_Overflow"), 4)
                                            Case Is = "4"
                                                drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("RT_Overflow"), 4)
                                        End Select
                                    End If
                                ' Pallet units compare Pallet_Charge with the threshold in the
                                ' same way.
                                Case Else
                                    If drNewRow.Item("Pallet_Charge") >= drNewRow.Item("OverFlow_Rental") Then
                                        drNewRow.Item("Overflow_Value") = FormatNumber((drNewRow.Item("Pallet_Charge") - drNewRow.Item("OverFlow_Rental")), 4)
                                    End If
                            End Select

                    End Select
            End Select

            ' Positive overflow is charged at Charge_Overflow per unit and flagged YES;
            ' Charge_Overflow 3 and Overflow_Value 30 give 90. In grouped billing the per-day
            ' charge is cleared, and the period is billed on the same days and by the same rules
            ' as the storage charge. It uses the overflow opening and the accumulated overflow IN
            ' instead.
            If drNewRow.Item("Overflow_Value") > 0 Then
                drNewRow.Item("Overflow_Value") = FormatNumber(drNewRow.Item("Overflow_Value"), 4)
                drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value"), 4)
                drNewRow.Item("Overflow") = "YES"

                If CInt(drNewRow.Item("StorageDay")) > 1 Then
                    drNewRow.Item("Overflow_Charge") = 0
                    If _intNumDayMod = 0 Then
                        If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                            drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                            drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                        End If
                    Else
                        If _boolSplitDay = True Then
                            If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                                drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                            End If
                            If drNewRow.Item("add_date") = _dMaxTransaction_Date Then
                                drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                            End If

                            If drNewRow.Item("add_date") = _dEndGroupDay Then
                                drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                            End If
                        Else
                            If drNewRow.Item("add_date") = _dMaxTransaction_Date Then
                                drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                                drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                            End If
                            If drNewRow.Item("add_date") < _dEndGroupDay Then
                                If _intCountCalendaDay = CInt(drNewRow.Item("StorageDay")) Then
                                    drNewRow.Item("Overflow_Value_StorageDay") = FormatNumber(drNewRow.Item("Overflow_Value_BF") + _dblOverflow_Value_IN_GroupCalendaDay, 4)
                                    drNewRow.Item("Overflow_Charge") = FormatNumber(drNewRow.Item("Charge_Overflow") * drNewRow.Item("Overflow_Value_StorageDay"), 4)
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' Zero or negative overflow resets the value, charge and flag, so no earlier
                ' assignment survives.
                drNewRow.Item("Overflow_Value") = 0
                drNewRow.Item("Overflow_Charge") = 0
                drNewRow.Item("Overflow") = "NO"
            End If

            ' Advances the day within the group. On the group end date, a split starts a fresh
            ' group with cleared accumulators and the next group number. Without a split, only the
            ' day counter restarts, and the accumulated INs carry on into the leftover days.
            _intCountCalendaDay += 1
            If drNewRow.Item("add_date") = _dEndGroupDay Then
                If _boolSplitDay = True Then
                    _dblCharge_Value_IN_GroupCalendaDay = 0
                    _intCountCalendaDay = 1
                    _intCountCalendaGroupDay += 1
                    _dblOverflow_Value_IN_GroupCalendaDay = 0
                Else
                    _intCountCalendaDay = 1
                End If
            End If

            ' Once StorageDay rows have been counted, a new group starts. With StorageDay 7 the
            ' counter reaches 8 after the seventh row, falls back to 1, and the group number rises
            ' by one. With StorageDay 1 this happens after every row, so each day's accumulated IN
            ' is just its own IN.
            If _intCountCalendaDay > drNewRow.Item("StorageDay") Then
                _dblCharge_Value_IN_GroupCalendaDay = 0
                _intCountCalendaDay = 1
                _intCountCalendaGroupDay += 1
                _dblOverflow_Value_IN_GroupCalendaDay = 0
            End If
            Return drNewRow
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
