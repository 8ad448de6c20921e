''' <summary>
''' Form that adds or edits one service charge group for a customer and service charge. The caller
''' sets SaveType and, for edits, ServiceChargeGroup_Index before showing the form. Load then fills
''' the description and active flag from the stored row. Save rejects a blank description, and
''' saveServiceChargeGroup_Type checks for a duplicate description, then inserts or updates through
''' svar_ServiceChargeGroup and closes the form on success.
''' </summary>
Public Class frmServiceChargeGroup
    Public SaveType As Integer = 0 '<== 0 = Add , 1 = Edit
    Public Property ServiceChargeGroup_Index() As String = ""
    ''' <summary>
    ''' Holds the description loaded in edit mode, so saving an unchanged name skips the duplicate
    ''' check.
    ''' </summary>
    Public Property Description_Old() As String = ""
    Public Property Customer_Index() As String = ""
    Public Property ServiceCharge_Index() As String = ""
    ''' <summary>
    ''' Writes the backing fields of the auto-properties, so Customer_Index and ServiceCharge_Index
    ''' return these arguments.
    ''' </summary>
    Public Sub New(ByVal Customer_Index As String, ByVal ServiceCharge_Index As String)
        InitializeComponent()
        Me._Customer_Index = Customer_Index
        Me._ServiceCharge_Index = ServiceCharge_Index
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmServiceChargeGroupT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim L As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            L.SwitchLanguage(Me, -10)

            ' Add mode leaves the controls at their defaults; only edit mode reads the database.
            Select Case SaveType
                Case 0

                Case 1
                    Dim _sVAR As New BelvaLia_Datalayer.svar_ServiceChargeGroup()
                    ' Only the third argument carries a value, so the lookup relies on
                    ' ServiceChargeGroup_Index having been set before Load.
                    _sVAR.SearchServiceChargeGroup("", "", ServiceChargeGroup_Index)

                    Dim _dt As New DataTable
                    _dt = _sVAR.DataTable
                    ' With no matching row the form stays blank but remains in edit mode.
                    If _dt.Rows.Count > 0 Then
                        Dim _dr As DataRow
                        _dr = _dt.Rows(0)
                        With _dr
                            Me.Description_Old = .Item("Description").ToString()
                            Me.ServiceChargeGroup_Index = .Item("ServiceChargeGroup_Index").ToString()
                            txtDes.Text = .Item("Description").ToString
                            ' Edit mode replaces the constructor's customer index with the stored
                            ' one, which later scopes the duplicate check and the update.
                            Me._Customer_Index = .Item("Customer_Index").ToString
                            ' An empty value, such as a database null, defaults the group to
                            ' active; any other value must convert to Boolean or the Catch below
                            ' shows the error.
                            If .Item("IsActiveGroup").ToString = "" Then
                                chkActiveGroup.Checked = True
                            Else
                                chkActiveGroup.Checked = CType(.Item("IsActiveGroup"), Boolean)
                            End If
                        End With
                        _dr = Nothing
                    End If

            End Select
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Trimming makes a whitespace-only description count as empty.
            If txtDes.Text.Trim() = "" Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If

            saveServiceChargeGroup_Type(Me.ServiceChargeGroup_Index, txtDes.Text.Trim())

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub saveServiceChargeGroup_Type(ByVal Index As String, ByVal Description As String)

        Dim _result As Boolean
        Try
            Select Case SaveType
                Case 0 '<== Add

                    Dim _sVar As New BelvaLia_Datalayer.svar_ServiceChargeGroup()
                    ' Duplicates are judged within the same customer and service charge, using the
                    ' trimmed text.
                    _result = _sVar.isExistDesc(Me._Customer_Index, Me._ServiceCharge_Index, Me.txtDes.Text.Trim)

                    If _result = True Then
                        WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(45)
                        Me.btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim _Sy_Sub As New BelvaLia_Datalayer.svar_ServiceChargeGroup()

                    Dim _Sy_Autonumber As New WMS_STD_Formula.Sy_AutoNumber
                    ' The new key comes from the auto-number counter named
                    ' ServiceChargeGroup_Index.
                    _Sy_Sub.ServiceChargeGroup_Index = _Sy_Autonumber.getSys_Value("ServiceChargeGroup_Index")
                    _Sy_Sub.ServiceCharge_Index = Me._ServiceCharge_Index
                    _Sy_Sub.Description = txtDes.Text.Trim
                    _Sy_Sub.Customer_Index = Me._Customer_Index
                    _Sy_Sub.IsActiveGroup = Me.chkActiveGroup.Checked
                    _Sy_Sub.Insert()

                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()


                Case 1 '<== Update

                    Dim _Sy_Sub As New BelvaLia_Datalayer.svar_ServiceChargeGroup()

                    ' The check runs only when the name changed, so a record is never matched
                    ' against its own unchanged description.
                    If Me.Description_Old <> txtDes.Text.Trim Then
                        If _Sy_Sub.isExistDesc(Me._Customer_Index, Me._ServiceCharge_Index, Me.txtDes.Text.Trim) Then
                            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    _Sy_Sub.ServiceChargeGroup_Index = Me.ServiceChargeGroup_Index
                    _Sy_Sub.ServiceCharge_Index = Me._ServiceCharge_Index
                    _Sy_Sub.Description = txtDes.Text.Trim
                    _Sy_Sub.Customer_Index = Me._Customer_Index
                    _Sy_Sub.IsActiveGroup = Me.chkActiveGroup.Checked
                    _Sy_Sub.Update()

                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()


            End Select
        Catch ex As Exception
            ' Errors reach btnSave_Click, which displays the message and keeps the form open.
            Throw ex
        End Try

    End Sub
End Class
