Partial Class dsLocation
End Class
