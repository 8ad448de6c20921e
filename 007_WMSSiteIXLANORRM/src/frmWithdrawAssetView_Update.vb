''' <summary>
''' The withdrawal list that frmMain's withdraw menu item and shortcut open. Lists tb_Withdraw by date;
''' New opens 033's withdrawal form, a double-click on a saved withdrawal its confirm step.
''' </summary>
Public Class frmWithdrawAssetView_Update
    Inherits WMS_STD_Master.frmDocumentList_Base

    ''' <summary>
    ''' The only mode so far, and the default for _withdrawType.
    ''' </summary>
    Public Enum Withdraw_Mode
        GENERAL_WITHDRAW = 1
    End Enum

    Public _withdrawType As Withdraw_Mode = Withdraw_Mode.GENERAL_WITHDRAW

    Public Sub New()
        ' The base class gets the grid name, the list query and the key column. Dates are taken
        ' from @From up to but not including @To. The left joins keep a withdrawal listed even
        ' when its customer, type or status has no matching row.
        MyBase.New("grdWithdraw", "SELECT W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, C.Customer_Name, DT.Description AS DocumentType, W.Ref_No1, PS.Description AS Status FROM tb_Withdraw W " &
                   "LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index " &
                   "LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status " &
                   "WHERE W.Withdraw_Date >= @From AND W.Withdraw_Date < @To ORDER BY W.Withdraw_Date DESC, W.Withdraw_No DESC", "Withdraw_Index")
        Me.Name = "frmWithdrawAssetView_Update"
        Me.Text = "Withdraw"
    End Sub

    ''' <summary>
    ''' A non-empty index opens the confirm step for that withdrawal, with its number taken from the
    ''' current grid row. An empty index opens a new withdrawal instead.
    ''' </summary>
    Protected Overrides Sub OpenDocument(ByVal Withdraw_Index As String)
        If Withdraw_Index <> "" Then
            Dim frmConfirm As New WMS_STD_OUTB_WithDraw.frmWithDraw_BarcodeConfirm
            frmConfirm.WithDraw_Index = Withdraw_Index
            frmConfirm.WithDraw_No = grdList.CurrentRow.Cells("Withdraw_No").Value.ToString
            frmConfirm.ShowDialog()
            Exit Sub
        End If
        Dim frm As New WMS_STD_OUTB_WithDraw.frmWithdrawAsset(WMS_STD_OUTB_WithDraw.frmWithdrawAsset.enuOperation_Type.ADDNEW)
        frm.ShowDialog()
    End Sub
End Class
