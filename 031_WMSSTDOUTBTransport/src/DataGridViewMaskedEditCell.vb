Imports WMS_STD_Master
''' <summary>
''' Cell whose mask, prompt character and validating type come from its owning
''' DataGridViewMaskedEditColumn.
''' </summary>
Public Class DataGridViewMaskedEditCell
    Inherits DataGridViewTextBoxCell
    Private pColumn As DataGridViewMaskedEditColumn
    Public Sub New()
    End Sub
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle)
        ' Set the value of the editing control to the current cell value.
        Try
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            ' Throws InvalidCastException if the owning column is of any other type.
            pColumn = CType(Me.OwningColumn, DataGridViewMaskedEditColumn)
            Dim ctl As MaskedEditEditingControl = CType(Me.DataGridView.EditingControl, MaskedEditEditingControl)
            If Not IsNothing(Me.Value) Then
                ctl.Text = Me.Value.ToString()
            Else
                ctl.Text = ""
            End If
            ctl.ValidatingType = pColumn.ValidatingType
            ctl.Mask = pColumn.Mask
            ctl.PromptChar = pColumn.PromptChar

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' Return the type of the editing contol that MaskedEditCell uses.
            Return GetType(MaskedEditEditingControl)
        End Get
    End Property
    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' Read from the owning column, so it is known before any edit begins.
            Dim col As DataGridViewMaskedEditColumn = TryCast(Me.OwningColumn, DataGridViewMaskedEditColumn)
            If col Is Nothing Then Return MyBase.ValueType
            Return col.ValidatingType
        End Get
    End Property
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start with an empty string, not Nothing.
            Return ""
        End Get
    End Property
End Class
