' Fills a customer drop-down when the form loads, then, on OK, builds a SQL select over
' VIEW_mounth_Report for the chosen month and year text. It optionally filters that query by the
' selected customer. The finished query string goes to a frmReportViewerMain as its
' Document_Index, once for each checked report option.
Imports WMS_STD_Master_Datalayer.ms_Customer
Public Class frm_Mounth_Customer

    Private Sub frm_Mounth_Customer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FromSetting()

    End Sub

    Public Sub FromSetting()

        Call Set_cbCustomers()

    End Sub

    Sub Set_cbCustomers()

        Dim cData As New WMS_STD_Master_Datalayer.ms_Customer(enuOperation_Type.Search_Data)
        Dim dt As New DataTable

        Try
            Dim i As Integer

            Me.cbCustomer.Items.Clear()

            Call cData.SearchData_Click("", "")

            dt = cData.DataTable

            If dt.Rows.Count > 0 Then

                For i = 0 To dt.Rows.Count - 1

                    ' Binds the whole table at once, showing Customer_Name and keeping
                    ' Customer_Index as the SelectedValue that Set_strSQL reads.
                    cbCustomer.DataSource = dt
                    cbCustomer.DisplayMember = "Customer_Name"
                    cbCustomer.ValueMember = "Customer_Index"

                    i = i + 1

                Next

            Else
                Me.cbCustomer.Refresh()

            End If

        Catch ex As Exception
            ' Any failure is only shown to the user, so the drop-down stays cleared after an
            ' error.
            MessageBox.Show(ex.Message)

        Finally

            dt = Nothing
            cData = Nothing

        End Try


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        Me.Close()

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        ' SelectedIndex is zero-based, so the first entry gives month 1; with nothing selected it
        ' is -1, which gives 0.
        Dim Mount_index As Integer = cCheck.SelectedIndex + 1
        Dim f As frmReportViewerMain
        Dim f2 As frmReportViewerMain

        If rWeight.Checked = True Then
            f = New frmReportViewerMain
            f.Report_Name = "rptMounth_Cus"
            f.Document_Index = Set_strSQL(Mount_index)
            ' ShowDialog is modal, so if both options are checked, the second viewer opens only
            ' after the first one closes.
            f.ShowDialog()
        End If

        If rVol.Checked = True Then
            f2 = New frmReportViewerMain
            f2.Report_Name = "rptMounth_Cus_vol"
            f2.Document_Index = Set_strSQL(Mount_index)
            f2.ShowDialog()
        End If

    End Sub

    Function Set_strSQL(ByVal Mount_index As Integer) As String

        Dim strSQL As String = ""
        Dim StrSelect As String = ""
        Dim strWhere As String = ""
        Dim ListCus As String

        strSQL = "  select * "
        StrSelect = "  from VIEW_mounth_Report "
        ' Single quotes are doubled so they stay inside the SQL literal; month 3 gives selectMonth
        ' = '3'.
        StrSelect = StrSelect & "  where  selectMonth = '" & Mount_index & "' and SelectYear ='" & txtyear.Text.Replace("'", "''") & "'"

        If CheckBox1.Checked = True Then

            ' Checked means all customers, so no customer condition is added.
            strWhere = ""

        Else

            ' This needs a customer selected. With none, SelectedValue is Nothing and the filter
            ' matches no customer.
            ListCus = Convert.ToString(cbCustomer.SelectedValue)

            strWhere = " customer_index like '" & ListCus.Replace("'", "''") & "' "

        End If

        If strWhere <> "" Then

            StrSelect = StrSelect & " and " & strWhere

        End If


        strSQL = strSQL & StrSelect
        Return strSQL

    End Function

   
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' Keeps the drop-down disabled while its value would be ignored by Set_strSQL.
        If CheckBox1.Checked = True Then

            cbCustomer.Enabled = False

        Else
            cbCustomer.Enabled = True

        End If

    End Sub

End Class
