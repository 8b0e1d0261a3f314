Partial Class frmPrincipale
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents Menu_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents MenuDownload As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents MenuFile As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents MenuHelp As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents MenuSettings As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents Picture3 As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents cmdAll As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblCom As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblData As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblPot As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents picLancetta As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents picPot As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents shpLed As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _MenuFile_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _Menu_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuSettings_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuSettings_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuSettings_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuSettings_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _Menu_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuHelp_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _MenuHelp_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _Menu_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region 
End Class
