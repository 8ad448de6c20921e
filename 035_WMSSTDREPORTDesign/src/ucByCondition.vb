''' <summary>
''' Turns a check box, a combo box of conditions and a text box into a ms_ProcessStatus exposed
''' through ProcessStatus_Object. A change of the combo's selected value replaces that object with a
''' new one holding the value, the display text and the current text. Later typing updates TxtValue
''' on that same object. Unchecking disables both inputs, selects the first item and empties the
''' text, which can fire those handlers in turn.
''' </summary>
Public Class ucByCondition
    Private _ProcessStatus_Object As New ms_ProcessStatus
    Public Property ProcessStatus_Object() As ms_ProcessStatus
        Get
            Return _ProcessStatus_Object
        End Get
        Set(ByVal value As ms_ProcessStatus)
            _ProcessStatus_Object = value
        End Set
    End Property
    Private Sub cboSearchBy1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboByCondition.SelectedValueChanged
        Try
            Dim dt As New DataTable
            dt = cboByCondition.DataSource
            If dt IsNot Nothing Then
                ' With no ValueMember, SelectedValue is the bound item itself rather than a status
                ' value, so the object is left unchanged.
                If (cboByCondition.ValueMember <> "") Then

                    ' A fresh object is built, so a caller still holding the previous one keeps
                    ' its old values.
                    _ProcessStatus_Object = New ms_ProcessStatus
                    ' SelectedValue must convert to an integer. TxtValue is copied here and
                    ' kept current as the text changes.
                    _ProcessStatus_Object.Status = CInt(cboByCondition.SelectedValue)
                    _ProcessStatus_Object.Description = cboByCondition.Text
                    _ProcessStatus_Object.TxtValue = txtByCondition.Text
                End If
            Else
                _ProcessStatus_Object = New ms_ProcessStatus
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub chbSearchBy1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkByCondition.CheckedChanged
        If (chkByCondition.Checked) Then
            cboByCondition.Enabled = True
            txtByCondition.Enabled = True
        Else

            txtByCondition.Enabled = False
            cboByCondition.Enabled = False
        End If
        If (chkByCondition.Checked) = False Then
            cboByCondition.SelectedIndex = 0
            txtByCondition.Text = ""
        End If
    End Sub

    Private Sub txtByCondition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtByCondition.TextChanged
        If cboByCondition.DataSource IsNot Nothing AndAlso cboByCondition.ValueMember <> "" Then
            _ProcessStatus_Object.TxtValue = txtByCondition.Text
        End If
    End Sub

    Private Sub ucByCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
