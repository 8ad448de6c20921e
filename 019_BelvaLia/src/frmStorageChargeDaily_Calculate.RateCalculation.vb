' Builds a day-by-day storage charge table for the date range chosen on the form from the
' transaction rows bound to grdStorageCharge_Calculate. The click handler first makes a calendar
' of every day from the begin date, or the first transaction date if that is earlier, through the
' end date. It then ensures the working table has every result column through DataTableColumn.
' Each calendar day is paired with its transaction row, or with a zeroed copy of the earliest row,
' and passed through CalculateAmount. The rows are collected in date order into a fresh table that
' replaces the grid source before SummaryCal runs. Form-level fields such as the group counters
' and carried balances are reset before the per-day pass.
Imports WMS_STD_Master
Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds each result column the charge calculation writes, only when it is missing, and returns
    ''' the same DataTable instance it was given after changing it in place. Because of the Contains
    ''' checks, calling it again on a table that already has the columns adds nothing. Columns added
    ''' without a type default to String.
    ''' </summary>
    Private Function DataTableColumn(ByVal dtStorageCharge As DataTable) As DataTable
        Try
            If Not dtStorageCharge.Columns.Contains("Unit") Then
                dtStorageCharge.Columns.Add("Unit")
            End If

            If Not dtStorageCharge.Columns.Contains("ServiceFee_Unit_Index") Then
                dtStorageCharge.Columns.Add("ServiceFee_Unit_Index")
            End If

            If Not dtStorageCharge.Columns.Contains("ServiceCharge_Index") Then
                dtStorageCharge.Columns.Add("ServiceCharge_Index")
            End If

            If Not dtStorageCharge.Columns.Contains("Servicecharge_desc") Then
                dtStorageCharge.Columns.Add("Servicecharge_desc")
            End If

            If Not dtStorageCharge.Columns.Contains("ServiceChargeGroup_Index") Then
                dtStorageCharge.Columns.Add("ServiceChargeGroup_Index")
            End If

            If Not dtStorageCharge.Columns.Contains("ServiceChargeGroup_desc") Then
                dtStorageCharge.Columns.Add("ServiceChargeGroup_desc")
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value") Then
                dtStorageCharge.Columns.Add("Charge_Value", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Storage") Then
                dtStorageCharge.Columns.Add("Charge_Storage", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Storage_Charge") Then
                dtStorageCharge.Columns.Add("Storage_Charge", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow") Then
                dtStorageCharge.Columns.Add("Overflow", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Value") Then
                dtStorageCharge.Columns.Add("Overflow_Value", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Overflow") Then
                dtStorageCharge.Columns.Add("Charge_Overflow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Charge") Then
                dtStorageCharge.Columns.Add("Overflow_Charge", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("OverFlow_Rental") Then
                dtStorageCharge.Columns.Add("OverFlow_Rental", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("OverFlow_Rental_Unit_desc") Then
                dtStorageCharge.Columns.Add("OverFlow_Rental_Unit_desc", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("OverFlow_Rental_Unit_Index") Then
                dtStorageCharge.Columns.Add("OverFlow_Rental_Unit_Index", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("Total_Qty_OverFlow") Then
                dtStorageCharge.Columns.Add("Total_Qty_OverFlow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Weight_OverFlow") Then
                dtStorageCharge.Columns.Add("Weight_OverFlow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Volume_OverFlow") Then
                dtStorageCharge.Columns.Add("Volume_OverFlow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_OverFlow") Then
                dtStorageCharge.Columns.Add("RT_OverFlow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Pallet_OverFlow") Then
                dtStorageCharge.Columns.Add("Pallet_OverFlow", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value_OverflowDay") Then
                dtStorageCharge.Columns.Add("Charge_Value_OverflowDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("OverFlow_Rental_Unit_Charge_Index") Then
                dtStorageCharge.Columns.Add("OverFlow_Rental_Unit_Charge_Index", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("OverFlow_Rental_Unit_Charge_desc") Then
                dtStorageCharge.Columns.Add("OverFlow_Rental_Unit_Charge_desc", GetType(String))
            End If

            ' Rental_Type is typed Double here, so any value stored in it must convert to a
            ' number.
            If Not dtStorageCharge.Columns.Contains("Rental_Type") Then
                dtStorageCharge.Columns.Add("Rental_Type", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RentalFix_Storage_Charge") Then
                dtStorageCharge.Columns.Add("RentalFix_Storage_Charge", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("StorageGroupDay") Then
                dtStorageCharge.Columns.Add("StorageGroupDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Booking_Rental") Then
                dtStorageCharge.Columns.Add("Booking_Rental", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Booking_Rental_Unit_desc") Then
                dtStorageCharge.Columns.Add("Booking_Rental_Unit_desc", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("Booking_Rental_Unit_Index") Then
                dtStorageCharge.Columns.Add("Booking_Rental_Unit_Index", GetType(String))
            End If

            If Not dtStorageCharge.Columns.Contains("FreeDay") Then
                dtStorageCharge.Columns.Add("FreeDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("StorageDay") Then
                dtStorageCharge.Columns.Add("StorageDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Pallet_FreeDay") Then
                dtStorageCharge.Columns.Add("Pallet_FreeDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Total_Qty_FreeDay") Then
                dtStorageCharge.Columns.Add("Total_Qty_FreeDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Weight_FreeDay") Then
                dtStorageCharge.Columns.Add("Weight_FreeDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Volume_FreeDay") Then
                dtStorageCharge.Columns.Add("Volume_FreeDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Description") Then
                dtStorageCharge.Columns.Add("Description", GetType(String))
            End If

            'Add เพิ่ม
            If Not dtStorageCharge.Columns.Contains("Charge_Value_BF") Then
                dtStorageCharge.Columns.Add("Charge_Value_BF", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value_IN") Then
                dtStorageCharge.Columns.Add("Charge_Value_IN", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value_IN_GroupCalendaDay") Then
                dtStorageCharge.Columns.Add("Charge_Value_IN_GroupCalendaDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value_StorageDay") Then
                dtStorageCharge.Columns.Add("Charge_Value_StorageDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Charge_Value_BF") Then
                dtStorageCharge.Columns.Add("Charge_Value_BF", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_BF") Then
                dtStorageCharge.Columns.Add("RT_BF", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_In") Then
                dtStorageCharge.Columns.Add("RT_In", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_Out") Then
                dtStorageCharge.Columns.Add("RT_Out", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_Bal") Then
                dtStorageCharge.Columns.Add("RT_Bal", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("RT_Charge") Then
                dtStorageCharge.Columns.Add("RT_Charge", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Value_IN") Then
                dtStorageCharge.Columns.Add("Overflow_Value_IN", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Value_BF") Then
                dtStorageCharge.Columns.Add("Overflow_Value_BF", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Value_StorageDay") Then
                dtStorageCharge.Columns.Add("Overflow_Value_StorageDay", GetType(Double))
            End If

            If Not dtStorageCharge.Columns.Contains("Overflow_Value_IN_GroupCalendaDay") Then
                dtStorageCharge.Columns.Add("Overflow_Value_IN_GroupCalendaDay", GetType(Double))
            End If


            ' The returned reference is the argument itself, so callers may also ignore the return
            ' value and keep using their own variable.
            Return dtStorageCharge

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Recalculates the charge table for the grid. Save stays disabled while it runs, and the
    ''' Finally block re-enables it even on the early exit for an empty grid or on an error.
    ''' </summary>
    Private Sub btnCalculateRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculateRate.Click
        Try
            btnSave.Enabled = False
            ' _dblRT_BF is cleared on every click so a previous run's value does not carry into
            ' this one.
            _dblRT_BF = 0

            If grdStorageCharge_Calculate.RowCount = 0 Then
                Exit Sub
            End If

            Dim odrStorageCharg_Select As DataRow()
            Dim odtTmp As DataTable

            Dim odtStorageCharge As New DataTable

            Dim dEndDay As Date

            ' Commits pending edits in the bound table so the Compute and Select calls below see
            ' its current rows.
            CType(grdStorageCharge_Calculate.DataSource, DataTable).AcceptChanges()

            ' odtStorageCharge refers to the grid's own DataTable, not a copy, so the columns
            ' added later by DataTableColumn also appear on the bound table.
            odtStorageCharge = grdStorageCharge_Calculate.DataSource

            odtTmp = New DataTable
            ' odtTmp holds only the calendar, one add_date per day, and it drives the order of the
            ' main loop.
            odtTmp.Columns.Add("add_date", GetType(Date))

            dEndDay = dtpEndDate.Value

            ' The grid has at least one row at this point, so Min and Max over add_date return
            ' actual transaction dates.
            _dMinTransaction_Date = odtStorageCharge.Compute("Min(add_date)", "")
            _dMaxTransaction_Date = odtStorageCharge.Compute("Max(add_date)", "")

            ' When the range starts before the first transaction, the days from the begin date up
            ' to the day before that first date are added here. For example, with begin on the 1st
            ' and first transaction on the 3rd, the difference is 2, so the 1st and 2nd are added.
            If dtpBegindate.Value < _dMinTransaction_Date Then
                _intNumDay = DateDiff(DateInterval.Day, dtpBegindate.Value, _dMinTransaction_Date)
                For i As Integer = 0 To _intNumDay - 1
                    Dim odr As DataRow = odtTmp.NewRow()
                    odr("add_Date") = dtpBegindate.Value.AddDays(i)
                    odtTmp.Rows.Add(odr)
                Next
            Else
                ' Otherwise the calendar starts at the begin date, and any transactions dated
                ' earlier are not given a calendar day.
                _dMinTransaction_Date = dtpBegindate.Value
            End If

            ' This loop is inclusive of both ends, so it adds one more day than the difference.
            ' Continuing the example with end on the 5th, the difference is 2 and k runs 0 to 2,
            ' adding the 3rd, 4th and 5th for five calendar rows in total. If the end date is
            ' before the start, nothing is added here.
            _intNumDay = DateDiff(DateInterval.Day, _dMinTransaction_Date, dEndDay)

            For k As Integer = 0 To _intNumDay
                Dim odr As DataRow = odtTmp.NewRow()
                odr("add_date") = _dMinTransaction_Date.AddDays(k)
                odtTmp.Rows.Add(odr)

            Next


            ' The day count is now taken over the form's begin to end range, independent of the
            ' calendar built above. The +1 below turns it into an inclusive count of days.
            _intNumDay = DateDiff(Microsoft.VisualBasic.DateInterval.Day, dtpBegindate.Value, dtpEndDate.Value)
            ' Flo5 must be non-null and non-zero. Zero gives Infinity here and NaN in the Mod, and
            ' both throw when assigned to Integer. Math.Floor drops any partial group. Example: 31
            ' days with Flo5 = 7 gives 4 groups and 3 leftover days.
            _intNumGroupDay = Math.Floor((_intNumDay + 1) / CDbl(_odrStorageCharge_Config.Item("Flo5")))
            ' The leftover days that do not fill a complete group. In the existing example, 31 Mod
            ' 7 gives 3.
            _intNumDayMod = (_intNumDay + 1) Mod CDbl(_odrStorageCharge_Config("Flo5"))
            ' The end of the last complete group is placed that many days before the last
            ' transaction date. For example, a last transaction on the 31st with 3 leftover days
            ' gives the 28th.
            _dEndGroupDay = _dMaxTransaction_Date.AddDays(0 - _intNumDayMod)

            ' Result columns must exist before Clone below, so odtResult gets the full schema and
            ' no rows.
            odtStorageCharge = DataTableColumn(odtStorageCharge)

            Dim odtResult As New DataTable
            odtResult = odtStorageCharge.Clone()

            Dim sFilter As String = ""
            Dim intSeq As Integer = 0
            ' Per-run counters and carried values are reset before the day loop, so a second click
            ' does not start from the previous run's totals.
            _intCountCalendaGroupDay = 1
            _intCountCalendaDay = 1
            _dblCharge_Value_BF = 0
            _dblCharge_Value_IN_GroupCalendaDay = 0
            _dblOverflow_Value_BF = 0
            _dblOverflow_Value_IN_GroupCalendaDay = 0
            ' This recomputes the true earliest transaction date, because the field may have been
            ' overwritten with the begin date above. That earliest row becomes the template for
            ' days without transactions.
            _dMinTransaction_Date = odtStorageCharge.Compute("Min(add_Date)", "")
            _boolSplitDay = False
            For Each odr As DataRow In odtTmp.Rows
                ' Each calendar day is matched to source rows by comparing add_date with the day's
                ' value converted to text.
                sFilter = "add_date='" & odr("add_date") & "'"
                odrStorageCharg_Select = odtStorageCharge.Select(sFilter)
                Dim odrStorageCharge_Result As DataRow
                If odrStorageCharg_Select.Length > 0 Then
                    ' When a day has transactions, the first matching source row itself is used.
                    ' add_date and CalculateAmount therefore change that row in odtStorageCharge,
                    ' and its values are copied into odtResult only at the end of the iteration.
                    odrStorageCharge_Result = odtResult.NewRow
                    odrStorageCharge_Result = odrStorageCharg_Select(0)
                    odrStorageCharge_Result("add_date") = odr("add_date")
                    odrStorageCharge_Result = CalculateAmount(odrStorageCharge_Result)

                Else
                    ' For a day with no transaction, a new row is filled from the earliest
                    ' transaction row. Descriptive fields are kept and every in, out,
                    ' brought-forward, balance, free-day and charge quantity is zeroed. The Select
                    ' always finds that row, because the date was computed from the same table.
                    odrStorageCharge_Result = odtResult.NewRow()
                    sFilter = "add_Date='" & _dMinTransaction_Date & "'"
                    odrStorageCharg_Select = odtStorageCharge.Select(sFilter)
                    odrStorageCharge_Result.ItemArray = odrStorageCharg_Select(0).ItemArray.Clone
                    odrStorageCharge_Result("add_date") = odr("add_date")
                    odrStorageCharge_Result("Total_Qty_In") = 0.0
                    odrStorageCharge_Result("Weight_In") = 0.0
                    odrStorageCharge_Result("Volume_In") = 0.0
                    odrStorageCharge_Result("Pallet_In") = 0.0
                    odrStorageCharge_Result("Total_Qty_Out") = 0.0
                    odrStorageCharge_Result("Weight_Out") = 0.0
                    odrStorageCharge_Result("Volume_Out") = 0.0
                    odrStorageCharge_Result("Pallet_Out") = 0.0
                    odrStorageCharge_Result("Total_Qty_BF") = 0.0
                    odrStorageCharge_Result("Weight_BF") = 0.0
                    odrStorageCharge_Result("Volume_BF") = 0.0
                    odrStorageCharge_Result("Pallet_BF") = 0.0
                    odrStorageCharge_Result("Total_Qty_BAL") = 0.0
                    odrStorageCharge_Result("Weight_BAL") = 0.0
                    odrStorageCharge_Result("Volume_BAL") = 0.0
                    odrStorageCharge_Result("Pallet_BAL") = 0.0
                    odrStorageCharge_Result("Charge_Value") = 0.0
                    odrStorageCharge_Result("Total_Qty_FreeDay") = 0.0
                    odrStorageCharge_Result("Weight_FreeDay") = 0.0
                    odrStorageCharge_Result("Volume_FreeDay") = 0.0
                    odrStorageCharge_Result("Pallet_FreeDay") = 0.0
                    odrStorageCharge_Result("Total_Qty_Charge") = 0.0
                    odrStorageCharge_Result("Weight_Charge") = 0.0
                    odrStorageCharge_Result("Volume_Charge") = 0.0
                    odrStorageCharge_Result("Pallet_Charge") = 0.0
                    odrStorageCharge_Result("Charge_Value") = 0.0
                    odrStorageCharge_Result("Charge_Value_IN") = 0.0
                    odrStorageCharge_Result("Charge_Value_StorageDay") = 0.0
                    odrStorageCharge_Result("Overflow_Value_StorageDay") = 0.0
                    odrStorageCharge_Result("Overflow_Value_IN") = 0.0

                    ' This test compares the begin date with the earliest transaction date, not
                    ' the current day. So when the range starts before the data, every empty day
                    ' also gets its overflow values zeroed and Overflow set to NO. Otherwise empty
                    ' days keep the template row's overflow values.
                    If dtpBegindate.Value < _dMinTransaction_Date Then
                        odrStorageCharge_Result("Total_Qty_OverFlow") = 0.0
                        odrStorageCharge_Result("Weight_OverFlow") = 0.0
                        odrStorageCharge_Result("Volume_OverFlow") = 0.0
                        odrStorageCharge_Result("RT_OverFlow") = 0.0
                        odrStorageCharge_Result("Pallet_OverFlow") = 0.0
                        odrStorageCharge_Result("Overflow_Value") = 0.0
                        odrStorageCharge_Result("Overflow_Charge") = 0.0
                        odrStorageCharge_Result("Charge_Value_OverflowDay") = 0.0
                        odrStorageCharge_Result("Overflow") = "NO"
                    End If

                    ' Both branches go through CalculateAmount once per calendar day, in date
                    ' order.
                    odrStorageCharge_Result = CalculateAmount(odrStorageCharge_Result)


                End If

                ' Seq numbers the result rows from 1 in calendar order.
                intSeq += 1
                odrStorageCharge_Result("Seq") = intSeq
                ' Adding by ItemArray creates a new row in odtResult. A row that belongs to
                ' odtStorageCharge, as in the matched branch, cannot be added to another table
                ' directly.
                odtResult.Rows.Add(odrStorageCharge_Result.ItemArray)
                odtResult.AcceptChanges()
            Next
            ' The grid is rebound to the newly built table, so SummaryCal runs after the per-day
            ' rows are in place.
            grdStorageCharge_Calculate.DataSource = odtResult
            SummaryCal()

            ' _boolCalculate is set only when the whole pass completes. An exception goes to the
            ' Catch, which shows the message and leaves the flag unchanged.
            _boolCalculate = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            btnSave.Enabled = True
        End Try

    End Sub
End Class
