''' <summary>
''' Edits one country master record with a code and a name, either creating it or updating an
''' existing one. The caller sets SaveType before the form loads, 0 for new and 1 for edit, and for
''' edit also sets Country_Index. In edit mode, loading reads the record by that index, fills the
''' text boxes and keeps the loaded code in Country_Id_Old. Saving checks that a name was entered,
''' then saveCountry inserts or updates through ms_Country and closes the form on success, while
''' errors appear as messages.
''' </summary>
Public Class frmCountry
    ''' <summary>
    ''' Chooses the mode: 0 creates and 1 edits, while any other value makes load fill nothing and
    ''' saveCountry write nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Country_Index As String = ""
    ''' <summary>
    ''' Holds the code as read on load, so saveCountry runs the duplicate-code check only when the
    ''' user changed the code.
    ''' </summary>
    Private _Country_Id_Old As String

    Property Country_Id_Old() As String
        Get
            Return _Country_Id_Old
        End Get
        Set(ByVal value As String)
            _Country_Id_Old = value
        End Set
    End Property

    Property Country_Index() As String
        Get
            Return _Country_Index
        End Get
        Set(ByVal value As String)
            _Country_Index = value
        End Set
    End Property

#Region "Form"

    Private Sub frmColour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim _Language As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thailand)
            _Language.SwitchLanguage(Me)

            Select Case SaveType
                Case 0 'New

                Case 1 'Edit 
                    Dim _ms_Country As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Read)
                    ' Looks the record up by Country_Index alone, uses only the first returned
                    ' row, and leaves the boxes empty if no row comes back.
                    _ms_Country.SearchCountry_Index("", "", Country_Index)
                    Dim dt As New DataTable
                    dt = _ms_Country.DataTable
                    If dt.Rows.Count > 0 Then
                        With dt
                            Dim dr As DataRow = .Rows(0)
                            Country_Id_Old = dr("Country_Code").ToString
                            Country_Index = dr("Country_Index").ToString
                            txtId.Text = dr("Country_Code").ToString
                            txtDes.Text = dr("Country_Name").ToString
                            dr = Nothing
                        End With
                    End If
            End Select


        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message())
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "Save"

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' A name made only of spaces counts as empty, and the code box is not checked here.
            If txtDes.Text.Trim = "" Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            Else
                saveCountry(Country_Index, txtId.Text, txtDes.Text)
            End If
        Catch ex As Exception
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message())
        End Try
        ' Modes 0 and 1 close the form inside saveCountry only after a successful write, so a
        ' refused or failed save leaves it open for correction.
        If SaveType <> 0 AndAlso SaveType <> 1 Then
            Me.Close()
        End If

    End Sub

    Sub saveCountry(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try

            Select Case SaveType
                Case 0 'New
                    Dim _ms_Country As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Read)
                    Dim isCheck As Boolean = _ms_Country.isChckID(txtId.Text)
                    ' A true result stops the insert with message 45 and keeps the form open.
                    If isCheck = True Then
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim _ms_Country_New As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Create)
                        Dim _sy_auto As New WMS_SM_Formula.Sy_AutoNumber
                        ' The new key comes from the auto-number value named Country_Index, not
                        ' from the Index argument.
                        _ms_Country_New.Country_Index = _sy_auto.getSys_Value("Country_Index")
                        _ms_Country_New.Country_Code = txtId.Text.Trim
                        _ms_Country_New.Country_Name = txtDes.Text.Trim
                        _ms_Country_New.Insert_Master()
                        WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                    End If
                Case 1 'Edit 
                    Dim _ms_Country_Update As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.Update)
                    ' Example: a loaded code of TH and box text " TH " trim to the same value, so
                    ' no existence check runs.
                    If Country_Id_Old <> txtId.Text.Trim Then
                        If _ms_Country_Update.isExistID(txtId.Text) = True Then
                            WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If
                    ' The update is keyed by the index read on load, so a changed code is written
                    ' onto that same record.
                    _ms_Country_Update.Country_Index = Country_Index
                    _ms_Country_Update.Country_Code = txtId.Text.Trim
                    _ms_Country_Update.Country_Name = txtDes.Text.Trim
                    _ms_Country_Update.Update()
                    WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select

        Catch ex As Exception
            ' Errors go back to btnSave_Click, whose handler shows the message.
            Throw (ex)
        End Try
    End Sub

#End Region

End Class
