' Provides a form for creating or editing one distribution center record. The caller sets SaveType
' and DistributionCenter_Index before the form loads. On load the form switches its text to Thai
' and fills the province, district and country combo boxes from lookup tables. It then selects
' THAILAND and, in edit mode, copies the stored record into the controls. Picking a country
' switches between the province/city combo boxes and free-text boxes, and picking a province
' reloads the district list. btnSave_Click validates the input and hands every field to
' ms_DistributionCenter.SaveData, in Add_New or Edit mode depending on SaveType.
Imports WMS_SM_Formula
Imports GarteMex

Public Class frmDistributionCenter


    '......................0 = New , 1 = Edit..............................
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Key of the record being edited, exposed through the DistributionCenter_Index property. It is
    ''' passed unchanged to SaveData in both modes.
    ''' </summary>
    Private _DistributionCenter_Index As String
#Region "ตรวจสอบหาคีย์หลัก"

    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '____________________ แปลงภาษา _______________________

            Dim objLanguage As New W_Language _
                  (W_Language.enmLanguage.Thai)

            objLanguage.SwitchLanguage(Me)

            ' Provinces are bound first and the full district list second, so the city combo
            ' starts with every district until a province change filters it.
            Set_cbCity()
            Set_SubCity()
            AddcbCountry()
            ' Setting Text selects the matching list item, which can raise
            ' cboCountry_SelectedIndexChanged and show the province/city combo boxes before any
            ' record is loaded.
            cboCountry.Text = "THAILAND"
            Select Case SaveType
                Case 0
                Case 1

                    txtDistributionCenterID.Enabled = False
                    ' Runs after the lists are bound, so that the stored Province_Index,
                    ' District_Index and Country_Index values can be matched as SelectedValue.
                    showCustomer_Shipping_forEdit()
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub


    Public Sub showCustomer_Shipping_forEdit()
        Dim dt As New DataTable
        Dim dr As DataRow
        ' The SelectForEdit operation plus SelectFor_EditData_Click fills dta.DataTable with the
        ' row for the given key. Any exception is rethrown to the Load handler, which shows it as
        ' an error message.
        Dim dta As New ms_DistributionCenter(ms_DistributionCenter.enuOperation_Type.SelectForEdit)
        Try
            dta.SelectFor_EditData_Click(Me.DistributionCenter_Index)

            dt = dta.DataTable
            If dt.Rows.Count > 0 Then

                ' The controls are overwritten on each pass, so if several rows come back, the
                ' last row's values are the ones shown.
                For Each dr In dt.Rows
                    txtDistributionCenterID.Text = dr("DistributionCenter_Id").ToString
                    txtName.Text = dr("Description").ToString
                    txtTel.Text = dr("Tel").ToString
                    txtMobile.Text = dr("Mobile").ToString
                    txtEmail.Text = dr("Email").ToString
                    txtFax.Text = dr("Fax").ToString
                    txtAddress.Text = dr("Address").ToString
                    txtZipcode.Text = dr("Postcode").ToString
                    txtRemark.Text = dr("Remark").ToString
                    txtContact_Person1.Text = dr("Contact_Person1").ToString
                    txtContact_Person2.Text = dr("Contact_Person2").ToString
                    txtContact_Person3.Text = dr("Contact_Person3").ToString
                    ' The record counts as free-text only when both str4 and str5 are non-empty.
                    ' str4 goes to the province box and str5 to the city box, the same order in
                    ' which btnSave_Click passes them to SaveData.
                    If dr("str4").ToString <> "" And dr("str5").ToString <> "" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtProvince.Text = dr("str4").ToString
                        txtCity.Text = dr("str5").ToString
                    Else
                        cboProvince.Visible = True
                        cboCity.Visible = True
                        cboProvince.SelectedValue = dr("Province_Index").ToString
                        cboCity.SelectedValue = dr("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                    ' Set last. A change of selection here runs cboCountry_SelectedIndexChanged,
                    ' which can re-apply combo or text visibility from the country name.
                    cboCountry.SelectedValue = dr("Country_Index").ToString

                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dta = Nothing
        End Try
    End Sub

#End Region
#Region "ปุ่มออกจากฟอร์ม"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If txtDistributionCenterID.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(18)
                txtDistributionCenterID.Focus()
                Exit Sub
            End If
            ' When the free-text boxes are hidden (a THAILAND country), they are cleared so that
            ' stale text is not saved alongside the combo selections.
            If txtCity.Visible = False Then
                txtCity.Text = ""
                txtProvince.Text = ""
            End If
            ' The combo checks run when either text box is empty. With a THAILAND country, both
            ' boxes were just cleared, so city and province must be picked. With another country,
            ' filling both boxes skips the checks.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)
                    cboCity.Focus()
                    Exit Sub
                End If
                If cboProvince.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)
                    cboProvince.Focus()
                    Exit Sub
                End If
            End If
            Dim ProVince_index As String = ""
            Dim city_index As String = ""
            Dim Country_index As String = ""
            ' The indexes are read whenever a selection exists, even in free-text mode, so both
            ' the indexes and the typed names reach SaveData.
            If Not cboCountry.SelectedValue Is Nothing Then
                Country_index = cboCountry.SelectedValue.ToString
            End If
            If Not cboProvince.SelectedValue Is Nothing Then
                ProVince_index = cboProvince.SelectedValue.ToString
            End If
            If Not cboCity.SelectedValue Is Nothing Then
                city_index = cboCity.SelectedValue.ToString
            End If

            Dim Boolean_Check As Boolean = True
            Select Case SaveType
                Case 0
                    Dim data_new As ms_DistributionCenter = _
                           New ms_DistributionCenter(ms_DistributionCenter.enuOperation_Type.Add_New)

                    ' New records only: an ID that already exists shows a message and stops before
                    ' anything is saved.
                    Dim IsExist As Boolean = data_new.isExistID(Me.txtDistributionCenterID.Text.Trim)

                    If IsExist Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        Exit Sub
                    End If
                    Boolean_Check = data_new.SaveData(_DistributionCenter_Index, txtDistributionCenterID.Text, txtName.Text, _
                                                  txtAddress.Text, city_index, ProVince_index, txtZipcode.Text, txtTel.Text, txtFax.Text, _
                                                  txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, _
                                                  txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, _
                                                  Country_index)
                    If Boolean_Check Then
                        ' After a successful insert the form switches to edit mode, so pressing
                        ' Save again calls SaveData with the Edit operation instead of inserting a
                        ' second time.
                        SaveType = 1
                        W_Language.W_MSG_Information_ByIndex(1)
                        Exit Sub
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                        Exit Sub
                    End If
                Case 1
                    Dim data_edit As ms_DistributionCenter = _
                                              New ms_DistributionCenter(ms_DistributionCenter.enuOperation_Type.Edit)

                    Boolean_Check = data_edit.SaveData(_DistributionCenter_Index, txtDistributionCenterID.Text, txtName.Text, _
                                                  txtAddress.Text, city_index, ProVince_index, txtZipcode.Text, txtTel.Text, txtFax.Text, _
                                                  txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, _
                                                  txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, _
                                                  Country_index)
                    If Boolean_Check Then
                        W_Language.W_MSG_Information_ByIndex(1)
                        Exit Sub
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
        ' Reached only after a caught exception or when SaveType is neither 0 nor 1, because every
        ' branch of the Select exits the Sub first.
        Me.Close()


    End Sub
    ''' <summary>
    ''' Binds the country combo to the DataTable returned by the ms_Country lookup, showing
    ''' Country_Name and using Country_Index as the value. With no rows, the combo stays unbound.
    ''' </summary>
    Public Sub AddcbCountry()
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dta As New ms_Country(ms_Country.enuOperation_Type.SelectAll)
        Try
            dta.SearchData_Click("", "")

            dt = dta.DataTable
            ' Rebinding inside the loop gives the same result as binding once: the combo ends up
            ' bound to the whole table.
            If dt.Rows.Count > 0 Then
                Dim icount As Integer = 0
                For Each dr In dt.Rows
                    cboCountry.DataSource = dt
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"
                    icount = icount + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dta = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Despite the name, this fills cboProvince with every province from the ms_Province lookup,
    ''' using Province_Index as SelectedValue. Errors are rethrown to the Load handler.
    ''' </summary>
    Public Sub Set_cbCity()
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dta As New ms_Province(ms_Province.enuOperation_Type.SelectAll)
        Try
            dta.SearchData_Click("", "")

            dt = dta.DataTable
            If dt.Rows.Count > 0 Then
                Dim icount As Integer = 0
                For Each dr In dt.Rows
                    cboProvince.DataSource = dt
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"
                    icount = icount + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dta = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Fills cboCity with the unfiltered ms_District lookup. cbProvince_SelectedIndexChanged
    ''' replaces this list whenever the province selection changes.
    ''' </summary>
    Public Sub Set_SubCity()
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dta As New ms_District(ms_District.enuOperation_Type.SelectAll)
        Try
            dta.SearchData_Click("", "")

            dt = dta.DataTable
            If dt.Rows.Count > 0 Then
                Dim icount As Integer = 0
                For Each dr In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    icount = icount + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dta = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' The comparison is on the displayed name, trimmed, and is case-sensitive. Only the exact text
    ''' THAILAND shows the combo boxes, and any other name switches to free-text province and city
    ''' entry.
    ''' </summary>
    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
            If cboCountry.Text.ToString.Trim = "THAILAND" Then

                cboCity.Visible = True
                cboProvince.Visible = True

                txtCity.Visible = False
                txtProvince.Visible = False


            Else
                cboCity.Visible = False
                cboProvince.Visible = False

                txtCity.Visible = True
                txtProvince.Visible = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Reloads cboCity with the districts returned for the selected province index. Binding
    ''' cboProvince during load can also raise this handler.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dta As New ms_District(ms_District.enuOperation_Type.SelectAll)
        Dim ms_provice As String = cboProvince.SelectedValue.ToString
        Try
            dta.SearchData_Click("", ms_provice)

            dt = dta.DataTable
            ' If the province has no districts, the previous city list stays bound and unchanged.
            If dt.Rows.Count > 0 Then
                Dim icount As Integer = 0
                For Each dr In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    icount = icount + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dta = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Set this before the form loads in edit mode, because showCustomer_Shipping_forEdit uses it
    ''' to select the record.
    ''' </summary>
    Public Property DistributionCenter_Index() As String
        Get
            Return _DistributionCenter_Index
        End Get
        Set(ByVal Value As String)
            _DistributionCenter_Index = Value
        End Set
    End Property
End Class
