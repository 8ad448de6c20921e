''' <summary>
''' Opens the space-utilisation-by-warehouse report, optionally filtered to one warehouse. On load,
''' Set_WareHouse binds the warehouse combo to master data and the combo starts disabled until
''' chkWarehouse is ticked. OK builds the query with Set_strSQL and passes it as Document_Index to
''' frmReportViewerMain, with status 1 when rdbWeight is checked and 2 otherwise. The report name
''' and SQL are the same in both branches.
''' </summary>
Public Class frmLocationWareHouse

    Private Sub frmLocationWareHouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_WareHouse()
        cbWarehouse.Enabled = False
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If rdbWeight.Checked = True Then
            Dim rpt As New frmReportViewerMain
            rpt.Icon = Me.Icon
            rpt.Report_Name = "rptLocation"
            rpt.status = 1
            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the report is
            ' dismissed.
            rpt.Document_Index = Set_strSQL()
            rpt.ShowDialog()
            rpt.Dispose()
        Else
            Dim rpt As New frmReportViewerMain
            rpt.Icon = Me.Icon
            rpt.Report_Name = "rptLocation"
            rpt.status = 2
            rpt.Document_Index = Set_strSQL()
            rpt.ShowDialog()
            rpt.Dispose()
        End If
    End Sub

    Private Sub chkWarehouse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWarehouse.CheckedChanged
        If chkWarehouse.Checked = True Then
            cbWarehouse.Enabled = True
        Else
            cbWarehouse.Enabled = False
        End If
    End Sub

    Sub Set_WareHouse()
        Dim objWarehouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.ByRef_Data)
        Dim dt As New DataTable()
        Try
            cbWarehouse.Items.Clear()
            ' Searches with empty arguments and binds the resulting rows by Warehouse_Index.
            Call objWarehouse.SearchData_Click("", "")
            dt = objWarehouse.DataTable
            ' An empty result leaves the combo unbound, so a checked filter becomes
            ' Warehouse_Index = '' and matches no warehouse index unless one is empty.
            If dt.Rows.Count > 0 Then
                cbWarehouse.DataSource = dt
                cbWarehouse.DisplayMember = "Description"
                cbWarehouse.ValueMember = "Warehouse_Index"
            Else
                cbWarehouse.Refresh()
            End If
        Catch ex As Exception
            ' Errors are only shown; the form remains usable without a warehouse list.
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objWarehouse = Nothing
        End Try
    End Sub

    Function Set_strSQL() As String
        Dim strWhere As String = ""
        Dim strCondition As String
        Dim strAll As String = ""
        strCondition = ""

        ' No trailing space is needed here because both " WHERE " and " ORDER BY" begin with a
        ' space.
        strWhere = "SELECT * FROM VIEW_RPT_SpaceUtilize_GroupByWH"

        If chkWarehouse.Checked Then
            Dim nWH As String = Convert.ToString(cbWarehouse.SelectedValue)
            strCondition = " Warehouse_Index = '" & Replace(nWH, "'", "''") & "' "
        End If

        If strCondition <> "" Then strAll = strAll & " WHERE " & strCondition
        ' With warehouse 3 selected this yields "SELECT * FROM VIEW_RPT_SpaceUtilize_GroupByWH
        ' WHERE  Warehouse_Index = '3'  ORDER BY Warehouse_Index, Room ASC".
        strWhere = strWhere & strAll & " ORDER BY Warehouse_Index, Room ASC"
        Return strWhere
    End Function

End Class
