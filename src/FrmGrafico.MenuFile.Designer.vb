Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents RettaRegresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParabolaRegresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegresEspToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegresLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CubicaRegresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegresFPotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PendenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabellaCurvaIntegraleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OggettiTestoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspressioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NuovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SalvaConNomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalvaImmagineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MiniatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CronologiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImpostazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaCronologiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaRecentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Recente1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente5MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente6MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente7MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recente8MenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
