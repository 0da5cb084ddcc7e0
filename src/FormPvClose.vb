Partial Class FormPvClose
End Class
