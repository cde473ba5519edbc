Namespace Petanque_CUP
Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents optionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItemEditSaveFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemAutoCompleteEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemGetLicence As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemInscription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents aProposDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripMenuItemLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemLanguageFrench As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemLanguageEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemLanguageGerman As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemLanguageSpanish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripMenuItemLanguageItalian As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttonJoueurSaveEquipes As System.Windows.Forms.Button
    Friend WithEvents buttonJoueurChargerEquipes As System.Windows.Forms.Button
    Friend WithEvents idDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnPaiementInscriptions As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents equipeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clubDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nom1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nom2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nom3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnTourGains As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents columnConcoursArbitre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnConcoursTerrain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnConcoursEquipe1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnConcoursScore1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnConcoursVs As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents columnConcoursScore2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnConcoursEquipe2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementEquipe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementGagne As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementPerdu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementPp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementPc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnClassementDiff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatPosition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatEquipe As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
