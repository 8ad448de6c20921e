' Dialog form for adding or editing one production line record through the ms_ProductionLine data
' class. The caller sets SaveType (0 to add, 1 to edit) and, for edits, ProductionLine_Index
' before showing the form. The Load handler fills the location list and then, in edit mode, loads
' the record into the controls. The Plant and Department buttons fill their text boxes from popup
' forms, and the plant index is kept in txtPlant_Id.Tag. The Save button checks the entries and
' calls saveProductionLine, which writes the record from the controls and closes the form on
' success.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer

Public Class frmProductionLine
    ''' <summary>
    ''' Chooses the mode: 0 adds a new record and 1 edits the record named by ProductionLine_Index.
    ''' Any other value loads no record and saves nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _ProductionLine_Index As String = ""
    ''' <summary>
    ''' Holds the ID the record had when it was loaded, so an edit can tell whether the ID was
    ''' changed before running the duplicate check.
    ''' </summary>
    Private _ProductionLine_ID_Old As String = ""
    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal value As String)
            _ProductionLine_Index = value
        End Set
    End Property
    Public Property ProductionLine_ID_Old() As String
        Get
            Return _ProductionLine_ID_Old
        End Get
        Set(ByVal value As String)
            _ProductionLine_ID_Old = value
        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub frmProductionLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim W_Language As New W_Language(enmLanguage.Thai)
            W_Language.SwitchLanguage(Me, -10)
            ' The location list must be bound before the edit branch sets
            ' cboLocation.SelectedValue, because the value needs an item to match.
            LoadLocation()

            Select Case SaveType
                Case 0

                Case 1
                    Dim ObjData As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.Retrieve)
                    ' Looks the record up by index only. If no row comes back, the controls stay
                    ' empty and nothing is reported.
                    ObjData.Searchms_ProductionLine("", "", ProductionLine_Index)
                    Dim dt As New DataTable
                    dt = ObjData.DataTable

                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ProductionLine_ID_Old = .Item("ProductionLine_Id").ToString
                            ProductionLine_Index = .Item("ProductionLine_Index").ToString
                            txtid.Text = .Item("ProductionLine_Id").ToString
                            txtDes.Text = .Item("ProductionLine_Des").ToString
                            cboLocation.SelectedValue = .Item("Location_Index").ToString
                            ' The plant index is stored in the Tag because the text box shows the
                            ' plant ID, and saving reads the Tag.
                            txtPlant_Id.Tag = .Item("Plant_Index").ToString
                            txtPlant_Id.Text = .Item("Plant_Id").ToString
                            txtPlant_Des.Text = .Item("Plant_Des").ToString
                            txtDepartment_ID.Text = .Item("Department_Name").ToString
                            txtDepartment_DES.Text = .Item("Department_Name").ToString
                        End With
                    End If

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' An empty ID is stopped only in edit mode. In add mode, a blank ID goes on to the
            ' duplicate check and the save.
            If (txtid.Text.Trim = "") And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(6)
                txtid.Focus()
                Exit Sub
            End If
            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาป้อนรายละเอียด")
                txtDes.Focus()
                Exit Sub
            End If

            ' Errors rethrown by saveProductionLine reach the catch below and are shown as a
            ' message.
            saveProductionLine(ProductionLine_Index, txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub LoadLocation()
        Dim objms_Location As New ms_Location(ms_Location.enuOperation_Type.Retrieve)
        Dim dt As New DataTable
        Try
            objms_Location.SearchData_Edit("", "")
            dt = objms_Location.DataTable

            With cboLocation
                .DisplayMember = "Location_Alias"
                .ValueMember = "Location_Index"
                .DataSource = dt
            End With

            ' Selecting index 0 throws when the location table is empty. The exception is rethrown
            ' to the Load handler, which shows it.
            cboLocation.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes the record according to SaveType. The values saved come from the form's controls
    ''' rather than from the parameters, and the form closes only after a successful write.
    ''' </summary>
    Public Sub saveProductionLine(ByVal Index As String, ByVal ID As String,
                                  ByVal Description As String, ByVal Plant_Index As String,
                                  ByVal Location_Index As String, ByVal Department_Name As String)


        Try
            Select Case SaveType
                Case 0
                    Dim obj As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.Retrieve)
                    ' True means the ID already exists, so the add stops with message 45 and the
                    ' form stays open for another try.
                    Dim Retrun As Boolean = obj.isChckID(txtid.Text)
                    If Retrun = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim obj1 As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.Save)
                        ' An empty index asks the data layer for a new record. The index and ID it
                        ' assigns are read back from obj1 afterwards.
                        obj1.SaveData("", txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)

                        W_Language.W_MSG_Information_ByIndex(1)
                        _ProductionLine_Index = obj1.ProductionLine_Index
                        txtid.Text = obj1.ProductionLine_Id
                        Close()
                    End If

                Case 1
                    Dim objms_ProductionLine_Edit As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.Update)
                    ' The duplicate check runs only when the trimmed ID differs from the loaded
                    ' one, so keeping the same ID does not collide with the record itself. For
                    ' example, a loaded 'PL01' and a typed 'PL01 ' both trim to 'PL01', so the
                    ' check is skipped.
                    If ProductionLine_ID_Old <> txtid.Text.Trim Then
                        Dim tResult As Boolean = objms_ProductionLine_Edit.isExistID(txtid.Text)
                        If tResult = True Then
                            W_Language.W_MSG_Information("ไม่สามารถบันทึกได้")
                            Exit Sub
                        End If
                    End If
                    objms_ProductionLine_Edit.SaveData(ProductionLine_Index, txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)
                    W_Language.W_MSG_Information_ByIndex(1)

                    Close()

                Case Else

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtPlant_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlant_Id.TextChanged

    End Sub

    Private Sub txtPlant_Des_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlant_Des.TextChanged

    End Sub

    ''' <summary>
    ''' The popup's Plant_Index is read after ShowDialog returns. An empty index clears all three
    ''' plant fields.
    ''' </summary>
    Private Sub btnSeachPlant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachPlant.Click
        Dim MyPopup As New frmPlant_PopUp()
        MyPopup.ShowDialog()
        Dim tResult As String = ""
        tResult = MyPopup.Plant_Index
        If tResult <> "" Then
            Dim tPlant_Id, tPlant_Des As String
            tPlant_Id = MyPopup.Plant_Id
            tPlant_Des = MyPopup.Plant_Des
            txtPlant_Id.Tag = tResult
            txtPlant_Id.Text = tPlant_Id
            txtPlant_Des.Text = tPlant_Des
        Else
            txtPlant_Id.Tag = ""
            txtPlant_Id.Text = ""
            txtPlant_Des.Text = ""
        End If
        ' A plant with an empty ID or description is treated as no plant, so its index is dropped
        ' from the Tag.
        If txtPlant_Id.Text = "" Or txtPlant_Des.Text = "" Then
            txtPlant_Id.Tag = ""
        End If
        MyPopup.Close()
        MyPopup.Dispose()
    End Sub

    ''' <summary>
    ''' Only the department ID and name are kept. The name in txtDepartment_DES is the value that
    ''' gets saved.
    ''' </summary>
    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        Dim MyPopup As New frmDepartment_Popup()
        MyPopup.ShowDialog()
        Dim tResult As String = ""
        tResult = MyPopup.Department_index
        If tResult <> "" Then
            Dim tDepartment_Id, tDepartment_Name As String
            tDepartment_Id = MyPopup.Department_ID
            tDepartment_Name = MyPopup.Department_Name

            txtDepartment_ID.Text = tDepartment_Id
            txtDepartment_DES.Text = tDepartment_Name
        Else
            txtDepartment_ID.Text = ""
            txtDepartment_DES.Text = ""
        End If
        MyPopup.Close()
        MyPopup.Dispose()
    End Sub


End Class
