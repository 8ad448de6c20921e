' Builds and runs SQL Server queries for inbound, outbound and balance figures, measured as
' quantity, weight or volume according to a request string of QTY, Weight or Vol. The
' table-returning methods set the SQL text on the inherited base, connect, execute and store the
' result in the shared _dataTable, which the DataTable property exposes; each such call replaces
' the earlier result. The two cross-tab methods first fill _dataTable through a plain query
' method, then pivot it into a three-row table (in, out, balance) with one Col_n column per month
' or day, and put that table back into _dataTable. Caller filter fragments are appended verbatim
' after an existing condition, so they must start with AND.
Imports WMS_SM_Formula.DBType_SQLServer

Public Class RPT_In_Out
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the latest result; SumQtyBal also overwrites it, so read DataTable before making
    ''' another call.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Aggregates svar_DailyBalance per add_date for the measure named by pstrRequest, further
    ''' split by any columns in pstrGroupBy, and leaves the rows in _dataTable. pstrWHERE must start
    ''' with AND and pstrGroupBy with a comma, because both are appended directly. Any other
    ''' pstrRequest yields only the date columns. The month abbreviation comes from style 113, whose
    ''' characters 4 to 6 are the month name, e.g. '05 Mar 2024' gives 'Mar'.
    ''' </summary>
    Public Sub GetQtyIN_OUT(ByVal pstrWHERE As String, ByVal pstrGroupBy As String, ByVal pstrRequest As String)

        Try
            Dim strSQL As String
            strSQL = " SELECT YEAR(add_date) as SelectYear"
            strSQL &= " ,MONTH(add_date)as SelectMonth"
            strSQL &= " ,SUBSTRING(CONVERT(VARCHAR(11), add_date, 113),  4, 3) AS [Mon]"
            strSQL &= " ,DAY(add_date)as SelectDay"
            Select Case pstrRequest
                Case "QTY"
                    strSQL &= " ,SUM(Qty_Amount) AS Qty_Amount "
                    strSQL &= " ,SUM(Sum_QtyIn) AS Sum_Qty_In "
                    strSQL &= " ,SUM(Sum_QtyOut) AS Sum_Qty_Out "
                    strSQL &= " ,SUM(Sum_QtyBal) AS Sum_QtyBal "
                Case "Weight"
                    strSQL &= " ,SUM(Weight_Amount) AS Weight_Amount "
                    strSQL &= " ,SUM(Sum_WeightIn) AS Sum_Weight_In"
                    strSQL &= " ,SUM(Sum_WeightOut) AS Sum_Weight_Out"
                    strSQL &= " ,SUM(Sum_WeightBal) AS Sum_WeightBal "
                Case "Vol"
                    strSQL &= " ,SUM(Volume_Amount) AS Volume_Amount "
                    strSQL &= " ,SUM(Sum_VolumeIn) AS Sum_Volume_In"
                    strSQL &= " ,SUM(Sum_VolumeOut) AS Sum_Volume_Out"
                    strSQL &= " ,SUM(Sum_VolumeBal) AS Sum_VolumeBal "
            End Select


            strSQL &= " FROM svar_DailyBalance "
            strSQL &= " WHERE 1=1"
            strSQL &= pstrWHERE
            strSQL &= " GROUP BY add_date"
            strSQL &= pstrGroupBy
            ' Rows are sorted by day of month only, so a year-wide result interleaves months; the
            ' cross-tab relies on this order when it keeps the last balance per column.
            Me.SetSQLString = strSQL & " Order by DAY(add_date)"

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns total in minus total out from tb_Transaction for rows matching strAnd, e.g. 150 in
    ''' and 40 out give 110. ISNULL turns the NULL that SUM yields when nothing matches into 0, so
    ''' the single aggregate row converts to Double. pstrRequest must be QTY, Weight or Vol. Also
    ''' replaces _dataTable with this one-row result.
    ''' </summary>
    Public Function SumQtyBal(ByVal pstrRequest As String, ByVal strAnd As String) As Double

        Try
            Dim strSQL As String
            strSQL = " SELECT "
            Select Case pstrRequest
                Case "QTY"
                    strSQL &= " isnull(SUM(Qty_In) - SUM(Qty_Out),0) AS Sum_Bal"
                Case "Weight"
                    strSQL &= " isnull(SUM(Weight_In)- SUM(Weight_Out),0) AS Sum_Bal"
                Case "Vol"
                    strSQL &= "  isnull(SUM(Volume_In) - SUM(Volume_Out),0) AS Sum_Bal"
            End Select
            strSQL &= " FROM tb_Transaction"
            strSQL &= " WHERE 1=1"
            strSQL &= strAnd
            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            Return CDbl(_dataTable.Rows(0).Item("Sum_Bal"))
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Pivots GetQtyIN_OUT output into row 0 inbound, row 1 outbound and row 2 balance, with one
    ''' Col_n column per month (YEAR) or per day (MONTH); SelectReportBy is matched
    ''' case-insensitively. The filter uses strYear and strMonth while the day count uses pintYear
    ''' and pintMonth, so both must describe the same month. Periods without data keep the default
    ''' 0.
    ''' </summary>
    Public Sub GetQtyIN_IN_OUT_CrossTab(ByVal strYear As DateTime, ByVal strMonth As String, ByVal pstrWHERE As String, ByVal pstrGroupBy As String, ByVal pstrRequest As String, ByVal pintMonth As Integer, ByVal pintYear As Integer, ByVal SelectReportBy As String)
        Dim dt_CrossTab As New DataTable
        Dim j As Integer = 0
        Dim strCol As String = ""
        Try
            Select Case SelectReportBy.ToUpper
                Case "YEAR"
                    j = 12
                    strCol = "SelectMonth"
                    pstrWHERE &= " AND YEAR(add_date) = " & strYear.Year
                Case "MONTH"
                    ' E.g. pintYear 2024 and pintMonth 2 give 29 columns, Col_1 to Col_29.
                    j = DateTime.DaysInMonth(pintYear, pintMonth)
                    strCol = "SelectDay"
                    pstrWHERE &= " AND YEAR(add_date) = " & strYear.Year & " AND MONTH(add_date) = " & Integer.Parse(strMonth)
            End Select
            Call GetQtyIN_OUT(pstrWHERE, pstrGroupBy, pstrRequest)
            For i As Integer = 1 To j
                dt_CrossTab.Columns.Add(New DataColumn("Col_" & i))
                ' Gives every period a starting value of 0 for the += accumulation below.
                dt_CrossTab.Columns(i - 1).DefaultValue = 0
            Next
            Dim row As DataRow
            For i As Integer = 1 To 3
                row = dt_CrossTab.NewRow
                dt_CrossTab.Rows.Add(row)
            Next


            For i As Integer = 0 To _dataTable.Rows.Count - 1
                With _dataTable
                    Select Case pstrRequest
                        Case "QTY"
                            Dim QtyIn As Double 'แถวที่ 1
                            Dim QtyOut As Double 'แถวที่ 2
                            QtyIn = _dataTable.Rows(i).Item("Sum_Qty_In").ToString
                            QtyOut = _dataTable.Rows(i).Item("Sum_Qty_Out").ToString
                            ' The column name comes from the source row's month or day number,
                            ' e.g. SelectDay 7 targets Col_7. In and out are added, so several
                            ' source rows for one period (daily rows in YEAR mode, or extra
                            ' pstrGroupBy splits) sum into one cell.
                            dt_CrossTab.Rows(0).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += QtyIn
                            dt_CrossTab.Rows(1).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += QtyOut

                            ' Balance is assigned, not added, so the last source row for a period
                            ' wins; with rows sorted by day, in YEAR mode that is the month's
                            ' latest day present, its closing balance.
                            dt_CrossTab.Rows(2).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) = _dataTable.Rows(i).Item("Sum_QtyBal")
                        Case "Weight"
                            Dim WeightIn As Double 'แถวที่ 1
                            Dim WeightOut As Double 'แถวที่ 2
                            WeightIn = _dataTable.Rows(i).Item("Sum_Weight_In").ToString
                            WeightOut = _dataTable.Rows(i).Item("Sum_Weight_Out").ToString
                            dt_CrossTab.Rows(0).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += WeightIn
                            dt_CrossTab.Rows(1).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += WeightOut
                            dt_CrossTab.Rows(2).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) = _dataTable.Rows(i).Item("Sum_WeightBal")
                        Case "Vol"
                            Dim VolumeIn As Double 'แถวที่ 1
                            Dim VolumeOut As Double 'แถวที่ 2
                            VolumeIn = _dataTable.Rows(i).Item("Sum_Volume_In").ToString
                            VolumeOut = _dataTable.Rows(i).Item("Sum_Volume_Out").ToString
                            dt_CrossTab.Rows(0).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += VolumeIn
                            dt_CrossTab.Rows(1).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) += VolumeOut
                            dt_CrossTab.Rows(2).Item("Col_" & _dataTable.Rows(i).Item(strCol).ToString()) = _dataTable.Rows(i).Item("Sum_VolumeBal")
                    End Select
                End With

            Next
            ' Replaces the per-date result with the pivot, so DataTable now returns the three-row
            ' layout.
            _dataTable = dt_CrossTab
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the summed balance stored for the day before pstrFirstDateOfMonth, the opening
    ''' balance carried into that month. The date is written as yyyyMMdd with the invariant culture
    ''' so SQL Server reads it the same way under any regional setting; e.g. 1 Mar 2024 becomes
    ''' '20240301' and DATEADD moves it to 29 Feb 2024. pstrWHERE follows the date condition
    ''' directly, so it must start with AND.
    ''' </summary>
    Public Function GetLastBalance(ByVal pstrFirstDateOfMonth As DateTime, ByVal pstrWHERE As String, ByVal pstrRequest As String) As Double
        Dim strSQL As String = ""
        Try
            Select Case pstrRequest
                Case "QTY"
                    strSQL = " SELECT ISNULL(SUM(sum_QtyBal),0) as LastBalance  "
                Case "Weight"
                    strSQL = " SELECT ISNULL(SUM(sum_WeightBal),0) as LastBalance  "
                Case "Vol"
                    strSQL = " SELECT ISNULL(SUM(sum_VolumeBal),0) as LastBalance  "
            End Select
            strSQL &= " FROM svar_DailyBalance "
            strSQL &= " WHERE svar_DailyBalance.add_date = DATEADD(DAY,-1, '" & pstrFirstDateOfMonth.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "')"
            Me.SetSQLString = strSQL & pstrWHERE

            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' The aggregate has no GROUP BY, so it returns one row even with no matches and ISNULL
            ' makes that 0; the text value is converted implicitly to Double on return.
            If Me.GetDataTable.Rows.Count = 0 Then
                Return 0
            Else
                Return Me.GetDataTable.Rows(0).Item("LastBalance").ToString()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when svar_DailyBalance has rows for the year of strYear, narrowed to one month
    ''' when strMonth is non-empty; strMonth must then parse as an integer. Runs COUNT(*) in the
    ''' base's scalar mode and reads the value from GetScalarOutput, where Nothing or 0 gives False.
    ''' </summary>
    Public Function chkRecal(ByVal strYear As DateTime, ByVal strMonth As String) As Boolean
        'function check ว่าปีนี้มีการ รัน recal หรือยัน
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT count(*)"
            strSQL &= " FROM Svar_DailyBalance "
            strSQL &= " WHERE   Year(add_date) = " & strYear.Year
            If strMonth <> "" Then
                strSQL &= "     AND YEAR(add_date) = " & strYear.Year & " AND MONTH(add_date) = " & Integer.Parse(strMonth)
            End If
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()

            Select Case Me.GetScalarOutput
                Case Nothing
                    Return False
                Case 0
                    Return False
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Returns a two-element array: index 0 holds the earliest and index 1 the latest add_date in
    ''' svar_DailyBalance as text, or an empty string when the scalar is Nothing or 0. Both lookups
    ''' reuse the same scalar settings and only change the SQL text.
    ''' </summary>
    Public Function getMaxMinDateLastRecal() As String()
        Dim strSQL As String = ""
        Dim strArr(1) As String

        Try
            strSQL = " SELECT min(add_date) "
            strSQL &= " FROM Svar_DailyBalance "
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()

            Select Case Me.GetScalarOutput
                Case Nothing
                    strArr(0) = ""
                Case 0
                    strArr(0) = ""
                Case Else
                    strArr(0) = Me.GetScalarOutput.ToString

            End Select

            strSQL = " SELECT max(add_date) "
            strSQL &= " FROM Svar_DailyBalance "
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()

            Select Case Me.GetScalarOutput
                Case Nothing
                    strArr(1) = ""
                Case 0
                    strArr(1) = ""
                Case Else
                    strArr(1) = Me.GetScalarOutput.ToString

            End Select


            Return strArr
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sums in, out and SKU balance per month of one year from VIEW_RPT_YearlyInOut into
    ''' _dataTable. pstrGroupBy is appended twice, after the select list and after GROUP BY, so it
    ''' must be a comma-led column list valid in both places. Integer.Parse rejects a non-numeric
    ''' strYear before it reaches the SQL.
    ''' </summary>
    Public Sub GetYearly_IN_OUT(ByVal strYear As String, ByVal pstrWHERE As String, ByVal pstrGroupBy As String, ByVal pstrRequest As String)
        Try
            Dim strSQL As String
            strSQL = " SELECT SelectYear,SelectMonth"
            Select Case pstrRequest
                Case "QTY"
                    strSQL &= " ,SUM(Sum_Qty_In) AS Sum_Qty_In"
                    strSQL &= " ,SUM(Sum_Qty_Out) AS Sum_Qty_Out"
                    strSQL &= " ,SUM(Sum_Qty_Sku_Bal) AS Sum_Qty_Sku_Bal"
                Case "Weight"
                    strSQL &= " ,SUM(Sum_Weight_In) AS Sum_Weight_In"
                    strSQL &= " ,SUM(Sum_Weight_Out) AS Sum_Weight_Out"
                    strSQL &= " ,SUM(Sum_Weight_Sku_Bal) AS Sum_Weight_Sku_Bal"
                Case "Vol"
                    strSQL &= " ,SUM(Sum_Volume_In) AS Sum_Volume_In"
                    strSQL &= " ,SUM(Sum_Volume_Out) AS Sum_Volume_Out"
                    strSQL &= " ,SUM(Sum_Volume_Sku_Bal) AS Sum_Volume_Sku_Bal"
            End Select

            strSQL &= pstrGroupBy
            strSQL &= " FROM VIEW_RPT_YearlyInOut"
            strSQL &= " WHERE 1=1"
            strSQL &= " AND SelectYear = '" & Integer.Parse(strYear) & "'"
            strSQL &= pstrWHERE
            strSQL &= " GROUP BY SelectYear,SelectMonth"
            strSQL &= pstrGroupBy

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Builds a 12-column, three-row pivot of one year: rows 0 and 1 hold monthly in and out from
    ''' GetYearly_IN_OUT, and row 2 holds the running balance at each month end from SumQtyBal.
    ''' pstrWHERE filters both the view and tb_Transaction, so it may only use columns present in
    ''' both.
    ''' </summary>
    Public Sub GetYearly_IN_OUT_CrossTab(ByVal strYear As String, ByVal pstrWHERE As String, ByVal pstrGroupBy As String, ByVal pstrRequest As String, ByVal pintMonth As Integer, ByVal pintYear As Integer)
        Try
            GetYearly_IN_OUT(strYear, pstrWHERE, pstrGroupBy, pstrRequest)
            Dim dt_CrossTab As New DataTable
            Dim j As Integer = 12

            For i As Integer = 1 To j
                dt_CrossTab.Columns.Add(New DataColumn("Col_" & i))
                dt_CrossTab.Columns(i - 1).DefaultValue = 0
            Next

            Dim row As DataRow
            For i As Integer = 1 To 3
                row = dt_CrossTab.NewRow
                dt_CrossTab.Rows.Add(row)
            Next

            For Each drOldRow As DataRow In _dataTable.Rows
                With dt_CrossTab
                    Select Case pstrRequest
                        Case "QTY"
                            ' Values are assigned, not added, so if pstrGroupBy splits a month
                            ' into several rows, the last one processed wins.
                            .Rows(0).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Qty_In").ToString()
                            .Rows(1).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Qty_Out").ToString()
                        Case "Weight"
                            .Rows(0).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Weight_In").ToString()
                            .Rows(1).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Weight_Out").ToString()
                        Case "Vol"
                            .Rows(0).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Volume_In").ToString()
                            .Rows(1).Item("Col_" & drOldRow("SelectMonth").ToString()) = drOldRow("Sum_Volume_Out").ToString()
                    End Select
                End With
            Next
            ' Limits how many month-end balances are computed: up to the current month for the
            ' current year and all 12 for past years; a future year returns with row 2 left at 0.
            Dim TodayMonth As Integer = 0

            If CDbl(strYear) = Year(Now) Then
                TodayMonth = Month(Now)
            ElseIf CDbl(strYear) < Year(Now) Then
                TodayMonth = j
            Else
                _dataTable = dt_CrossTab
                Exit Sub
            End If


            For i As Integer = 0 To TodayMonth - 1
                ' Cumulative filter covering every transaction before the year plus those up to
                ' month i+1, e.g. strYear 2023 and i = 2 keep all years before 2023 and January to
                ' March 2023.
                Dim strWhere As String = "AND (YEAR(Transation_Date) < " & Integer.Parse(strYear) & " OR (YEAR(Transation_Date) = " & Integer.Parse(strYear) & " AND  MONTH(Transation_Date) <= " & (i + 1) & "))"
                Dim NewWhere As String = pstrWHERE & strWhere


                With dt_CrossTab
                    Select Case pstrRequest
                        Case "QTY"
                            ' SumQtyBal overwrites _dataTable on each call, which is why the pivot
                            ' stays in the local dt_CrossTab until the end. Any other pstrRequest
                            ' leaves the balance row at 0.
                            .Rows(2).Item("Col_" & (i + 1)) = SumQtyBal(pstrRequest, NewWhere)
                        Case "Weight"
                            .Rows(2).Item("Col_" & (i + 1)) = SumQtyBal(pstrRequest, NewWhere)
                        Case "Vol"
                            .Rows(2).Item("Col_" & (i + 1)) = SumQtyBal(pstrRequest, NewWhere)
                    End Select
                End With

            Next
            _dataTable = dt_CrossTab
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
End Class
