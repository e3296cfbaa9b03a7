Public Class editGroup
End Class
