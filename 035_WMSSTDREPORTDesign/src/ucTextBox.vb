''' <summary>
''' A user control around one text box that copies its text into a ucTextBox_class holder on every
''' change, so callers read the current text through txtBox_Obj.txtBox. The holder is created with
''' the control. Assigning another holder through the property sends later edits to it but does not
''' copy text typed earlier.
''' </summary>
Public Class ucTextBox

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Property"
    Private _txtBox_Obj As ucTextBox_class = New ucTextBox_class
    Public Property txtBox_Obj() As ucTextBox_class
        Get
            Return _txtBox_Obj
        End Get
        Set(ByVal value As ucTextBox_class)
            _txtBox_Obj = value
        End Set
    End Property

#End Region

#Region "Raises Event"

    Private Sub txtTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextBox.TextChanged
        Try
            If txtTextBox IsNot Nothing Then
                _txtBox_Obj.txtBox = txtTextBox.Text
            Else
                _txtBox_Obj = New ucTextBox_class
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub ucTextBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

#End Region

End Class
''' <summary>
''' Plain holder for one string, which stays Nothing until the control's text first changes.
''' </summary>
Public Class ucTextBox_class
    Private _txtBox As String
    Public Property txtBox As String
        Get
            Return _txtBox
        End Get
        Set(ByVal value As String)
            _txtBox = value
        End Set
    End Property
End Class
