' Adds or edits one pallet type record. The caller sets SaveType (0 for a new record, 1 for an
' edit) and, for an edit, PalletType_Index before the form loads. The Load handler fills the text
' boxes from a search on that index and remembers the loaded ID. The Save button checks each
' field, then savePalletType either inserts after a duplicate-ID check or updates the record,
' checking the ID again only if it was changed. The form closes when the save succeeds.
Imports WMS_SM_Formula

Public Class frmPalletType
    ''' <summary>
    ''' 0 selects insert and 1 selects edit; any other value makes both Load and savePalletType do
    ''' nothing, with no message.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Holds the ID as loaded from the database, so that edit mode can tell whether the user
    ''' changed it.
    ''' </summary>
    Dim _PalletType_Id_Old As String
    Public Property PalletType_Id_Old() As String
        Get
            Return _PalletType_Id_Old
        End Get
        Set(ByVal value As String)
            _PalletType_Id_Old = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the key of the record being edited; it stays empty for a new record and is passed to
    ''' SaveData only in edit mode.
    ''' </summary>
    Dim _PalletType_Index As String = ""
    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal value As String)
            _PalletType_Index = value
        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPalletType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Switches the form's captions to Thai before any data is shown.
            Dim W_Lang As New W_Language(W_Language.enmLanguage.Thai)
            W_Lang.SwitchLanguage(Me)

            Select Case SaveType

                Case 0

                Case 1

                    Dim ms_PalletType As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.SEARCH)
                    ' The search is by index only; the first returned row is used, and if there
                    ' are no rows the boxes stay empty.
                    ms_PalletType.SearchPalletType("", "", PalletType_Index)
                    Dim dt_PalletType As New DataTable
                    dt_PalletType = ms_PalletType.DataTable

                    If dt_PalletType.Rows.Count > 0 Then
                        With dt_PalletType.Rows.Item(0)

                            ' Kept so that an unchanged ID can skip the uniqueness check on save.
                            PalletType_Id_Old = .Item("PalletType_Id").ToString

                            PalletType_Index = .Item("PalletType_Index").ToString

                            txtID.Text = .Item("PalletType_Id").ToString
                            txtDes.Text = .Item("Pallet_Name").ToString
                            txtQty.Text = .Item("Stock_Qty").ToString
                            txtRemain.Text = .Item("Pallet_Remain").ToString
                            txtWeight.Text = .Item("Wight_Standard").ToString
                            txtDamageQty.Text = .Item("DamageQty").ToString()
                        End With
                    End If
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try

            ' The ID is required only in edit mode here.
            If txtID.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Exit Sub
            End If

            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If

            ' IsNumeric also accepts decimals, and the later CInt(Val(...)) rounds half to even,
            ' so 2.7 is saved as 3 and 2.5 as 2.
            If txtQty.Text.Trim = "" Or IsNumeric(txtQty.Text) = False Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลททั้งหมด เป็นตัวเลข")
                txtQty.Focus()
                Exit Sub
            End If

            If txtRemain.Text.Trim = "" Or IsNumeric(txtRemain.Text) = False Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลทคงเหลือ เป็นตัวเลข")
                txtRemain.Focus()
                Exit Sub
            End If

            If txtWeight.Text.Trim = "" Or IsNumeric(txtWeight.Text) = False Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน น้ำหนักพาเลท เป็นตัวเลข")
                txtWeight.Focus()
                Exit Sub
            End If

            If txtDamageQty.Text.Trim = "" Or IsNumeric(txtDamageQty.Text) = False Then
                W_Language.W_MSG_Information("กรุณาป้อนจำนวน พาเลทที่เสียหาย เป็นตัวเลข")
                txtDamageQty.Focus()
                Exit Sub
            End If

            ' Counts are rounded to Integer, while the weight stays a Double.
            savePalletType(PalletType_Index, txtID.Text, txtDes.Text, CInt(Val(txtQty.Text)), CInt(Val(txtRemain.Text)), CInt(Val(txtDamageQty.Text)), Val(txtWeight.Text))

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Public Sub savePalletType(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal stock_Qty As Integer, ByVal pallet_Remain As Integer, ByVal DamageQty As Integer, ByVal Wight_Standard As Double)

        Try

            Select Case SaveType
                Case 0 ' Save

                    Dim ms_PalletType As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.SEARCH)

                    ' A true result stops the insert with a message and keeps the form open so the
                    ' ID can be changed.
                    Dim chck_id As Boolean = ms_PalletType.isChckID(txtID.Text)

                    If chck_id = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    ' A new object is created with the INSERT operation type, because the SEARCH
                    ' instance above serves only for the ID check.
                    ms_PalletType = New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.INSERT)
                    ' An empty index is passed because the record is new.
                    ms_PalletType.SaveData("", txtID.Text, txtDes.Text, CInt(Val(txtQty.Text)), CInt(Val(txtRemain.Text)), CInt(Val(txtDamageQty.Text)), Val(txtWeight.Text))
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                    Exit Sub
                Case 1 ' Edit
                    Dim ms_PalletType As New WMS_STD_Master_Datalayer.ms_PalletType(WMS_STD_Master_Datalayer.ms_PalletType.enuOperation_Type.UPDATE)
                    ' The comparison uses the trimmed box text, so spaces added around an
                    ' unchanged ID do not trigger the existence check.
                    If PalletType_Id_Old <> Me.txtID.Text.Trim Then
                        Dim isValid As Boolean = ms_PalletType.isExistID(Me.txtID.Text)
                        If isValid = True Then
                            W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    ms_PalletType.SaveData(PalletType_Index, txtID.Text, txtDes.Text, CInt(Val(txtQty.Text)), CInt(Val(txtRemain.Text)), CInt(Val(txtDamageQty.Text)), Val(txtWeight.Text))
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                    Exit Sub
            End Select

        Catch ex As Exception
            ' Errors go back to the caller, and btnSave_Click shows them through its own Catch
            ' block.
            Throw ex
        End Try
    End Sub

End Class
