Public Class Fixes

End Class
