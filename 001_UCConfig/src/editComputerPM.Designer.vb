<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editComputerPM
    Inherits UCConfig.frmEdit
End Class
