''' <summary>
''' The stock-check / adjustment list that the main menu opens: lists tb_Adjust by date; New and a
''' double-click open frmAdjust_Update (ADDNEW / UPDATE of the chosen Adjust_Index).
''' </summary>
Public Class frmAdjustView
    Inherits WMS_STD_Master.frmDocumentList_Base

    Public Sub New()
        MyBase.New("grdAdjust", "SELECT Adjust_Index, Adjust_No, Adjust_Date, Ref_No1, Status FROM tb_Adjust " &
                   "WHERE Adjust_Date >= @From AND Adjust_Date < @To ORDER BY Adjust_Date DESC, Adjust_No DESC", "Adjust_Index")
        Me.Name = "frmAdjustView"
        Me.Text = "Adjust / Check Stock"
    End Sub

    Protected Overrides Sub OpenDocument(ByVal Adjust_Index As String)
        Dim Operation_Type = If(Adjust_Index = "", frmAdjust_Update.enuOperation_Type.ADDNEW, frmAdjust_Update.enuOperation_Type.UPDATE)
        Dim frm As New frmAdjust_Update(Operation_Type, Adjust_Index)
        frm.ShowDialog()
    End Sub
End Class
