Public Class editComputerPM
End Class
