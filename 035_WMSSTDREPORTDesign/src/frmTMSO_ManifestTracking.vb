' Builds a filter for a manifest tracking report from a date range, the chosen customer and two
' optional overdue checks, then opens the report viewer with that filter and caption text. On load
' the customer combo box is bound to customer rows from the master data layer, and OK reads its
' selected value and text. Errors in both paths are shown through W_Language.W_MSG_Error.
Imports WMS_STD_Master

Public Class frmTMSO_ManifestTracking

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim Conditional_Str As String = ""
            Dim Con_Criteria As String = ""

            Dim str_StartDate As String
            Dim end_StartDate As String

            str_StartDate = Format(dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
            ' The end date moves one day forward and is compared with "<", so the whole end day is
            ' included: an end date of 3 May gives the bound 05/04/yyyy 00:00:00.
            end_StartDate = Format(dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"

            ' Every fragment starts with AND, so the finished string is a chain of conditions with
            ' no leading WHERE.
            Conditional_Str = " AND Process_ID = 25 "

            Conditional_Str = Conditional_Str & " AND ((SalesOrder_Date >= '" & str_StartDate & "') AND (SalesOrder_Date < '" & end_StartDate & "'))"
            ' Appending "" turns a missing selection into an empty string, and doubling single
            ' quotes keeps a quote in the key from ending the SQL literal.
            Conditional_Str = Conditional_Str & " AND Customer_index ='" & Replace(cboCustomer.SelectedValue & "", "'", "''") & "'"

            ' These checks compare two columns of the same row, so no user value enters them.
            If chkOverDate_DeliveryToDestination.Checked = True Then
                Conditional_Str = Conditional_Str & " AND Time_DeliveryToDestination > Expected_Delivery_Date"
            End If
            If chkOverDate_DocReturnedToOwner.Checked = True Then
                Conditional_Str = Conditional_Str & " AND Time_DocReturnedToOwner > Time_ExpectedDocPickup"
            End If


            Dim objfrm As New frmReportViewerMain_TM


            ' The filter reaches the viewer only through Document_Index; the parameters below are
            ' caption text.
            objfrm.Document_Index = Conditional_Str
            objfrm.ParameterRPT_1 = dtStartDate.Value.ToString("dd/MM/yyyy") & " ถึง  " & dtEndDate.Value.ToString("dd/MM/yyyy")

            If chkOverDate_DeliveryToDestination.Checked = True Then
                objfrm.ParameterRPT_2 = chkOverDate_DeliveryToDestination.Text
            End If
            If chkOverDate_DeliveryToDestination.Checked = True Then
                objfrm.ParameterRPT_2 = chkOverDate_DeliveryToDestination.Text
            End If
            ' Running last, this adds the document-return label after the delivery label when both boxes are checked.
            If chkOverDate_DocReturnedToOwner.Checked = True Then
                If objfrm.ParameterRPT_2 <> "" Then objfrm.ParameterRPT_2 = objfrm.ParameterRPT_2 & ", "
                objfrm.ParameterRPT_2 = objfrm.ParameterRPT_2 & chkOverDate_DocReturnedToOwner.Text
            End If
            ' With neither box checked, a fixed label replaces the empty caption.
            If objfrm.ParameterRPT_2 = "" Then
                objfrm.ParameterRPT_2 = "ทุกรายการ"
            End If

            objfrm.Customer_Name = cboCustomer.Text

            objfrm.Report_Id = "TMSO_MANIFESTTRACKING"
            objfrm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            objfrm.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub
    Private Sub frmTMSO_Tracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Set_cbCustomers()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Sub Set_cbCustomers()

        Dim dtcustomer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Browse)
        Dim Datatable_Customer As New DataTable

        Try
            cboCustomer.Items.Clear()
            dtcustomer.SearchData_Click("", "")
            Datatable_Customer = dtcustomer.DataTable

            If Datatable_Customer.Rows.Count > 0 Then
                cboCustomer.DataSource = Datatable_Customer
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If
            ' Selects the last customer; with no rows the index becomes -1 and nothing is
            ' selected.
            cboCustomer.SelectedIndex = cboCustomer.Items.Count - 1

        Catch ex As Exception
            ' The Load handler catches this and shows the message.
            Throw ex
        Finally
            Datatable_Customer = Nothing
            dtcustomer = Nothing
        End Try
    End Sub

End Class
