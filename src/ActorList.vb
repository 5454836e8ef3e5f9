Public Class ActorList

End Class
