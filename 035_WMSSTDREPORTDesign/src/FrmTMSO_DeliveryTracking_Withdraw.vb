' Builds a SQL filter for sales-order delivery tracking from a date range, a customer and two
' overdue checkboxes, then opens frmReportViewerMain_TM with that filter and caption text. Load
' fills the customer combo box first, and OK_Click reads its SelectedValue into the filter. Errors
' in either path are shown through W_MSG_Error.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master_Datalayer.ms_Customer
Imports WMS_STD_Master_Datalayer

Public Class frmTMSO_DeliveryTracking_Withdraw

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try

            Dim lvs_Condition As String = ""
            Dim lvs_Filter_Sql As String = ""
            Dim lvs_Start_Date As String
            Dim lvs_End_Date As String

            ' The end bound is midnight of the day after the chosen end date, compared with "<",
            ' so orders at any time on the end date itself are included.
            lvs_Start_Date = Format$(dtStartDate.Value, "MM/dd/yyyy").ToString + " 00:00:00"
            lvs_End_Date = Format$(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString + "  00:00:00"
            lvs_Filter_Sql = " AND Process_ID = 10 " & " AND ((SalesOrder_Date >= '" & lvs_Start_Date & "') AND (SalesOrder_Date < '" & lvs_End_Date & "'))"
            lvs_Filter_Sql = lvs_Filter_Sql + " AND Customer_index ='" & cboCustomer.SelectedValue & "'"


            ' Both overdue conditions are ANDed, so ticking both keeps only orders late in both
            ' respects.
            If chkOverDate_DeliveryToDestination.Checked Then
                lvs_Filter_Sql += " AND Time_DeliveryToDestination > Expected_Delivery_Date"
            End If
            If chkOverDate_DocReturnedToOwner.Checked Then
                lvs_Filter_Sql += " AND Time_DocReturnedToOwner > Time_ExpectedDocPickup"
            End If

            Dim DrillDown As New frmReportViewerMain_TM
            ' Document_Index carries the SQL filter text, not an index.
            DrillDown.Document_Index = lvs_Filter_Sql
            DrillDown.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy") & " ถึง  " & dtEndDate.Value.ToString("dd/MM/yyyy")
            If chkOverDate_DeliveryToDestination.Checked Then
                DrillDown.ParameterRPT_2 = chkOverDate_DeliveryToDestination.Text
            End If
            If chkOverDate_DeliveryToDestination.Checked Then
                DrillDown.ParameterRPT_2 = chkOverDate_DeliveryToDestination.Text
            End If
            ' With both boxes ticked this assignment runs last, so the document-return caption
            ' replaces the delivery one.
            If chkOverDate_DocReturnedToOwner.Checked Then
                DrillDown.ParameterRPT_2 = chkOverDate_DocReturnedToOwner.Text
            End If

            If DrillDown.ParameterRPT_2 = "" Then
                DrillDown.ParameterRPT_2 = "ทุกรายการ"
            End If
            DrillDown.Customer_Name = cboCustomer.Text
            DrillDown.Report_Id = "TMSO_DELIVERYTRACKING"
            DrillDown.ShowDialog()
            ' ShowDialog blocks until the viewer closes, so disposing here happens only after the
            ' report is dismissed.
            DrillDown.Dispose()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub frmTMSO_Tracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Set_cbCustomers()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Sub Set_cbCustomers()
        'Load customers to ComboBox
        Dim lvs_Customer As New ms_Customer(enuOperation_Type.Search)
        Dim ltb_Temp As New DataTable
        Try
            cboCustomer.Items.Clear()
            ' The search runs with empty arguments, and its rows are then read from the DataTable
            ' property.
            lvs_Customer.SearchData_Click("", "")
            ltb_Temp = lvs_Customer.DataTable


            ' With no rows the combo box stays unbound.
            If ltb_Temp.Rows.Count > 0 Then
                cboCustomer.DataSource = ltb_Temp
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
                cboCustomer.SelectedIndex = 0
            Else
                cboCustomer.Refresh()
            End If
        Catch ex As Exception
            ' Rethrown so the Load handler shows the message.
            Throw (ex)
        Finally
            ltb_Temp = Nothing
            lvs_Customer = Nothing
        End Try
    End Sub
End Class
