Public Class editRule
End Class
