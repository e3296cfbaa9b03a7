<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editGeoLocation
    Inherits UCConfig.frmEdit
End Class
