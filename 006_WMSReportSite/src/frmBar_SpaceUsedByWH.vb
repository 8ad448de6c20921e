' Lets the user choose whether to limit a grouped space-utilisation bar report to one warehouse,
' then opens the chart form with a query built from that choice. On load the warehouse list is
' bound to the combo box, which stays disabled until the checkbox is ticked. Clicking OK turns the
' checkbox state and the selected warehouse value into a SELECT on the view, and passes it to the
' chart form as its document index together with the report name.
Imports WMS_STD_Master_Datalayer.ms_Warehouse
Imports WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type
Imports System.Data.SqlClient

Public Class frmBar_SpaceUsedByWH

    Private Sub frmBar_SpaceUsedByWH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_WareHouse()
        ' Index 0 is set only when rows were bound, so an empty list never gets an out-of-range
        ' selection.
        If cbWarehouse.Items.Count > 0 Then cbWarehouse.SelectedIndex = 0
        cbWarehouse.Enabled = False
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim myfrm As New frmChartReport
        myfrm.Icon = Me.Icon
        myfrm.Report_Name = "rptBar_SpaceUsedByWH"
        myfrm.Document_Index = Set_strSQL() 'send Criteria to Form
        ' The query is built when OK is clicked, so it reflects the checkbox and selection at that
        ' moment; the chart form is disposed once the modal dialog closes.
        myfrm.ShowDialog()
        myfrm.Dispose()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
#Region "Function"
    Private Sub Set_WareHouse()
        Dim ds_WareHouse As New WMS_STD_Master_Datalayer.ms_Warehouse(WMS_STD_Master_Datalayer.ms_Warehouse.enuOperation_Type.enuSearch_All)
        Dim dt_WareHouse As New DataTable

        Try
            Me.cbWarehouse.Items.Clear()
            ds_WareHouse.SearchData_Click("", "")
            dt_WareHouse = ds_WareHouse.DataTable
            If dt_WareHouse.Rows.Count > 0 Then
                ' With this binding, SelectedValue returns the chosen row's Warehouse_Index, which
                ' Set_strSQL filters on.
                Me.cbWarehouse.DataSource = dt_WareHouse
                Me.cbWarehouse.DisplayMember = "Description"
                Me.cbWarehouse.ValueMember = "Warehouse_Index"
            Else
                Me.cbWarehouse.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt_WareHouse = Nothing : ds_WareHouse = Nothing
        End Try
    End Sub

    Private Function Set_strSQL() As String

        Dim out_SQL, sWHERE, sWHERE_Clause, strWarehouse_Index As String
        out_SQL = ""
        sWHERE = ""
        sWHERE_Clause = ""


        'Add Warehouse to Select SQL
        out_SQL = out_SQL & "SELECT * "
        out_SQL = out_SQL & "FROM VIEW_RPT_SpaceUtilize_GroupByWH "

        'Add Warehouse to Where SQL
        If chkWarehouse.Checked = False Then
            sWHERE_Clause = ""
        Else
            'ใช้เฉพาะคลัง
            strWarehouse_Index = Convert.ToString(Me.cbWarehouse.SelectedValue)
            ' Single quotes are doubled so a value such as A'B becomes 'A''B' inside the SQL
            ' literal.
            sWHERE_Clause = " Warehouse_Index = '" & Replace(strWarehouse_Index, "'", "''") & "' "
        End If

        'Add All Where SQL
        If sWHERE_Clause <> "" Then
            ' When the checkbox is clear, no WHERE is added and the query returns every row of the
            ' view.
            sWHERE = sWHERE & " WHERE " & sWHERE_Clause
        End If

        'Add All SQL
        out_SQL = out_SQL & sWHERE
        Return out_SQL

    End Function
#End Region

    Private Sub chkWarehouse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWarehouse.CheckedChanged
        If Me.chkWarehouse.Checked = True Then
            Me.cbWarehouse.Enabled = True
        Else
            Me.cbWarehouse.Enabled = False
        End If

    End Sub
End Class
