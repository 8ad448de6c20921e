' Shows a filtered history of pallet movements in a grid, with in, out and balance quantities for
' each row. On load the form fills the pallet type and location combo boxes from the data layer,
' and their selected values later feed the search filter. A search builds a fragment of AND
' clauses from the checked criteria and passes it to tb_PalletType_History. It then rebuilds the
' grid's columns and rows from the returned table. The save button and a grid double-click both
' open frmPalletType_Transfer modally and then rerun the search.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Public Class frmPalletType_History_View
    Private _dataTable As New DataTable
    Private _scalarOutput As String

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

    ''' <summary>
    ''' Each clause begins with AND so the fragment can follow an existing condition. With nothing
    ''' checked the string stays empty.
    ''' </summary>
    Private Sub getPalletType_History()
        Dim objPalletType_History As New tb_PalletType_History
        Dim dtbPalletType_History As New DataTable
        Dim FilterSearch As String = ""
        Try
            If chkTransactionDate.Checked = True Then
                Dim _day As Integer = dtpDate.Value.Day
                Dim _month As Integer = dtpDate.Value.Month
                Dim _year As Integer = dtpDate.Value.Year
                ' Years above 2500 are reduced by 543, so a picker year of 2567 becomes 2024
                ' before it goes into the query.
                If _year > 2500 Then
                    _year = _year - 543
                End If
                ' When both pickers show the same date, the filter matches that single day by its
                ' year, month and day parts instead of using a range.
                If dtpDate.Text.Trim = dtpToDate_M.Text.Trim Then
                    FilterSearch += " AND DatePart(yyyy,Add_date)=" & _year & "  AND  DatePart(MM,Add_date)=" & _month & "  AND  DatePart(dd,Add_date)=" & _day & "  "
                Else
                    Dim _toYear As Integer = dtpToDate_M.Value.Year
                    If _toYear > 2500 Then _toYear = _toYear - 543
                    ' One day is added so the upper bound is exclusive yet still covers the whole
                    ' end day. For a range from day 1 to day 5, the bound becomes day 6 at
                    ' midnight, so entries at any time on day 5 are included.
                    Dim _toDate As Date = New Date(_toYear, dtpToDate_M.Value.Month, dtpToDate_M.Value.Day).AddDays(1)
                    ' Dates are written as MM/dd/yyyy with the invariant culture, so the literal
                    ' does not depend on regional settings. Plain assignment works here because
                    ' FilterSearch is still empty at this point.
                    FilterSearch = "  AND Add_date >= '" & New Date(_year, _month, _day).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "' and  Add_date < '" & _toDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "'"
                End If
            End If
            If chkPalletType.Checked = True Then
                ' Single quotes in the selected value are doubled so the value stays inside its
                ' SQL string literal.
                FilterSearch = FilterSearch + " AND PalletType_Index='" & Replace(Convert.ToString(cboPalletType.SelectedValue), "'", "''") & "' "
            End If
            If chkPalletLocation1.Checked = True Then
                ' A selected value of "--" skips the location filter even when the box is checked.
                If Not cboPalletLocation1.SelectedValue = "--" Then
                    FilterSearch = FilterSearch + " AND Destination_PalletType_Location_Index ='" & Replace(Convert.ToString(cboPalletLocation1.SelectedValue), "'", "''") & "' "
                End If
            End If

            objPalletType_History.getPalletType_Histroy(FilterSearch)
            dtbPalletType_History = objPalletType_History.DataTable()
            ' Columns and rows are cleared and recreated on every search, so index i below always
            ' matches the row just added.
            grdProductList.Columns.Clear()
            grdProductList.Rows.Clear()
            grdProductList.Refresh()
            grdProductList.Columns.Add("Add_Date", "วันที่")
            grdProductList.Columns.Add("Pallet_Name", "ประเภทพาเลท")
            grdProductList.Columns.Add("Destination_PalletType_Location_Name", "สถานที่")
            grdProductList.Columns.Add("Qty_In", "เข้า")
            grdProductList.Columns.Add("Qty_Out", "ออก")
            grdProductList.Columns.Add("Qty_Bal", "Balance")

            For i As Integer = 0 To dtbPalletType_History.Rows.Count - 1
                With grdProductList
                    .Rows.Add()
                    ' CDate throws on a null or non-date Add_Date, which ends the loop and is
                    ' rethrown to the caller.
                    .Rows(i).Cells("Add_Date").Value = Format(CDate(dtbPalletType_History.Rows(i)("Add_Date")), "dd/MM/yyyy HH:mm:ss").ToString
                    .Rows(i).Cells("Pallet_Name").Value = dtbPalletType_History.Rows(i)("Pallet_Name").ToString
                    .Rows(i).Cells("Destination_PalletType_Location_Name").Value = dtbPalletType_History.Rows(i)("Destination_PalletType_Location_Name").ToString
                    ' Val turns an empty or non-numeric value into 0, and the format adds
                    ' thousands separators and two decimals, so 1234.5 shows as 1,234.50.
                    .Rows(i).Cells("Qty_In").Value = Format(Val(dtbPalletType_History.Rows(i)("Qty_In").ToString), "#,##0.00").ToString
                    .Rows(i).Cells("Qty_Out").Value = Format(Val(dtbPalletType_History.Rows(i)("Qty_Out").ToString), "#,##0.00").ToString
                    .Rows(i).Cells("Qty_Bal").Value = Format(Val(dtbPalletType_History.Rows(i)("Qty_Bal").ToString), "#,##0.00").ToString
                End With
            Next i

        Catch ex As Exception
            Throw ex
        Finally
            objPalletType_History = Nothing
            dtbPalletType_History = Nothing
        End Try
    End Sub
    Private Sub getPalletType()
        Dim objPalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.All)
        Dim dtbPalletType As New DataTable
        Try
            objPalletType.getPalletType()
            dtbPalletType = objPalletType.DataTable()
            ' The list shows pallet names, while SelectedValue returns the PalletType_Index that
            ' the search filter uses.
            With cboPalletType
                .DisplayMember = "Pallet_Name"
                .ValueMember = "PalletType_Index"
                .DataSource = dtbPalletType
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPalletType = Nothing
            dtbPalletType = Nothing
        End Try
    End Sub
    Private Sub getPalletType_Location()
        Dim objPalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.All)
        Dim dtbPalletType_Location As New DataTable
        Try
            objPalletType_Location.getPalletType_Location()
            dtbPalletType_Location = objPalletType_Location.DataTable()
            ' SelectedValue returns PalletType_Location_Index, which the search compares with
            ' Destination_PalletType_Location_Index.
            With cboPalletLocation1
                .DisplayMember = "Location_Name"
                .ValueMember = "PalletType_Location_Index"
                .DataSource = dtbPalletType_Location
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPalletType_Location = Nothing
            dtbPalletType_Location = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmPalletType_History_View_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLang As New W_Language(W_Module.enmLanguage.Thai)
        objLang.SwitchLanguage(Me, -10)
        objLang.SW_Language_Column(Me, grdProductList, -10)

        ' The combo boxes are filled here so their SelectedValue is available before the first
        ' search.
        getPalletType()
        getPalletType_Location()
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getPalletType_History()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' ShowDialog blocks until the transfer form closes. The history then reloads with the
        ' current filter, so any new movements appear.
        Dim frm As New frmPalletType_Transfer
        frm.ShowDialog()
        getPalletType_History()
    End Sub
    Private Sub grdProductList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProductList.CellDoubleClick
        ' A double-click on any cell behaves like the save button and opens the transfer dialog,
        ' whichever row was clicked.
        btnSave_Click(sender, e)
    End Sub
End Class
