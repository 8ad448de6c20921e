' Puts an order's tagged goods away: the job order / put-away screen (frmJobOrderProductList) of the
' order given in Order_Index.
Public Class frmPutawayWithTAG
    Inherits frmJobOrderProductList

    Public Sub New()
        MyBase.New(enuOperation_Type.SEARCH)
    End Sub

End Class
