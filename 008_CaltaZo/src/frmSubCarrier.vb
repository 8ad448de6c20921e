' Edit form for a sub-carrier record that belongs to a parent carrier, where SaveType picks the
' mode: 0 creates a record and 1 loads and then updates the record named by SubCarrier_Index.
' Callers set SaveType and SubCarrier_Index before the form loads. The parent carrier is picked
' through a popup: its index goes in txtSubCarrier_ID.Tag and its Id and description are shown in
' text boxes. Saving checks the description, then saveSubCarrie hands the text box values and that
' Tag to the data layer's insert or update.
Imports WMS_SM_Formula
Public Class frmSubCarrier
    Inherits System.Windows.Forms.Form
    Friend Shared frm_Icon As Icon
    Public SaveType As Integer = 0
    Private _Carrier_Id_Old As String

    Private _SubCarrier_Index As String = ""
    ''' <summary>
    ''' The language switch runs before the mode check, so every mode gets translated captions; mode
    ''' 0 leaves the fields blank.
    ''' </summary>
    Private Sub frmCarrie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_Icon = Me.Icon
        Try
            Dim objLu As New W_Language(W_Language.enmLanguage.Thai)
            objLu.SwitchLanguage(Me)
            Select Case SaveType
                Case 0
                Case 1
                    'Search
                    Dim Objms_SubCarrier As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.Show_action)
                    ' Searches by index alone, with empty Id and description criteria, and copies
                    ' only the first returned row into the controls.
                    Objms_SubCarrier.SearchCarrier("", "", Me.SubCarrier_Index)
                    Dim dt As New DataTable
                    dt = Objms_SubCarrier.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            Me.SubCarrier_Index = .Item("SubCarrier_Index").ToString
                            Me.txtid.Text = .Item("SubCarrier_Id").ToString
                            Me.txtDes.Text = .Item("SubCarrieDESC").ToString
                            ' The parent carrier's index is kept in the Tag, because both save
                            ' paths send the Tag rather than the displayed Id.
                            Me.txtSubCarrier_ID.Tag = .Item("Carrier_Index").ToString
                            Me.txtSubCarrier_ID.Text = .Item("Carrier_Id").ToString
                            Me.txtSubCarrier_Des.Text = .Item("CarrieDESC").ToString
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
            ' A blank or whitespace-only description shows message 75, focuses the field and
            ' returns before any save.
            If Me.txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            Else
                Call Me.saveSubCarrie(Me.SubCarrier_Index, Me.txtid.Text.Trim, Me.txtDes.Text.Trim, Me.txtSubCarrier_ID.Tag)
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
        Me.Close()
    End Sub

    Property Carrier_Id_Old() As String
        Get
            Return _Carrier_Id_Old
        End Get
        Set(ByVal value As String)
            _Carrier_Id_Old = value
        End Set
    End Property

    Property SubCarrier_Index() As String
        Get
            Return _SubCarrier_Index
        End Get
        Set(ByVal value As String)
            _SubCarrier_Index = value
        End Set
    End Property

#Region "Save Data"
    ''' <summary>
    ''' Reads the values to store from the text boxes and the carrier Tag; SaveType decides between
    ''' insert and update.
    ''' </summary>
    Public Sub saveSubCarrie(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal SubCarrier As String)
        Try
            Select Case SaveType
                ' save
                Case 0
                    Dim Objms_SubCarrier As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.Show_action)
                    ' For a new record the typed Id is checked first, and if it already exists
                    ' message 45 is shown and nothing is inserted.
                    Dim chk As Boolean = Objms_SubCarrier.isChckID(txtid.Text)
                    If chk = True Then
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(45)
                        Me.btnSave.Enabled = True
                    Else
                        Dim objmain As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.Insert_Data)
                        ' An empty index is passed on insert; the update below passes the loaded
                        ' SubCarrier_Index instead.
                        objmain.SaveData("", txtid.Text, txtDes.Text, txtSubCarrier_ID.Tag)
                        txtid.ReadOnly = True
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                    End If

                Case 1
                    Dim objUpdate As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.Update_Data)
                    objUpdate.SaveData(Me.SubCarrier_Index, txtid.Text, txtDes.Text, txtSubCarrier_ID.Tag)
                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Errors are rethrown to btnSave_Click, which shows their message.
            Throw ex
        End Try
    End Sub

#End Region

    Private Sub btnSeachSubCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSubCarrier.Click
        ' The popup is modal, so its Carrier_Index, Carrier_Id and Description are read only after
        ' the user closes it.
        Dim obj As New frmCarrier_PopUp
        obj.ShowDialog()
        Dim NewCarrier_Index As String = ""
        NewCarrier_Index = obj.Carrier_Index

        ' An empty Carrier_Index means no carrier was chosen, so all three carrier fields are
        ' cleared.
        If NewCarrier_Index <> "" Then
            Dim NewCarrier_Id As String = obj.Carrier_Id
            Dim newDescription As String = obj.Description
            Me.txtSubCarrier_ID.Tag = NewCarrier_Index
            Me.txtSubCarrier_ID.Text = NewCarrier_Id
            Me.txtSubCarrier_Des.Text = newDescription
        Else
            Me.txtSubCarrier_ID.Tag = ""
            Me.txtSubCarrier_ID.Text = ""
            Me.txtSubCarrier_Des.Text = ""
        End If
        ' If the chosen carrier has an empty Id or description, the Tag is cleared too, so no
        ' carrier index is saved.
        If Me.txtSubCarrier_ID.Text = "" Or Me.txtSubCarrier_Des.Text = "" Then
            Me.txtSubCarrier_ID.Tag = ""
        End If

        obj.Close()
    End Sub

    Private Sub txtSubCarrier_Des_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubCarrier_Des.TextChanged

    End Sub
End Class
