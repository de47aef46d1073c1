Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemEllisse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIper1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIper2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip9 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemPolig1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPolig2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPolig3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip10 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemDisper1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDisper2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDisper3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RettaDiRegressioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParabolaDiEgressioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CubicaDiRegressioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegressioneFunzionePotenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegressioneEsponenzialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegressioneLogaritmicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip11 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCurva1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCurva2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip12 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemSdd1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSdd7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsTesto As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip13 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemIntCurv1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntCurv2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntCurv3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntCurv4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdo7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPunto4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip14 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemTesto1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTesto2 As System.Windows.Forms.ToolStripMenuItem

End Class
