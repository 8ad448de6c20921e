' Lets the user browse packing records in a grid, narrow them by a date range or by a keyword on
' one of several columns, and pick one. Loading the form and pressing Clear fill the grid through
' getPackingView with a fixed status filter. Search builds a SQL fragment in strWhere from the
' combo text and passes it, with the keyword, to the tb_Packing data layer. The combo's change
' handler and SearchPacking both switch which inputs are visible for the chosen mode. Select,
' through Submit, checks the chosen row's index against the packing header, stores it in
' Packing_Index and then hides the form.
Imports WMS_STD_RENLARIA_Packing_Datalayer
Public Class frmPackingToOrder_popup

    Dim _packing_index As String = ""
    Dim _strPo_Index As String = ""
    Dim _strPo_No As String = ""
    Dim _dblQty As Double = 0
    Dim _dblWeight As Double = 0
    Dim _dblVolume As Double = 0
    Dim _dbTotalQty As Double = 0
    Dim strWhere As String = ""
    ''' <summary>
    ''' Holds the index picked through Submit; only Submit and the property setter assign it, so it
    ''' stays Nothing until a row is confirmed.
    ''' </summary>
    Private _strPacking_index As String

    Property Packing_Index() As String
        Get
            Return _strPacking_index
        End Get
        Set(ByVal value As String)
            _strPacking_index = value
        End Set
    End Property

#Region "tb_PO Property"
    Public ReadOnly Property dbTotalQty()
        Get
            Return _dbTotalQty
        End Get
    End Property
    Public ReadOnly Property strPo_Index()
        Get
            Return _strPo_Index
        End Get
    End Property
    Public ReadOnly Property strPo_No()
        Get
            Return _strPo_No
        End Get
    End Property
    Public ReadOnly Property dblQty()
        Get
            Return _dblQty
        End Get
    End Property
    Public ReadOnly Property dblWeight()
        Get
            Return _dblWeight
        End Get
    End Property
    Public ReadOnly Property dblVolume()
        Get
            Return _dblVolume
        End Get
    End Property
#End Region

    Private Sub frmPackingToOrder_popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getPackingView()
        ' Setting the index after the grid is filled raises cboCase_SelectedIndexChanged, which
        ' shows the inputs for the second search option and clears the keyword.
        Me.cboCase.SelectedIndex = 1
    End Sub
    Private Sub SearchPacking()

        Dim obj As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
        Dim dt As New DataTable
        Try

            Dim strStartDate As String
            Dim strEndDate As String
            Dim day As Integer
            Dim Month As Integer
            Dim year As Integer
            ' Reset on each search, so a mode whose keyword is empty sends no filter left over
            ' from an earlier search; each fragment begins with AND so it can be appended after
            ' another condition.
            strWhere = ""
            Select Case Me.cboCase.Text.ToString()
                Case "วันที่ใบประกอบ"

                    Me.dtpDate.Visible = True
                    Me.dateEnd.Visible = True
                    Me.txtKeySearch.Visible = False
                    Me.txtKeySearch.Text = ""
                    Me.lb_to.Visible = True
                    day = Me.dtpDate.Value.Day
                    Month = Me.dtpDate.Value.Month
                    year = Me.dtpDate.Value.Year
                    ' Years above 2500 are shifted down by 543 (2567 becomes 2024) so both the
                    ' same-day DatePart filter and the range filter use that numbering.
                    If year > 2500 Then
                        year = year - 543
                    End If

                    ' The range covers whole days: 5 Mar 2024 to 7 Mar 2024 gives between
                    ' '03/05/2024 00:00:00 ' and '03/07/2024 23:59:59', so the last day is fully
                    ' included.
                    Dim startValue As Date = Me.dtpDate.Value
                    Dim endValue As Date = Me.dateEnd.Value
                    If startValue.Year > 2500 Then startValue = startValue.AddYears(-543)
                    If endValue.Year > 2500 Then endValue = endValue.AddYears(-543)
                    strStartDate = Format(startValue, "MM/dd/yyyy").ToString()
                    strEndDate = Format(endValue, "MM/dd/yyyy").ToString()
                    ' Equal picker text is treated as a single day and matched on its year, month
                    ' and day parts rather than as a range.
                    If dtpDate.Text.Trim = dateEnd.Text.Trim Then
                        strWhere = " AND DatePart(yyyy,VIEW_PackingView.Packing_date)=" & year & "  AND  DatePart(MM,VIEW_PackingView.Packing_date)=" & Month & "  AND  DatePart(dd,VIEW_PackingView.Packing_date)=" & day & "  "
                    Else
                        strWhere = "  AND VIEW_PackingView.Packing_date between '" & strStartDate & " 00:00:00 ' " & _
                                  "and  '" & strEndDate & " 23:59:59'"
                    End If

                ' The keyword filters on the packing number; an empty keyword adds no filter.
                Case "เลขที่ใบประกอบ"
                    Me.dtpDate.Visible = False
                    Me.dateEnd.Visible = False
                    Me.lb_to.Visible = False
                    Me.txtKeySearch.Visible = True
                    ' This is the only filter that uses a placeholder instead of putting the
                    ' keyword text into the SQL.
                    If txtKeySearch.Text <> "" Then
                        strWhere = " AND VIEW_PackingView.Packing_No = @Packing_No"
                    End If

                Case "เลขที่เอกสารอ้างอิง"
                    Me.dtpDate.Visible = False
                    Me.dateEnd.Visible = False
                    Me.lb_to.Visible = False
                    Me.txtKeySearch.Visible = True
                    ' An empty keyword adds no filter.
                    If txtKeySearch.Text <> "" Then
                        ' Quotes in the keyword are doubled so they stay inside the SQL literal;
                        ' the SKU and customer filters do the same.
                        strWhere = " AND tb_Packing.Packing_No ='" & txtKeySearch.Text.Replace("'", "''") & "'"
                    End If

                Case "รหัสสินค้า"
                    Me.dtpDate.Visible = False
                    Me.dateEnd.Visible = False
                    Me.lb_to.Visible = False
                    Me.txtKeySearch.Visible = True
                    If txtKeySearch.Text <> "" Then
                        strWhere = " AND ms_SKU.Sku_Id='" & txtKeySearch.Text.Replace("'", "''") & "'"
                    End If

                Case "ชื่อลูกค้า"
                    Me.dtpDate.Visible = False
                    Me.dateEnd.Visible = False
                    Me.lb_to.Visible = False
                    Me.txtKeySearch.Visible = True
                    ' The customer-name filter is set only when the keyword is not empty.
                    If txtKeySearch.Text <> "" Then
                        strWhere = " AND ms_Customer.Customer_Name='" & txtKeySearch.Text.Replace("'", "''") & "'"
                    End If
            End Select


            ' Unlike getPackingView, no Status condition is added here. The keyword goes in as the
            ' third argument, and only the packing-number filter refers to it, through
            ' @Packing_No.
            obj.getPackingView(strWhere, 0, txtKeySearch.Text)
            dt = obj.DataTable()
            grdOrderItem.DataSource = dt

        Catch ex As Exception
            ' Exceptions go back to btnSearch_Click, which has no handler of its own.
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' Refills the grid with status 2 rows only and ignores the search inputs; errors are shown in
    ''' a message box rather than raised.
    ''' </summary>
    Public Sub getPackingView()
        Try
            Dim obj As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
            ' The first load and Clear list only rows with Status 2.
            obj.getPackingView("  AND VIEW_PackingView.Status = 2", 0)
            Dim dt As New DataTable
            dt = obj.DataTable
            grdOrderItem.DataSource = dt

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closing this way leaves Packing_Index as it was.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Call Submit()
    End Sub

    ''' <summary>
    ''' Returns 1 whether or not the header lookup finds the row, and -10 after showing an error.
    ''' Only a found header sets Packing_Index and hides the form, which keeps the form object alive
    ''' so its opener can read the index.
    ''' </summary>
    Function Submit() As Integer
        Try
            Dim objh As New WMS_STD_RENLARIA_Packing_Datalayer.tb_Packing
            Dim Index As String = ""
            ' Exits with the default return value 0 when the current row has no valid index.
            If Not grdOrderItem.CurrentRow.Index >= 0 Then Exit Function
            Index = grdOrderItem.Rows(grdOrderItem.CurrentRow.Index).Cells("colPackingIndex").Value.ToString
            ' The index is looked up again in the packing header view, so a row without a header
            ' leaves Packing_Index unchanged and the popup open.
            objh.getView_Packing_Header(Index, "")
            If objh.DataTable.Rows.Count > 0 Then
                Packing_Index = grdOrderItem.Rows(grdOrderItem.CurrentRow.Index).Cells("colPackingIndex").Value.ToString
                Me.Visible = False
            End If
            Return 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return -10
        End Try


    End Function

    Private Sub grdPo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Call Submit()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchPacking()
    End Sub

    ''' <summary>
    ''' Clear reloads the status 2 list but keeps the chosen mode and the typed inputs as they are.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call getPackingView()
    End Sub


    ''' <summary>
    ''' Each mode change clears the keyword, so text typed for one column is not applied as a filter
    ''' on another; the date mode hides the keyword box and shows both pickers and the label between
    ''' them.
    ''' </summary>
    Private Sub cboCase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCase.SelectedIndexChanged
        Select Case Me.cboCase.Text.ToString()
            Case "วันที่ใบประกอบ"
                Me.dtpDate.Visible = True
                Me.dateEnd.Visible = True
                Me.txtKeySearch.Visible = False
                Me.txtKeySearch.Text = ""
                Me.lb_to.Visible = True

            Case "เลขที่ใบประกอบ"
                Me.dtpDate.Visible = False
                Me.dateEnd.Visible = False
                Me.lb_to.Visible = False
                Me.txtKeySearch.Visible = True
                Me.txtKeySearch.Text = ""

            Case "เลขที่เอกสารอ้างอิง"
                Me.dtpDate.Visible = False
                Me.dateEnd.Visible = False
                Me.lb_to.Visible = False
                Me.txtKeySearch.Visible = True
                Me.txtKeySearch.Text = ""

            Case "รหัสสินค้า"
                Me.dtpDate.Visible = False
                Me.dateEnd.Visible = False
                Me.lb_to.Visible = False
                Me.txtKeySearch.Visible = True
                Me.txtKeySearch.Text = ""

            Case "ชื่อลูกค้า"
                Me.dtpDate.Visible = False
                Me.dateEnd.Visible = False
                Me.lb_to.Visible = False
                Me.txtKeySearch.Visible = True
                Me.txtKeySearch.Text = ""

        End Select

    End Sub
End Class
