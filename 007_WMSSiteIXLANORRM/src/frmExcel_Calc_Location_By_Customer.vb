' Exports a warehouse location-usage report to an Excel file, filtered by period and optionally by
' one customer. The Export button asks for a file name and starts a BackgroundWorker, which fills
' a DataSet from stored procedures, writes each table to a sheet through Excel automation and
' reports progress back to the form. The button's caption holds the state: "Export" starts a run,
' "Cancel" requests cancellation, and the completion handler sets it back. The period controls and
' the customer pick on the form feed the stored procedure parameters.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Public Class frmExcel_Calc_Location_By_Customer
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function
    ''' <summary>
    ''' Both commands in getDataSet use this one connection, which is never opened here;
    ''' SqlDataAdapter.Fill opens a closed connection for the fill and closes it again.
    ''' </summary>
    Dim cnn As New SqlConnection(WMS_STD_Formula.W_Module.WV_ConnectionString)
    ''' <summary>
    ''' Cleared before each run and set to True only after the workbook has been saved.
    ''' </summary>
    Dim isExport As Boolean
    Dim bawExport As System.ComponentModel.BackgroundWorker

    Private Sub frmExcel_Calc_Location_By_Customer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        defaultOnLoad()

        '--------------------------------------------------------------
        bawExport = New System.ComponentModel.BackgroundWorker
        AddHandler bawExport.DoWork, AddressOf bawExport_DoWork
        AddHandler bawExport.RunWorkerCompleted, AddressOf bawExport_RunWorkerCompleted
        AddHandler bawExport.ProgressChanged, AddressOf bawExport_ProgressChanged
    End Sub

    ''' <summary>
    ''' Runs on a worker thread with the chosen file name as its argument, reporting 0, 5, 10 and
    ''' 100 percent around the two timed stages. Cancellation is checked only between the query and
    ''' the Excel export, so a cancel during the query still stops the run before Excel starts.
    ''' </summary>
    Private Sub bawExport_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''USE Stopwatch TO MEASURE THE PERFORMANCE OF TASK
            ''REFER: https://support.microsoft.com/en-us/kb/306979
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            bawExport.ReportProgress(0, "")
            ' If no file name was passed, the run ends without exporting, and RunWorkerCompleted
            ' still resets the controls.
            If e.Argument Is Nothing Or Not TypeOf e.Argument Is String Then Exit Sub

            bawExport.ReportProgress(5, "5 % Generate Data")
            Dim sw As New Stopwatch
            sw.Start()
            Dim ds As DataSet = getDataSet()
            sw.Stop()
            ' The timing line goes through libResult_Update, which moves the call onto the UI
            ' thread.
            libResult_Update(libResult, "Generate Data: " & sw.Elapsed.ToString)
            sw.Reset()

            bawExport.ReportProgress(10, " 10 % Export to Excel")

            If sender.CancellationPending Then
                e.Cancel = True
                Exit Sub
            End If
            ' The button is disabled while Excel is written, because a cancel is no longer checked
            ' from this point; setControlExport enables it again when the worker completes.
            btnExport_Enabled(False)
            sw.Start()
            exportExcel(e.Argument, ds)
            sw.Stop()
            libResult_Update(libResult, "Export to Excel: " & sw.Elapsed.ToString)
            sw.Reset()
            bawExport.ReportProgress(100, "Compleate")
        Catch ex As Exception
            ' Errors are shown here, so RunWorkerCompleted receives no error and only resets the
            ' form.
            MessageBox.Show(ex.Message, "Export Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the run finishes, is cancelled or fails, and puts the form back
    ''' in Export mode.
    ''' </summary>
    Private Sub bawExport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        setControlExport(False)
    End Sub

    Private Sub bawExport_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Try
            ' DoWork always passes a string as the user state, so ToString is used to get the
            ' label text.
            prbExport.Value = e.ProgressPercentage
            lblExportState.Text = e.UserState.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A flag of True means an export is running: the progress area is shown and the button turns
    ''' into Cancel.
    ''' </summary>
    Private Sub setControlExport(ByVal flag As Boolean)
        locExport.Visible = flag
        ' Always enabled, which undoes both the "Canceling" state and btnExport_Enabled(False).
        btnExport.Enabled = True

        If flag = True Then
            btnExport.Text = "Cancel"
        Else
            btnExport.Text = "Export"
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            ' The caption selects the action; while it reads "Canceling" the button is disabled,
            ' so neither branch runs.
            If sender.Text = "Export" Then
                Dim so As New SaveFileDialog
                so.Filter = "Excel File|*.xls"
                so.Title = "Save an Excel File"
                so.FileName = "รายงานการใช้พื้นที่"
                isExport = False

                If so.ShowDialog = Windows.Forms.DialogResult.OK Then
                    libResult.Items.Clear()
                    setControlExport(True)

                    bawExport.WorkerReportsProgress = True
                    bawExport.WorkerSupportsCancellation = True
                    ' The button now reads "Cancel", so a second click cannot call RunWorkerAsync
                    ' while the worker is busy.
                    bawExport.RunWorkerAsync(so.FileName)
                End If

            ElseIf sender.Text = "Cancel" Then
                If bawExport.IsBusy AndAlso bawExport.WorkerSupportsCancellation Then bawExport.CancelAsync()
                ' The button stays disabled until RunWorkerCompleted calls
                ' setControlExport(False).
                CType(sender, Button).Text = "Canceling"
                CType(sender, Button).Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Export Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every table of ds to the first sheet of a new workbook, one below another, each with
    ''' its column names in a header row and a blank row after it, and saves the workbook as fileName.
    ''' </summary>
    Private Sub exportExcel(ByVal fileName As String, ByVal ds As DataSet)
        Dim xlApp As New Excel.Application
        Try
            Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add()
            Dim xlSheet As Excel.Worksheet = xlBook.Worksheets(1)
            Dim row As Integer = 1
            For Each dt As DataTable In ds.Tables
                For c As Integer = 0 To dt.Columns.Count - 1
                    xlSheet.Cells(row, c + 1).Value = dt.Columns(c).ColumnName
                Next
                For Each dr As DataRow In dt.Rows
                    row += 1
                    For c As Integer = 0 To dt.Columns.Count - 1
                        xlSheet.Cells(row, c + 1).Value = dr(c)
                    Next
                Next
                ' Leaves one blank row after the last data row: a table with 3 rows fills rows 1
                ' to 4, and the next header goes on row 6.
                row += 2
            Next
            xlBook.SaveAs(fileName)
            isExport = True
        Finally
            ' Excel is quit and released even when SaveAs fails; the exception then reaches the
            ' Catch in bawExport_DoWork.
            xlApp.Quit()
            ReleaseObject(xlApp)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a 1-based column number into Excel letters. Example: 28 gives modnum 1, so "B", then
    ''' div (28-1)\26 = 1 gives "A", so "AB"; 26 gives "Z". Zero or a negative number returns an
    ''' empty string.
    ''' </summary>
    Friend Shared Function ColumnIndexToColumnLetter(ByVal colIndex As Integer) As String
        Dim div As Integer = colIndex
        Dim colLetter As String = String.Empty
        Dim modnum As Integer

        Do While div > 0
            modnum = (div - 1) Mod 26
            colLetter = Chr(65 + modnum) + colLetter
            div = CInt((div - modnum) \ 26)
        Loop
        Return colLetter
    End Function

    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            ' Releases the runtime callable wrapper of the COM object, and GC.Collect afterwards
            ' clears any wrappers left behind.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Can be called from any thread: when a call comes from off the UI thread, the method calls
    ''' itself again through Invoke with the same arguments, and only the UI-thread call adds the
    ''' line.
    ''' </summary>
    Private Sub libResult_Update(ByVal ctrl As System.Windows.Forms.Control, ByVal s As String)
        Try
            If ctrl.Name = "libResult" Then
                If ctrl.InvokeRequired Then
                    ctrl.Invoke(New libResult_Update_Callback(AddressOf libResult_Update), New Object() {ctrl, s})
                Else
                    libResult.Items.Add(s)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnExport_Enabled(ByVal flag As Boolean)
        Try
            ' Uses the same marshalling pattern as libResult_Update, so the worker can disable the
            ' button safely.
            If btnExport.InvokeRequired Then
                btnExport.Invoke(New btnExport_Enabled_Callback(AddressOf btnExport_Enabled), New Object() {flag})
            Else
                btnExport.Enabled = flag
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Always returns the summary table. The detail table is added only when a customer is chosen,
    ''' and both procedures get the same period and customer parameters.
    ''' </summary>
    Private Function getDataSet() As DataSet
        Dim ds As New DataSet
        '''''''''''''''''''''''-----------------------------------------------
        Dim dt As New DataTable("รายงานการใช้พื้นที่")
        Dim strSQL As String = "sp_Excel_Calc_Location_By_Customer"
        Dim cmd As New SqlCommand
        With cmd
            .CommandType = CommandType.StoredProcedure
            .CommandText = strSQL
            .Connection = cnn
            ' A timeout of 0 lets the procedure run with no time limit.
            .CommandTimeout = 0
            .Parameters.Clear()

            ' Only one period branch applies: month and year come from today or from dtpMonth, or
            ' else a start and end date come from the date range.
            If radThisMonth.Checked = True Then
                .Parameters.Add("@Month", SqlDbType.Int).Value = Date.Today.Month
                .Parameters.Add("@Year", SqlDbType.Int).Value = Date.Today.Year

            ElseIf radMonth.Checked = True Then
                .Parameters.Add("@Month", SqlDbType.Int).Value = dtpMonth.Value.Month
                .Parameters.Add("@Year", SqlDbType.Int).Value = dtpMonth.Value.Year

            ElseIf radDate.Checked = True Then
                ' The date is sent as a yyyy-MM-dd string, so the time part of the picker value is
                ' dropped.
                .Parameters.Add("@Date_S", SqlDbType.Date).Value = dtpDate_S.Value.ToString("yyyy-MM-dd")
                .Parameters.Add("@Date_E", SqlDbType.Date).Value = dtpDate_E.Value.ToString("yyyy-MM-dd")

            End If

            ' The customer index kept in txtCustomer.Tag by btnCustomer_Click is sent, or DBNull
            ' when no customer filter is used.
            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = IIf(chkCustomer.Checked = True, txtCustomer.Tag, DBNull.Value)
        End With

        Dim da As New SqlDataAdapter(cmd)
        da.Fill(dt)
        ds.Tables.Add(dt)

        If chkCustomer.Checked Then
            '''''''''''''''''''''''-----------------------------------------------
            dt = New DataTable("รายละเอียด")
            strSQL = "sp_Excel_Calc_Location_By_Customer_Detail"
            cmd = New SqlCommand
            With cmd
                .CommandType = CommandType.StoredProcedure
                .CommandText = strSQL
                .Connection = cnn
                .CommandTimeout = 0
                .Parameters.Clear()

                If radThisMonth.Checked = True Then
                    .Parameters.Add("@Month", SqlDbType.Int).Value = Date.Today.Month
                    .Parameters.Add("@Year", SqlDbType.Int).Value = Date.Today.Year

                ElseIf radMonth.Checked = True Then
                    .Parameters.Add("@Month", SqlDbType.Int).Value = dtpMonth.Value.Month
                    .Parameters.Add("@Year", SqlDbType.Int).Value = dtpMonth.Value.Year

                ElseIf radDate.Checked = True Then
                    .Parameters.Add("@Date_S", SqlDbType.Date).Value = dtpDate_S.Value.ToString("yyyy-MM-dd")
                    .Parameters.Add("@Date_E", SqlDbType.Date).Value = dtpDate_E.Value.ToString("yyyy-MM-dd")

                End If

                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = IIf(chkCustomer.Checked = True, txtCustomer.Tag, DBNull.Value)
            End With

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            ds.Tables.Add(dt)
        End If

        Return ds
    End Function

#Region "DEFAULT"

    Private Sub defaultOnLoad()
        locExport.Visible = False
        lblExportState.Text = ""

        ' Builds today's date at midnight, so both pickers start with no time part.
        dtpDate_S.Value = New Date(Date.Today.Year, Date.Today.Month, Date.Today.Day)
        dtpDate_E.Value = New Date(Date.Today.Year, Date.Today.Month, Date.Today.Day)

        resetCondition()
    End Sub

    Private Sub resetCondition()
        ' The end date cannot come before the start date; dtpDate_S_ValueChanged keeps this rule
        ' when the start date changes.
        dtpDate_E.MinDate = dtpDate_S.Value

        dtpMonth.Enabled = radMonth.Checked
        dtpDate_S.Enabled = radDate.Checked
        dtpDate_E.Enabled = radDate.Checked

        btnCustomer.Enabled = chkCustomer.Checked
    End Sub

#End Region

#Region "EVENT"

    ''' <summary>
    ''' When radThisMonth is selected, the other radio button is unchecked, so its CheckedChanged
    ''' event still runs this handler.
    ''' </summary>
    Private Sub condition_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate.CheckedChanged, radMonth.CheckedChanged
        resetCondition()
    End Sub

    Private Sub dtpDate_S_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate_S.ValueChanged
        dtpDate_E.MinDate = dtpDate_S.Value
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        btnCustomer.Enabled = chkCustomer.Checked

        If chkCustomer.Checked Then
            btnCustomer.Focus()
        Else
            ' The old customer is dropped, so checking the box again needs a new pick.
            txtCustomer.Clear()
            txtCustomer.Tag = Nothing
        End If
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            ' The popup is modal, so the selection can be read as soon as ShowDialog returns.
            Dim fcp As New WMS_STD_Master.frmCustmer_Popup
            fcp.ShowDialog()
            If fcp.Customer_Index <> Nothing Then
                ' The index goes into Tag and becomes @Customer_Index in getDataSet, while the
                ' name is only shown to the user.
                txtCustomer.Tag = fcp.Customer_Index
                txtCustomer.Text = fcp.customerName
            End If
            fcp.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' These delegates match the two marshalled methods so that Control.Invoke can call them again
    ''' on the UI thread.
    ''' </summary>
    Private Delegate Sub btnExport_Enabled_Callback(ByVal flag As Boolean)
    Private Delegate Sub libResult_Update_Callback(ByVal ctrl As System.Windows.Forms.Control, ByVal s As String)

End Class
