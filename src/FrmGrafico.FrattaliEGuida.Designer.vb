Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents BacinoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LuogoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurva3 As ToolStripMenuItem
    Friend WithEvents EscapingSetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JuliaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd8 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSdd9 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLuogo1 As ToolStripMenuItem
    Friend WithEvents CalcolatriceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator54 As ToolStripSeparator
    Friend WithEvents BacinoEdoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdo8 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As ToolStripSeparator
    Friend WithEvents SistemaEqToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip15 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemSistemaEq As ToolStripMenuItem
    Friend WithEvents BacinoEdo1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InterpolaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDisper4 As ToolStripMenuItem
    Friend WithEvents Interpola1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Interpola2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInterpolaPunti As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInterpolaFunzione As ToolStripMenuItem
    Friend WithEvents Help1 As ToolStripMenuItem
    Friend WithEvents Help2 As ToolStripMenuItem
    Friend WithEvents Help3 As ToolStripMenuItem
    Friend WithEvents Help4 As ToolStripMenuItem
    Friend WithEvents HelpPrimitiva As ToolStripMenuItem
    Friend WithEvents HelpEdoPrimoOrdine As ToolStripMenuItem
    Friend WithEvents HelpEdoSecondoOrdine As ToolStripMenuItem
    Friend WithEvents HelpSistemaAutonomoEdo As ToolStripMenuItem
    Friend WithEvents HelpSistemaEdo As ToolStripMenuItem
    Friend WithEvents HelpProblemiBordo As ToolStripMenuItem
    Friend WithEvents HelpBlowUp As ToolStripMenuItem
    Friend WithEvents HelpBreakdown As ToolStripMenuItem
    Friend WithEvents HelpBacinoAttrazione1 As ToolStripMenuItem
    Friend WithEvents HelpInterpola As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents HelpCampoVettoriale As ToolStripMenuItem
    Friend WithEvents HelpAutovettori As ToolStripMenuItem
    Friend WithEvents HelpMatriceJacobiana As ToolStripMenuItem
    Friend WithEvents HelpOrbita1D As ToolStripMenuItem
End Class
