Public Class editPolicy
End Class
