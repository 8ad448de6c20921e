''' <summary>
''' User control that keeps a begin and end SKU range in a cl_SKUBeetween object. Each text box's
''' TextChanged handler writes its own end of the range into that object, and SKU_Obj exposes it.
''' </summary>
Public Class ucSKU_Beetween

    Private _SKU_Obj As New cl_SKUBeetween
#Region "Control Event"
    Private Sub txtSku_Begin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSku_Begin.TextChanged
        Try
            ' Empty text is skipped, so clearing the box leaves the last non-empty code in the
            ' range.
            If txtSku_Begin.Text <> "" Then
                _SKU_Obj.beginSku = txtSku_Begin.Text
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtSku_End_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSku_End.TextChanged
        Try
            If txtSku_End.Text <> "" Then
                _SKU_Obj.endSku = txtSku_End.Text
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Assigning a new object redirects every later handler update to that object.
    ''' </summary>
    Public Property SKU_Obj() As cl_SKUBeetween
        Get
            Return _SKU_Obj
        End Get
        Set(ByVal value As cl_SKUBeetween)
            _SKU_Obj = value
        End Set
    End Property
 
End Class


''' <summary>
''' Holds two SKU codes with no check on their order or content.
''' </summary>
Public Class cl_SKUBeetween

    Private _beginSku As String
    Private _endSKU As String

    Public Property beginSku() As String
        Get
            Return _beginSku
        End Get
        Set(ByVal value As String)
            _beginSku = value
        End Set
    End Property
    Public Property endSku() As String
        Get
            Return _endSKU
        End Get
        Set(ByVal value As String)
            _endSKU = value
        End Set
    End Property
End Class
