' Windows form for entering a new fuel-price period or editing an existing one, made of a start
' date, an end date, a price and a setup year. SaveType picks the mode and must be set before the
' form loads. In save mode, Load and year changes fetch the latest stored end date for the chosen
' year and use it as the floor for both date pickers, so a new period cannot start before the last
' one ended. In update mode the stored record is loaded and the dates and year are locked. Save
' validates the input and passes it to the data layer's insert or update call.
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Transport_Datalayer

Public Class frmViewTransportFuelPrice
    '0=Save
    '1=Update
    Public SaveType As Integer = 0

    Private _TransportFuelPriceCalendar_Index As String
    ''' <summary>
    ''' Key of the calendar record to edit; used only when SaveType is 1, both to load the record
    ''' and to tell the data layer which row to update.
    ''' </summary>
    Public Property TransportFuelPriceCalendar_Index() As String
        Get
            Return _TransportFuelPriceCalendar_Index
        End Get
        Set(ByVal value As String)
            _TransportFuelPriceCalendar_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Latest end date found at load time in save mode; it is used as the lowest date the pickers
    ''' accept.
    ''' </summary>
    Dim max_end_date As Date
    Dim min_date As Date
    ''' <summary>
    ''' Checks run in order: date range, empty price, then numeric price. The first failure shows a
    ''' message and stops, so nothing is sent to the data layer.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dtpStart_Date As Date = dtpStartDate.Value
        Dim dtpEnd_Date As Date = dtpEndDate.Value
        If CheckDate(dtpStart_Date, dtpEnd_Date) = False Then
            Exit Sub
        End If
        If txtFuelPrice.Text.Trim = "" Then
            W_Language.W_MSG_Information("กรุณาระบุราคาน้ำมัน")
            txtFuelPrice.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtFuelPrice.Text.Trim) Then
            W_Language.W_MSG_Information("กรุณาระบุราคาน้ำมันเป็นตัวเลขเท่านั้น")
            txtFuelPrice.Focus()
            Exit Sub
        End If
        SaveFuelPriceCalendar()
    End Sub
    ''' <summary>
    ''' Builds the year list from the current year Y: six earlier years (Y-1 down to Y-6), Y itself,
    ''' then Y+1 to Y+11, giving 18 rows.
    ''' </summary>
    Sub Loading_Year()
        Try
            '===Set Drop Down List===

            Dim Year1, Year_max, Year2 As Integer
            Year2 = Date.Now.Year
            Year1 = Date.Now.Year
            Year_max = Date.Now.Year

            Dim dt As DataTable = New DataTable
            dt.Columns.Add("year")
            For i = 0 To 5
                Year1 = Year1 - 1
                dt.Rows.Add(Year1)
            Next
            dt.Rows.Add(Year2)
            For j = 0 To 10
                Year_max = Year_max + 1
                dt.Rows.Add(Year_max)
            Next

            ' The combo binds through the table's default view, so the sort set here is what
            ' orders the years in the list.
            dt.DefaultView.Sort = " year asc"
            dt = dt.DefaultView.Table

            Me.cboYear.DisplayMember = "year"
            Me.cboYear.ValueMember = "year"
            ' Binding and selecting a value can change the selected index, which runs
            ' cboYear_SelectedIndexChanged and resets the picker ranges for that year.
            Me.cboYear.DataSource = dt
            Me.cboYear.SelectedValue = Year2
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False after showing a message if a date is invalid or the end falls before the
    ''' start. Only the date parts are compared, so a start and end on the same day pass.
    ''' </summary>
    Function CheckDate(ByVal pStart_Date As Date, ByVal pEnd_Date As Date) As Boolean
        Try

            If Not IsDate(pStart_Date) Then
                W_Language.W_MSG_Information("วันที่เริ่มต้นไม่ถูกต้อง กรุณาเลือกวันที่ใหม่")
                Return False
            End If

            If Not IsDate(pEnd_Date) Then
                W_Language.W_MSG_Information("วันที่สิ้นสุดไม่ถูกต้อง กรุณาเลือกวันที่ใหม่")
                Return False
            End If

            If pEnd_Date.Date < pStart_Date.Date Then
                W_Language.W_MSG_Information("วันที่เริ่มต้นมากกว่าวันที่สิ้นสุด")
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Save mode inserts a new period for the selected year. Update mode builds a second data-layer
    ''' object that carries the record key and sends only the new price, since the dates are locked
    ''' in that mode.
    ''' </summary>
    Function SaveFuelPriceCalendar() As Boolean
        Try
            Dim e_TransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Search)
            Dim dt As New DataTable
            Dim chk As Boolean = False
            Dim dtpStart_Date As Date = dtpStartDate.Value
            Dim dtpEnd_Date As Date = dtpEndDate.Value

            Select Case SaveType
                Case 0
                    chk = e_TransportFuelPrice.InsertTransportFuelCalendar(dtpStart_Date, dtpEnd_Date, txtFuelPrice.Text.Trim, cboYear.SelectedValue)
                    If chk Then
                        W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อย")
                        txtFuelPrice.Text = ""
                        ' Both pickers move to the end date just saved, so the next period the
                        ' user enters starts where this one ended.
                        dtpStartDate.Value = dtpEnd_Date
                        dtpEndDate.Value = dtpEnd_Date
                    End If
                Case 1
                    Dim e_TransportFuelPrice_Update As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Insert)
                    e_TransportFuelPrice_Update.TransportFuelPriceCalendar_Index = _TransportFuelPriceCalendar_Index
                    chk = e_TransportFuelPrice_Update.UpdateInsertTransportFuelCalendar(txtFuelPrice.Text.Trim)
                    If chk Then
                        W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อย")
                        txtFuelPrice.Text = ""
                    End If
            End Select


        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Errors here are shown as a message instead of being rethrown, so the form still opens.
    ''' </summary>
    Private Sub frmViewTransportFuelPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Select Case SaveType
                Case 0
                    Dim e_TransportFuelPrice_Max As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Search)
                    Dim dt As New DataTable
                    ' Asks for the latest end date stored for the selected year and converts the
                    ' result to a Date.
                    max_end_date = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(e_TransportFuelPrice_Max.Select_End_Date(cboYear.SelectedValue), GetType(Date))
                    dt = e_TransportFuelPrice_Max.getTransportFuelPriceCalendar("")
                    ' If the calendar lookup with an empty key returns rows, both pickers start at
                    ' max_end_date and cannot go below it. Otherwise they are confined to January
                    ' 1 through December 31 of the current year.
                    If dt.Rows.Count > 0 Then
                        dtpStartDate.Value = max_end_date
                        dtpEndDate.Value = max_end_date
                        dtpStartDate.MinDate = max_end_date
                        dtpEndDate.MinDate = max_end_date
                    Else
                        Dim year As Integer = Date.Now.Year
                        dtpStartDate.MinDate = New Date(year, 1, 1)
                        dtpStartDate.MaxDate = New Date(year, 12, 31)
                        dtpStartDate.Value = max_end_date
                        dtpEndDate.MinDate = New Date(year, 1, 1)
                        dtpEndDate.MaxDate = New Date(year, 12, 31)
                        dtpEndDate.Value = max_end_date
                    End If
                   
                    ' Filling the year combo can trigger the year handler, which may tighten the
                    ' ranges set above.
                    Call Loading_Year()

                Case 1
                    ' The year list is filled before the record is read, so the stored Setup_Year
                    ' below has an item to select.
                    Call Loading_Year()
                    dtpStartDate.Enabled = False
                    dtpEndDate.Enabled = False
                    cboYear.Enabled = False
                    Dim e_TransportFuelPrice_Max As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Search)
                    Dim dt As New DataTable
                    dt = e_TransportFuelPrice_Max.getTransportFuelPriceCalendar(TransportFuelPriceCalendar_Index)
                    If dt.Rows.Count > 0 Then
                        ' Selecting the stored year runs the year handler in update mode, which
                        ' pins each picker's min and max to the stored dates before their values
                        ' are set.
                        cboYear.SelectedValue = dt.Rows(0)("Setup_Year").ToString
                        ' Formatting to a date-only string and assigning it back drops the time
                        ' part, so the value matches the date-only min and max set by the year
                        ' handler.
                        dtpStartDate.Value = CDate(dt.Rows(0)("Start_Date")).ToString("yyyy/MM/dd")
                        dtpEndDate.Value = CDate(dt.Rows(0)("End_Date")).ToString("yyyy/MM/dd")
                        txtFuelPrice.Text = dt.Rows(0)("Fuel_Price").ToString
                    End If
            End Select
           

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the allowed date ranges whenever the year changes. Save mode uses the latest
    ''' stored end date for that year; update mode fixes both pickers to the record's own dates.
    ''' </summary>
    Private Sub cboYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYear.SelectedIndexChanged
        Try
            Dim year As Integer = cboYear.SelectedValue
            Dim e_TransportFuelPrice_Max As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(ms_TransportFuelPrice.enuOperation_Type.Search)
            Dim get_end_date As String = e_TransportFuelPrice_Max.Select_End_Date(year)
            Dim get_date As Date
            Select Case SaveType
                Case 0
                    ' With no stored end date for the year, the whole year is allowed and both
                    ' pickers go to January 1.
                    If get_end_date = "" Then
                        ' The order matters because a picker rejects a MinDate above its MaxDate.
                        ' When moving to a later year, MaxDate is raised first; otherwise MinDate
                        ' is lowered first, so the two bounds never cross.
                        If dtpStartDate.MinDate.Year < year Then
                            dtpStartDate.MaxDate = New Date(year, 12, 31)
                            dtpStartDate.MinDate = New Date(year, 1, 1)
                            dtpStartDate.Value = dtpStartDate.MinDate
                            dtpEndDate.MaxDate = New Date(year, 12, 31)
                            dtpEndDate.MinDate = New Date(year, 1, 1)
                            dtpEndDate.Value = dtpEndDate.MinDate
                        Else
                            dtpStartDate.MinDate = New Date(year, 1, 1)
                            dtpStartDate.MaxDate = New Date(year, 12, 31)
                            dtpStartDate.Value = dtpStartDate.MinDate
                            dtpEndDate.MinDate = New Date(year, 1, 1)
                            dtpEndDate.MaxDate = New Date(year, 12, 31)
                            dtpEndDate.Value = dtpEndDate.MinDate
                        End If
                    Else
                        If get_end_date <> "" Then
                            ' The returned string is parsed with the current culture's date rules.
                            get_date = CDate(get_end_date)
                        Else
                            get_date = max_end_date
                        End If
                        ' Example: a stored end date of March 15 in year Y, with Y selected,
                        ' allows March 15 Y through December 31 Y, and both pickers are set to
                        ' March 15.
                        Dim day_start As Integer = get_date.Day
                        Dim month_start As Integer = get_date.Month
                        Dim year_start As Integer = get_date.Year
                        ' Same ordering rule as above, this time with the stored end date as the
                        ' floor in place of January 1.
                        If dtpStartDate.MinDate.Year < year Then
                            dtpStartDate.MaxDate = New Date(year, 12, 31)
                            dtpStartDate.MinDate = New Date(year_start, month_start, day_start)
                            dtpStartDate.Value = dtpStartDate.MinDate
                            dtpEndDate.MaxDate = New Date(year, 12, 31)
                            dtpEndDate.MinDate = New Date(year_start, month_start, day_start)
                            dtpEndDate.Value = dtpEndDate.MinDate
                        Else
                            dtpStartDate.MinDate = New Date(year_start, month_start, day_start)
                            dtpStartDate.MaxDate = New Date(year, 12, 31)
                            dtpStartDate.Value = dtpStartDate.MinDate
                            dtpEndDate.MinDate = New Date(year_start, month_start, day_start)
                            dtpEndDate.MaxDate = New Date(year, 12, 31)
                            dtpEndDate.Value = dtpEndDate.MinDate
                        End If

                    End If


                Case 1
                    Dim dt As New DataTable
                    dt = e_TransportFuelPrice_Max.getTransportFuelPriceCalendar(TransportFuelPriceCalendar_Index)

                    ' An empty result raises an exception on this row access, which the Catch
                    ' shows as an error message.
                    Dim get_Start_date As Date = CDate(dt.Rows(0)("Start_date"))
                    Dim get_Finish_date As Date = CDate(dt.Rows(0)("End_date"))

                    ' Formatting to midnight and parsing back strips the time, so the min and max
                    ' bounds fall on whole days.
                    Dim start_date As Date = CDate(get_Start_date.ToString("yyyy/MM/dd 00:00:00"))
                    Dim end_date As Date = CDate(get_Finish_date.ToString("yyyy/MM/dd 00:00:00"))

                    Dim start_year As Integer = start_date.Year
                    Dim start_month As Integer = start_date.Month
                    Dim start_day As Integer = start_date.Day

                    Dim end_year As Integer = end_date.Year
                    Dim end_month As Integer = end_date.Month
                    Dim end_day As Integer = end_date.Day

                    ' Setting MinDate and MaxDate to the same day leaves each picker only the
                    ' stored date to choose.
                    dtpStartDate.MinDate = New Date(start_year, start_month, start_day)
                    dtpStartDate.MaxDate = New Date(start_year, start_month, start_day)

                    dtpEndDate.MinDate = New Date(end_year, end_month, end_day)
                    dtpEndDate.MaxDate = New Date(end_year, end_month, end_day)
            End Select

          
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes without saving; any input not yet saved is lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
