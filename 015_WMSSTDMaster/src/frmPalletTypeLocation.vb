' Windows form for adding or editing one pallet-type location record through the
' ms_PalletType_Location data class. Before the form loads, the caller sets SaveType (0 to add, 1
' to edit) and, when editing, PalletType_Location_Index. On load in edit mode, the form reads that
' row into the text boxes and remembers the original ID. On save, the form rejects a blank name.
' savePalletType_Location then checks for a duplicate ID, writes the row and closes the form if it
' succeeds.
Imports WMS_STD_Master_Datalayer

Public Class frmPalletTypeLocation

    ''' <summary>
    ''' 0 means add and 1 means edit. Any other value makes both load and save do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _PalletType_Location_Index As String = ""
    ''' <summary>
    ''' The ID as loaded in edit mode. Save compares against it so that keeping the same ID skips
    ''' the duplicate check.
    ''' </summary>
    Private _PalletType_Location_Id_Old As String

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

    Private Sub btnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPalletTypeLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Dim clsLang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)

            clsLang.SwitchLanguage(Me, -10)

            Select Case SaveType
                Case 0
                Case 1

                    Dim ms_PalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.FromIndex)
                    ' Searches with two empty arguments and the index. Only the first returned row
                    ' is used, and if there are no rows the boxes stay empty.
                    ms_PalletType_Location.SearchPalletType_Location("", "", PalletType_Location_Index)

                    Dim dt As New DataTable

                    dt = ms_PalletType_Location.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)

                            Me.PalletType_Location_Id_Old = .Item("PalletType_Location_Id").ToString
                            ' Reassigns the index from the row, which is the value later passed to
                            ' SaveData when editing.
                            Me.PalletType_Location_Index = .Item("PalletType_Location_Index").ToString
                            Me.txtID.Text = .Item("PalletType_Location_Id").ToString
                            Me.txtLocation_Name.Text = .Item("Location_Name").ToString

                        End With
                    End If

            End Select


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try

            ' Names that contain only whitespace are rejected before any data call.
            If (txtLocation_Name.Text.Trim() = "") Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtLocation_Name.Focus()
                Exit Sub
            End If


            savePalletType_Location(PalletType_Location_Index, txtID.Text, txtLocation_Name.Text)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    Public Sub savePalletType_Location(ByVal Index As String, ByVal ID As String, ByVal Description As String)

        Try

            Select Case SaveType
                Case 0
                    Dim ms_PalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.FromIndex)
                    ' A True result means the ID is already in use. The form then shows a message
                    ' and stays open without saving.
                    Dim res As Boolean = ms_PalletType_Location.isChckID(txtID.Text)

                    Select Case res
                        Case True
                            W_Language.W_MSG_Information_ByIndex(45)

                            Me.btnSave.Enabled = True

                            Exit Sub
                    End Select


                    Dim ms_PalletType_Location1 As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.Add)

                    ' A new row is saved with an empty index.
                    ms_PalletType_Location1.SaveData("", Me.txtID.Text, Me.txtLocation_Name.Text)
                    W_Language.W_MSG_Information_ByIndex(1)

                    Me.Close()


                Case 1

                    Dim ms_PalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.Editt)
                    ' The existence check runs only when the trimmed ID differs from the loaded
                    ' one, so a record saved with its own ID does not count as a duplicate.
                    If Not Me.PalletType_Location_Id_Old = Me.txtID.Text.Trim() Then
                        Select Case ms_PalletType_Location.isExistID(Me.txtID.Text)
                            Case True
                                W_Language.W_MSG_Information_ByIndex(67)
                                Exit Sub
                        End Select
                    End If


                    ms_PalletType_Location.SaveData(PalletType_Location_Index, Me.txtID.Text, Me.txtLocation_Name.Text)
                    W_Language.W_MSG_Information_ByIndex(1)


                    Me.Close()

            End Select
        Catch ex As Exception
            ' Rethrows to btnSave_Click, whose handler shows the error message.
            Throw ex

        End Try

    End Sub
End Class
