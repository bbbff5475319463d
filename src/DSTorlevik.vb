Partial Class DSTorlevik
End Class
