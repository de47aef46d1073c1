Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemAng As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ellisse4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemConica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivergenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsHome As System.Windows.Forms.Button
    Friend WithEvents Colore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tracciato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Spessore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tratteggio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NPunti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestCont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PuntiVisibili As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Oggetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RaggioPunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Z As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Opacità As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rendering As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents U As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents R As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents PulsZoomCentrato As Button
    Friend WithEvents ToolStripSeparator53 As ToolStripSeparator
    Friend WithEvents TrasformazioneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip17 As ContextMenuStrip
    Friend WithEvents Tab1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab6ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip18 As ContextMenuStrip
    Friend WithEvents Operatore1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Operatore2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator55 As ToolStripSeparator
    Friend WithEvents RotoreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab7ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab8ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab9ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator56 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator57 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator58 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator59 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator60 As ToolStripSeparator
    Friend WithEvents Tab10ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Tab11ToolStripMenuItem As ToolStripMenuItem
End Class
