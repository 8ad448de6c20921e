' Shows a popup grid of tags from tb_TAG, newest first, and returns the row the user picks through
' its properties. On Load the form switches language and fills the grid, reading App_Status, so a
' caller should set App_Status before showing it. Select copies the row's tag number and SKU into
' TagIndex and SKU_ID and closes; Cancel closes without touching them, so they keep their earlier
' values.
Imports WMS_SM_Formula

Public Class frmTAG_Popup
    Dim _App_Status As Integer
    Dim _TagIndex As String
    Dim _SKU_ID As String

#Region "Property"
    Public Property SKU_ID() As String
        Get
            Return _SKU_ID
        End Get
        Set(ByVal value As String)
            _SKU_ID = value
        End Set
    End Property

    Public Property TagIndex() As String
        Get
            Return _TagIndex
        End Get
        Set(ByVal value As String)
            _TagIndex = value
        End Set
    End Property

    Public Property App_Status() As Integer
        Get
            Return _App_Status
        End Get
        Set(ByVal value As Integer)
            _App_Status = value
        End Set
    End Property

#End Region


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try

            Me.Close()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub frmTAG_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim oLanguage As New W_Language(0)
        oLanguage.SwitchLanguage(Me)
        ' Only the designer's columns are shown, and btn_select_Click reads the cells by the names
        ' col_TAG_NO and col_sku_ID.
        Me.grdTag.AutoGenerateColumns = False
        Me.getTAG()
    End Sub

    Private Sub getTAG()
        Dim clsTAG As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Dim strWHCondition As String = ""
        Try

            ' Whatever condition a status case picks is prepended to the order clause passed to
            ' getView_Tag.
            Select Case App_Status
                Case enuTAG_Status.Actual
                    strWHCondition = ""
                Case enuTAG_Status.Process
                    strWHCondition = ""
                Case enuTAG_Status.Hold
                    strWHCondition = ""

                Case enuTAG_Status.Damage
                    strWHCondition = ""
                Case enuTAG_Status.Processing
                    strWHCondition = ""
                Case enuTAG_Status.Transfer
                    strWHCondition = ""
                Case enuTAG_Status.Pick

            End Select


            ' Rows are sorted by update_date descending, with add_date descending breaking ties.
            clsTAG.getView_Tag(strWHCondition & " order by update_date desc,add_date desc")
            dt = clsTAG.DataTable
            Me.grdTag.DataSource = dt

        Catch ex As Exception
            ' An error here propagates out of the Load handler.
            Throw ex
        Finally
            clsTAG = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' A row is accepted only when its tag-number cell is not blank; with no current row
            ' this lookup throws, and the catch shows the error text.
            If Me.grdTag.Rows(Me.grdTag.CurrentRow.Index).Cells("col_TAG_NO").Value <> "" Then
                Me.TagIndex = Me.grdTag.Rows(Me.grdTag.CurrentRow.Index).Cells("col_TAG_NO").Value.ToString.Trim
                Me.SKU_ID = Me.grdTag.Rows(Me.grdTag.CurrentRow.Index).Cells("col_sku_ID").Value.ToString.Trim
                ' Closing by reusing the cancel handler leaves the just-set values for the caller
                ' to read.
                Me.btn_cancel_Click(sender, e)

            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
End Class
