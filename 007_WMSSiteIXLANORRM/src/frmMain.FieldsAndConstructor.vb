Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Friend BasicDataType As String = ""
    ''' <summary>
    ''' Tables start empty, never Nothing.
    ''' </summary>
    Private godtMenu_Permission As New DataTable
    Private godtReport_Permission As New DataTable
    Private headmsg_ExitProgram As String = ""
    Private msg_ExitProgram As String = ""
    Private headmsg_LenguageChang As String = ""
    Private msg_LenguageChang As String = ""
    Private iCount As Integer = 0
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        '** KHỞI TẠO PHẦN TỬ CỦA NÓ **'
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call. When called from the finalizer
        ' they may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is always released, whichever path called in.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
