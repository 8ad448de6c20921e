Partial Class dsMaxOrder


End Class
