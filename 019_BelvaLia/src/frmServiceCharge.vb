''' <summary>
''' A Windows form for adding or editing one service charge record, including its process, Id,
''' description, SKU flag and VAT fields. The caller sets SaveType and, for editing,
''' ServiceCharge_Index before the form loads. Load binds the process combo and, in edit mode, fills
''' the fields from the record found by that index. Save checks the description, creates an Id from
''' the auto-number service when none was typed, then calls saveGroup, which checks for a duplicate
''' Id and inserts or updates through the data layer. Changing the VAT rate sets the VAT type, and
''' changing the VAT code fills the VAT group from the cached config table.
''' </summary>
Public Class frmServiceCharge

    ''' <summary>
    ''' 0 adds a new record and 1 edits an existing one. Load and saveGroup both branch on it, so it
    ''' must be set before the form is shown. Any other value loads an empty form, and saving then
    ''' only closes it.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _ServiceCharge_Index As String
    ''' <summary>
    ''' Holds the Id as loaded in edit mode. saveGroup compares it with the edited Id, so the
    ''' existence check runs only when the Id was changed.
    ''' </summary>
    Private _ServiceCharge_Old_Id As String
    ''' <summary>
    ''' Filled only by LoadVatSetting. txtVatCode_TextChanged skips its lookup while this table has
    ''' no rows.
    ''' </summary>
    Private _DtVatCodeSetting As New DataTable

    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Index = value
        End Set
    End Property

    Public Property ServiceCharge_Old_Id() As String
        Get
            Return _ServiceCharge_Old_Id
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Old_Id = value
        End Set
    End Property

    Private Sub frmServiceCharge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim W_Language As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            W_Language.SwitchLanguage(Me, -10)

            chkSkuUse.Visible = False

            ' The combo must be bound before the edit branch sets SelectedValue, or there is no
            ' item for that value to select.
            getCboProcess()
            Me.Size = New Point(467, 207)

            Select Case SaveType
                Case 0
                    'add new

                Case 1
                    'edit
                    Dim pData As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Edit)
                    ' The two empty strings leave the other search arguments blank, so only the
                    ' index is searched on, and only the first returned row is used.
                    pData.Search_Index("", "", ServiceCharge_Index)
                    Dim dt As New DataTable
                    dt = pData.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ServiceCharge_Old_Id = .Item("ServiceCharge_Id").ToString
                            ServiceCharge_Index = .Item("ServiceCharge_Index").ToString
                            txtId.Text = .Item("ServiceCharge_Id").ToString
                            txtDes.Text = .Item("Description").ToString
                            txtWinSpeed.Text = .Item("str1").ToString
                            ' The column is assigned straight to a Boolean, so a DBNull raises an
                            ' error that the Catch reports, and the fields below stay unfilled.
                            chkSkuUse.Checked = .Item("IsSkuUse")
                            Dim IsTransaction As Boolean = .Item("IsTransaction")
                            cboProcess.SelectedValue = .Item("DEFAULT_Process_Id")
                            txtVatCode.Text = .Item("VatCode").ToString
                            txtVatGroup.Text = .Item("VatGroup").ToString
                            txtVatRate.Text = .Item("VatRate").ToString
                            txtVatType.Text = .Item("VatType").ToString
                        End With
                    End If
                    ' The SKU checkbox was hidden at the start of Load and is shown only when
                    ' editing.
                    chkSkuUse.Visible = True
            End Select
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub LoadVatSetting()

        Try

            Dim pData As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Edit)
            pData.getconfig_Winspeed_Vatcode()
            ' The data layer object is cast to DBType_SQLServer to read the table filled by the
            ' config query.
            _DtVatCodeSetting = CType(pData, WMS_STD_Formula.DBType_SQLServer).GetDataTable

            Dim str As String = ""
            ' Builds a list of codes; for example, codes A and B give " [A]  [B] ", which is
            ' appended to the prefix kept in Label6.Tag.
            For Each dr As DataRow In _DtVatCodeSetting.Rows
                str &= " [" & dr.Item("VatCode").ToString & "] "
            Next

            If _DtVatCodeSetting.Rows.Count = 0 Then
                Label6.Text = Label6.Tag & " [No Config] "
            Else
                Label6.Text = Label6.Tag & str
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub getCboProcess()
        Dim pData As New BelvaLia_Datalayer.ms_Process_Memo
        Dim dt As New DataTable
        Try
            pData.getCboProcess()
            dt = pData.DataTable

            Dim dr As DataRow
            ' Two fixed rows are appended after the database rows, "Storage Charge" with Id 21 and
            ' "Other Charge" with Id 22, so they appear at the end of the list.
            dr = dt.NewRow
            dr.Item("Process_Name") = "Storage Charge"
            dr.Item("Process_Id") = "21"
            dt.Rows.Add(dr)

            Dim dt2 As DataRow
            dt2 = dt.NewRow
            dt2.Item("Process_Name") = "Other Charge"
            dt2.Item("Process_Id") = "22"
            dt.Rows.Add(dt2)

            With cboProcess
                .DisplayMember = "Process_Name"
                .ValueMember = "Process_Id"
                .DataSource = dt
            End With

            If dt.Rows.Count = 0 Then
                Exit Sub
            Else
                ' Selecting the last item makes "Other Charge" the default process for a new
                ' record.
                cboProcess.SelectedIndex = cboProcess.Items.Count - 1
            End If
        Catch ex As Exception
            Throw ex
        Finally
            pData = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If txtDes.Text.Trim = "" Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If

            ' Only an exactly empty Id is generated, from the "ServiceId" counter. An Id of only
            ' spaces is kept and reaches saveGroup trimmed to empty.
            If txtId.Text = "" Then
                'GenarationID
                Dim pAuto As New WMS_STD_Formula.Sy_AutoNumber()
                txtId.Text = pAuto.getSys_Value("ServiceId")
            Else
            End If

            saveGroup(ServiceCharge_Index, txtId.Text, txtDes.Text)
            ' saveGroup closes the form itself for SaveType 0 and 1, so this handles only other
            ' values.
            If SaveType <> 0 AndAlso SaveType <> 1 Then Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub saveGroup(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Dim chkSku As Boolean
            If chkSkuUse.Checked = True Then
                chkSku = True
            Else
                chkSku = False
            End If

            ' A rate that is not numeric, including an empty one, becomes 0 so the CDbl calls
            ' below cannot fail. Setting the text also fires txtVatRate_TextChanged, which sets
            ' the VAT type to "0".
            If Not IsNumeric(txtVatRate.Text) Then
                txtVatRate.Text = 0
            End If

            Select Case SaveType
                Case 0
                    Dim pData1 As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Edit)
                    ' A duplicate Id shows a message and returns, leaving the form open so the
                    ' user can change the Id.
                    Dim IsCheck As Boolean = pData1.isChckID(txtId.Text.Trim)
                    If IsCheck Then
                        WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim pData As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Insert_Master)
                    Dim pAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                    ' The index is taken from its own auto-number counter, separate from the
                    ' visible Id.
                    pData.ServiceCharge_Index = pAutoNumber.getSys_Value("ServiceCharge_Index")
                    pData.ServiceCharge_Id = txtId.Text.Trim
                    pData.Description = txtDes.Text.Trim
                    pData.str1 = txtWinSpeed.Text.Trim
                    pData.IsSkuUse = chkSku
                    ' The combo value is converted to an integer; for example, "Other Charge"
                    ' saves 22.
                    pData.DEFAULT_Process_Id = CInt(cboProcess.SelectedValue)
                    pData.VatCode = txtVatCode.Text
                    pData.VatGroup = txtVatGroup.Text
                    pData.VatRate = CDbl(txtVatRate.Text)
                    pData.VatType = txtVatType.Text
                    pData.Insert_Master()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                Case 1
                    Dim pData As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Update)
                    ' The check runs only when the Id changed, so saving a record under its own
                    ' unchanged Id is not rejected as a duplicate.
                    If ServiceCharge_Old_Id <> txtId.Text.Trim Then
                        If pData.isExistID(txtId.Text.Trim) Then
                            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    pData.ServiceCharge_Index = ServiceCharge_Index
                    pData.ServiceCharge_Id = txtId.Text.Trim
                    pData.Description = txtDes.Text.Trim
                    pData.str1 = txtWinSpeed.Text.Trim
                    pData.IsSkuUse = chkSku
                    pData.DEFAULT_Process_Id = CInt(cboProcess.SelectedValue)
                    pData.VatCode = txtVatCode.Text
                    pData.VatGroup = txtVatGroup.Text
                    pData.VatRate = CDbl(txtVatRate.Text)
                    pData.VatType = txtVatType.Text
                    pData.Update()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub txtVatRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVatRate.KeyPress
        Try
            ' CurrencyOnly decides whether to block the key, and its result goes into Handled, so
            ' rejected characters never reach the text box.
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txtVatRate, e.KeyChar, True)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtVatRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVatRate.TextChanged
        Try
            ' The text is compared with numbers by implicit conversion. For example, "0" or "0.00"
            ' gives type "0", and "7" gives type "1". Text that cannot convert, such as ".",
            ' raises an error reported by the Catch, and a negative rate leaves the type as it
            ' was.
            If txtVatRate.Text = "" Then
                txtVatType.Text = ""
            ElseIf txtVatRate.Text = 0 Then
                txtVatType.Text = "0"
            ElseIf txtVatRate.Text > 0 Then
                txtVatType.Text = "1"
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtVatCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVatCode.TextChanged
        Try
            ' Without config rows, the VAT group keeps whatever was loaded or typed.
            If _DtVatCodeSetting.Rows.Count = 0 Then
                Exit Sub
            ElseIf _DtVatCodeSetting.Rows.Count > 0 Then
                ' Single quotes are doubled so a code containing a quote cannot break the filter
                ' expression. The first matching row supplies the group, and no match clears it.
                Dim dr As DataRow() = _DtVatCodeSetting.Select("VatCode='" & txtVatCode.Text.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    txtVatGroup.Text = dr(0).Item("VatGroup").ToString
                Else
                    txtVatGroup.Text = ""
                End If
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
