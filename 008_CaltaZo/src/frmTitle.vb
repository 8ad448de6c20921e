''' <summary>
''' Form for adding or editing one title record made of an ID and a name. The caller sets SaveType
''' (0 insert, 1 edit) and, for an edit, Title_Index before the form loads. Load then fills the text
''' boxes and keeps the stored ID in Title_ID_Old. Save checks the boxes and hands the trimmed
''' values to saveTitle, which rejects a duplicate ID before writing through the data layer and
''' closes the form on success.
''' </summary>
Public Class frmTitle
    Private _Title_Index As String = ""
    Private _Title_ID_Old As String = ""

#Region " Property "
    ''' <summary>
    ''' Selects the mode in Load and saveTitle; any value other than 0 or 1 makes both do nothing.
    ''' </summary>
    Public SaveType As Integer = 0

    Public Property Title_Index() As String
        Get
            Return _Title_Index
        End Get
        Set(ByVal value As String)
            _Title_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the ID as loaded, so an edit checks for duplicates only when the user changed the ID.
    ''' </summary>
    Public Property Title_ID_Old() As String
        Get
            Return _Title_ID_Old
        End Get
        Set(ByVal value As String)
            _Title_ID_Old = value
        End Set
    End Property
#End Region

#Region "   Function And Sub "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmTitleT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Language
            Dim objLanguage As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Eng) ' Type in Param is defalut Language
            objLanguage.SwitchLanguage(Me)

            Select Case SaveType
                ' Insert starts with empty boxes.
                Case 0 'Insert

                Case 1 'Edit
                    Dim Title As New WMS_STD_Master_Datalayer.ms_Title(WMS_STD_Master_Datalayer.ms_Title.enuOperation_Type.Search)
                    ' Only the index filter is given; if the search returns several rows, just the
                    ' first is read below.
                    Title.SearchTitle("", "", Title_Index)
                    Dim dt As New DataTable
                    dt = Title.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            Title_ID_Old = .Item("Title_ID").ToString
                            Title_Index = .Item("Title_Index").ToString
                            txtTitle_ID.Text = .Item("Title_ID").ToString
                            txtTitle_Name.Text = .Item("Title_Name").ToString
                        End With
                    End If
            End Select
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' An empty ID is refused here only when editing; on insert it goes on to the duplicate
            ' check in saveTitle.
            If txtTitle_ID.Text.Trim = "" And SaveType = 1 Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(74)
                txtTitle_ID.Focus()
                Exit Sub
            End If

            If txtTitle_Name.Text.Trim = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(75)
                txtTitle_Name.Focus()
                Exit Sub
            End If

            ' Title_Index matters only for an update; the insert branch passes an empty index
            ' instead.
            saveTitle(Title_Index, txtTitle_ID.Text.Trim, txtTitle_Name.Text.Trim)
            Exit Sub


        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Sub saveTitle(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Select Case SaveType

                Case 0 '******** Insert ********'

                    Dim Title As New WMS_STD_Master_Datalayer.ms_Title(WMS_STD_Master_Datalayer.ms_Title.enuOperation_Type.Search)
                    ' True means the ID is already used, so nothing is written.
                    Dim isCheck As Boolean = Title.isChckID(ID)

                    If isCheck = True Then
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim objTitle As New WMS_STD_Master_Datalayer.ms_Title(WMS_STD_Master_Datalayer.ms_Title.enuOperation_Type.Save)
                        objTitle.SaveData("", ID, Description)
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                        Close()
                    End If

                Case 1 '******** Update ********

                    Dim objTitle As New WMS_STD_Master_Datalayer.ms_Title(WMS_STD_Master_Datalayer.ms_Title.enuOperation_Type.Update)
                    ' With old ID "A1" and unchanged input "A1" the existence check is skipped, so
                    ' a record does not clash with itself.
                    If Title_ID_Old <> ID Then
                        If objTitle.IsExistID(ID) = True Then
                            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    objTitle.SaveData(Index, ID, Description)
                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                    Close()

            End Select

        Catch ex As Exception
            ' The rethrown error reaches btnSave_Click's handler, which shows its message.
            Throw ex
        End Try
    End Sub
#End Region

End Class
