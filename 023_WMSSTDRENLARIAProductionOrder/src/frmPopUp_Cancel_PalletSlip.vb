' A pop-up that records why a production-order tag is cancelled. On load it fills the reason
' combo. OK appends the chosen reason to the typed remark, writes the result to the tag through
' Update_TAG_Cancel and closes the form. The caller sets ProductionOrderTAG_Index before showing
' the form and can read Remark afterwards. Remark stays empty if the form is closed with Button1
' or the update returns an empty index.
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_Master

Public Class frmPopUp_Cancel_PalletSlip
    Dim _Document_Index As String = ""
    Dim _Document_No As String = ""
    Dim _ProductionOrderTAG_Index As String = ""
    Dim _RePrint_Index As String = ""
    Dim _Remark As String = ""
    Public Property RePrint_Index() As String
        Get
            Return _RePrint_Index
        End Get
        Set(ByVal value As String)
            _RePrint_Index = value
        End Set
    End Property

    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal value As String)
            _Document_Index = value
        End Set
    End Property

    Public Property Document_No() As String
        Get
            Return _Document_No
        End Get
        Set(ByVal value As String)
            _Document_No = value
        End Set
    End Property

    Public Property ProductionOrderTAG_Index() As String
        Get
            Return _ProductionOrderTAG_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrderTAG_Index = value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        Try
            Dim strReason As String = ""
            strReason = Convert.ToString(cboReason.SelectedValue)
            ' The selected reason's English text (the ValueMember) is appended to whatever was
            ' typed, with no separator. When no reasons were loaded, SelectedValue is Nothing and
            ' nothing is appended.
            txtRemark.Text &= strReason.Trim
            ' The reason is appended before this check, so a selected reason with no typed text is
            ' enough to pass it.
            If txtRemark.Text <> "" Then
                Dim obj As New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE)
                obj.ProductionOrderTAG_Index = Me.ProductionOrderTAG_Index
                obj.Ref_No5 = txtRemark.Text

                ' The return value of Update_TAG_Cancel replaces the stored tag index. An empty
                ' return shows no message and leaves the form open.
                _ProductionOrderTAG_Index = obj.Update_TAG_Cancel(obj.ProductionOrderTAG_Index, obj.Ref_No5)
                If _ProductionOrderTAG_Index <> "" Then
                    W_MSG_Information("บันทึกรายการเรียบร้อยแล้ว")
                    ' Remark is published, trimmed, only after a successful update.
                    Remark = txtRemark.Text.Trim
                    Me.Close()
                End If

            Else
                W_MSG_Information("กรุณากรอกสาเหตุการยกเลิกรายการ")
                txtRemark.Focus()
                Exit Sub

            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmPopUp_Reprint_PalletSlip_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try

            GetcboReason()

            txtRemark.Focus()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    Sub GetcboReason()
        Dim Obj_getcode As New bl_Process_Order
        Dim Dt_Cancel As New DataTable
        Dim Where_Condition As String = ""
        Try
            ' Only reasons of this one reason type are loaded. If none come back, the combo stays
            ' unbound and SelectedValue is Nothing when OK is pressed.
            Where_Condition = " AND ReasonType_Index = '0030000000001' "
            Dt_Cancel = Obj_getcode.GetReaSon(Where_Condition)
            If Dt_Cancel.Rows.Count = 0 Then
                Exit Sub
            End If
            With cboReason

                .DisplayMember = "QCReasonDes_Thai"
                .ValueMember = "QCReasonDes_Eng"
                .DataSource = Dt_Cancel
            End With
            ' Selecting the first entry means a reason is appended on OK whenever the list has
            ' rows.
            cboReason.SelectedIndex = 0
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
