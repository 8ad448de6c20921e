''' <summary>
''' Creates or edits one sub-carrier record, depending on the SaveType the caller sets before
''' showing the form. For an edit, the caller also sets SubCarrier_Index, and the Load handler uses
''' it to fill the code, description and parent carrier fields from the data layer. The parent
''' carrier is picked through a popup. Its index is kept in the Tag of txtSubCarrier_ID, while the
''' text boxes show its code and description. Saving checks the description, checks new codes for
''' duplicates, writes through the data layer and closes the form on success.
''' </summary>
Public Class frmSubCarrier

#Region "Member "
    ''' <summary>
    ''' Shared, so every instance of the form writes to the same field; it holds the icon of
    ''' whichever instance loaded last.
    ''' </summary>
    Friend Shared frm_Icon As Icon
    ''' <summary>
    ''' Compared against the Save_Type constants in Load and saveSubCarrie; a value matching neither
    ''' leaves the fields empty and makes a save do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Carrier_Id_Old As String
    ''' <summary>
    ''' Must be set before the form loads for an edit, because it is the key for both the lookup in
    ''' Load and the update in saveSubCarrie.
    ''' </summary>
    Private _SubCarrier_Index As String = ""
#End Region

#Region "Property"
    Public Property Carrier_Id_Old() As String
        Get
            Return Me._Carrier_Id_Old
        End Get
        Set(ByVal value As String)
            Me._Carrier_Id_Old = value
        End Set
    End Property

    Public Property SubCarrier_Index() As String
        Get
            Return Me._SubCarrier_Index
        End Get
        Set(ByVal value As String)
            Me._SubCarrier_Index = value
        End Set
    End Property


#End Region
    Private Sub frmCarrie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_Icon = Me.Icon

        Try
            ' Captions are switched first; any error here or in the lookup is shown as a message,
            ' and the form stays open with whatever was already filled.
            Dim w_lang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            w_lang.SwitchLanguage(Me, -10)

            Select Case SaveType
                Case W_Constant_Clss.Save_Type.savNew
                Case W_Constant_Clss.Save_Type.savModify
                    Dim ms_SubCarrier As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.operSearch_ID)
                    ms_SubCarrier.SearchCarrier("", "", SubCarrier_Index)
                    Dim dtCarrier As New DataTable
                    dtCarrier = ms_SubCarrier.DataTable
                    ' If no row matches, the fields stay empty and a later save still updates by
                    ' SubCarrier_Index.
                    If dtCarrier.Rows.Count > 0 Then

                        Dim row As DataRow = dtCarrier.Rows(0)
                        SubCarrier_Index = row("SubCarrier_Index").ToString
                        txtid.Text = row("SubCarrier_Id").ToString
                        txtDes.Text = row("SubCarrieDESC").ToString

                        ' The parent carrier's index goes into Tag and is what gets saved; the two
                        ' text boxes only display its code and description.
                        txtSubCarrier_ID.Tag = row("Carrier_Index").ToString
                        txtSubCarrier_ID.Text = row("Carrier_Id").ToString
                        txtSubCarrier_Des.Text = row("CarrieDESC").ToString

                        row = Nothing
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
            ' The text is trimmed first, so a description of only spaces counts as empty.
            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            Else
                ' Tag holds the parent carrier index set by Load or by the popup, and is passed as
                ' the last argument.
                saveSubCarrie(SubCarrier_Index, txtid.Text.Trim, txtDes.Text.Trim, txtSubCarrier_ID.Tag)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

        ' A successful save closes the form in saveSubCarrie; a rejected duplicate code, a shown
        ' error or an empty description keeps it open.
    End Sub

    Public Sub saveSubCarrie(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal SubCarrier As String)
        Try
            Select Case SaveType
                Case W_Constant_Clss.Save_Type.savNew

                    Dim ms_SubCarrier_check As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.operSearch_ID)
                    ' The duplicate check and insert use the trimmed values passed in by the
                    ' caller.
                    Dim isCheck As Boolean = ms_SubCarrier_check.isChckID(ID)
                    ' A code that is already taken stops the save with a message, and the form
                    ' stays open so the code can be changed.
                    If isCheck = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim ms_SubCarrier As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.operAdd)
                    ' A new record is written with an empty index argument, whereas the update
                    ' path passes the stored SubCarrier_Index.
                    ms_SubCarrier.SaveData("", ID, Description, SubCarrier)
                    txtid.ReadOnly = True
                    W_Language.W_MSG_Information_ByIndex(W_Constant_Clss.Msg_Information.msgSaveCompleted)
                    Me.Close()

                Case W_Constant_Clss.Save_Type.savModify
                    Dim ms_SubCarrier As New WMS_STD_Master_Datalayer.ms_SubCarrier(WMS_STD_Master_Datalayer.ms_SubCarrier.enuOperation_Type.operUpdate)
                    ' The update uses the SubCarrier_Index property set before loading, not the
                    ' Index parameter.
                    ms_SubCarrier.SaveData(SubCarrier_Index, ID, Description, SubCarrier)
                    W_Language.W_MSG_Information_ByIndex(W_Constant_Clss.Msg_Information.msgSaveCompleted)
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Exceptions go back to btnSave_Click, which shows the message.
            Throw (ex)
        End Try

    End Sub

    Private Sub btnSeachSubCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSubCarrier.Click
        Dim frm As New frmCarrier_PopUp()
        frm.ShowDialog()

        Dim sCarrier_Index As String = ""
        sCarrier_Index = frm.Carrier_Index

        ' An empty Carrier_Index from the popup counts as no selection, and the parent carrier
        ' fields are cleared.
        If sCarrier_Index <> "" Then
            Dim sCarrier_Id As String = frm.Carrier_Id
            Dim sDescription As String = frm.Description

            txtSubCarrier_ID.Tag = sCarrier_Index
            txtSubCarrier_ID.Text = sCarrier_Id
            txtSubCarrier_Des.Text = sDescription
        Else
            txtSubCarrier_ID.Tag = ""
            txtSubCarrier_ID.Text = ""
            txtSubCarrier_Des.Text = ""
        End If

        ' A selection with an index but a blank code or description is cleared as well: for
        ' example, an index of "5" with an empty Carrier_Id leaves Tag empty, so no parent index
        ' is saved without a visible code.
        If txtSubCarrier_ID.Text = "" Or txtSubCarrier_Des.Text = "" Then
            txtSubCarrier_ID.Tag = ""
        End If

        ' The popup's properties are read after ShowDialog returns, so it is closed and disposed
        ' only after that.
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub txtSubCarrier_Des_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubCarrier_Des.TextChanged

    End Sub
End Class
