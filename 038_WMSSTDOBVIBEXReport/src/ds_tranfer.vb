Partial Class ds_tranfer
End Class
