Partial Class dsDelivery_Note_Sharp
End Class
