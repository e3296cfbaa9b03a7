<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editGroup
    Inherits UCConfig.frmEdit
End Class
