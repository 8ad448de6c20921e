' Holds two caller-set values on the form: an array of manifest data rows and an integer
' IsSubManifest, each kept in a backing field.
Partial Public Class frmTransportSO_POD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The setter keeps the caller's array reference as given, so later changes to that array's
    ''' elements show through this property.
    ''' </summary>
    Public Property drArrTransportManifest As DataRow()
        Get
            Return _drArrTransportManifest
        End Get
        Set(value As DataRow())
            _drArrTransportManifest = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Integer, so the setter accepts and stores any integer unchanged, not only zero
    ''' or one.
    ''' </summary>
    Public Property IsSubManifest As Integer
        Get
            Return _IsSubManifest
        End Get
        Set(value As Integer)
            _IsSubManifest = value
        End Set
    End Property

End Class
