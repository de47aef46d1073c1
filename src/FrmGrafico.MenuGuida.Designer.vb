Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpOrbita2D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSDD1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpDiagrammaOrbiteR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpDiagrammaOrbiteX0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpBacinoAttrazione2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFilledJulia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpAutovettori1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMatriceJacobiana1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliDoppi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliDoppiCoordinatePolari As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliDoppiDominioEllittico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliCurvilinei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliFormeDifferenziali As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliFlusso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpIntegraliCurvilineiComplessi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpFunzioneIntegrale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSommeRiemann As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpCampoVettoriale1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpLuogoPunti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpGraficoSuccessioneSommeParziali As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSistemaEq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip16 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItemVet5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CampoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Campo1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntDoppio5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuDominioParametricoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse_1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse_2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse_3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemDist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
End Class
