''' <summary>
''' The stock-check / adjustment list that the main menu opens: lists tb_Adjust by date; New and a
''' double-click open frmAdjust_Update (ADDNEW / UPDATE of the chosen Adjust_Index), Confirm opens
''' frmAdjust_Confirm_Update for the chosen count. Opened with WithdrawStock (the withdraw-to-adjust
''' menu item), a double-click opens frmAdjust_Show_Select for the chosen count instead.
''' </summary>
Public Class frmAdjustView
    Inherits WMS_STD_Master.frmDocumentList_Base

    Public WithdrawStock As Boolean = False
    Protected WithEvents btnConfirm As New Button With {.Name = "btnConfirm", .Text = "Confirm", .Location = New Point(510, 10)}

    Public Sub New()
        MyBase.New("grdAdjust", "SELECT Adjust_Index, Adjust_No, Adjust_Date, Ref_No1, Status FROM tb_Adjust " &
                   "WHERE Adjust_Date >= @From AND Adjust_Date < @To ORDER BY Adjust_Date DESC, Adjust_No DESC", "Adjust_Index")
        Me.Name = "frmAdjustView"
        Me.Text = "Adjust / Check Stock"
        Me.Controls.Add(btnConfirm)
    End Sub

    Private Sub frmAdjustView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAdd.Visible = Not WithdrawStock
        btnConfirm.Visible = Not WithdrawStock
    End Sub

    Protected Overrides Sub OpenDocument(ByVal Adjust_Index As String)
        If WithdrawStock Then
            Dim frmSelect As New frmAdjust_Show_Select
            frmSelect.Adjust_Index = " AND Adjust_Index = '" & Adjust_Index.Replace("'", "''") & "' "
            frmSelect.ShowDialog()
            Exit Sub
        End If
        Dim Operation_Type = If(Adjust_Index = "", frmAdjust_Update.enuOperation_Type.ADDNEW, frmAdjust_Update.enuOperation_Type.UPDATE)
        Dim frm As New frmAdjust_Update(Operation_Type, Adjust_Index)
        frm.ShowDialog()
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        If grdList.CurrentRow Is Nothing Then Exit Sub
        Dim frm As New frmAdjust_Confirm_Update
        frm.Adjust_Index = grdList.CurrentRow.Cells("Adjust_Index").Value.ToString
        frm.ShowDialog()
    End Sub
End Class
