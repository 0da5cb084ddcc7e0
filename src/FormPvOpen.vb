Partial Class FormPvOpen
End Class
