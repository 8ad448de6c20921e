Imports WMS_STD_Master_Datalayer

Partial Public Class frmZoneConfig
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never from the finalizer
        ' path.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    ''' <summary>
    ''' Starting empty means reads before any edit return "" rather than Nothing.
    ''' </summary>
    Private _Zone_Index As String = ""
    Private _Zone_ID As String = ""
    Private _Description As String = ""

#End Region

End Class
