Public Class editComputerPC
End Class
