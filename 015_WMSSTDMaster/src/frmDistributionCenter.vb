' A dialog that adds or edits one distribution center record. It fills the province, district and
' country combo boxes from the master data layer, loads an existing record into the fields in edit
' mode, and writes the fields back through ms_DistributionCenter.SaveData. The caller sets
' SaveType and, for an edit, DistributionCenter_Index before the form loads, because Load reads
' both. A location is entered either through the province and district combos or through the
' free-text province and city boxes. The selected country and the stored str4/str5 values decide
' which of these pairs is visible, and Save sends both pairs to SaveData.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Language

Public Class frmDistributionCenter
    ''' <summary>
    ''' Set to 0 to add a record or 1 to edit one; any other value skips the edit load in Load and
    ''' both save branches in btnSave_Click. After a successful add it becomes 1, so a second Save
    ''' goes down the edit branch.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Record key behind DistributionCenter_Index. It is the lookup key for the edit query and is
    ''' passed to SaveData in both modes.
    ''' </summary>
    Private _DistributionCenter_Index As String

    ''' <summary>
    ''' The lookups are bound before the edit fill so that the SelectedValue assignments in
    ''' showCustomer_Shipping_forEdit can find matching items.
    ''' </summary>
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim c_Language As New W_Language(W_Module.enmLanguage.Thai)
            Call c_Language.SwitchLanguage(Me, -10)
            ' Set_cbCity binds the province combo, and binding it may already raise the province
            ' handler. Set_SubCity then replaces that filtered district list with all districts.
            Call Set_cbCity()
            Call Set_SubCity()
            ' Set_SubCity binds every district, so the province handler runs again to limit the
            ' districts to the selected province.
            If cboProvince.SelectedValue IsNot Nothing Then
                Call cbProvince_SelectedIndexChanged(cboProvince, EventArgs.Empty)
            End If
            Call AddcbCountry()

            ' Gives new records a default country. In edit mode showCustomer_Shipping_forEdit
            ' later replaces it by Country_Index.
            cboCountry.Text = "THAILAND"
            Select Case SaveType
                Case 0  'new

                Case 1  'edit 
                    txtDistributionCenterID.Enabled = False
                    ' The ID box is locked in edit mode; the record is read by
                    ' DistributionCenter_Index, not by the ID text.
                    Call showCustomer_Shipping_forEdit()
            End Select
        Catch ex As Exception
            ' Errors rethrown by the lookup loaders or the edit fill end up here. The form stays
            ' open with whatever had been bound so far.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Queries by DistributionCenter_Index and copies columns into the controls. With several rows,
    ''' each one overwrites the last, so the last row wins; with no rows the fields stay as they
    ''' were.
    ''' </summary>
    Public Sub showCustomer_Shipping_forEdit()
        Dim cms As New WMS_STD_Master_Datalayer.ms_DistributionCenter(WMS_STD_Master_Datalayer.ms_DistributionCenter.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            Call cms.SelectFor_EditData_Click(DistributionCenter_Index)
            dt = cms.DataTable
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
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

                    ' The free-text pair is used only when both str4 and str5 are non-empty. For
                    ' example, str4 "X" with str5 "" falls to the combo branch.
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
                        ' Province is set before district because changing it runs
                        ' cbProvince_SelectedIndexChanged, which rebinds cboCity to that
                        ' province's districts; only then can the district value be found.
                        cboProvince.SelectedValue = dr("Province_Index").ToString
                        cboCity.SelectedValue = dr("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                    ' If this changes the selection, cboCountry_SelectedIndexChanged runs and sets
                    ' the visible pair again from the country name.
                    cboCountry.SelectedValue = dr("Country_Index").ToString

                Next
            End If
        Catch ex As Exception
            ' Rethrows to the caller, which is Load's handler when called during load.
            Throw ex
        Finally
            dt = Nothing
            cms = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the input, turns the combo selections into strings, then adds or updates according
    ''' to SaveType.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Province_Str, District_Str, Country_Str As String
        Dim DrSaving, DrExsited As Boolean

        Try
            'Check Information Is Completed
            If txtDistributionCenterID.Text = "" Then
                W_MSG_Information_ByIndex(18)
                txtDistributionCenterID.Focus()
                Exit Sub
            End If

            ' Hidden free-text boxes are emptied so stale text is neither saved nor allowed to
            ' bypass the combo checks below.
            If txtCity.Visible = False Then
                txtCity.Text = ""
                txtProvince.Text = ""
            End If

            ' The combos are required unless both free-text boxes hold text. With late-bound
            ' comparison an unselected combo whose SelectedValue is Nothing equals "" and so fails
            ' the check.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_MSG_Information_ByIndex(22)
                    cboCity.Focus()
                    Exit Sub
                End If

                If cboProvince.SelectedValue = "" Then
                    W_MSG_Information_ByIndex(23)
                    cboProvince.Focus()
                    Exit Sub
                End If
            End If

            ' These default to "" so that unselected combos reach SaveData as empty strings, not
            ' Nothing.
            Province_Str = ""
            District_Str = ""
            Country_Str = ""

            If Not cboCountry.SelectedValue Is Nothing Then
                Country_Str = cboCountry.SelectedValue.ToString
            End If
            If Not cboProvince.SelectedValue Is Nothing Then
                Province_Str = cboProvince.SelectedValue.ToString
            End If
            If Not cboCity.SelectedValue Is Nothing Then
                District_Str = cboCity.SelectedValue.ToString
            End If

            DrSaving = True
            Select Case SaveType
                Case 0
                    Dim ItmSave_New As New WMS_STD_Master_Datalayer.ms_DistributionCenter(WMS_STD_Master_Datalayer.ms_DistributionCenter.enuOperation_Type.Add_New)
                    ' The duplicate-ID check runs only for new records and uses the trimmed ID.
                    DrExsited = ItmSave_New.isExistID(txtDistributionCenterID.Text.Trim)
                    If DrExsited = True Then
                        W_MSG_Information_ByIndex(45)
                        Exit Sub
                    End If
                    DrSaving = ItmSave_New.SaveData(_DistributionCenter_Index, Me.txtDistributionCenterID.Text, txtName.Text, txtAddress.Text, District_Str, Province_Str, txtZipcode.Text, Me.txtTel.Text, Me.txtFax.Text, Me.txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, Country_Str)
                    If DrSaving = True Then
                        ' Switching to edit mode after the first successful add keeps a repeated
                        ' Save from trying to add the same ID again.
                        SaveType = 1
                        W_MSG_Information_ByIndex(1)
                    Else
                        W_MSG_Information_ByIndex(2)
                    End If
                    ' Both branches leave the dialog open after saving, whether the save succeeded
                    ' or not.
                    Exit Sub

                Case 1
                    Dim ItmSave_Edit As New WMS_STD_Master_Datalayer.ms_DistributionCenter(WMS_STD_Master_Datalayer.ms_DistributionCenter.enuOperation_Type.Edit)
                    DrSaving = ItmSave_Edit.SaveData(_DistributionCenter_Index, Me.txtDistributionCenterID.Text, txtName.Text, txtAddress.Text, District_Str, Province_Str, txtZipcode.Text, Me.txtTel.Text, Me.txtFax.Text, Me.txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, Country_Str)
                    If DrSaving = True Then
                        W_MSG_Information_ByIndex(1)
                    Else
                        W_MSG_Information_ByIndex(2)
                    End If
                    Exit Sub

            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
            Exit Sub
        End Try
        ' This is reached only when SaveType is neither 0 nor 1. After an error message the dialog
        ' stays open.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Loads every country (empty search arguments) into cboCountry. The combo is bound only when
    ''' rows come back, so an empty result leaves the previous items in place.
    ''' </summary>
    Public Sub AddcbCountry()
        Dim dt As New DataTable
        Dim MyS As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.SEARCH)
        Try
            Call MyS.SearchData_Click("", "")
            dt = MyS.DataTable
            If dt.Rows.Count > 0 Then
                Dim RecordID As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboCountry.DataSource = dt
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"
                    RecordID += 1
                Next
            End If
        Catch ex As Exception
            ' Rethrown to Load, which shows the message.
            Throw ex
        Finally
            ' Only the local reference is cleared; the combo keeps the table as its DataSource, so
            ' the binding remains.
            dt = Nothing
            MyS = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Despite its name, this fills the province combo from ms_Province, keyed by Province_Index,
    ''' and binds only when rows come back.
    ''' </summary>
    Public Sub Set_cbCity()
        Dim dt As New DataTable
        Dim MyS As New WMS_STD_Master_Datalayer.ms_Province(WMS_STD_Master_Datalayer.ms_Province.enuOperation_Type.SEARCH)
        Try
            Call MyS.SearchData_Click("", "")
            dt = MyS.DataTable
            If dt.Rows.Count > 0 Then
                Dim RecordID As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboProvince.DataSource = dt
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"
                    RecordID += 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            MyS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboCity with every district, unfiltered. Load narrows the list afterwards through the
    ''' province handler.
    ''' </summary>
    Public Sub Set_SubCity()
        Dim dt As New DataTable
        Dim MyS As New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.SEARCH)
        Try
            Call MyS.SearchData_Click("", "")
            dt = MyS.DataTable
            If dt.Rows.Count > 0 Then
                Dim RecordID As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    RecordID += 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            MyS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only the exact, case-sensitive trimmed text THAILAND shows the combos; any other country
    ''' name shows the free-text boxes.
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
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds cboCity to the districts of the selected province. It runs on user changes, on
    ''' binding, and when called directly from Load.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim dt As New DataTable
        Dim MyS As New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.SEARCH)
        ' Read before the Try; Load calls this handler directly only after confirming that
        ' SelectedValue is not Nothing.
        Dim Province_Index As String = cboProvince.SelectedValue.ToString
        Try
            ' This filters districts by the selected province. If no rows come back, the district
            ' list is cleared.
            Call MyS.SearchData_Click("", Province_Index)
            dt = MyS.DataTable
            If dt.Rows.Count > 0 Then
                Dim RecordID As Integer = 0
                For Each dr As DataRow In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"

                    RecordID += 1
                Next

            Else
                cboCity.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Propagates to whichever caller raised the change, such as Load or the edit fill.
            Throw ex
        Finally
            dt = Nothing
            MyS = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Must be set before the form is shown in edit mode, since Load uses it to fetch the record.
    ''' </summary>
    Public Property DistributionCenter_Index() As String
        Get
            Return _DistributionCenter_Index
        End Get
        Set(ByVal value As String)
            _DistributionCenter_Index = value
        End Set
    End Property

End Class
