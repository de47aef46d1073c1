Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents PulsIntDoppio As Button
    Friend WithEvents ContextMenuStrip4 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemMax As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemMin As ToolStripMenuItem
    Friend WithEvents PulsIntCurv As Button
    Friend WithEvents Puls_Curva_Param As Button
    Friend WithEvents PulsRetta As Button
    Friend WithEvents PulsCirconferenza As Button
    Friend WithEvents PulsPunto As Button
    Friend WithEvents PulsPoligono As Button
    Friend WithEvents PulsDispersione As Button
    Friend WithEvents PulsSemipiano As Button
    Friend WithEvents PulsSuccessione As Button
    Friend WithEvents PulsMappa As Button
    Friend WithEvents ToolStripMenuItemEdo5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdo6 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As ToolStripSeparator
    Friend WithEvents ContextMenuStrip5 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemPunto2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As ToolStripSeparator
    Friend WithEvents ZeriDiUnaFunzioneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPunto1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPunto3 As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemIntDoppio1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntDoppio2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntDoppio3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemIntDoppio4 As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip7 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemRetta1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRetta2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRetta3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRetta4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRetta5 As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip8 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCirc1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCirc2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCirc3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCirc4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemParab1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemParab2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemParab3 As ToolStripMenuItem
End Class
