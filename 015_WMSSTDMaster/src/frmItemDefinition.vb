' A form for creating or editing one item definition, with SaveType choosing the mode: 0 inserts a
' new row, and 1 edits the row named by ItemDefinition_Index. On load, the process combo box is
' filled first. In edit mode, the stored ID, names and process are then copied into the controls,
' and the ID is remembered as ItemDefinition_ID_Old. Saving checks the text boxes, then
' saveItemDefinition tests the ID for duplicates before inserting or updating through
' ms_ItemDefinition. Callers must set SaveType, and ItemDefinition_Index when editing, before the
' form loads.
Imports WMS_STD_Formula.W_Class

Public Class frmItemDefinition

    ''' <summary>
    ''' 0 means insert and 1 means update; any other value loads no data, saves nothing and closes
    ''' the form on Save.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Holds the ID as loaded, so an update can skip the duplicate check when the user leaves the
    ''' ID unchanged.
    ''' </summary>
    Private _ItemDefinition_ID_Old As String = ""

    Private _ItemDefinition_Index As String = ""

    Public Property ItemDefinition_Index() As String
        Get
            Return Me._ItemDefinition_Index
        End Get
        Set(ByVal value As String)
            Me._ItemDefinition_Index = value
        End Set
    End Property

    Public Property ItemDefinition_ID_Old() As String
        Get
            Return Me._ItemDefinition_ID_Old
        End Get
        Set(ByVal value As String)
            Me._ItemDefinition_ID_Old = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmItemDefinitionT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim Language As New W_Language()
            Language.SwitchLanguage(Me, -10) ' Call For Change Language

            Select Case SaveType
                Case 0
                    setItemToCob()
                Case 1
                    ' The combo must be bound before SelectedValue is set below, or no item can be
                    ' selected.
                    setItemToCob()
                    Dim classM_data_ItemDefintion As WMS_STD_Master_Datalayer.ms_ItemDefinition = New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.DataTable)
                    classM_data_ItemDefintion.getItemDefinition(Me.ItemDefinition_Index)
                    Dim DS As DataTable = New DataTable()
                    DS = classM_data_ItemDefintion.DataTable()
                    If DS.Rows.Count > 0 Then
                        With DS.Rows(0)
                            Me.ItemDefinition_ID_Old = .Item("ItemDefinition_ID").ToString
                            Me.ItemDefinition_Index = .Item("ItemDefinition_Index").ToString
                            txtID1.Text = .Item("ItemDefinition_ID").ToString
                            txtName.Text = .Item("ItemDefinition_Name").ToString
                            txtNameTh.Text = .Item("ItemDefinition_Name_th").ToString
                            cboProcess.SelectedValue = .Item("Process_Id").ToString
                        End With
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Public Sub AutoGenID()
        Dim M_data As WMS_STD_Master_Datalayer.ms_ItemDefinition = New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.DataTable)
        Dim DT As DataTable = New DataTable()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The ID is required only when editing; in insert mode an empty ID passes this check.
            If txtID1.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(CStr(74))
                txtID1.Focus()
                Exit Sub
            End If

            If txtName.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(CStr(75))
                txtName.Focus()
                Exit Sub
            End If

            saveItemDefinition(ItemDefinition_Index, txtID1.Text.Trim, txtName.Text.Trim)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
        ' Modes 0 and 1 close the form themselves on success and stay open after a validation or
        ' duplicate message; other modes close here.
        If SaveType <> 0 AndAlso SaveType <> 1 Then Me.Close()
    End Sub

    Public Sub setItemToCob()


        Dim classM_Data_Process As New WMS_STD_Master_Datalayer.ms_Process(WMS_STD_Master_Datalayer.ms_Process.enuOperation_Type.DataTable)
        Dim DT As New DataTable

        Try
            classM_Data_Process.SearchData_Click("", "")
            DT = classM_Data_Process.DataTable()

            With cboProcess
                ' These names must match the process table's column names, and SelectedValue later
                ' returns the process_id value.
                .DisplayMember = "process_name"
                .ValueMember = "process_id"
                .DataSource = DT
            End With

        Catch ex As Exception
            ' Errors go back to the caller; the load handler catches them and shows the message.
            Throw ex
        Finally
            ' Clearing the locals does not unbind the combo, which keeps its own reference to the
            ' table through DataSource.
            DT = Nothing
            classM_Data_Process = Nothing
        End Try
    End Sub

    Public Sub saveItemDefinition(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Select Case SaveType
                Case 0
                    Dim M_Data_CheckID As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.DataTable)
                    ' A True result stops the insert with message 45 and leaves the form open so
                    ' another ID can be entered.
                    Dim CheckID As Boolean = M_Data_CheckID.isChckID(txtID1.Text)
                    If CheckID = True Then
                        W_Language.W_MSG_Information_ByIndex(CStr(45))
                        btnSave.Enabled = True
                        Exit Sub
                    End If
                    Dim M_data As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.Insert)
                    ' If no process is selected, SelectedValue is Nothing and ToString throws;
                    ' btnSave_Click then shows the error.
                    M_data.ItemProcessId = cboProcess.SelectedValue.ToString()
                    M_data.ItemDefinition_Name_TH = txtNameTh.Text.Trim.ToString()

                    ' An insert passes an empty index and reads the text boxes directly, not the
                    ' ID and Description arguments.
                    M_data.SaveData("", txtID1.Text, txtName.Text)
                    W_Language.W_MSG_Information_ByIndex(CStr(1))
                    ' Shows the ID held by the data layer object after the insert and locks the
                    ' field.
                    txtID1.Text = M_data.ItemDefinition_Id()
                    txtID1.ReadOnly = True
                    Me.Close()
                Case 1
                    Dim M_data_Ex As New WMS_STD_Master_Datalayer.ms_ItemDefinition(WMS_STD_Master_Datalayer.ms_ItemDefinition.enuOperation_Type.Update)
                    ' The check runs only when the ID changed; for example, "A01" loaded and kept
                    ' is never tested against its own row, but changing it to an existing "A02"
                    ' gives message 67.
                    If ItemDefinition_ID_Old <> txtID1.Text.Trim Then
                        If M_data_Ex.IsExistID(txtID1.Text) Then
                            W_Language.W_MSG_Information_ByIndex(CStr(67))
                            Exit Sub
                        End If
                    End If
                    M_data_Ex.ItemProcessId = cboProcess.SelectedValue.ToString()
                    M_data_Ex.ItemDefinition_Name_TH = txtNameTh.Text.Trim.ToString()
                    M_data_Ex.SaveData(ItemDefinition_Index, txtID1.Text, txtName.Text)
                    W_Language.W_MSG_Information_ByIndex(CStr(1))
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
