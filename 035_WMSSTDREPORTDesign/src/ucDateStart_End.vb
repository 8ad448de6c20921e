' Date-range filter control in which a check box turns both the start and end date pickers on or
' off together. Two string properties hold the stored-procedure and report parameter names that a
' caller assigns. The control only stores those names and none of its own code reads them.
Imports WMS_STD_Master
Public Class ucDateStart_End

    Private _StoreProc_Parameter_Name As String = ""
    Private _Report_Parameter_Name As String = ""

#Region " Storage Procedure Parameter"

    Public Property StoreProc_Parameter_Name() As String
        Get
            Return _StoreProc_Parameter_Name
        End Get
        Set(ByVal Value As String)
            _StoreProc_Parameter_Name = Value
        End Set
    End Property

    Public Property Report_Parameter_Name() As String
        Get
            Return _Report_Parameter_Name
        End Get
        Set(ByVal Value As String)
            _Report_Parameter_Name = Value
        End Set
    End Property

#End Region

#Region "ucCustomer_Load"

    Private Sub ucCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub lblFromDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFromDate.Click

    End Sub

    ''' <summary>
    ''' Both pickers follow the check box together, so the range is either fully editable or fully
    ''' locked.
    ''' </summary>
    Private Sub chkDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDate.CheckedChanged
        If chkDate.Checked = True Then
            dtStartDate.Enabled = True
            dtEndDate.Enabled = True
        Else
            dtStartDate.Enabled = False
            dtEndDate.Enabled = False
        End If
    End Sub
End Class
