''' <summary>
''' The receive-order list that frmMain's receiving menu items open (general receiving, returns). Lists
''' tb_Order by date; New and a double-click open 004's receiving form with the mode handed on as its
''' ReceiveType (2 = return/take-back, which reads the return document type; 3 = receive to adjust a stock
''' difference, which shows and ticks the form's box of that name).
''' </summary>
Public Class frmOrderView
    Inherits WMS_STD_Master.frmDocumentList_Base

    Public Enum Receive_Mode
        GENERAL_RECEIVE = 1
        RETURN_TAKEBACK = 2
        ADJUST_STOCK = 3
    End Enum

    Public _ReceiveType As Receive_Mode = Receive_Mode.GENERAL_RECEIVE

    Public Sub New()
        MyBase.New("grdOrder", "SELECT O.Order_Index, O.Order_No, O.Order_Date, C.Customer_Name, DT.Description AS DocumentType, PS.Description AS Status FROM tb_Order O " &
                   "LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = O.DocumentType_Index " &
                   "LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 1 AND PS.Status = O.Status " &
                   "WHERE O.Order_Date >= @From AND O.Order_Date < @To ORDER BY O.Order_Date DESC, O.Order_No DESC", "Order_Index")
        Me.Name = "frmOrderView"
        Me.Text = "Receive Order"
    End Sub

    Private Sub frmOrderView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _ReceiveType = Receive_Mode.RETURN_TAKEBACK Then Me.Text = "Return Order"
    End Sub

    Protected Overrides Sub OpenDocument(ByVal Order_Index As String)
        Dim Operation_Type = If(Order_Index = "", WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.ADDNEW, WMS_ZENVERO_Receive.frmDeposit_WMS.enuOperation_Type.UPDATE)
        Dim frm As New WMS_ZENVERO_Receive.frmDeposit_WMS(Operation_Type, Order_Index)
        frm.ReceiveType = _ReceiveType
        frm.ShowDialog()
    End Sub
End Class
