Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuLastFile_03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLastFile_04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLastFile_05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLastFileSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpProvider3 As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpProvider4 As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuProjekteigenschaften As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbProjekteigenschaften As System.Windows.Forms.ToolStripButton
    Friend WithEvents HOAIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHOAI2009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHOAI2002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHOAI2013 As ToolStripMenuItem
    Friend WithEvents mnu2021 As ToolStripMenuItem
    Friend WithEvents mnu2009 As ToolStripMenuItem
    Friend WithEvents HelpProvider5 As HelpProvider
    Friend WithEvents MnuAHO As ToolStripMenuItem
    Friend WithEvents MnuAHOi As ToolStripMenuItem
    Friend WithEvents MnuAHOh As ToolStripMenuItem
    Friend WithEvents tsslLinExPol As ToolStripStatusLabel
End Class
