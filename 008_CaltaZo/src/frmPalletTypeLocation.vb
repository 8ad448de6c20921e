''' <summary>
''' A form for adding or editing one pallet-type location record, made of an ID and a location name.
''' The caller sets SaveType before the form loads, and for edits also sets
''' PalletType_Location_Index. In edit mode, Load looks up that record, fills the text boxes and
''' remembers the original ID. On Save, the name must not be blank; then the record is either
''' inserted after a duplicate-ID check or updated, with an existence check only when the ID
''' changed. A successful save shows a message and closes the form.
''' </summary>
Public Class frmPalletTypeLocation
    ''' <summary>
    '''  0 = Save New Item
    '''  1 = Save Edit Item
    ''' </summary>
    ''' 
#Region "Delcare Variable"

    ''' <summary>
    ''' Any value other than 0 or 1 makes both Load and Save do nothing, so the form stays open with
    ''' no message.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' The ID as loaded; Save compares it with the typed ID to decide whether a duplicate check is
    ''' needed.
    ''' </summary>
    Private _PalletType_Location_Id_Old As String
    ''' <summary>
    ''' In edit mode this must be set before Load, because the search uses it; it is then refreshed
    ''' from the row found.
    ''' </summary>
    Private _PalletType_Location_Index As String = ""
#End Region

    Private Sub btnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPalletTypeLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim mg As New WMS_SM_Formula.W_Language
            mg.SwitchLanguage(Me)

            Select Case SaveType
                Case 0
                Case 1
                    'ดึงข้อมูลมาแก้ไข
                    Dim t_ms_PalletType_Location As New WMS_STD_Master_Datalayer.ms_PalletType_Location(WMS_STD_Master_Datalayer.ms_PalletType_Location.enuOperation_Type.Only_View)
                    ' The search filters only by index; the two other arguments are empty.
                    t_ms_PalletType_Location.SearchPalletType_Location("", "", PalletType_Location_Index)

                    Dim dt As New DataTable
                    dt = t_ms_PalletType_Location.DataTable

                    ' If no row comes back, the boxes stay blank and a later save still updates
                    ' using the stored index.
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            '----- Set ค่าเก่าไว้ตรวจสอบการแก้ไข -----
                            PalletType_Location_Id_Old = .Item("PalletType_Location_Id").ToString
                            PalletType_Location_Index = .Item("PalletType_Location_Index").ToString
                            '-----------------------------------------
                            txtID.Text = .Item("PalletType_Location_Id").ToString
                            txtLocation_Name.Text = .Item("Location_Name").ToString
                        End With
                    End If

            End Select
        Catch ex As Exception
            ' Errors are shown, but the form still opens.
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            '--------------- Check Entry ----------------------
            If txtLocation_Name.Text.Trim = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(75)
                txtLocation_Name.Focus()
                Exit Sub
            End If
            '--------------------------------------------------------------
            savePalletType_Location(PalletType_Location_Index, txtID.Text, txtLocation_Name.Text)

        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    '----------------------- Save -------------------------------------

    Sub savePalletType_Location(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Dim ResultAction As Boolean
        Try
            Select Case SaveType
                Case 0
                    Dim t_ms_PalletType_Location As New WMS_STD_Master_Datalayer.ms_PalletType_Location(WMS_STD_Master_Datalayer.ms_PalletType_Location.enuOperation_Type.Only_View)
                    ' A True result counts as an ID that is already taken; the insert is skipped
                    ' and the form stays open for correction.
                    ResultAction = t_ms_PalletType_Location.isChckID(txtID.Text)

                    If ResultAction = True Then
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If
                    Dim t_ms_PalletType_Location_Save As New WMS_STD_Master_Datalayer.ms_PalletType_Location(WMS_STD_Master_Datalayer.ms_PalletType_Location.enuOperation_Type.Only_Insert)
                    ' The index is passed empty for a new record.
                    t_ms_PalletType_Location_Save.SaveData("", txtID.Text, txtLocation_Name.Text)

                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                Case 1
                    Dim t_ms_PalletType_Location_Save As New WMS_STD_Master_Datalayer.ms_PalletType_Location(WMS_STD_Master_Datalayer.ms_PalletType_Location.enuOperation_Type.Only_Update)
                    ' The trimmed ID is compared, but the untrimmed text is saved. For example, if
                    ' the old ID is "A1" and the user types "A1 ", no check runs and "A1 " is
                    ' saved.
                    If PalletType_Location_Id_Old <> txtID.Text.Trim Then
                        If t_ms_PalletType_Location_Save.isExistID(txtID.Text) Then
                            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    t_ms_PalletType_Location_Save.SaveData(PalletType_Location_Index, txtID.Text, txtLocation_Name.Text)
                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()

            End Select
        Catch ex As Exception
            ' The rethrow hands the error to btnSave_Click, which reports it.
            Throw ex
        End Try
    End Sub

    '------------------------------------------------------------------
    '----------------------- Get, Set -------------------------------------
#Region "Get, Set"

    Public Property PalletType_Location_Id_Old() As String
        Get
            Return _PalletType_Location_Id_Old
        End Get
        Set(ByVal value As String)
            _PalletType_Location_Id_Old = value
        End Set
    End Property

    Public Property PalletType_Location_Index() As String
        Get
            Return _PalletType_Location_Index
        End Get
        Set(ByVal value As String)
            _PalletType_Location_Index = value
        End Set
    End Property


#End Region

End Class
