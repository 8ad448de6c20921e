' Builds a stock-age report for warehouse SKUs and shows it through the form's chart and a local
' table. LoadGraph reads the filter, top-N, sort and direction controls into a TOP string and a
' WHERE/ORDER BY tail, asks the StockAge_Analysis service for either order-date or
' manufacture-date ages, and copies the result rows into dtStockAge_Analysis. Load fills the
' customer and product-type lists before the first LoadGraph, keeping both lists disabled until
' their check boxes are ticked. The export handler writes the chart to an image file whose format
' follows the typed extension.
Imports C1.Win.C1Chart
Imports GarteMex
Imports System
Imports System.IO
Imports System.Drawing.Imaging
Imports WMS_SM_Formula.W_Language
Public Class frmStockAge_Analysis

    ''' <summary>
    ''' Starts True so only the very first radio CheckedChanged event is swallowed; every later
    ''' event from either radio button reloads the graph.
    ''' </summary>
    Private gboolFrist As Boolean = True
    ''' <summary>
    ''' Remembers the file-type filter chosen in the last successful export so the next save dialog
    ''' opens on it; 1 selects the first entry, Metafiles.
    ''' </summary>
    Private lastFilterIndex As Integer = 1

    Private Sub frmStockAge_Analysis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Index 0 of each combo gives TOP 5, sort by SKU_ID and ascending order in LoadGraph,
            ' so the first load uses those defaults.
            cboTop.SelectedIndex = 0
            cboSortBy.SelectedIndex = 0
            cboOrderBy.SelectedIndex = 0

            ' The lists are filled before LoadGraph runs, so their selected values exist when a
            ' filter is later switched on.
            LoadCustomers()
            LoadProductType()

            cboCustomer.Enabled = False
            cboProducttype.Enabled = False

            LoadGraph()
        Catch ex As Exception
            W_MSG_Error(ex.ToString())
        End Try
    End Sub

    Private Sub rdbQty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbMfgDate.CheckedChanged, rdbOrderDate.CheckedChanged
        If gboolFrist Then
            gboolFrist = False
        Else
            Try
                ' Switching between the radio buttons raises CheckedChanged on the button losing
                ' the check and on the one gaining it, so one switch can call LoadGraph twice.
                LoadGraph()
            Catch ex As Exception
                W_MSG_Error(ex.ToString())
            End Try
        End If

    End Sub

    Private Sub LoadGraph()
        Try

            Dim sWhere As String = ""
            Dim sDirection As String = ""
            Dim sSort As String = ""
            ' Declared as Object, so the service methods below are bound at run time and a
            ' misspelled name fails only when it is called.
            Dim oService As Object = New StockAge_Analysis
            Dim dt As DataTable = New DataTable

            Dim STR_Top As String = ""

            If chkCustomer.Checked Then
                ' Customer and product-type filters combine: with both ticked the tail becomes "
                ' WHERE Customer_index = 'x' AND ProductType_Index = 'y'".
                sWhere = " WHERE Customer_index = '" & cboCustomer.SelectedValue.ToString & "'"
            End If

            If chkProducttype.Checked Then
                If sWhere = "" Then
                    sWhere = " WHERE "
                Else
                    sWhere &= " AND "
                End If
                ' Convert.ToString turns a Nothing selection into an empty string instead of
                ' throwing.
                sWhere &= "ProductType_Index = '" & Convert.ToString(cboProducttype.SelectedValue) & "'"
            End If

            ' An index other than 0 or 1 leaves STR_Top empty, so no row limit is passed.
            Select Case cboTop.SelectedIndex
                Case 0
                    STR_Top = "TOP 5"
                Case 1
                    STR_Top = "TOP 10"
            End Select


            Select Case cboSortBy.SelectedIndex
                Case 0
                    sSort = " ORDER BY SKU_ID"
                Case 1
                    sSort = " ORDER BY SumQty_Bal"
                Case 2
                    sSort = " ORDER BY AvgAge_Day"
            End Select

            Select Case cboOrderBy.SelectedIndex
                Case 0
                    sDirection = " ASC"
                Case 1
                    sDirection = " DESC"
            End Select

            ' The radio buttons choose which age basis the service uses; both calls receive the
            ' same TOP string and clause tail.
            If rdbOrderDate.Checked Then
                ' Clause order matters: filter, then sort column, then direction. With no
                ' customer, sort 0 and order 0, the string is " ORDER BY SKU_ID ASC".
                oService.GetStockAgeAnalysisByOrderDate(STR_Top, sWhere & sSort & sDirection)
            Else
                oService.GetStockAgeAnalysisByMfgDate(STR_Top, sWhere & sSort & sDirection)
            End If

            ' The result is read from the service after the query call, so the query must run
            ' first.
            dt = oService.GetDataTable()

            ' Clearing first makes each reload replace the rows instead of appending to them.
            dtStockAge_Analysis.Rows.Clear()

            For Each dr As DataRow In dt.Rows

                ' Values are added by position, so dtStockAge_Analysis must have these fourteen
                ' columns in this order; each value is converted to trimmed text.
                dtStockAge_Analysis.Rows.Add(dr.Item("SKU_Index").ToString.Trim, dr.Item("SKU_ID").ToString.Trim, _
                                                dr.Item("Main_Package").ToString.Trim, dr.Item("SKU_Name_TH").ToString.Trim, _
                                                dr.Item("SKU_Name_EN").ToString.Trim, dr.Item("Customer_Index").ToString.Trim, _
                                                dr.Item("QTY_Interval1").ToString.Trim, dr.Item("QTY_Interval2").ToString.Trim, _
                                                dr.Item("QTY_Interval3").ToString.Trim, dr.Item("QTY_Interval4").ToString.Trim, _
                                                dr.Item("Percent_QTY_Interval1").ToString.Trim, dr.Item("Percent_QTY_Interval2").ToString.Trim, _
                                                dr.Item("Percent_QTY_Interva3").ToString.Trim, dr.Item("Percent_QTY_Interval4").ToString.Trim)
            Next

        Catch ex As Exception
            ' The exception goes to the caller, which decides how to report it.
            Throw ex
        End Try
    End Sub

    Public Sub LoadCustomers()
        Dim objService As New ms_Customer(ms_Customer.enuOperation_Type.None)
        Dim dt As New DataTable
        Try
            ' Items are cleared before DataSource is set; with no rows the list stays empty.
            cboCustomer.Items.Clear()
            objService.SearchData_Click("", "")
            dt = objService.DataTable
            If dt.Rows.Count > 0 Then
                cboCustomer.DataSource = dt
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            ' Errors are shown here rather than thrown, so form Load continues with an empty list.
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objService = Nothing
        End Try
    End Sub


    Public Sub LoadProductType()
        Dim objService As New ms_ProductType(ms_ProductType.enuOperation_Type.None)
        Dim dt As New DataTable
        Try
            ' Same pattern as LoadCustomers, bound to Description for display and
            ' ProductType_Index as the value.
            cboProducttype.Items.Clear()
            objService.SearchData("", "")
            dt = objService.DataTable
            If dt.Rows.Count > 0 Then
                cboProducttype.DataSource = dt
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objService = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Dim dlg As New SaveFileDialog()
        Try
            ' Set filter options and filter index.
            dlg.Filter = "Metafiles (*.emf)|*.emf|Bmp files (*.bmp)|*.bmp|Gif files (*.gif)|*.gif|Jpeg files (*.jpg;*.jpeg)|*.jpg;*.jpeg|Png files (*.png)|*.png|All graphic files (*.emf;*.bmp;*.gif;*.jpg;*.jpeg;*.png)|*.emf;*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            dlg.FilterIndex = lastFilterIndex
            ' Set various other properties.
            dlg.OverwritePrompt = True
            dlg.CheckPathExists = True
            dlg.RestoreDirectory = False
            dlg.ValidateNames = True

            ' Retrieve a file name from the user.
            If dlg.ShowDialog() = DialogResult.OK Then
                Dim fileName = dlg.FileName
                ' Determine the extension that the user typed and find the index.
                Dim index = fileName.LastIndexOf("."c)

                ' If there wasn't one, default to .emf.
                If index < 0 Then
                    ' With no dot, index points just past the appended dot: "report" has length 6,
                    ' index becomes 7, the name becomes "report.emf", and Substring(7) gives
                    ' "emf".
                    index = fileName.Length + 1
                    fileName += ".emf"
                Else
                    index = index + 1
                End If

                ' Get the extension.
                Dim mime = fileName.Substring(index)

                ' Determine the ImageFormat that represents that extension.
                Dim format As Imaging.ImageFormat = Nothing

                ' ToLowerInvariant makes "PNG" and "png" match the same case.
                Select Case mime.ToLowerInvariant()
                    Case "emf"
                        format = Imaging.ImageFormat.Emf
                        Exit Select
                    Case "bmp"
                        format = Imaging.ImageFormat.Bmp
                        Exit Select
                    Case "gif"
                        format = Imaging.ImageFormat.Gif
                        Exit Select
                    Case "jpeg", "jpg"
                        format = Imaging.ImageFormat.Jpeg
                        Exit Select
                    Case "png"
                        format = Imaging.ImageFormat.Png
                        Exit Select
                    Case Else
                        ' unsupported extension
                        Return
                End Select

                ' Stored only once the extension is recognised, so a rejected name does not change
                ' the next dialog's default filter.
                lastFilterIndex = dlg.FilterIndex

                ' Now we can render to a file.
                If Not format.Equals(Imaging.ImageFormat.Emf) Then
                    Dim image = chartStockAge.GetImage()
                    image.Save(fileName, format)
                    image.Dispose()
                Else
                    chartStockAge.SaveImage(fileName, format)
                End If
            End If
        Catch ex As Exception
            ' Errors from saving, such as a locked file, are reported and the form stays open.
            W_MSG_Error(ex.ToString())
        Finally
            ' Dispose of the dialog.
            dlg.Dispose()
        End Try



    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Rebuilds the data using the current state of every filter and sort control.
        LoadGraph()
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' The combo is only enabled here; the filter takes effect on the next LoadGraph, because
        ' LoadGraph reads chkCustomer.Checked, not the combo's Enabled state.
        cboCustomer.Enabled = chkCustomer.Checked
    End Sub

    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        cboProducttype.Enabled = chkProducttype.Checked
    End Sub
End Class
