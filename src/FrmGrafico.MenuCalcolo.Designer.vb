Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents IntegraleFormaDifferenzialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuDominioDescrittoInCoordinatePolariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FunzioneDefinitaDaUnIntegraleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntegraleDiFlussoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrimitivaDellaFunzioneFxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntegraleComplessoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemaEquazioniDifferenzialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuDominioEllitticoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsEquazione As System.Windows.Forms.Button
    Friend WithEvents PulsMax As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaVersioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsOperatoreDiff As System.Windows.Forms.Button
    Friend WithEvents PulsTrasformazione As System.Windows.Forms.Button
    Friend WithEvents PulsIntegraleIndef As System.Windows.Forms.Button
    Friend WithEvents PulsEdo As System.Windows.Forms.Button
    Friend WithEvents PulsSomma As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatriceJacobianaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabellaCurvaParametricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerTrePuntiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCoord As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemEdo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdo2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsVet As Button
    Friend WithEvents ContextMenuStrip3 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemVet1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVet2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVet3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVet4 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As ToolStripSeparator
End Class
