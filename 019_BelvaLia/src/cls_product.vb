' Fills WinForms combo boxes with product class, product subclass and product type lists, each
' with an extra first row whose value is "-11" and which is selected by default. The subclass list
' is loaded from the value currently selected in the class combo, so the class combo must be
' filled first.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Public Class cls_product

    Public Sub getProductClass(ByVal cbProductClass As System.Windows.Forms.ComboBox, ByVal pCustomer_Index As String)

        Dim objPopupDatalayer As New BelvaLia_Datalayer.ml_Datalayer_Popup
        Dim DT As New DataTable()
        Dim NewRow As DataRow
        Try

            objPopupDatalayer.SearchData_Click("", "")
            DT = objPopupDatalayer.DataTable

            ' A null customer index becomes "", so the filter below is always a valid expression.
            If pCustomer_Index = Nothing Then pCustomer_Index = ""

            NewRow = DT.NewRow
            NewRow.Item("ProductClass_Index") = "-11"
            ' In a language other than Thai or English, the caption stays empty.
            Select Case WV_Language.Current_Language
                Case W_Module.enmLanguage.Thai
                    NewRow.Item("ProductClass_ID") = "แสดงทุกรายการ"
                Case W_Module.enmLanguage.English
                    NewRow.Item("ProductClass_ID") = "Show All"
            End Select
            ' The extra row gets the same customer index as the filter, so it survives the filter
            ' and stays first.
            NewRow.Item("Customer_Index") = pCustomer_Index
            DT.Rows.InsertAt(NewRow, 0)

            NewRow = DT.NewRow

            ' A combo bound to a DataTable shows its DefaultView, so this filter limits the list
            ' to one customer's classes, even though DT still holds every row.
            DT.DefaultView.RowFilter = "customer_index = '" & pCustomer_Index & "'"
            DT = DT.DefaultView.Table

            ' Marks the inserted row as unchanged, so the bound table has no pending edits.
            DT.AcceptChanges()

            cbProductClass.DisplayMember = "ProductClass_ID"
            cbProductClass.ValueMember = "ProductClass_Index"
            cbProductClass.DataSource = DT

            ' Index 0 is the "-11" row, so the "show all" choice starts selected.
            If DT.Rows.Count > 0 Then cbProductClass.SelectedIndex = 0
        Catch ex As Exception
            ' Errors go to the caller here, while AddcbType shows them in a message box instead.
            Throw ex
        Finally
            objPopupDatalayer = Nothing
            DT = Nothing

        End Try

    End Sub

    Public Sub getProductSubClass(ByVal cbProductSubClass As System.Windows.Forms.ComboBox, ByVal cbProductClass As System.Windows.Forms.ComboBox)
        Dim objPopupDatalayer As New BelvaLia_Datalayer.ml_Datalayer_Popup
        Dim DT As New DataTable()
        Dim NewRow As DataRow
        Try
            ' When the class combo holds the "-11" row, "-11" is passed on as the class index.
            objPopupDatalayer.SearchData_Index("", "", CStr(cbProductClass.SelectedValue))
            DT = objPopupDatalayer.DataTable
            NewRow = DT.NewRow
            NewRow.Item("ProductSubClass_Index") = "-11"
            Select Case WV_Language.Current_Language
                Case W_Module.enmLanguage.Thai
                    NewRow.Item("ProductSubClass_ID") = "แสดงทุกรายการ"
                Case W_Module.enmLanguage.English
                    NewRow.Item("ProductSubClass_ID") = "Show All"
            End Select
            DT.Rows.InsertAt(NewRow, 0)

            cbProductSubClass.DisplayMember = "ProductSubClass_ID"
            cbProductSubClass.ValueMember = "ProductSubClass_Index"
            cbProductSubClass.DataSource = DT
            If DT.Rows.Count > 0 Then cbProductSubClass.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        Finally
            objPopupDatalayer = Nothing
            DT = Nothing


        End Try
    End Sub

    Public Sub AddcbType(ByVal cbProductGroup As System.Windows.Forms.ComboBox)
        Dim objProductType As New WMS_STD_Master_Datalayer.ms_ProductType(ms_ProductType.enuOperation_Type.Popup)
        Dim DT As New DataTable()
        Try

            objProductType.SearchData_Click("", "")
            DT = objProductType.DataTable
            Dim NewRow As DataRow
            NewRow = DT.NewRow
            NewRow.Item("ProductType_Index") = "-11"
            ' Unlike the two lists above, this caption is always Thai, whatever the current
            ' language.
            NewRow.Item("ProductType_ID") = "--- เลือกทั้งหมด ---"
            DT.Rows.InsertAt(NewRow, 0)
            cbProductGroup.DisplayMember = "ProductType_ID"
            cbProductGroup.ValueMember = "ProductType_Index"
            cbProductGroup.DataSource = DT
            If DT.Rows.Count > 0 Then cbProductGroup.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            DT = Nothing
            objProductType = Nothing
        End Try
    End Sub
End Class
