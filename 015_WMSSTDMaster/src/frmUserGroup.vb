''' <summary>
''' Lets a user create or edit one user group, with the mode chosen by SaveType and the group picked
''' by Group_Index, both of which the caller sets before the form loads. On load, new mode takes a
''' fresh index from Sy_AutoNumber, and modify mode fetches the group's row through se_Group and
''' fills the id, description and type controls. Save checks the description, then saveGroup writes
''' through se_Group (insert or update per SaveType), clears the index and closes the form.
''' </summary>
Public Class frmUserGroup
    Public SaveType As Integer = 0
    'Save type 
    '0 = New data save
    '1 = Modify data save

    Private _Group_Index As String
    ''' <summary>
    ''' In modify mode this must be set before Load runs, because Load searches by it and then
    ''' overwrites it with the stored Group_index.
    ''' </summary>
    Public Property Group_Index() As String
        Get
            Return _Group_Index
        End Get
        Set(ByVal value As String)
            _Group_Index = value
        End Set
    End Property
    Private gstrFileName As String = "" ' Supporting File Name
    Private gstrLongFilePath As String = "" '  Supporting File Path
    Private gstrAppPath As String = "" 'File location of the program

    Private Sub frmUserGroupHeader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oLan As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.ENGLISH)
            'change language
            oLan.SwitchLanguage(Me, -10)

            'Combobox initializes
            cbogrouptype.SelectedIndex = 0

            Select Case SaveType
                Case 0  ' Register  New
                    Dim txtAuto As New WMS_STD_Formula.Sy_AutoNumber()
                    ' New mode never reads a row, so the index comes from the auto-number source
                    ' and saveGroup later sends it with the insert.
                    _Group_Index = txtAuto.getSys_Value("Group_Index")
                    cbogrouptype.SelectedIndex = 0
                Case 1  ' Detail of data modify.
                    Dim oData As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.GET_DATA)
                    Dim odt As New DataTable()

                    oData.SearchData_Click("", _Group_Index)
                    odt = oData.DataTable

                    If odt.Rows.Count > 0 Then
                        Dim dr As DataRow = odt.Rows(0)
                        txtgroupid.Text = CType(dr("Group_Id").ToString(), String)
                        txtgroupdes.Text = CType(dr("Group_des").ToString(), String)
                        _Group_Index = dr("Group_index").ToString()
                        ' Group_Type is stored as the combo's position, for example "2" selects
                        ' the third item; a non-numeric value throws, and the catch below reports
                        ' it.
                        cbogrouptype.SelectedIndex = CType(dr("Group_Type").ToString(), Integer)
                        If IsDBNull(dr("Group_Index")) Then
                            cbogrouptype.SelectedValue = "-11"
                        Else
                            cbogrouptype.SelectedValue = dr("Group_Index").ToString()
                        End If
                        dr = Nothing
                    End If

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Any empty description is refused; only in modify mode is a whitespace-only
            ' description also refused.
            If txtgroupdes.Text = "" OrElse (SaveType = 1 AndAlso txtgroupdes.Text.Trim = "") Then
                W_Language.W_MSG_Information_ByIndex(6)
                Exit Sub
            Else
                ' saveGroup closes the form before the success message appears, and its errors are
                ' rethrown here, so a failed save shows only the error.
                saveGroup()
                W_Language.W_MSG_Information_ByIndex(1)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub saveGroup()
        Try
            ' Data Layer data
            Dim objData As New WMS_STD_Master_Datalayer.se_Group(WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.INSERTDATA_PERSONAL)

            With objData
                .Group_Id = txtgroupid.Text
                .Group_Des = txtgroupdes.Text
                .Group_Index = _Group_Index
                ' The position is sent as text, for example index 1 becomes "1", which Load turns
                ' back into a position.
                .Group_Type = CType(cbogrouptype.SelectedIndex, String)
            End With

            Select Case SaveType
                Case 0  ' Save new 
                    objData.Operation = WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.INSERT_Data
                    objData.InsertGroup_Master()
                    ' After the insert, the id shown is read back from se_Group, and the box is
                    ' locked so it stays as issued.
                    txtgroupid.Text = objData.Group_Id
                    txtgroupid.ReadOnly = True
                Case 1  ' Modify data
                    objData.Operation = WMS_STD_Master_Datalayer.se_Group.enuOperation_Type.Update_Data
                    objData.Group_Index = _Group_Index
                    objData.UpdateGroup_Master()
            End Select

            ' The form closes whenever neither se_Group call throws, including when SaveType is
            ' neither 0 nor 1 and nothing is written.
            _Group_Index = ""
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
