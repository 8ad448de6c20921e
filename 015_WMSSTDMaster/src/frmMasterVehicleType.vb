' Adds or edits one vehicle type record in a dialog that runs in insert or update mode, which the
' caller chooses through SaveType before showing the form. In update mode the caller also sets
' VehicleType_Index. On load the form queries the data layer by that index, fills the text boxes
' from the first row returned and keeps the loaded ID in VehicleType_Id_Old. On save the text
' boxes are validated, then saveVehicleType checks the ID for duplicates, calls the data layer's
' SaveData and closes the form after a successful write. Errors from loading and saving are shown
' as error messages instead of escaping the event handlers.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer.ms_VehicleType


Public Class frmMasterVehicleType
    '============================On Save Data
    ''' <summary>
    ''' บอกว่าการทำงานปัจจุบันเป็นขั้นตอนการเพิ่มหรือแก้ไข (0.insert;1.Update)
    ''' </summary>
    ''' <remarks></remarks>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Load and saveVehicleType compare SaveType against these members, so any other integer value
    ''' makes both of them do nothing.
    ''' </summary>
    Public Enum enmSaveType
        Insert = 0
        Update = 1
    End Enum
    '''ต้องการค่าก่อนแก้ไข  VehicleType_Id_Old
    Private _VehicleType_Index As String = ""
    ''' <summary>
    ''' Holds the ID as it was loaded in update mode, so a save can tell whether the user changed
    ''' it. It stays Nothing in insert mode.
    ''' </summary>
    Private _VehicleType_Id_Old As String
    Public Property VehicleType_Id_Old() As String
        Get
            Return _VehicleType_Id_Old
        End Get
        Set(ByVal value As String)
            _VehicleType_Id_Old = value
        End Set
    End Property
    ' 'ต้องการค่า   VehicleType_Index Ex. VehicleType ==>"1"
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmMasterVehicleType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim language As New W_Language(enmLanguage.Thai)
            language.SwitchLanguage(Me, -10)
            ' Insert mode leaves the text boxes as designed. Update mode depends on
            ' VehicleType_Index being set before the form loads, otherwise the search runs with
            ' the default empty string.
            Select Case SaveType
                Case enmSaveType.Insert
                    '*******Insert******
                Case enmSaveType.Update
                    '********Update Data *********
                    Dim clsVehicleType As New WMS_STD_Master_Datalayer.ms_VehicleType(enuOperation_Type.Select)
                    ' The first two filters are passed empty and the index restricts the search.
                    ' The result is read afterwards from the DataTable property.
                    clsVehicleType.SearchVehicleType("", "", VehicleType_Index)
                    '******** set Datatable *********
                    Dim resDt As New DataTable
                    resDt = clsVehicleType.DataTable
                    ' If no row matches, the boxes stay empty and VehicleType_Id_Old stays
                    ' Nothing. The string comparison in saveVehicleType treats Nothing as an empty
                    ' string, so any non-empty ID then triggers the duplicate check.
                    If resDt.Rows.Count > 0 Then
                        With resDt.Rows(0)
                            '''' กำหนดตัวแปร 
                            VehicleType_Index = .Item("VehicleType_Index").ToString
                            txtID.Text = .Item("VehicleType_ID").ToString
                            txtDes.Text = .Item("Description").ToString
                            txtWeight.Text = .Item("Weight").ToString
                            txtVolum.Text = .Item("Volume").ToString
                            txtpallet.Text = .Item("pallet").ToString
                            VehicleType_Id_Old = .Item("VehicleType_ID").ToString ' 'ต้องการค่าก่อนแก้ไข  VehicleType_Id_Old
                        End With
                    End If
            End Select

        Catch ex As Exception
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            '=====================Check data============================
            If txtID.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Exit Sub
            End If
            '***********************************************
            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75) ' "ไม่พบชื่อว่างงาน(Description)"    ' 'ไม่พบชื่อว่างงาน(Description)
                txtDes.Focus()
                Exit Sub
            End If
            '*********************************************
            If txtWeight.Text.Trim = "" Or IsNumeric(txtWeight.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77) '"ไม่มีค่าที่ต้องการค้นหา(weight)"
                txtWeight.Focus()
                Exit Sub
            End If
            '*********************************************
            If txtVolum.Text.Trim = "" Or IsNumeric(txtVolum.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77) '"ไม่มีค่าที่ต้องการค้นหา(Volum)"
                txtVolum.Focus()
                Exit Sub
            End If
            '*********************************************
            If txtpallet.Text.Trim = "" Or IsNumeric(txtpallet.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77) '"ไม่มีค่าที่ต้องการค้นหา(pallet)"
                txtpallet.Focus()
                Exit Sub
            End If
            '=====================Save Data============================
            '============On Save Data ========================
            saveVehicleType(VehicleType_Index, txtID.Text.Trim, txtDes.Text.Trim, txtWeight.Text, txtVolum.Text, txtpallet.Text)
        Catch ex As Exception
            '=====On Error ========
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Sub saveVehicleType(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal weight As String, ByVal palle As String, ByVal Volume As String)
        Try
            Dim chkID As Boolean
            Dim clsVehicleType As WMS_STD_Master_Datalayer.ms_VehicleType
            Select Case (SaveType)
                Case enmSaveType.Insert
                    '******** check Id ជាស្ទួនទេ *********
                    clsVehicleType = New WMS_STD_Master_Datalayer.ms_VehicleType(enuOperation_Type.Select)
                    ' When the ID already exists, the message is shown, the Save button is enabled
                    ' again and nothing is written.
                    chkID = clsVehicleType.isChckID(txtID.Text) ' ' check Id ជាស្ទួនទេ
                    If chkID = True Then
                        W_Language.W_MSG_Information_ByIndex(45)  'รหัสนี้ถูกใช้แล้ว
                        btnSave.Enabled = True
                        Exit Sub
                    End If
                    '******** Save Insert *********
                    Dim clsVehicelTypeINS As New WMS_STD_Master_Datalayer.ms_VehicleType(enuOperation_Type.ADDNEW)
                    ' Passes an empty index because no record exists yet. The values come straight
                    ' from the text boxes.
                    clsVehicelTypeINS.SaveData("", txtID.Text, txtDes.Text, txtWeight.Text, txtpallet.Text, txtVolum.Text)
                    W_Language.W_MSG_Information_ByIndex(1) 'Save Success
                    Me.Close()
                Case enmSaveType.Update
                    '******** Update *********
                    Dim clsVehicleTypeUp As New WMS_STD_Master_Datalayer.ms_VehicleType(enuOperation_Type.Edit)
                    ' The duplicate check runs only when the ID differs from the loaded one. If
                    ' the old ID was "TRK" and "TRK" is kept, the check is skipped so the record
                    ' does not collide with itself. Changing it to "VAN" looks "VAN" up first.
                    If VehicleType_Id_Old <> txtID.Text.Trim Then
                        '******* CheckNonduplicate ID *******
                        If clsVehicleTypeUp.isChckID(txtID.Text) = True Then
                            W_Language.W_MSG_Information_ByIndex(67) '"ข้อมูลนี้ถูกใช้แล้ว"
                            Exit Sub
                        End If
                    End If
                    '********Update Data *********
                    clsVehicleTypeUp.SaveData(VehicleType_Index, txtID.Text, txtDes.Text, txtWeight.Text, txtpallet.Text, txtVolum.Text)
                    W_Language.W_MSG_Information_ByIndex(1) 'Save Success
                    Me.Close()
            End Select
        Catch ex As Exception
            ' The exception is rethrown so that the Try block in btnSave_Click shows the error
            ' message.
            Throw ex
        End Try
    End Sub
    Private Sub txtWeight_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress, txtpallet.KeyPress, txtVolum.KeyPress
        ' The result of CurrencyOnly becomes Handled, and a True result discards the keystroke.
        ' The weight, pallet and volume boxes all share this filter.
        e.Handled = CurrencyTextBox.CurrencyOnly(sender, e.KeyChar, True)
    End Sub
End Class
