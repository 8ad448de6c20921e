' Lets the user choose what to do with the items in the loading list held in dtJobLoading: build a
' new manifest from their sales orders, or hand them to the move-item form. The caller sets
' dtJobLoading, IsSubManifest and TransportManifest_Index before showing the dialog, then reads
' boolSelect after it closes to learn whether either button ran. If a handler throws, the error is
' shown in a message box and the dialog stays open.
Imports WMS_STD_Master

Public Class frmTransportManifest_MoveItemSelect

    ''' <summary>
    ''' Both buttons read this table directly, so its rows need SalesOrder_Index, Process_Id and
    ''' TransportManifestItem_Index columns.
    ''' </summary>
    Public dtJobLoading As DataTable

#Region "Attribute"

    Private _IsSubManifest As Integer = 0
    Public Property IsSubManifest() As Integer
        Get
            Return _IsSubManifest
        End Get
        Set(ByVal value As Integer)
            _IsSubManifest = value
        End Set
    End Property

    Private _TransportManifest_Index As String = ""
    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal value As String)
            _TransportManifest_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Becomes True only when a button handler reaches its end, so closing the dialog any other way
    ''' leaves it False.
    ''' </summary>
    Private _boolSelect As Boolean = False
    Public ReadOnly Property boolSelect() As Boolean
        Get
            Return _boolSelect
        End Get
    End Property

#End Region

#Region "Private Function"

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Try

            '----------( In Data Layer )----------
            Dim dlSalesOrder As New WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest
            Dim dt As New DataTable
            For Each dr As DataRow In dtJobLoading.Rows

                ' Each row's sales order is fetched with an SQL filter fragment, and single quotes
                ' are doubled so a quote in the index stays inside the literal.
                dlSalesOrder.getSO_Totruck(" and SalesOrder_Index = '" & dr("SalesOrder_Index").ToString.Replace("'", "''") & "'" _
                                           , -1 _
                                           , dr("Process_Id") _
                                           , False)

                ' The first result replaces the empty table so that its schema is taken, and later
                ' results are merged into it.
                If dt.Rows.Count = 0 Then
                    dt = dlSalesOrder.GetDataTable()
                Else
                    dt.Merge(dlSalesOrder.GetDataTable())
                End If
            Next
            dt.AcceptChanges()

            '----------( Form Management )----------
            Dim frm As New frmTransportManifest(frmTransportManifest.Manifest_Mode.ADD)
            frm.dataTable = dt
            frm.IsSubManifest = _IsSubManifest
            frm.ShowDialog()

            ' A status of -1 or 0 leaves the current manifest as it is; any other value removes
            ' each listed item from it.
            Select Case frm.Status
                Case -1, 0
                Case Else
                    For Each dr As DataRow In dtJobLoading.Rows
                        Dim dlTransport As New WMS_STD_OUTB_Transport_Datalayer.ManifestTransaction(WMS_STD_OUTB_Transport_Datalayer.ManifestTransaction.enuOperation_Type.AssignItem)
                        dlTransport.DeleteItem_CreateNewTMS(_TransportManifest_Index, dr("TransportManifestItem_Index").ToString())
                    Next
            End Select
            ' This is set even when the new manifest form reported -1 or 0.
            _boolSelect = True
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        Try
            Dim frm As New frmTransportManifest_MoveItem
            frm.IsSubManifest = _IsSubManifest
            frm.TransportManifest_Index = _TransportManifest_Index
            frm.dtJobLoading = dtJobLoading
            frm.ShowDialog()
            ' This is set whatever the move form did.
            _boolSelect = True
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
    Private Sub frmTransportManifest_MoveItemSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim wslang As New W_Language

            wslang.SwitchLanguage(Me, wslang.ChangeLanguageWidthForm.Manifest)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
#End Region
End Class
