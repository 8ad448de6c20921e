' Windows form for adding a new vehicle type or editing an existing one, chosen by SaveType, which
' the caller sets along with VehicleType_Index before the form loads. In update mode, Load looks
' the record up by its index, fills the text boxes, and keeps the loaded ID in VehicleType_Id_Old.
' The Save button checks the fields, then saveVehicleType rejects duplicate IDs through isChckID
' and writes through ms_VehicleType.SaveData. After a successful save the form shows a message and
' closes.
Imports GarteMex
Imports WMS_SM_Formula
Imports System.Data.SqlClient

Public Class frmMasterVehicleType

#Region "Property"

    ' 0 = New Add
    ' 1  = update
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Holds the ID as it was loaded, so an update checks for duplicates only when the user has
    ''' changed the ID.
    ''' </summary>
    Public Property VehicleType_Id_Old() As String

    ''' <summary>
    ''' Backing field for the record's index; btnSave_Click passes this field straight into
    ''' saveVehicleType.
    ''' </summary>
    Dim _VehicleType_Index As String = ""
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property

#End Region

#Region "Form Activity"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

#Region "Load Date & Search Date"
    Private Sub frmMasterVehicleType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Load All Date / Find Data

        Try
            ' The form's captions are switched to the ENU language before any data is filled in.
            Dim FormLanguage As New W_Language(W_Language.enmLanguage.ENU)
            FormLanguage.SwitchLanguage(Me)

            ' New_Data does nothing here, so the boxes start empty; only Update_Data reads from
            ' the database.
            Select Case SaveType
                Case W_Config.Operation_Type.New_Data
                Case W_Config.Operation_Type.Update_Data
                    Dim clsVehicleType As New ms_VehicleType(W_Config.Operation_Type.Search)
                    ' The search uses only the index; the two empty strings leave the other
                    ' criteria blank.
                    clsVehicleType.SearchVehicleType("", "", VehicleType_Index)
                    Dim dt As New DataTable

                    dt = clsVehicleType.DataTable
                    ' If no row matches, the boxes stay empty and VehicleType_Id_Old stays
                    ' Nothing.
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            VehicleType_Index = .Item("VehicleType_Index").ToString
                            txtID.Text = .Item("VehicleType_ID").ToString
                            txtDes.Text = .Item("Description").ToString
                            txtWeight.Text = .Item("Weight").ToString
                            txtVolum.Text = .Item("Volume").ToString
                            txtpallet.Text = .Item("pallet").ToString

                            VehicleType_Id_Old = .Item("VehicleType_ID").ToString
                        End With
                    End If
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
        'End of Try - Catch
    End Sub
#End Region


#Region "Savedata"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' A blank ID is rejected only in update mode; in new mode this check lets a blank ID
            ' through.
            If txtID.Text.Trim = "" And SaveType = W_Config.Operation_Type.Update_Data Then
                W_Language.W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Return
            End If

            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Return
            End If

            ' Weight, volume and pallet each must be non-blank and numeric, and all three share
            ' message 77.
            If txtWeight.Text.Trim = "" Or IsNumeric(txtWeight.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77)
                txtWeight.Focus()
                Return
            End If
            If txtVolum.Text.Trim = "" Or IsNumeric(txtVolum.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77)
                txtVolum.Focus()
                Return
            End If
            If txtpallet.Text.Trim = "" Or IsNumeric(txtpallet.Text) = False Then
                W_Language.W_MSG_Information_ByIndex(77)
                txtpallet.Focus()
                Return
            End If


            saveVehicleType(_VehicleType_Index, txtID.Text.Trim, txtDes.Text.Trim, txtWeight.Text, txtVolum.Text, txtpallet.Text)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
        'End of Try - Catch
    End Sub

    Public Sub saveVehicleType(ByVal Index As String, _
                                ByVal ID As String, _
                                ByVal Description As String, _
                                ByVal weight As String, _
                               ByVal palle As String, _
                                ByVal Volume As String)
        Try
            Select Case SaveType
                Case W_Config.Operation_Type.New_Data
                    Dim clsVehicleType As New ms_VehicleType(W_Config.Operation_Type.Search)
                    ' In new mode, an ID that already exists shows message 45 and stops before
                    ' anything is written.
                    Dim isHave As Boolean = clsVehicleType.isChckID(txtID.Text)

                    If isHave Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim clsNewVehicleType As New ms_VehicleType(W_Config.Operation_Type.New_Data)
                    clsNewVehicleType.SaveData("", txtID.Text, txtDes.Text, txtWeight.Text, txtpallet.Text, txtVolum.Text)
                    W_Language.W_MSG_Information_ByIndex(1)
                    Close()

                Case W_Config.Operation_Type.Update_Data
                    Dim clsUpdateVehicleType As New ms_VehicleType(W_Config.Operation_Type.Update_Data)

                    ' An unchanged ID skips the duplicate check. For example, loading "TRK1" and
                    ' saving "TRK1" again does not count the record's own ID as a clash.
                    If VehicleType_Id_Old <> txtID.Text.Trim Then
                        If clsUpdateVehicleType.isChckID(txtID.Text) Then
                            W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    clsUpdateVehicleType.SaveData(_VehicleType_Index, txtID.Text, txtDes.Text, txtWeight.Text, txtpallet.Text, txtVolum.Text)
                    W_Language.W_MSG_Information_ByIndex(1)
                    Close()
            End Select
        Catch ex As Exception
            ' Errors go back to btnSave_Click, which shows the message to the user.
            Throw ex
        End Try
    End Sub


#End Region

#End Region


    Private Sub txtWeight_KeyPress_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress, txtVolum.KeyPress, txtpallet.KeyPress
        ' One handler serves all three numeric boxes. The result of CurrencyTextBox.CurrencyOnly
        ' becomes e.Handled, so a True result stops that key from reaching the box.
        e.Handled = CurrencyTextBox.CurrencyOnly(sender, e.KeyChar, True)
    End Sub
End Class
