Public Class addactor

End Class
