''' <summary>
''' Collects report filters for the BOM summary and opens the report viewer with a SQL query built
''' from them. On load the form is translated, then FromSetting fills the customer and product-type
''' lists from the master data layer and disables them. Each list is enabled only while its checkbox
''' is ticked. OK reads the same checkboxes twice: once for the display labels passed as report
''' parameters, and once in Set_strSQL for the WHERE filters, sort column and direction.
''' </summary>
Public Class frmBOM_Summary
    ' *********************************************************
    ' INITIAL Report Form Setting
    ' *********************************************************
    Public Sub FromSetting()
        Set_cbCustomers()
        Set_ProductType()
        ' The lists start disabled to match the unticked checkboxes; the CheckedChanged handlers
        ' keep Enabled equal to Checked from then on.
        cboCustomer.Enabled = False
        cboProducttype.Enabled = False
        ' Index 0 makes SKU_Id the default sort column in Set_strSQL.
        cbSortBy.SelectedIndex = 0
    End Sub

    ' *********************************************************
    ' FORM LOAD EVENT
    ' *********************************************************
    Private Sub frmBOM_Summary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language switch runs on the form's controls before FromSetting fills the lists.
        Dim Local_objLanguage As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.enm_TH)
        Local_objLanguage.SwitchLanguage(Me)
        Local_objLanguage = Nothing

        Call FromSetting()
    End Sub

    ' *********************************************************
    ' FILL Customers dropdown list
    ' *********************************************************
    Public Sub Set_cbCustomers()
        Dim Local_objCT As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Normal)
        Dim Local_objDT As New DataTable
        Try
            cboCustomer.Items.Clear()

            Call Local_objCT.SearchData_Click("", "")
            ' The search result is read back through the DataTable property after the call rather
            ' than returned by it.
            Local_objDT = Local_objCT.DataTable

            If Local_objDT.Rows.Count > 0 Then
                cboCustomer.DataSource = Local_objDT
                cboCustomer.DisplayMember = "Customer_Name"
                cboCustomer.ValueMember = "Customer_Index"
            Else
                cboCustomer.Refresh()
            End If

            ' Selects the last entry, so 3 rows give index 2; an empty list gives -1, meaning
            ' nothing is selected.
            cboCustomer.SelectedIndex = cboCustomer.Items.Count - 1
        Catch exp As Exception
            MessageBox.Show(exp.Message)

        Finally
            Local_objDT = Nothing
            Local_objCT = Nothing

        End Try

    End Sub

    ' *********************************************************
    ' FILL Product types dropdown list
    ' *********************************************************
    Public Sub Set_ProductType()
        Dim Local_objCT As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Normal)
        Dim Local_objDT As New DataTable
        Try
            cboProducttype.Items.Clear()

            Call Local_objCT.SearchData("", "")
            Local_objDT = Local_objCT.DataTable

            If Local_objDT.Rows.Count > 0 Then
                cboProducttype.DataSource = Local_objDT
                cboProducttype.DisplayMember = "Description"
                cboProducttype.ValueMember = "ProductType_Index"
            Else
                cboProducttype.Refresh()
            End If

            ' As with customers, this selects the last row, or -1 when no product types came back.
            cboProducttype.SelectedIndex = cboProducttype.Items.Count - 1
        Catch exp As Exception
            MessageBox.Show(exp.Message)

        Finally
            Local_objDT = Nothing
            Local_objCT = Nothing

        End Try

    End Sub

    ' *********************************************************
    ' Event of checked-changed , enable/disabled dropdown list
    ' *********************************************************
    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        ' Enabled simply tracks the checkbox, so an unticked customer filter cannot be edited and
        ' Set_strSQL skips it.
        If chkCustomer.Checked = True Then
            cboCustomer.Enabled = True
        Else
            cboCustomer.Enabled = False
        End If
    End Sub

    ' *********************************************************
    ' Event of checked-changed , enable/disabled dropdown list
    ' *********************************************************
    Private Sub chkProducttype_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducttype.CheckedChanged
        If chkProducttype.Checked = True Then
            cboProducttype.Enabled = True
        Else
            cboProducttype.Enabled = False
        End If
    End Sub

    ' *********************************************************
    ' OK, start report viewer browse
    ' *********************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim Wfrm_report As New frmReportViewerMain

            Wfrm_report.Report_Name = "rptBOM_Summary"

            ' Filter
            If chkProducttype.Checked Then
                ' The visible text is passed as a label for the report, while the filter itself
                ' uses SelectedValue in Set_strSQL.
                Wfrm_report.ParameterRPT_1 = cboProducttype.Text
            Else
                ' When a filter is off, the report gets a fixed label instead of a list value.
                Wfrm_report.ParameterRPT_1 = "ทั้งหมด"
            End If

            If chkCustomer.Checked Then
                Wfrm_report.ParameterRPT_2 = cboCustomer.Text
            Else
                Wfrm_report.ParameterRPT_2 = "ทั้งหมด"
            End If
            ' The viewer receives the whole SQL statement through Document_Index, not a single
            ' key.
            Wfrm_report.Document_Index = Set_strSQL()

            Wfrm_report.ShowDialog()
            ' ShowDialog does not dispose the form when it closes, so it is disposed here after
            ' the viewer returns.
            Wfrm_report.Dispose()
        Catch exp As Exception
            MessageBox.Show(exp.Message)

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ' *********************************************************
    ' Main Function to build SQL stratement from dropdown and checkboxed 
    ' *********************************************************
    Public Function Set_strSQL() As String
        Dim strSQL As String = ""
        Dim strcon As String = ""
        Dim strsort1 As String = ""
        Dim strsort2 As String = ""

        strSQL = "SELECT * "
        ' WHERE 1=1 lets every optional filter be appended with a leading AND, whichever filters
        ' are ticked.
        strcon = "FROM VIEW_RPT_BOM_Summary WHERE 1=1"

        ' Create Where clause
        If chkCustomer.Checked Then
            ' On an empty list SelectedValue is Nothing, which Convert.ToString turns into "".
            Dim strVal As String = Convert.ToString(cboCustomer.SelectedValue)
            ' Doubling single quotes keeps a quote inside the value from ending the SQL string
            ' literal early.
            strcon = strcon & " AND (Customer_index = '" & strVal.Replace("'", "''") & "')"
        End If

        ' Create Where clause
        If chkProducttype.Checked Then
            ' SelectedValue is the ProductType_Index bound in Set_ProductType, so the filter uses
            ' the key, not the description.
            Dim strcusomter As String = Convert.ToString(cboProducttype.SelectedValue)
            strcon = strcon & " AND (ProductType_Index ='" & strcusomter.Replace("'", "''") & "')"
        End If

        ' ascending descending
        If chkSortOrder.Checked = False Then
            strsort2 = " ASC "
        Else
            strsort2 = " DESC "
        End If

        ' -------------------------------------
        '  SORT Fields
        '  0 = Product (SKU_Id) 
        '  1 = Product (str1) 
        ' -------------------------------------
        Select Case cbSortBy.SelectedIndex
            Case 0 '' SKU
                strsort1 = " ORDER BY SKU_Id" & strsort2

            Case 1 '' SKU DESCRIPTION
                strsort1 = " ORDER BY str1" & strsort2

        End Select

        ' Example: customer ticked with value 5, product type unticked, index 1, descending gives
        ' "SELECT * FROM VIEW_RPT_BOM_Summary WHERE 1=1 AND (Customer_index = '5') ORDER BY str1
        ' DESC ".
        strSQL = strSQL + strcon + strsort1

        Return strSQL

    End Function


End Class
