' A DataGridView text cell whose editor is a MaskedEditEditingControl. When editing starts, it
' copies the cell value and the owning DataGridViewMaskedEditColumn's mask, prompt character and
' validating type onto the editor, and it reports that validating type as its value type.
Imports System.Windows.Forms

Public Class DataGridViewMaskedEditCell
    Inherits DataGridViewTextBoxCell
    ''' <summary>
    ''' Owning column, cached by InitializeEditingControl each time editing starts.
    ''' </summary>
    Private pColumn As DataGridViewMaskedEditColumn


    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        'Base Init Edit Control processing
        Try
            ' The casts that follow throw InvalidCastException if the column or the editing
            ' control is of another type.
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            'Cast the owningColumn to DataGridViewMaskedEditColumn
            pColumn = CType(OwningColumn, DataGridViewMaskedEditColumn)
            'Cast the EditingControl to MaskedEditEditingControl
            Dim EditControl As MaskedEditEditingControl = CType(DataGridView.EditingControl, MaskedEditEditingControl)
            'Set the text property of the EdittingCotrol to Cell Value
            If Not (IsNothing(Me.Value)) Then
                EditControl.Text = Me.Value.ToString
            Else
                ' A Nothing value shows as empty text rather than failing on ToString.
                EditControl.Text = ""
            End If
            EditControl.ValidatingType = pColumn.ValidatingType
            EditControl.Mask = pColumn.Mask
            EditControl.PromptChar = pColumn.PromptChar
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Overrides ReadOnly Property EditType() As System.Type
        Get
            'Return EditControl Type MaskedEditEditingControl()
            Return GetType(MaskedEditEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As System.Type
        Get
            'Return DataGridViewMaskedEditColumn.ValidatingType SystemType()
            Dim col As DataGridViewMaskedEditColumn = TryCast(OwningColumn, DataGridViewMaskedEditColumn)
            ' Falls back to the base text cell's value type when the cell sits in another kind of
            ' column, e.g. a plain DataGridViewTextBoxColumn.
            If col Is Nothing Then Return MyBase.ValueType
            Return col.ValidatingType
        End Get
    End Property


    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start with an empty string instead of Nothing, matching the empty text the
            ' editor shows for a missing value.
            Return ""
        End Get
    End Property
End Class
