<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editPolicy
    Inherits UCConfig.frmEdit
End Class
