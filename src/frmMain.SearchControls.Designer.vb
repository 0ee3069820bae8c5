Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrFav As System.Windows.Forms.Timer
    Friend WithEvents grpSearch As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmbFavoriten As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtSuche As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents picFavAdd As System.Windows.Forms.PictureBox
    Friend WithEvents picFavRemove As System.Windows.Forms.PictureBox
    Friend WithEvents cmbNucTransport As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents cmbNucSchweiz As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents cmbNucDeutsch As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents TsmiNuklidvektor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiGWSchweiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiTransportberechnung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslblMAC As System.Windows.Forms.ToolStripLabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents tsmiDosisLuftHaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsmiZerfallsberechnung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiAutoUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslblODL As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsmiBfSODL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscmbODLCity As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsprgODL As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tslblODLTime As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbtnODLDownload As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsmiUranberechnung As System.Windows.Forms.ToolStripMenuItem

End Class
