<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editRule
    Inherits UCConfig.frmEdit
End Class
