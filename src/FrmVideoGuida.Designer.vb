<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVideoGuida
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla tramite l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBoxVideo = New System.Windows.Forms.ListBox()
        Me.PulsOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleziona un video (doppio clic o Apri per vederlo)"
        '
        'ListBoxVideo
        '
        Me.ListBoxVideo.FormattingEnabled = True
        Me.ListBoxVideo.Items.AddRange(New Object() {"Video 01 - Funzione f(x)", "Video 03 - Punto di massimo/minimo relativo", "Video 07 - Punto di intersezione di due grafici", "Video 09 - Curva parametrica, vettori", "Video 10 - Primitiva (integrale indefinito)", "Video 11 - Equazione differenziale del primo ordine", "Video 13 - Sistema autonomo di due equazioni differenziali", "Video 15 - Sistema di due equazioni differenziali"})
        Me.ListBoxVideo.Location = New System.Drawing.Point(11, 30)
        Me.ListBoxVideo.Name = "ListBoxVideo"
        Me.ListBoxVideo.Size = New System.Drawing.Size(330, 108)
        Me.ListBoxVideo.TabIndex = 1
        '
        'PulsOK
        '
        Me.PulsOK.Location = New System.Drawing.Point(266, 146)
        Me.PulsOK.Name = "PulsOK"
        Me.PulsOK.Size = New System.Drawing.Size(75, 23)
        Me.PulsOK.TabIndex = 2
        Me.PulsOK.Text = "Apri"
        Me.PulsOK.UseVisualStyleBackColor = True
        '
        'FrmVideoGuida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 177)
        Me.Controls.Add(Me.PulsOK)
        Me.Controls.Add(Me.ListBoxVideo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVideoGuida"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Videoguida"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBoxVideo As System.Windows.Forms.ListBox
    Friend WithEvents PulsOK As System.Windows.Forms.Button
End Class
