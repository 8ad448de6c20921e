''' <summary>
''' Keeps a ucAgeRemain_Class object in step with two date text boxes. A check box turns both boxes
''' on or off, and turning them off leaves their text and the stored values as they were. A change
''' to either box copies both texts into StartDate and EndDate, then rebuilds StartDate_EndDate from
''' them. If a caller replaces the object through the property, later edits are written into the
''' caller's instance.
''' </summary>
Public Class ucAgeRemain
    ''' <summary>
    ''' Created with the control, so reading the property before any edit gives three empty strings.
    ''' </summary>
    Private _ucAgeRemain_Class As New ucAgeRemain_Class
    Public Property ucAgeRemain_Class() As ucAgeRemain_Class
        Get
            Return _ucAgeRemain_Class
        End Get
        Set(ByVal value As ucAgeRemain_Class)
            _ucAgeRemain_Class = value
        End Set
    End Property
    Private Sub chkAgeRemain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAgeRemain.CheckedChanged
        If chkAgeRemain.Checked Then
            txtStartDateExp.Enabled = True
            txtEndDateExp.Enabled = True
        Else
            txtStartDateExp.Enabled = False
            txtEndDateExp.Enabled = False
        End If


    End Sub

    
    Private Sub txtStartDateExp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartDateExp.TextChanged
        Try

            _ucAgeRemain_Class.StartDate = txtStartDateExp.Text
            _ucAgeRemain_Class.EndDate = txtEndDateExp.Text
            ' The two dates are joined with a spaced hyphen, so start "01/01" and end "31/01" give
            ' "01/01 - 31/01", and an empty end gives "01/01 - ".
            _ucAgeRemain_Class.StartDate_EndDate = _ucAgeRemain_Class.StartDate & " - " & _ucAgeRemain_Class.EndDate
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the start handler, so whichever box changes, all three values reflect both boxes.
    ''' </summary>
    Private Sub txtEndDateExp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndDateExp.TextChanged

        Try

            _ucAgeRemain_Class.StartDate = txtStartDateExp.Text
            _ucAgeRemain_Class.EndDate = txtEndDateExp.Text
            _ucAgeRemain_Class.StartDate_EndDate = _ucAgeRemain_Class.StartDate & " - " & _ucAgeRemain_Class.EndDate
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

  
End Class
Public Class ucAgeRemain_Class
    Private _StartDate As String = ""
    Private _EndDate As String = ""
    Private _StartDate_EndDate As String = ""
    Public Property StartDate() As String
        Get
            Return _StartDate
        End Get
        Set(ByVal value As String)
            _StartDate = value
        End Set
    End Property
    Public Property EndDate() As String
        Get
            Return _EndDate
        End Get
        Set(ByVal value As String)
            _EndDate = value
        End Set
    End Property
    Public Property StartDate_EndDate() As String
        Get
            Return _StartDate_EndDate
        End Get
        Set(ByVal value As String)
            _StartDate_EndDate = value
        End Set
    End Property
End Class
