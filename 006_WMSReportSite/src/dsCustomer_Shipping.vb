Partial Class dsCustomer_Shipping
End Class
