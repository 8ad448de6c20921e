' Builds a SQL condition fragment from the chosen dates, consignee and manifest status, then opens
' the report viewer with it under report id TMSO_SUMMARY. On load, the status combo box is filled
' with the manifest-out process statuses. The consignee popup stores the chosen consignee index in
' the ID text box's Tag, and the OK handler later reads it as the shipping filter. Each condition
' starts with " AND ", so the fragment is built to follow an existing condition.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Public Class frmTMSO_Summary

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim Start_Date As String
        Dim EndDate As String
        Dim Start_SO_Date As String
        Dim End_SO_Date As String
        Try
            Start_Date = ""
            Start_SO_Date = ""
            Dim frm As New frmReportViewerMain_TM
            Dim strWhere As String = ""


            ' เงื่อนไขวันที่ขอใช้รถ
            Start_SO_Date = dtStartSalesOrder_date.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
            ' One day is added so the range covers the whole last chosen day: an end date of the
            ' 15th becomes midnight of the 16th.
            End_SO_Date = dtEndSalesOrder_date.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"

            ' เงื่อนไขวันที่ต้องการ
            Start_Date = dtStartExpectedDeliveryDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00"
            EndDate = dtEndExpectedDeliveryDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "  00:00:00"

            ' เงื่อนไขวันที่เอกสาร
            strWhere = strWhere & " AND SalesOrder_date Between '" & Start_SO_Date & "' and '" & End_SO_Date & "'"


            If chkExpectedDeliveryDate.Checked = True Then
                strWhere = strWhere & " AND Expected_Delivery_Date Between '" & Start_Date & "' and '" & EndDate & "'"
            End If

            If chkCustomerShipping.Checked = True Then
                ' The Tag holds the consignee index set by btnConsignee_Click, or an empty string
                ' after a cancelled popup. Single quotes are doubled so the value stays inside the
                ' SQL literal.
                strWhere = strWhere & " AND Customer_Shipping_Index  = '" & Replace(CStr(txtConsignee_Id.Tag), "'", "''") & "'"
            End If

            If chkStatus.Checked = True Then
                ' The selected value comes from the Status column bound in getProcessStatus.
                strWhere = strWhere & " AND Status_Manifest  = '" & Replace(CStr(cboDocumentStatus.SelectedValue), "'", "''") & "'"
            End If

            ' The whole condition string is passed to the viewer through Document_Index.
            frm.Document_Index = strWhere
            frm.Report_Id = "TMSO_SUMMARY"
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub frmTMSO_Tracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            getProcessStatus()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getProcessStatus()

        ' Loads the statuses for the manifest-out document type and binds them so the combo box
        ' shows Description and yields Status.
        Dim clsms As New ms_DocumentType_ItemStatus(ms_DocumentType_ItemStatus.enuOperation_Type.Select_Record)
        Dim dt As New DataTable

        Try
            clsms.getProcessStatus(ms_DocumentType_ItemStatus.DocType.ManifestOut)
            dt = clsms.DataTable

            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt
            End With

        Catch ex As Exception
            ' The exception is rethrown, and the form's load handler displays its message.
            Throw ex
        Finally
            clsms = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            Dim Config As New WMS_STD_Formula.config_CustomSetting
            Dim callFrom As New WMS_STD_Master.frmConsignee_Popup

            callFrom.Customer_Index = ""

            callFrom.ShowDialog()

            Dim Consignee_Index As String = ""

            Consignee_Index = callFrom.Consignee_Index


            ' An empty index means no consignee was returned, so the Tag and both text boxes are
            ' cleared.
            If Consignee_Index <> "" Then
                txtConsignee_Id.Tag = Consignee_Index
                txtConsignee_Id.Text = callFrom.Consignee_ID

                txtConsignee_Name.Text = callFrom.Consignee_Name
                Get_CUSTOMERSHIPPINGLOCATION()
            Else
                txtConsignee_Id.Tag = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""

            End If

            callFrom.Close()
            callFrom.Dispose()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub Get_CUSTOMERSHIPPINGLOCATION()
        Dim ds As DataTable
        Try
            Dim _Cls As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Select_Record)
            ' The shown consignee ID is quoted the same way as in the OK handler before it goes
            ' into the WHERE clause.
            _Cls.getCus_Ship_Locartion_SearchPopUp(" WHERE  Customer_Shipping_Location_Id Like '" & Replace(txtConsignee_Id.Text, "'", "''") & "' ")
            ds = _Cls.GetDataTable
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
