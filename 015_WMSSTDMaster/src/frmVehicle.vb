' A Windows form for adding or editing one vehicle record: Load fills the vehicle-type and carrier
' lists and, in edit mode, copies the stored record and its driver into the controls. The Add
' button checks the required fields and hands every control value to saveVehicle, which turns the
' ownership radio buttons into an owner code and inserts or updates through ms_Vehicle. SaveType,
' set by the caller before showing the form, picks the mode everywhere: 0 inserts and 1 updates
' the row named by Vehicle_Index. The driver is held only as an index, resolved to its ID and name
' by getDriver after loading or after the driver popup closes.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Windows.Forms

Public Class frmVehicle
    ''' <summary>
    ''' 0 means a new vehicle and 1 means editing the vehicle in _Vehicle_Index; Load, btnAdd_Click
    ''' and saveVehicle all branch on it, and other values do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Vehicle ID as loaded in edit mode, so the duplicate check runs only when the user has
    ''' changed the ID.
    ''' </summary>
    Private _Vehicle_Id_Old As String
    Private _Vehicle_Index As String = ""

    ''' <summary>
    ''' Empty until a driver is loaded or picked; getDriver resets it to "" when the lookup finds no
    ''' driver, so only a found index reaches SaveData.
    ''' </summary>
    Private _Driver_Index As String = ""


    Public Property Vehicle_Id_Old() As String
        Get
            Return _Vehicle_Id_Old
        End Get
        Set(ByVal value As String)
            _Vehicle_Id_Old = value
        End Set
    End Property

    Public Property Vehicle_Index() As String
        Get
            Return _Vehicle_Index
        End Get
        Set(ByVal value As String)
            _Vehicle_Index = value
        End Set
    End Property

    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal value As String)
            _Driver_Index = value
        End Set
    End Property

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            ' Message 6 is shown and nothing is saved when either required field is empty.
            If txtVehicleID.Text = "" Or txtVehicleNo.Text = "" Then
                Call W_Language.W_MSG_Information_ByIndex(6)
                Exit Sub
            End If
            Select Case SaveType
                Case 0
                    ' Val turns an empty or non-numeric year into 0, and Load shows a stored 0 as
                    ' an empty box, so a blank year survives a save and reload.
                    Call saveVehicle(Vehicle_Index, txtVehicleID.Text, txtVehicleNo.Text, cboVehicleType.SelectedValue, txtMaxWeight.Text, txtMaxPallet.Text, txtMaxVolume.Text, dptPurchaseDate.Value, txtColour.Text, txtMake.Text, txtModel.Text, CInt(Val(txtYear.Text.ToString)), txtstr1.Text, txtstr2.Text, txtComment.Text)
                Case 1
                    If txtVehicleID.Text = "" Or txtVehicleNo.Text = "" Then
                        Call W_Language.W_MSG_Information_ByIndex(6)
                        Exit Sub
                    End If
                    Call saveVehicle(Vehicle_Index, txtVehicleID.Text, txtVehicleNo.Text, cboVehicleType.SelectedValue, txtMaxWeight.Text, txtMaxPallet.Text, txtMaxVolume.Text, dptPurchaseDate.Value, txtColour.Text, txtMake.Text, txtModel.Text, CInt(Val(txtYear.Text.ToString)), txtstr1.Text, txtstr2.Text, txtComment.Text)
            End Select
        Catch ex As Exception
            ' Errors rethrown by saveVehicle end up here and are shown as a message box.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Parameters are passed straight on to ms_Vehicle.SaveData in the same order; the form only
    ''' adds the owner code, owner caption, carrier and driver.
    ''' </summary>
    Public Sub saveVehicle(ByVal Index As String, ByVal VeNo As String, ByVal veid As String, ByVal vetype As String, ByVal weight As String, ByVal pallet As String, ByVal volume As String, ByVal DateTime As String, ByVal col As String, ByVal brand As String, ByVal model As String, ByVal ch As Integer, ByVal str1 As String, ByVal str2 As String, ByVal com As String)

        Try
            Dim Owner As Integer = 1
            Dim Str5 As String = ""
            Dim Carrier_Index As String = ""
            ' Owner codes 1, 2 and 3 must match the mapping in Load, which reads 2 and 3 back and
            ' treats anything else as carrier-owned.
            If rdoCarrierOwned.Checked = True Then
                Owner = 1
                ' Str5 stores the radio button's caption, so the saved text follows whatever
                ' language the form is showing.
                Str5 = rdoCarrierOwned.Text
                If Not cbCarrier.SelectedValue Is Nothing Then
                    ' A carrier is saved only for carrier-owned vehicles; for the other two owner
                    ' types Carrier_Index stays "".
                    Carrier_Index = cbCarrier.SelectedValue
                End If
            ElseIf rdoFreelance.Checked = True Then
                Owner = 2
                Str5 = rdoFreelance.Text
            ElseIf rdoCompanyOwned.Checked = True Then
                Owner = 3
                Str5 = rdoCompanyOwned.Text
            End If
            Select Case SaveType
                Case 0
                    Dim objCheck As New ms_Vehicle(ms_Vehicle.enuOperation_Type.Select_by_Criteria)
                    Dim blnExist As Boolean = objCheck.isChckID(txtVehicleID.Text)

                    ' Message 45 reports an existing ID; the button is re-enabled and the form
                    ' stays open so the user can change the ID.
                    If blnExist Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnAdd.Enabled = True
                        Exit Sub
                    End If

                    Dim objVehicle As New ms_Vehicle(ms_Vehicle.enuOperation_Type.SaveData)
                    objVehicle.Employee_Index = _Driver_Index
                    objVehicle.Str5 = Str5
                    objVehicle.SaveData(Index, VeNo, veid, vetype, weight, pallet, volume, DateTime, col, brand, model, ch, str1, str2, com, Owner, Carrier_Index)
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                Case 1
                    Dim objVehicle As New ms_Vehicle(ms_Vehicle.enuOperation_Type.UpdateData)
                    ' The check is skipped when the ID is unchanged, otherwise the record would
                    ' match itself and could never be saved.
                    If _Vehicle_Id_Old <> txtVehicleID.Text.Trim Then
                        If objVehicle.isExistID(txtVehicleID.Text) Then
                            W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    objVehicle.Employee_Index = _Driver_Index
                    objVehicle.Str5 = Str5
                    objVehicle.SaveData(Index, VeNo, veid, vetype, weight, pallet, volume, DateTime, col, brand, model, ch, str1, str2, com, Owner, Carrier_Index)
                    W_Language.W_MSG_Information_ByIndex(1)
            End Select
            Me.Close()
        Catch ex As Exception
            ' Rethrows to btnAdd_Click, which shows the error; the form stays open because
            ' Me.Close is never reached.
            Throw ex
        End Try
    End Sub

    Private Sub frmVehicle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim LAG As New W_Language(W_Module.enmLanguage.Thai)
            ' Relabels the form's controls for Thai before any data is filled in.
            LAG.SwitchLanguage(Me, -10)

            Call getVehicleType()
            ' Blanks the combo's shown text after binding.
            cboVehicleType.Text = ""

            ' Carriers must be bound before an edit record sets cbCarrier.SelectedValue below.
            Call getCarrier()

            Select Case SaveType
                Case 0
                Case 1

                    Dim objVehicle As New ms_Vehicle(ms_Vehicle.enuOperation_Type.Select_by_Criteria)
                    objVehicle.SearchVehicle("", "", _Vehicle_Index)
                    Dim objects As New DataTable
                    objects = objVehicle.DataTable
                    If objects.Rows.Count > 0 Then
                        Dim obj As DataRow = objects.Rows(0)
                        _Vehicle_Id_Old = obj("Vehicle_Id").ToString.Trim
                        txtVehicleID.Text = obj("Vehicle_Id").ToString.Trim
                        txtVehicleNo.Text = obj("Vehicle_No").ToString.Trim
                        ' Setting the type fires cboVehicleType_SelectedIndexChanged, which fills
                        ' capacity from the type's defaults; the stored weight, volume and pallet
                        ' values are assigned after it and so take precedence.
                        cboVehicleType.SelectedValue = obj("VehicleType_Index").ToString.Trim
                        txtMaxWeight.Text = obj("Weight_Vehicle").ToString.Trim
                        txtMaxVolume.Text = obj("Volume_Vehicle").ToString.Trim
                        txtMaxPallet.Text = obj("pallet_Vehicle").ToString.Trim
                        txtColour.Text = obj("Vehicle_color").ToString.Trim
                        txtMake.Text = obj("Vehicle_Brand").ToString.Trim
                        txtModel.Text = obj("Vehicle_Model").ToString.Trim

                        If obj("Vehicle_year").ToString() = "0" Or obj("Vehicle_year").ToString() = "" Then
                            txtYear.Text = ""
                        Else
                            txtYear.Text = obj("Vehicle_year").ToString.Trim
                        End If


                        txtstr1.Text = obj("Str1").ToString.Trim
                        txtstr2.Text = obj("Str2").ToString.Trim
                        txtComment.Text = obj("comment").ToString.Trim
                        ' CDate throws on a null or unparsable date, and the catch then shows the
                        ' error with the remaining fields left unfilled.
                        dptPurchaseDate.Value = CDate(obj("Vehicle_Date"))
                        Dim own As String = obj("Vehicle_Owner").ToString
                        If own = "2" Then
                            rdoFreelance.Checked = True
                        ElseIf own = "3" Then
                            rdoCompanyOwned.Checked = True
                        Else
                            rdoCarrierOwned.Checked = True
                            cbCarrier.SelectedValue = obj("Carrier_Index").ToString.Trim
                        End If
                        _Driver_Index = obj("Driver_Index").ToString.Trim
                        ' Resolves the stored driver index to its ID and name, or clears all three
                        ' if no driver row comes back.
                        Call getDriver()

                        obj = Nothing
                    End If
            End Select
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' For each language row whose txt value starts with "tsmi", the control of that name on the
    ''' form gets the row's Name as its text.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim i As Integer = 0
            For i = 0 To dtLanguage.Rows.Count - 1
                Dim name As String = dtLanguage.Rows(i).Item("Name").ToString
                Dim txt As String = dtLanguage.Rows(i).Item("txt").ToString
                If txt.Substring(0, 4) = "tsmi" Then
                    Me.Controls(txt).Text = name
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#Region "getCarrier"
    Private Sub getCarrier()
        Dim objCarrier As New ms_Carrier(ms_Carrier.enuOperation_Type.Select_by_Criteria)
        Dim objects As New DataTable
        Try
            ' Empty criteria are passed; the rows this returns become the carrier list, showing
            ' Description and returning Carrier_Index.
            Call objCarrier.SearchData_Click("", "")
            objects = objCarrier.DataTable
            With cbCarrier
                .DisplayMember = "Description"
                .ValueMember = "Carrier_Index"
                .DataSource = objects
            End With
        Catch ex As Exception
            ' Rethrown to frmVehicle_Load, which shows the message.
            Throw ex
        Finally
            objCarrier = Nothing
            objects = Nothing
        End Try
    End Sub
#End Region

#Region "getVehicleType"
    Private Sub getVehicleType()
        Dim objVehicleType As New ms_VehicleType(ms_VehicleType.enuOperation_Type.Select_by_Criteria)
        Dim objects As New DataTable
        Try
            ' Empty criteria are passed; the type list shows Description and its SelectedValue is
            ' VehicleType_Index, the value saved and looked up on selection change.
            Call objVehicleType.SearchData_Click("", "")
            objects = objVehicleType.DataTable
            With cboVehicleType
                .DisplayMember = "Description"
                .ValueMember = "VehicleType_Index"
                .DataSource = objects

            End With
        Catch ex As Exception
            Throw ex
        Finally
            objVehicleType = Nothing
            objects = Nothing
        End Try
    End Sub
#End Region

#Region "getDriver"
    Private Sub getDriver()
        Dim objDriver As New ms_Driver(ms_Driver.enuOperation_Type.Select_by_Criteria)
        Dim objects As New DataTable
        Try
            ' Looks up by the current _Driver_Index; the first matching row supplies the index, ID
            ' and name shown on the form.
            Call objDriver.SearchData_Click(_Driver_Index)
            objects = objDriver.DataTable
            If objects.Rows.Count > 0 Then
                _Driver_Index = objects.Rows(0)("Driver_Index").ToString
                txtDriver_Id.Text = objects.Rows(0)("Driver_Id").ToString
                txtDriver_Name.Text = objects.Rows(0)("Driver_Name").ToString
            Else
                ' Clearing the index as well as the text keeps the saved driver in step with what
                ' the form shows.
                _Driver_Index = ""
                txtDriver_Id.Text = ""
                txtDriver_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objDriver = Nothing
            objects = Nothing
        End Try
    End Sub
#End Region
    '--auto-RunID----------------------
    Public Sub autoVehicle()
        Try
            Dim objVehicle As New ms_Vehicle(ms_Vehicle.enuOperation_Type.Select_by_Criteria)
            ' The last row of the unfiltered search, in the order returned, is taken as the newest
            ' ID to increment.
            objVehicle.SearchData_Click("", "")
            If (objVehicle.DataTable.Rows.Count > 0) Then
                With objVehicle.DataTable
                    Me.txtVehicleID.Text = format_ID(.Rows(.Rows.Count - 1).Item("Vehicle_Id"))
                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Strips "VEH", adds one and pads with zeros; the stripped remainder must convert with CInt,
    ''' otherwise it throws. Example: "VEH0041" gives 41+1 = 42, length 2, the loop runs for 4, 3, 2
    ''' and adds three zeros, giving "VEH00042".
    ''' </summary>
    Public Function format_ID(ByVal pValue As String) As String
        Dim AutoID As Integer
        Dim Zero As String
        Zero = ""

        pValue = pValue.Replace("VEH", "")
        AutoID = CInt(pValue) + 1

        ' The loop adds 5 minus the digit count zeros, so numbers up to four digits come out five
        ' digits wide; from five digits on no zeros are added.
        For i As Integer = 4 To AutoID.ToString.Length Step -1
            Zero = Zero + "0"
        Next

        Return "VEH" + Zero & AutoID
    End Function

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub txtYear_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtYear.KeyPress
        Try
            ' Returning True sets Handled, which drops the key; the year box thus takes digits, a
            ' single decimal point, backspace and signs.
            e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtYear, e.KeyChar, True)
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True to reject the key: digits, backspace and the first "." pass, a second "." is
    ''' rejected, "+" and "-" pass only when bIsUseSign is True, and every other key is rejected.
    ''' </summary>
    Public Shared Function CurrencyOnly(ByVal TargetTextBox As TextBox, ByVal CurrentChar As Char, Optional ByVal bIsUseSign As Boolean = True) As Boolean
        Try
            Dim MyOutput As Boolean = False
            If IsNumeric(CurrentChar) Then
                Return MyOutput
            End If

            ' InStr is 1-based and returns 0 when "." is absent, so this rejects only a second
            ' decimal point.
            If Convert.ToString(CurrentChar) = "." AndAlso InStr(TargetTextBox.Text, ".") <> 0 Then
                Return True
            End If

            If Convert.ToString(CurrentChar) = "." OrElse CStr(CurrentChar) = vbBack Then
                Return MyOutput
            End If

            If Convert.ToString(CurrentChar) = "+" OrElse Convert.ToString(CurrentChar) = "-" Then
                If bIsUseSign Then
                    Return MyOutput
                Else
                    Return True
                End If
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Sub btnSearchDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDriver.Click
        Try

            Dim driver As New frmDriver_Popup()
            ' The popup is opened for a manifest with an empty manifest index.
            driver.isDriverManifest = True
            driver.TransportManifest_Index = ""
            driver.ShowDialog()
            ' Read after the modal dialog closes; whatever index the popup returns is resolved by
            ' getDriver, which clears the driver when that index is not found.
            _Driver_Index = driver.Driver_Index
            Call getDriver()

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub cboVehicleType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVehicleType.SelectedIndexChanged
        Try
            ' While the list is bound or nothing is selected, SelectedValue can be Nothing, and
            ' the lookup is skipped.
            If cboVehicleType.SelectedValue Is Nothing Then
                Exit Sub
            End If
            Dim objVehicleType As New ms_VehicleType(ms_VehicleType.enuOperation_Type.Select_by_Criteria)
            objVehicleType.SearchVehicleType("", "", cboVehicleType.SelectedValue)
            Dim objects As New DataTable
            objects = objVehicleType.DataTable
            If objects.Rows.Count > 0 Then
                With objects.Rows(0)
                    ' Each capacity box is overwritten only when the type defines that value, so
                    ' typed entries stay where the type leaves it empty.
                    If .Item("Weight").ToString <> "" Then
                        txtMaxWeight.Text = .Item("Weight").ToString
                    End If
                    If .Item("Volume").ToString <> "" Then
                        txtMaxVolume.Text = .Item("Volume").ToString
                    End If
                    If .Item("pallet").ToString <> "" Then
                        txtMaxPallet.Text = .Item("pallet").ToString
                    End If
                End With
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
