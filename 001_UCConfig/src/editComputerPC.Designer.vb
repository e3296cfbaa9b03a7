<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editComputerPC
    Inherits UCConfig.frmEdit
End Class
