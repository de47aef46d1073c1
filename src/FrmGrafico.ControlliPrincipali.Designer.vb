Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PulsDefFunz As System.Windows.Forms.Button
    Friend WithEvents PulsImposta As System.Windows.Forms.Button
    Friend WithEvents ListBoxOggetti As System.Windows.Forms.ListBox
    Friend WithEvents PulsCancSel As System.Windows.Forms.Button
    Friend WithEvents PulsTracciaSel As System.Windows.Forms.Button
    Friend WithEvents DataGridOggetti As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PulsComprimeY As System.Windows.Forms.Button
    Friend WithEvents PulsDilataY As System.Windows.Forms.Button
    Friend WithEvents PulsResetDilataY As System.Windows.Forms.Button
    Friend WithEvents PulsResetDilataX As System.Windows.Forms.Button
    Friend WithEvents PulsDilataX As System.Windows.Forms.Button
    Friend WithEvents PulsComprimeX As System.Windows.Forms.Button
    Friend WithEvents PulsTraslDxVeloce As System.Windows.Forms.Button
    Friend WithEvents PulsTraslSxVeloce As System.Windows.Forms.Button
    Friend WithEvents PulsTraslBasso As System.Windows.Forms.Button
    Friend WithEvents PulsResetTraslaY As System.Windows.Forms.Button
    Friend WithEvents PulsTraslAlto As System.Windows.Forms.Button
    Friend WithEvents PulsTraslDx As System.Windows.Forms.Button
    Friend WithEvents PulsResetTraslaX As System.Windows.Forms.Button
    Friend WithEvents PulsTraslSx As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsCopia As System.Windows.Forms.Button
    Friend WithEvents PulsImpostaIntervalloY As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PulsCronologia As System.Windows.Forms.Button
    Friend WithEvents PulsAlt As System.Windows.Forms.Button
    Friend WithEvents PulsReset As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PuntoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RettaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CirconferenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatoIlCentroEIlRaggioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerTrePuntiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataLequazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiEquazioneAxbyc0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerDuePuntiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
