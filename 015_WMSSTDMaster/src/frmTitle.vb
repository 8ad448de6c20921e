' Provides a dialog for adding or editing one title record through ms_Title. Callers set SaveType
' (0 to add, 1 to edit) and, for editing, Title_Index before the form loads. Load fills the text
' boxes from the stored record in edit mode, Save checks the inputs, and saveTitle rejects
' duplicate IDs before inserting or updating. The form closes only after a successful save.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Public Class frmTitle
    ''' <summary>
    ''' Chooses the mode for both Load and saveTitle: 0 adds a new record and 1 edits the record
    ''' found by Title_Index; any other value makes both do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Title_Index As String = ""
    Public Property Title_Index() As String
        Get
            Return _Title_Index
        End Get
        Set(ByVal value As String)
            _Title_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the ID the record had when loaded, so saveTitle can tell whether the user changed it.
    ''' </summary>
    Private _Title_ID_Old As String = ""
    Public Property Title_ID_Old() As String
        Get
            Return _Title_ID_Old
        End Get
        Set(ByVal value As String)
            _Title_ID_Old = value
        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmTitleT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim language As New W_Language(W_Module.enmLanguage.Thai)
            language.SwitchLanguage(Me, -10)
            Dim x_ms_Title As ms_Title
            ' Add mode needs no lookup, so the form starts with empty fields.
            Select Case SaveType
                Case 0
                Case 1
                    x_ms_Title = New ms_Title(ms_Title.enuOperation_Type.Search)
                    x_ms_Title.SearchTitle("", "", Me.Title_Index)
                    Dim dt As New DataTable
                    dt = x_ms_Title.DataTable
                    ' If no row matches Title_Index, the fields stay empty and the form still
                    ' opens.
                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        Me.Title_ID_Old = dr.Item("Title_ID").ToString
                        Me.Title_Index = dr.Item("Title_Index").ToString
                        Me.txtTitle_ID.Text = dr.Item("Title_ID").ToString
                        Me.txtTitle_Name.Text = dr.Item("Title_Name").ToString
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The ID is required only in edit mode; in add mode an empty ID passes this check.
            If Me.txtTitle_ID.Text.Trim = "" And Me.SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(74)
                Me.txtTitle_ID.Focus()
                Exit Sub
            End If
            If Me.txtTitle_Name.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                Me.txtTitle_Name.Focus()
                Exit Sub
            End If
            saveTitle(Me.Title_Index, Me.txtTitle_ID.Text.Trim, Me.txtTitle_Name.Text.Trim)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are rethrown to the caller, which in btnSave_Click shows them as an error
    ''' message.
    ''' </summary>
    Public Sub saveTitle(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Select Case SaveType
                Case 0
                    Dim ms_Title_Check As New ms_Title(ms_Title.enuOperation_Type.Search)

                    Dim Check As Boolean = ms_Title_Check.isChckID(ID)

                    ' A true result from isChckID blocks the insert and keeps the form open.
                    If Check = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    Else

                        Dim ms_Title As New ms_Title(ms_Title.enuOperation_Type.Insert)
                        ' The index is passed empty on insert.
                        ms_Title.SaveData("", ID, Description)
                        W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()

                    End If

                Case 1
                    Dim ms_Title As New ms_Title(ms_Title.enuOperation_Type.Update)
                    ' The duplicate check runs only when the ID changed, so keeping the same ID
                    ' cannot match the record itself.
                    If Me.Title_ID_Old <> ID Then
                        If ms_Title.IsExistID(ID) Then
                            W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    ms_Title.SaveData(Index, ID, Description)
                    W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

End Class
