' Lets the user add or edit one country's code and name. The caller sets SaveType (0 for a new
' record, 1 for an edit) and, for an edit, Country_Index before the form loads. When editing, the
' load step reads that row into the text boxes and keeps its code in Country_Id_Old. Save then
' requires a name, checks the code against existing records, and inserts or updates through
' ms_Country before closing the form.
Imports WMS_STD_Formula
Imports WMS_STD_Master.W_Language

Public Class frmCountry

    ''' <summary>
    ''' Only 0 and 1 are handled; with any other value, loading fills nothing and saving does
    ''' nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Country_Index As String = ""
    ''' <summary>
    ''' Holds the code as it was when loaded, so saving can tell whether the user changed it.
    ''' </summary>
    Private _Country_Id_Old As String


    Public Property Country_Id_Old() As String
        Get
            Return _Country_Id_Old
        End Get
        Set(ByVal value As String)
            _Country_Id_Old = value
        End Set
    End Property
    Public Property Country_Index() As String
        Get
            Return _Country_Index
        End Get
        Set(ByVal value As String)
            _Country_Index = value
        End Set
    End Property

    Private Sub frmColour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim La As New W_Language(W_Module.enmLanguage.TH)
            La.SwitchLanguage(Me, -10)

            ' A new record starts with empty boxes; only an edit reads existing data.
            Select Case SaveType
                Case 0

                Case 1
                    Dim Mathod As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Search)
                    Mathod.SearchCountry_Index("", "", Country_Index)

                    Dim dt As New DataTable
                    dt = Mathod.DataTable

                    ' If no row matches the index, the boxes stay empty and Country_Id_Old is left
                    ' unset.
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            Country_Id_Old = .Item("Country_Code").ToString
                            Country_Index = .Item("Country_Index").ToString
                            txtId.Text = .Item("Country_Code").ToString
                            txtDes.Text = .Item("Country_Name").ToString
                        End With
                    End If

            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The name is the only field checked for blank text before saving.
            If txtDes.Text.Trim = "" Then
                W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If

            saveCountry(Me.Country_Index, Me.txtId.Text, Me.txtDes.Text)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub saveCountry(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try

            Select Case SaveType
                Case 0
                    Dim Chk As Boolean
                    Dim ClsDB_Country As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Search)
                    Chk = ClsDB_Country.isChckID(txtId.Text)

                    ' An existing code stops the insert and leaves the form open so the user can
                    ' change it.
                    Select Case Chk
                        Case True
                            W_MSG_Information_ByIndex(45)
                            Me.btnSave.Enabled = True
                            Exit Sub
                        Case Else
                            Dim methodSave As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Insert_Master)
                            Dim AutoNumber As New WMS_STD_Formula.Sy_AutoNumber

                            ' The new record's index comes from the system auto-number counter
                            ' named "Country_Index", not from anything on the form.
                            methodSave.Country_Index = AutoNumber.getSys_Value("Country_Index")
                            methodSave.Country_Code = txtId.Text.Trim
                            methodSave.Country_Name = txtDes.Text.Trim

                            methodSave.Insert_Master()
                            W_MSG_Information_ByIndex(1)
                            Me.Close()
                    End Select

                Case 1
                    Dim methodSave As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Update_Master)

                    ' The duplicate lookup runs only when the code differs from the loaded one:
                    ' loaded "TH" and still "TH" skips it, while a change to "JP" checks whether
                    ' "JP" is already used.
                    If Me.Country_Id_Old <> Me.txtId.Text.Trim Then
                        If methodSave.isExistID(Me.txtId.Text) = True Then
                            W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    methodSave.Country_Index = Me.Country_Index
                    methodSave.Country_Code = txtId.Text.Trim
                    methodSave.Country_Name = txtDes.Text.Trim

                    methodSave.Update()
                    W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select

        Catch ex As Exception
            ' Errors go back to the caller, and btnSave_Click shows them as an error message.
            Throw ex
        End Try
    End Sub
End Class
