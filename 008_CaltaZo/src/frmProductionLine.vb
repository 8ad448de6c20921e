' Windows Forms dialog that adds or edits one production line record, tied to a location, a plant
' and a department name. The caller sets SaveType and, for edits, ProductionLine_Index before the
' form loads. Load fills the location list and, when editing, fills the fields from the stored
' row. Save checks the entered ID and description, writes through ms_ProductionLine and closes the
' form. Two pop-up forms fill the plant and department fields, with the plant's index kept in
' txtPlant_Id.Tag.
Imports GarteMex
Imports WMS_SM_Formula
Public Class frmProductionLine

#Region "Declare "

    ''' <summary>
    ''' Compared with ACTION_STATE.Add and ACTION_STATE.Edit in Load and save; any other value makes
    ''' both do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Key of the record being edited; after a successful insert it holds the new record's index,
    ''' so the caller can read it once the form closes.
    ''' </summary>
    Private _ProductionLine_Index As String = ""
    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal value As String)
            _ProductionLine_Index = value
        End Set
    End Property
    ''' <summary>
    ''' ID as loaded from the database, kept so that an edit checks for duplicates only when the ID
    ''' text has changed.
    ''' </summary>
    Private _ProductionLine_ID_Old As String = ""
    Public Property ProductionLine_ID_Old() As String
        Get
            Return _ProductionLine_ID_Old
        End Get
        Set(ByVal value As String)
            _ProductionLine_ID_Old = value
        End Set
    End Property

#End Region

#Region "Button Command"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region


    Private Sub frmProductionLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim SysLang As New W_Language(W_Language.enmLanguage.Thai)
            SysLang.SwitchLanguage(Me)

            ' Runs before the edit branch so the location list has items when SelectedValue is set
            ' from the stored Location_Index.
            LoadLocation()
            Select Case SaveType
                Case ACTION_STATE.Add

                Case ACTION_STATE.Edit
                    Dim objProductionLine As New ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.Non_Query)
                    ' Looks up the record by ProductionLine_Index alone; if no row comes back the
                    ' fields stay blank and the form stays in edit mode.
                    objProductionLine.Searchms_ProductionLine("", "", ProductionLine_Index)
                    Dim dtProductionLine As New DataTable
                    dtProductionLine = objProductionLine.DataTable

                    If dtProductionLine.Rows.Count > 0 Then
                        With dtProductionLine.Rows(0)
                            ProductionLine_ID_Old = .Item("ProductionLine_Id").ToString
                            ProductionLine_Index = .Item("ProductionLine_Index").ToString
                            txtid.Text = .Item("ProductionLine_Id").ToString
                            txtDes.Text = .Item("ProductionLine_Des").ToString
                            cboLocation.SelectedValue = .Item("Location_Index").ToString
                            ' The plant index goes in Tag rather than Text; save sends this Tag as
                            ' the plant index.
                            txtPlant_Id.Tag = .Item("Plant_Index").ToString
                            txtPlant_Id.Text = .Item("Plant_Id").ToString
                            txtPlant_Des.Text = .Item("Plant_Des").ToString

                            ' Both department boxes get Department_Name; save sends the text of
                            ' txtDepartment_DES.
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
            ' The empty-ID check applies only when SaveType is 1; the description is required in
            ' every mode.
            If txtid.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(MSG_INFORMATION.R0002)
                txtid.Focus()
                Exit Sub
            End If
            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาป้อนรายละเอียด")
                txtDes.Focus()
                Exit Sub
            End If
            ' Any exception thrown by saveProductionLine or the data layer ends up here and is
            ' shown as an error message.
            Me.saveProductionLine(ProductionLine_Index, txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "Fucntion"

    Private Sub LoadLocation()
        Dim objProductionLine As New ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Non_Query)
        Dim dtLocation As New DataTable
        Try
            objProductionLine.SearchData_Edit("", "")
            dtLocation = objProductionLine.DataTable
            With cboLocation
                .DisplayMember = "Location_Alias"
                .ValueMember = "Location_Index"
                ' DisplayMember and ValueMember are set before DataSource, so the list shows
                ' Location_Alias and SelectedValue returns Location_Index.
                .DataSource = dtLocation

            End With
            ' With an empty location table this throws; the exception is passed up to the Load
            ' handler, which shows it.
            cboLocation.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Both branches read the ID, description, plant Tag, location and department straight from the
    ''' form's controls.
    ''' </summary>
    Public Sub saveProductionLine(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal Plant_Index As String, ByVal Location_Index As String, ByVal Department_Name As String)
        Try
            Select Case Me.SaveType
                Case ACTION_STATE.Add
                    Dim objProductionLine As New ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.Non_Query)
                    ' Stops the insert when isChckID returns True for the entered ID; the form
                    ' stays open so the user can change the ID.
                    Dim Check As Boolean = objProductionLine.isChckID(txtid.Text)
                    If Check = True Then
                        W_Language.W_MSG_Information_ByIndex(MSG_INFORMATION.S0004)

                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim objInsertProductionLine As New ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.Insert)
                    objInsertProductionLine.SaveData("", txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)
                    W_Language.W_MSG_Information_ByIndex(MSG_INFORMATION.S0001)

                    ' The insert object supplies the index and ID of the new row, which replace
                    ' the form's values before it closes.
                    Me._ProductionLine_Index = objInsertProductionLine.ProductionLine_Index
                    txtid.Text = objInsertProductionLine.ProductionLine_Id

                    Me.Close()
                Case ACTION_STATE.Edit
                    Dim objUpdateProductionLine As New ms_ProductionLine(WMS_STD_Master_Datalayer.ms_ProductionLine.enuOperation_Type.Update)
                    ' The trimmed text is compared with the stored ID, e.g. stored PL01 and typed
                    ' PL01 skips the lookup, while PL02 runs isExistID.
                    If Me.ProductionLine_ID_Old <> txtid.Text.Trim Then
                        If objUpdateProductionLine.isExistID(txtid.Text) Then
                            W_Language.W_MSG_Information("ไม่สามารถบันทึกได้")
                            Exit Sub
                        End If
                    End If
                    objUpdateProductionLine.SaveData(Me.ProductionLine_Index, txtid.Text, txtDes.Text, txtPlant_Id.Tag, cboLocation.SelectedValue, txtDepartment_DES.Text)
                    W_Language.W_MSG_Information_ByIndex(MSG_INFORMATION.S0001)
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    Private Sub txtPlant_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlant_Id.TextChanged

    End Sub


    Private Sub txtPlant_Des_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlant_Des.TextChanged

    End Sub


    Private Sub btnSeachPlant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachPlant.Click
        Dim frm As New frmPlant_PopUp
        frm.ShowDialog()

        Dim strPlant_Index As String = ""
        Dim strPlant_ID As String = ""
        Dim strPlant_Des As String = ""


        strPlant_Index = frm.Plant_Index

        ' An empty Plant_Index from the pop-up clears all three plant fields, so no stale plant
        ' index remains in Tag.
        If strPlant_Index <> "" Then
            strPlant_ID = frm.Plant_Id
            strPlant_Des = frm.Plant_Des

            txtPlant_Id.Tag = strPlant_Index
            txtPlant_Id.Text = strPlant_ID
            txtPlant_Des.Text = strPlant_Des
        Else
            txtPlant_Id.Tag = ""
            txtPlant_Id.Text = ""
            txtPlant_Des.Text = ""
        End If

        ' Clears the stored index whenever the plant ID or description came back empty, even if
        ' the pop-up returned an index.
        If txtPlant_Id.Text = "" Or txtPlant_Des.Text = "" Then txtPlant_Id.Tag = ""
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        Dim frm As New frmDepartment_Popup
        frm.ShowDialog()

        Dim strDepartment_Index As String = ""
        Dim strDepartment_ID As String = ""
        Dim strDepartment_Des As String = ""

        strDepartment_Index = frm.Department_index

        ' The department index is used only to decide whether the pop-up returned a choice; the
        ' form keeps just the ID and name.
        If strDepartment_Index <> "" Then
            strDepartment_ID = frm.Department_ID
            strDepartment_Des = frm.Department_Name

            Me.txtDepartment_ID.Text = strDepartment_ID
            Me.txtDepartment_DES.Text = strDepartment_Des
        Else
            Me.txtDepartment_ID.Text = ""
            Me.txtDepartment_DES.Text = ""
        End If

        frm.Close()
        frm.Dispose()
    End Sub
End Class
