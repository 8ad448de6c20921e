' A Windows form for adding or editing one pallet type record through the ms_PalletType data
' layer. The caller sets SaveType (0 adds, 1 updates) and, for an update, PalletType_Index before
' the form loads. In update mode the Load handler reads the record and fills the text boxes. The
' Save button checks the inputs and then calls savePalletType, which checks for a duplicate ID,
' writes the record and closes the form.
Imports WMS_STD_Formula.W_Module
Public Class frmPalletType
    ''' <summary>
    ''' Selects the mode: 0 inserts a new record and 1 updates the record at PalletType_Index. Any
    ''' other value loads nothing and saves nothing.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' The ID read from the database at load time. An update compares it with the edited ID to
    ''' decide whether a duplicate check is needed.
    ''' </summary>
    Private _PalletType_Id_Old As String
    Private _PalletType_Index As String = ""


#Region "Property"
    Public Property PalletType_Id_Old() As String
        Get
            Return _PalletType_Id_Old
        End Get
        Set(ByVal value As String)
            _PalletType_Id_Old = value
        End Set
    End Property


    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal value As String)
            _PalletType_Index = value
        End Set
    End Property

#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPalletType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim lang As New W_Language
            lang.SwitchLanguage(Me, -10)
            ' Only update mode loads data; in add mode the fields keep their designer defaults.
            Select Case SaveType
                Case 1 '===UPDATE

                    Dim dbs As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.SEARCH)
                    ' Looks the record up by index alone; both empty arguments leave the ID and
                    ' name filters unused.
                    dbs.SearchPalletType("", "", PalletType_Index)
                    Dim tbpalleType As New DataTable
                    tbpalleType = dbs.DataTable
                    Dim drp As DataRow

                    ' If no row matches, the fields stay blank and PalletType_Id_Old stays
                    ' Nothing. A later save would then treat any ID as changed.
                    If tbpalleType.Rows.Count > 0 Then
                        drp = tbpalleType.Rows(0)
                        PalletType_Id_Old = drp.Item("PalletType_Id").ToString
                        PalletType_Index = drp.Item("PalletType_Index").ToString
                        txtID.Text = drp.Item("PalletType_Id").ToString
                        txtDes.Text = drp.Item("Pallet_Name").ToString
                        txtQty.Text = drp.Item("Stock_Qty").ToString
                        txtRemain.Text = drp.Item("Pallet_Remain").ToString
                        txtWeight.Text = drp.Item("Wight_Standard").ToString
                        txtDamageQty.Text = drp.Item("DamageQty").ToString
                        drp = Nothing
                    End If
                Case Else
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The checks form one ElseIf chain, so only the first failing field gets a message and
            ' focus. The empty-ID check applies only in update mode.
            If txtID.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_IDIsEmpty)
                txtID.Focus()
                Exit Sub
            ElseIf txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_DesIsEmpty)
                txtDes.Focus()
                Exit Sub
            ElseIf txtQty.Text.Trim = "" Or Not IsNumeric(txtQty.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลททั้งหมด เป็นตัวเลข")
                txtQty.Focus()
                Exit Sub
            ElseIf txtRemain.Text.Trim = "" Or Not IsNumeric(txtRemain.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลทคงเหลือ เป็นตัวเลข")
                txtRemain.Focus()
                Exit Sub
            ElseIf txtWeight.Text.Trim = "" Or Not IsNumeric(txtWeight.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน น้ำหนักพาเลท เป็นตัวเลข")
                txtWeight.Focus()
                Exit Sub
            ElseIf txtDamageQty.Text.Trim = "" Or Not IsNumeric(txtDamageQty.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลทที่เสียหาย เป็นตัวเลข")
                txtDamageQty.Focus()
                Exit Sub
            End If
            ' The values are checked as numeric above, so the later CDbl conversions of the same
            ' text boxes should not fail.
            savePalletType(PalletType_Index, txtID.Text, txtDes.Text, Val(txtQty.Text), Val(txtRemain.Text), Val(txtDamageQty.Text), Val(txtWeight.Text))

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the values taken from the text boxes and the PalletType_Index property. Exceptions
    ''' are rethrown to btnSave_Click, which shows them as an error message.
    ''' </summary>
    Public Sub savePalletType(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal stock_Qty As Integer, ByVal pallet_Remain As Integer, ByVal DamageQty As Integer, ByVal Wight_Standard As Double)
        Try
            Dim bIsCodeExist As Boolean
            Select Case SaveType
                Case 0

                    Dim dbsExist As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.SEARCH)
                    ' Blocks a new record whose ID already exists. The form stays open and Save is
                    ' re-enabled so the user can change the ID.
                    bIsCodeExist = dbsExist.isChckID(txtID.Text)
                    If bIsCodeExist Then
                        W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_SavePalletType_Inf0)
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim dbs As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.ADDNEW)
                        ' An empty index is passed because the record is new.
                        dbs.SaveData("", txtID.Text, txtDes.Text, CDbl(txtQty.Text), CDbl(txtRemain.Text), CDbl(txtDamageQty.Text), CDbl(txtWeight.Text))
                    End If
                    W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_SaveComplete)

                    Me.Close()
                Case 1 '===UPDATE

                    Dim dbsExist As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.UPDATE)
                    ' The duplicate check runs only when the ID was edited, so saving a record
                    ' with its own ID does not find itself as a clash. For example, if "P01" is
                    ' loaded and saved unchanged, the check is skipped.
                    If PalletType_Id_Old <> txtID.Text.Trim Then

                        bIsCodeExist = dbsExist.isExistID(txtID.Text)
                        If bIsCodeExist Then
                            W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_SavePalletType_Inf1)
                            Exit Sub
                        End If
                    End If
                    ' Overwrites the record identified by PalletType_Index, which Load refreshed
                    ' from the database row.
                    dbsExist.SaveData(PalletType_Index, txtID.Text, txtDes.Text, CDbl(txtQty.Text), CDbl(txtRemain.Text), CDbl(txtDamageQty.Text), CDbl(txtWeight.Text))
                    W_Language.W_MSG_Information_ByIndex(WMS_MSG_Information_ID.W_MSG_Information_ID_SaveComplete)

                    Me.Close()
                Case Else

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
