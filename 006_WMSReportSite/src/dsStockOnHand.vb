Partial Class dsStockOnHand
End Class
