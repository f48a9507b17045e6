Partial Class Form1
End Class
