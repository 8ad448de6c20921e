' A form for adding or editing one item-status record, with the mode chosen by SaveType. The
' caller must set SaveType, and ItemStatus_Index for edits, before the form loads, because the
' Load handler reads both. In update mode, Load fetches that record and fills the fields,
' remembering its original ID. Save checks the required fields, then saveItemStatus checks for a
' clashing ID through the data layer, writes with SaveData and closes the form.
Imports WMS_SM_Formula

Public Class frmItemStatus
    ''' <summary>
    ''' Matched against enuOpretion_Type.Add and Update in both Load and saveItemStatus; any other
    ''' value makes both do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' The ID as loaded; an edit checks ID uniqueness only when the typed ID differs from it.
    ''' </summary>
    Private _ItemStatus_Id_Old As String
    ''' <summary>
    ''' Key of the record being edited; it stays empty for a new record, and an add passes "" to
    ''' SaveData instead.
    ''' </summary>
    Private _ItemStatus_Index As String = ""

#Region "Public Property"
    Public Property ItemStatus_Id_Old() As String
        Get
            Return _ItemStatus_Id_Old
        End Get
        Set(ByVal value As String)
            _ItemStatus_Id_Old = value
        End Set
    End Property
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _ItemStatus_Index = value
        End Set
    End Property

#End Region

    Private Sub frmItemStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _ms_ItemStatus As WMS_STD_Master_Datalayer.ms_ItemStatus
        Dim _table As DataTable

        Try
            Dim objLanguage As New W_Language(W_Language.enmLanguage.Thai)
            objLanguage.SwitchLanguage(Me)

            Select Case SaveType
                Case enuOpretion_Type.Add
                Case enuOpretion_Type.Update
                    _ms_ItemStatus = New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.SearchAll)
                    ' Only the index argument is filled, so the search matches the single record
                    ' being edited.
                    _ms_ItemStatus.Searchms_ItemStatus("", "", ItemStatus_Index)
                    _table = New DataTable
                    _table = _ms_ItemStatus.DataTable
                    ' If no row comes back, the fields stay blank and ItemStatus_Id_Old stays
                    ' unset.
                    If _table.Rows.Count > 0 Then
                        With _table.Rows(0)
                            ItemStatus_Id_Old = .Item("ItemStatus_Id").ToString
                            ItemStatus_Index = .Item("ItemStatus_Index").ToString

                            Me.txtID.Text = .Item("ItemStatus_Id").ToString
                            Me.txtDes.Text = .Item("Description").ToString
                            Me.textSeq.Text = .Item("Seq").ToString
                            ' The show column picks which radio button is checked; SetShowStatus
                            ' turns it back into 1 or 0 on save.
                            If .Item("show") = False Then
                                rdbtnShowUnuse.Checked = True

                            ElseIf .Item("show") = True Then
                                rdbtnShowUse.Checked = True

                            End If
                        End With
                    End If

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The blank-ID check applies only when SaveType is 1, while a description is required
            ' in every mode.
            If Me.txtID.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(CStr(74))
                txtID.Focus()
                Exit Sub

            End If
            If Me.txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(CStr(75))
                txtDes.Focus()
                Exit Sub

            End If
            ' textSeq.Text is implicitly converted to the Integer _seq parameter, so an empty or
            ' non-numeric sequence throws here and the Catch below shows the message.
            saveItemStatus(ItemStatus_Index, txtID.Text, SetShowStatus(), textSeq.Text, txtDes.Text)
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Per mode, runs the duplicate-ID check and then SaveData; the values written are read
    ''' straight from the form's controls.
    ''' </summary>
    Public Sub saveItemStatus(ByVal Index As String, ByVal ID As String, ByVal _show As Integer, ByVal _seq As Integer, ByVal _description As String)
        Dim Chk_ID As Boolean
        Dim ms_ItemStatus As WMS_STD_Master_Datalayer.ms_ItemStatus
        Try
            Select Case SaveType
                Case enuOpretion_Type.Add
                    ms_ItemStatus = New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.SearchAll)
                    ' True means the ID is already taken, so the add stops with message 45.
                    Chk_ID = ms_ItemStatus.isChckID(txtID.Text)
                    If Chk_ID = True Then
                        W_Language.W_MSG_Information_ByIndex(CStr(45))
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim _ms_ItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.Add)
                        _ms_ItemStatus.SaveData("", txtID.Text, SetShowStatus, Me.textSeq.Text, Me.txtDes.Text)
                        W_Language.W_MSG_Information_ByIndex(CStr(1))
                        Me.Close()
                    End If
                Case enuOpretion_Type.Update
                    Dim _ms_ItemStatus As New WMS_STD_Master_Datalayer.ms_ItemStatus(WMS_STD_Master_Datalayer.ms_ItemStatus.enuOperation_Type.Update)

                    ' Skipping the check when the ID is unchanged stops an edited record from
                    ' clashing with itself.
                    If Me.ItemStatus_Id_Old <> Me.txtID.Text.Trim Then
                        If _ms_ItemStatus.isExistID(Me.txtID.Text) Then
                            W_Language.W_MSG_Information_ByIndex(CStr(67))
                            Exit Sub
                        End If
                    End If
                    _ms_ItemStatus.SaveData(ItemStatus_Index, txtID.Text, SetShowStatus, Me.textSeq.Text, Me.txtDes.Text)
                    W_Language.W_MSG_Information_ByIndex(CStr(1))
                    Me.Close()

            End Select

        Catch ex As Exception
            ' Rethrown so the caller's Catch in btnSave_Click reports the error.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 for Use and 0 for Unuse; if neither button is checked, the function's default
    ''' value 0 is returned.
    ''' </summary>
    Private Function SetShowStatus() As Integer

        If Me.rdbtnShowUse.Checked Then SetShowStatus = 1
        If Me.rdbtnShowUnuse.Checked Then SetShowStatus = 0
    End Function

    ''' <summary>
    ''' Runs on every keystroke and only warns without blocking input; clearing the box also fails
    ''' Convert.ToInt32 and shows the error.
    ''' </summary>
    Private Sub textSeq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textSeq.TextChanged
        Try
            Convert.ToInt32(textSeq.Text.ToString)
        Catch ex As Exception
            W_Language.W_MSG_Error("ข้อมูลต้องเป็นจำนวนเต็มเท่านั้น")
        End Try


    End Sub
End Class
