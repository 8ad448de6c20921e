''' <summary>
''' Collects a date range, an optional customer and an optional withdraw number, then turns them
''' into a SELECT over VIEW_Delivery. On OK it passes that SQL text as Document_Index to
''' frmReportViewerMain, together with report name "14" and both dates as parameters. Loading the
''' form binds the customer combo and sets both dates to today.
''' </summary>
Public Class frmDailyDelivery

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub frmDailyDelivery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FromSetting()
    End Sub
    Sub Set_cbCustomers()


        Dim clsdata As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)
        Dim _DataTabel As New DataTable

        Try
            Me.cbCustomer.Items.Clear()

            ' The search is run with two empty criteria strings, and its result is read back from
            ' the DataTable property.
            clsdata.SearchData_Click("", "")
            _DataTabel = clsdata.DataTable

            If _DataTabel.Rows.Count > 0 Then
                For i As Integer = 0 To _DataTabel.Rows.Count - 1
                    ' Customer_Index becomes SelectedValue, which Set_strSQL reads when the
                    ' customer filter is active.
                    Me.cbCustomer.DataSource = _DataTabel
                    Me.cbCustomer.DisplayMember = "Customer_Name"
                    Me.cbCustomer.ValueMember = "Customer_Index"
                    i += 1
                Next i

            Else
                Me.cbCustomer.Refresh()

            End If

        Catch ex As Exception
            ' A failed load only shows the message, so the combo stays cleared.
            MessageBox.Show(ex.Message)
        Finally
            ' This clears only the local reference. The combo's DataSource still holds the table.
            _DataTabel = Nothing
            clsdata = Nothing
        End Try


    End Sub
    Sub FromSetting()

        Call Set_cbCustomers()

        dtStartDate.Value = Date.Now
        dtEndDate.Value = Date.Now
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim clsFrmRpt As New frmReportViewerMain

        clsFrmRpt.Report_Name = CStr(14)
        clsFrmRpt.ParameterRPT_1 = dtStartDate.Value.ToString
        clsFrmRpt.ParameterRPT_2 = dtEndDate.Value.ToString
        ' The SQL is built at click time, so it reflects the filters as they are when OK is
        ' pressed.
        clsFrmRpt.Document_Index = Me.Set_strSQL
        clsFrmRpt.Show()


    End Sub
    Function Set_strSQL() As String
        Dim strsql As String = ""
        Dim strWHERE As String = ""
        Dim Date1 As String
        Dim Date2 As String
        Dim CustomerName As String = ""
        Dim FDate As String = ""
        Dim Withdraw_No As String = ""
        Dim Where_D As String = ""
        strsql = "   SELECT    * "
        strsql += "   FROM     VIEW_Delivery "
        ' The invariant culture fixes the MM/dd/yyyy text whatever the user's locale is.
        Date1 = Me.dtStartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' Adding 23:59:59 makes the range include every time on the end date.
        Date2 = Me.dtEndDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59"

        Where_D = "   Withdraw_Date BETWEEN '" & Date1 & "' AND '" & Date2 & "'"

        ' When CheckBox1 is checked, no customer condition is added, so the query covers all
        ' customers.
        If Me.CheckBox1.Checked = True Then

            CustomerName = ""


        Else
            Dim strCustomer_Index As String
            strCustomer_Index = Convert.ToString(cbCustomer.SelectedValue)
            ' Doubling single quotes keeps the value inside the SQL string literal.
            CustomerName = " And customer_index = '" & Replace(strCustomer_Index, "'", "''") & "' "


        End If

        If Me.CheckBox2.Checked = False Then
            Withdraw_No = ""
        Else
            Withdraw_No = " And Withdraw_No = '" & Replace(Me.txtserach.Text, "'", "''") & "' "
        End If



        ' The date condition is always present. The withdraw number and then the customer are
        ' appended, each as an extra "And" clause.
        strWHERE = " where " & Where_D & Withdraw_No
        If CustomerName <> "" Then

            strWHERE += CustomerName

        End If

        strsql += strWHERE
        Return strsql
    End Function


End Class
