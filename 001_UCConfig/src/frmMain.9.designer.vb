Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents NavPanel As System.Windows.Forms.Panel
    Friend WithEvents pnlUsers As System.Windows.Forms.Panel
    Friend WithEvents pnlGroups As System.Windows.Forms.Panel
    Friend WithEvents pnlPolicies As System.Windows.Forms.Panel
    Friend WithEvents pnlPBX As System.Windows.Forms.Panel
    Friend WithEvents pnlExtensions As System.Windows.Forms.Panel
    Friend WithEvents pnlTrunks As System.Windows.Forms.Panel
    Friend WithEvents pnlAgents As System.Windows.Forms.Panel
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents pnlComputers As System.Windows.Forms.Panel
    Friend WithEvents pnlPackages As System.Windows.Forms.Panel
    Friend WithEvents pnlUserProfiles As System.Windows.Forms.Panel
    Friend WithEvents pnlSite As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdUser As UCConfig.ctlMonitorGrid
    Friend WithEvents mnuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents grdGroup As UCConfig.ctlMonitorGrid
    Friend WithEvents grdPolicy As UCConfig.ctlMonitorGrid
    Friend WithEvents grdDevice_DE As UCConfig.ctlMonitorGrid
    Friend WithEvents grdDevice_DA As UCConfig.ctlMonitorGrid
    Friend WithEvents grdDevice_DT As UCConfig.ctlMonitorGrid
    Friend WithEvents grdDevice_DF As UCConfig.ctlMonitorGrid
    Friend WithEvents grdComputer_PC As UCConfig.ctlMonitorGrid
    Friend WithEvents grdUserProfile As UCConfig.ctlMonitorGrid
    Friend WithEvents grdPackage_PC As UCConfig.ctlMonitorGrid
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents tsUser As UCConfig.ctlToolbar
    Friend WithEvents tsGroup As UCConfig.ctlToolbar
    Friend WithEvents tsPolicy As UCConfig.ctlToolbar
    Friend WithEvents tsDevice_DE As UCConfig.ctlToolbar
    Friend WithEvents tsDevice_DT As UCConfig.ctlToolbar
    Friend WithEvents tsDevice_DA As UCConfig.ctlToolbar
    Friend WithEvents tsDevice_DF As UCConfig.ctlToolbar
    Friend WithEvents tsComputer_PC As UCConfig.ctlToolbar
    Friend WithEvents tsPackage_PC As UCConfig.ctlToolbar
    Friend WithEvents tsUserProfile As UCConfig.ctlToolbar
    Friend WithEvents siteButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents siteCancel As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents siteCountry As System.Windows.Forms.ComboBox
    Friend WithEvents siteArea As System.Windows.Forms.ComboBox
    Friend WithEvents lSiteArea As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pbxType As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lConfig As Label
    Friend WithEvents pbxButtons As TableLayoutPanel
    Friend WithEvents pbxCancel As Button
    Friend WithEvents pbxTrunk As TextBox
    Friend WithEvents Label23 As Label
#End Region
End Class
