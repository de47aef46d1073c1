Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGrafico))
        Dim ToolStripMenuItemEdo3 As System.Windows.Forms.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Dim ToolStripMenuItemEdo4 As System.Windows.Forms.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        '
        'ToolStripMenuItemEdo3
        '
        ToolStripMenuItemEdo3.Image = CType(resources.GetObject("ToolStripMenuItemEdo3.Image"), System.Drawing.Image)
        ToolStripMenuItemEdo3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripMenuItemEdo3.Name = "ToolStripMenuItemEdo3"
        ToolStripMenuItemEdo3.Size = New System.Drawing.Size(369, 94)
        ToolStripMenuItemEdo3.Text = "Sistema autonomo eq. differenziali"
        AddHandler ToolStripMenuItemEdo3.Click, New System.EventHandler(AddressOf Me.ToolStripMenuItemEdo3_Click)
        '
        'ToolStripMenuItemEdo4
        '
        ToolStripMenuItemEdo4.Image = CType(resources.GetObject("ToolStripMenuItemEdo4.Image"), System.Drawing.Image)
        ToolStripMenuItemEdo4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripMenuItemEdo4.Name = "ToolStripMenuItemEdo4"
        ToolStripMenuItemEdo4.Size = New System.Drawing.Size(369, 94)
        ToolStripMenuItemEdo4.Text = "Sistema eq. differenziali"
        AddHandler ToolStripMenuItemEdo4.Click, New System.EventHandler(AddressOf Me.ToolStripMenuItemEdo4_Click)
        '
        'PulsDefFunz
        '
        Me.PulsDefFunz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsDefFunz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDefFunz.Location = New System.Drawing.Point(678, 6)
        Me.PulsDefFunz.Name = "PulsDefFunz"
        Me.PulsDefFunz.Size = New System.Drawing.Size(101, 23)
        Me.PulsDefFunz.TabIndex = 1
        Me.PulsDefFunz.TabStop = False
        Me.PulsDefFunz.Text = "Def. funzione"
        Me.ToolTip1.SetToolTip(Me.PulsDefFunz, "Definisce la funzione di cui si vuole tracciare il grafico")
        Me.PulsDefFunz.UseVisualStyleBackColor = True
        '
        'PulsImposta
        '
        Me.PulsImposta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsImposta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsImposta.Location = New System.Drawing.Point(678, 32)
        Me.PulsImposta.Name = "PulsImposta"
        Me.PulsImposta.Size = New System.Drawing.Size(101, 23)
        Me.PulsImposta.TabIndex = 2
        Me.PulsImposta.TabStop = False
        Me.PulsImposta.Text = "Imposta"
        Me.ToolTip1.SetToolTip(Me.PulsImposta, "Impostazioni relative all'oggetto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da tracciare, al piano cartesiano, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allo scorrimento, alle animazioni," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alle miniature")
        Me.PulsImposta.UseVisualStyleBackColor = True
        '
        'ListBoxOggetti
        '
        Me.ListBoxOggetti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxOggetti.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBoxOggetti.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxOggetti.FormattingEnabled = True
        Me.ListBoxOggetti.HorizontalScrollbar = True
        Me.ListBoxOggetti.IntegralHeight = False
        Me.ListBoxOggetti.ItemHeight = 16
        Me.ListBoxOggetti.Location = New System.Drawing.Point(24, 481)
        Me.ListBoxOggetti.Name = "ListBoxOggetti"
        Me.ListBoxOggetti.Size = New System.Drawing.Size(451, 76)
        Me.ListBoxOggetti.TabIndex = 100
        Me.ListBoxOggetti.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ListBoxOggetti, "Doppio clic: traccia l'oggetto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clic puls. destro: menu contestuale")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriFinestraOggettoContextMenuItem, Me.ColoreContextMenuItem, Me.SpessoreContextMenuItem, Me.TratteggioContextMenuItem, Me.RenderingContextMenuItem, Me.ToolStripSeparator37, Me.EliminaContextMenuItem, Me.ToolStripSeparator1, Me.CopiaFunzioneContextMenuItem, Me.TabulaFunzioneContextMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 192)
        '
        'ApriFinestraOggettoContextMenuItem
        '
        Me.ApriFinestraOggettoContextMenuItem.Enabled = False
        Me.ApriFinestraOggettoContextMenuItem.Image = CType(resources.GetObject("ApriFinestraOggettoContextMenuItem.Image"), System.Drawing.Image)
        Me.ApriFinestraOggettoContextMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ApriFinestraOggettoContextMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ApriFinestraOggettoContextMenuItem.Name = "ApriFinestraOggettoContextMenuItem"
        Me.ApriFinestraOggettoContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ApriFinestraOggettoContextMenuItem.Text = "Apri finestra oggetto"
        '
        'ColoreContextMenuItem
        '
        Me.ColoreContextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RossoToolStripMenuItem, Me.BluToolStripMenuItem, Me.BluchiaroToolStripMenuItem, Me.VerdeToolStripMenuItem, Me.GialloToolStripMenuItem, Me.ArancioToolStripMenuItem, Me.NeroToolStripMenuItem, Me.ViolaToolStripMenuItem, Me.MarroneToolStripMenuItem, Me.GrigioToolStripMenuItem})
        Me.ColoreContextMenuItem.Enabled = False
        Me.ColoreContextMenuItem.Image = CType(resources.GetObject("ColoreContextMenuItem.Image"), System.Drawing.Image)
        Me.ColoreContextMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ColoreContextMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ColoreContextMenuItem.Name = "ColoreContextMenuItem"
        Me.ColoreContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ColoreContextMenuItem.Text = "Colore oggetto"
        '
        'RossoToolStripMenuItem
        '
        Me.RossoToolStripMenuItem.AutoSize = False
        Me.RossoToolStripMenuItem.BackColor = System.Drawing.Color.Red
        Me.RossoToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RossoToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.RossoToolStripMenuItem.Name = "RossoToolStripMenuItem"
        Me.RossoToolStripMenuItem.ShowShortcutKeys = False
        Me.RossoToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.RossoToolStripMenuItem.Text = "Rosso"
        '
        'BluToolStripMenuItem
        '
        Me.BluToolStripMenuItem.AutoSize = False
        Me.BluToolStripMenuItem.BackColor = System.Drawing.Color.Navy
        Me.BluToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BluToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.BluToolStripMenuItem.Name = "BluToolStripMenuItem"
        Me.BluToolStripMenuItem.ShowShortcutKeys = False
        Me.BluToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.BluToolStripMenuItem.Text = "Blu"
        '
        'BluchiaroToolStripMenuItem
        '
        Me.BluchiaroToolStripMenuItem.AutoSize = False
        Me.BluchiaroToolStripMenuItem.BackColor = System.Drawing.Color.Blue
        Me.BluchiaroToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BluchiaroToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.BluchiaroToolStripMenuItem.Name = "BluchiaroToolStripMenuItem"
        Me.BluchiaroToolStripMenuItem.ShowShortcutKeys = False
        Me.BluchiaroToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.BluchiaroToolStripMenuItem.Text = "Blu chiaro"
        '
        'VerdeToolStripMenuItem
        '
        Me.VerdeToolStripMenuItem.AutoSize = False
        Me.VerdeToolStripMenuItem.BackColor = System.Drawing.Color.Green
        Me.VerdeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.VerdeToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.VerdeToolStripMenuItem.Name = "VerdeToolStripMenuItem"
        Me.VerdeToolStripMenuItem.ShowShortcutKeys = False
        Me.VerdeToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.VerdeToolStripMenuItem.Text = "Verde"
        '
        'GialloToolStripMenuItem
        '
        Me.GialloToolStripMenuItem.AutoSize = False
        Me.GialloToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GialloToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GialloToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.GialloToolStripMenuItem.Name = "GialloToolStripMenuItem"
        Me.GialloToolStripMenuItem.ShowShortcutKeys = False
        Me.GialloToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.GialloToolStripMenuItem.Text = "Giallo"
        '
        'ArancioToolStripMenuItem
        '
        Me.ArancioToolStripMenuItem.AutoSize = False
        Me.ArancioToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArancioToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ArancioToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ArancioToolStripMenuItem.Name = "ArancioToolStripMenuItem"
        Me.ArancioToolStripMenuItem.ShowShortcutKeys = False
        Me.ArancioToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ArancioToolStripMenuItem.Text = "Arancio"
        '
        'NeroToolStripMenuItem
        '
        Me.NeroToolStripMenuItem.AutoSize = False
        Me.NeroToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.NeroToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NeroToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.NeroToolStripMenuItem.Name = "NeroToolStripMenuItem"
        Me.NeroToolStripMenuItem.ShowShortcutKeys = False
        Me.NeroToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.NeroToolStripMenuItem.Text = "Nero"
        '
        'ViolaToolStripMenuItem
        '
        Me.ViolaToolStripMenuItem.AutoSize = False
        Me.ViolaToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ViolaToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ViolaToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ViolaToolStripMenuItem.Name = "ViolaToolStripMenuItem"
        Me.ViolaToolStripMenuItem.ShowShortcutKeys = False
        Me.ViolaToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ViolaToolStripMenuItem.Text = "Viola"
        '
        'MarroneToolStripMenuItem
        '
        Me.MarroneToolStripMenuItem.AutoSize = False
        Me.MarroneToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MarroneToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.MarroneToolStripMenuItem.Name = "MarroneToolStripMenuItem"
        Me.MarroneToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.MarroneToolStripMenuItem.Text = "Marrone"
        '
        'GrigioToolStripMenuItem
        '
        Me.GrigioToolStripMenuItem.BackColor = System.Drawing.Color.LightGray
        Me.GrigioToolStripMenuItem.Name = "GrigioToolStripMenuItem"
        Me.GrigioToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.GrigioToolStripMenuItem.Text = "Grigio"
        '
        'SpessoreContextMenuItem
        '
        Me.SpessoreContextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Spessore1MenuItem, Me.Spessore2MenuItem, Me.Spessore3MenuItem, Me.Spessore4MenuItem, Me.Spessore5MenuItem, Me.Spessore6MenuItem})
        Me.SpessoreContextMenuItem.Enabled = False
        Me.SpessoreContextMenuItem.Name = "SpessoreContextMenuItem"
        Me.SpessoreContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SpessoreContextMenuItem.Text = "Spessore oggetto"
        '
        'Spessore1MenuItem
        '
        Me.Spessore1MenuItem.Name = "Spessore1MenuItem"
        Me.Spessore1MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore1MenuItem.Tag = "1"
        Me.Spessore1MenuItem.Text = "1"
        '
        'Spessore2MenuItem
        '
        Me.Spessore2MenuItem.Name = "Spessore2MenuItem"
        Me.Spessore2MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore2MenuItem.Tag = "2"
        Me.Spessore2MenuItem.Text = "2"
        '
        'Spessore3MenuItem
        '
        Me.Spessore3MenuItem.Name = "Spessore3MenuItem"
        Me.Spessore3MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore3MenuItem.Tag = "3"
        Me.Spessore3MenuItem.Text = "3"
        '
        'Spessore4MenuItem
        '
        Me.Spessore4MenuItem.Name = "Spessore4MenuItem"
        Me.Spessore4MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore4MenuItem.Tag = "4"
        Me.Spessore4MenuItem.Text = "4"
        '
        'Spessore5MenuItem
        '
        Me.Spessore5MenuItem.Name = "Spessore5MenuItem"
        Me.Spessore5MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore5MenuItem.Tag = "5"
        Me.Spessore5MenuItem.Text = "5"
        '
        'Spessore6MenuItem
        '
        Me.Spessore6MenuItem.Name = "Spessore6MenuItem"
        Me.Spessore6MenuItem.Size = New System.Drawing.Size(80, 22)
        Me.Spessore6MenuItem.Tag = "6"
        Me.Spessore6MenuItem.Text = "6"
        '
        'TratteggioContextMenuItem
        '
        Me.TratteggioContextMenuItem.CheckOnClick = True
        Me.TratteggioContextMenuItem.Enabled = False
        Me.TratteggioContextMenuItem.Name = "TratteggioContextMenuItem"
        Me.TratteggioContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.TratteggioContextMenuItem.Text = "Tratteggio oggetto"
        '
        'RenderingContextMenuItem
        '
        Me.RenderingContextMenuItem.CheckOnClick = True
        Me.RenderingContextMenuItem.Enabled = False
        Me.RenderingContextMenuItem.Name = "RenderingContextMenuItem"
        Me.RenderingContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RenderingContextMenuItem.Text = "Rendering 3D"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(180, 6)
        '
        'EliminaContextMenuItem
        '
        Me.EliminaContextMenuItem.Enabled = False
        Me.EliminaContextMenuItem.Image = CType(resources.GetObject("EliminaContextMenuItem.Image"), System.Drawing.Image)
        Me.EliminaContextMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.EliminaContextMenuItem.Name = "EliminaContextMenuItem"
        Me.EliminaContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.EliminaContextMenuItem.Text = "Elimina oggetto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'CopiaFunzioneContextMenuItem
        '
        Me.CopiaFunzioneContextMenuItem.Enabled = False
        Me.CopiaFunzioneContextMenuItem.Name = "CopiaFunzioneContextMenuItem"
        Me.CopiaFunzioneContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CopiaFunzioneContextMenuItem.Text = "Copia funzione"
        '
        'TabulaFunzioneContextMenuItem
        '
        Me.TabulaFunzioneContextMenuItem.Enabled = False
        Me.TabulaFunzioneContextMenuItem.Image = CType(resources.GetObject("TabulaFunzioneContextMenuItem.Image"), System.Drawing.Image)
        Me.TabulaFunzioneContextMenuItem.Name = "TabulaFunzioneContextMenuItem"
        Me.TabulaFunzioneContextMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.TabulaFunzioneContextMenuItem.Text = "Tabula funzione"
        '
        'PulsCancSel
        '
        Me.PulsCancSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsCancSel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCancSel.ForeColor = System.Drawing.Color.DarkBlue
        Me.PulsCancSel.Location = New System.Drawing.Point(484, 527)
        Me.PulsCancSel.Name = "PulsCancSel"
        Me.PulsCancSel.Size = New System.Drawing.Size(54, 23)
        Me.PulsCancSel.TabIndex = 31
        Me.PulsCancSel.TabStop = False
        Me.PulsCancSel.Text = "Elimina"
        Me.ToolTip1.SetToolTip(Me.PulsCancSel, "Elimina l'oggetto selezionato")
        Me.PulsCancSel.UseVisualStyleBackColor = True
        '
        'PulsTracciaSel
        '
        Me.PulsTracciaSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsTracciaSel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTracciaSel.ForeColor = System.Drawing.Color.DarkBlue
        Me.PulsTracciaSel.Location = New System.Drawing.Point(484, 503)
        Me.PulsTracciaSel.Name = "PulsTracciaSel"
        Me.PulsTracciaSel.Size = New System.Drawing.Size(54, 23)
        Me.PulsTracciaSel.TabIndex = 30
        Me.PulsTracciaSel.TabStop = False
        Me.PulsTracciaSel.Text = "Traccia"
        Me.ToolTip1.SetToolTip(Me.PulsTracciaSel, "Traccia l'oggetto selezionato")
        Me.PulsTracciaSel.UseVisualStyleBackColor = True
        '
        'DataGridOggetti
        '
        Me.DataGridOggetti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridOggetti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colore, Me.Tracciato, Me.Spessore, Me.Tratteggio, Me.NPunti, Me.TestCont, Me.PuntiVisibili, Me.Oggetto, Me.X, Me.Y, Me.RaggioPunto, Me.Z, Me.W, Me.T, Me.Opacità, Me.Rendering, Me.U, Me.V, Me.R, Me.S, Me.H})
        Me.DataGridOggetti.Location = New System.Drawing.Point(747, 510)
        Me.DataGridOggetti.Name = "DataGridOggetti"
        Me.DataGridOggetti.Size = New System.Drawing.Size(33, 27)
        Me.DataGridOggetti.TabIndex = 28
        Me.DataGridOggetti.Visible = False
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        '
        'Tracciato
        '
        Me.Tracciato.HeaderText = "Tracciato"
        Me.Tracciato.Name = "Tracciato"
        '
        'Spessore
        '
        Me.Spessore.HeaderText = "Spessore"
        Me.Spessore.Name = "Spessore"
        '
        'Tratteggio
        '
        Me.Tratteggio.HeaderText = "Tratteggio"
        Me.Tratteggio.Name = "Tratteggio"
        '
        'NPunti
        '
        Me.NPunti.HeaderText = "NPunti"
        Me.NPunti.Name = "NPunti"
        '
        'TestCont
        '
        Me.TestCont.HeaderText = "TestCont"
        Me.TestCont.Name = "TestCont"
        '
        'PuntiVisibili
        '
        Me.PuntiVisibili.HeaderText = "PuntiVisibili"
        Me.PuntiVisibili.Name = "PuntiVisibili"
        '
        'Oggetto
        '
        Me.Oggetto.HeaderText = "Oggetto"
        Me.Oggetto.Name = "Oggetto"
        '
        'X
        '
        Me.X.HeaderText = "X"
        Me.X.Name = "X"
        '
        'Y
        '
        Me.Y.HeaderText = "Y"
        Me.Y.Name = "Y"
        '
        'RaggioPunto
        '
        Me.RaggioPunto.HeaderText = "Raggio punto"
        Me.RaggioPunto.Name = "RaggioPunto"
        '
        'Z
        '
        Me.Z.HeaderText = "Z"
        Me.Z.Name = "Z"
        '
        'W
        '
        Me.W.HeaderText = "W"
        Me.W.Name = "W"
        '
        'T
        '
        Me.T.HeaderText = "T"
        Me.T.Name = "T"
        '
        'Opacità
        '
        Me.Opacità.HeaderText = "Opacità"
        Me.Opacità.Name = "Opacità"
        '
        'Rendering
        '
        Me.Rendering.HeaderText = "Rendering"
        Me.Rendering.Name = "Rendering"
        '
        'U
        '
        Me.U.HeaderText = "U"
        Me.U.Name = "U"
        '
        'V
        '
        Me.V.HeaderText = "V"
        Me.V.Name = "V"
        '
        'R
        '
        Me.R.HeaderText = "R"
        Me.R.Name = "R"
        '
        'S
        '
        Me.S.HeaderText = "S"
        Me.S.Name = "S"
        '
        'H
        '
        Me.H.HeaderText = "H"
        Me.H.Name = "H"
        '
        'PulsTraslDxVeloce
        '
        Me.PulsTraslDxVeloce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslDxVeloce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTraslDxVeloce.Location = New System.Drawing.Point(67, 76)
        Me.PulsTraslDxVeloce.Name = "PulsTraslDxVeloce"
        Me.PulsTraslDxVeloce.Size = New System.Drawing.Size(33, 22)
        Me.PulsTraslDxVeloce.TabIndex = 15
        Me.PulsTraslDxVeloce.TabStop = False
        Me.PulsTraslDxVeloce.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.PulsTraslDxVeloce, "Scorrimento continuo verso sinistra")
        Me.PulsTraslDxVeloce.UseVisualStyleBackColor = True
        '
        'PulsTraslSxVeloce
        '
        Me.PulsTraslSxVeloce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslSxVeloce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTraslSxVeloce.Location = New System.Drawing.Point(4, 76)
        Me.PulsTraslSxVeloce.Name = "PulsTraslSxVeloce"
        Me.PulsTraslSxVeloce.Size = New System.Drawing.Size(33, 22)
        Me.PulsTraslSxVeloce.TabIndex = 13
        Me.PulsTraslSxVeloce.TabStop = False
        Me.PulsTraslSxVeloce.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.PulsTraslSxVeloce, "Scorrimento continuo verso destra")
        Me.PulsTraslSxVeloce.UseVisualStyleBackColor = True
        '
        'PulsTraslDx
        '
        Me.PulsTraslDx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslDx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTraslDx.Location = New System.Drawing.Point(72, 18)
        Me.PulsTraslDx.Name = "PulsTraslDx"
        Me.PulsTraslDx.Size = New System.Drawing.Size(25, 23)
        Me.PulsTraslDx.TabIndex = 9
        Me.PulsTraslDx.TabStop = False
        Me.PulsTraslDx.Text = ">"
        Me.ToolTip1.SetToolTip(Me.PulsTraslDx, "Trasla a sinistra")
        Me.PulsTraslDx.UseVisualStyleBackColor = True
        '
        'PulsTraslSx
        '
        Me.PulsTraslSx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslSx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTraslSx.Location = New System.Drawing.Point(7, 18)
        Me.PulsTraslSx.Name = "PulsTraslSx"
        Me.PulsTraslSx.Size = New System.Drawing.Size(25, 23)
        Me.PulsTraslSx.TabIndex = 7
        Me.PulsTraslSx.TabStop = False
        Me.PulsTraslSx.Text = "<"
        Me.ToolTip1.SetToolTip(Me.PulsTraslSx, "Trasla a destra")
        Me.PulsTraslSx.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PulsAlt)
        Me.GroupBox1.Controls.Add(Me.PulsResetTraslaY)
        Me.GroupBox1.Controls.Add(Me.PulsTraslDx)
        Me.GroupBox1.Controls.Add(Me.PulsTraslBasso)
        Me.GroupBox1.Controls.Add(Me.PulsResetTraslaX)
        Me.GroupBox1.Controls.Add(Me.PulsTraslSx)
        Me.GroupBox1.Controls.Add(Me.PulsTraslSxVeloce)
        Me.GroupBox1.Controls.Add(Me.PulsTraslDxVeloce)
        Me.GroupBox1.Controls.Add(Me.PulsTraslAlto)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(674, 139)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(105, 107)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trasla"
        '
        'PulsAlt
        '
        Me.PulsAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsAlt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsAlt.Location = New System.Drawing.Point(39, 76)
        Me.PulsAlt.Name = "PulsAlt"
        Me.PulsAlt.Size = New System.Drawing.Size(26, 22)
        Me.PulsAlt.TabIndex = 14
        Me.PulsAlt.TabStop = False
        Me.PulsAlt.Text = "Alt"
        Me.ToolTip1.SetToolTip(Me.PulsAlt, "Interrompe scorrimento")
        Me.PulsAlt.UseVisualStyleBackColor = True
        '
        'PulsResetTraslaY
        '
        Me.PulsResetTraslaY.Image = CType(resources.GetObject("PulsResetTraslaY.Image"), System.Drawing.Image)
        Me.PulsResetTraslaY.Location = New System.Drawing.Point(38, 47)
        Me.PulsResetTraslaY.Name = "PulsResetTraslaY"
        Me.PulsResetTraslaY.Size = New System.Drawing.Size(28, 23)
        Me.PulsResetTraslaY.TabIndex = 11
        Me.PulsResetTraslaY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsResetTraslaY, "Reset traslazioni verticali")
        Me.PulsResetTraslaY.UseVisualStyleBackColor = True
        '
        'PulsTraslBasso
        '
        Me.PulsTraslBasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslBasso.Image = Global.EffeDiX.My.Resources.Resources.freccia_basso
        Me.PulsTraslBasso.Location = New System.Drawing.Point(7, 47)
        Me.PulsTraslBasso.Name = "PulsTraslBasso"
        Me.PulsTraslBasso.Size = New System.Drawing.Size(25, 23)
        Me.PulsTraslBasso.TabIndex = 10
        Me.PulsTraslBasso.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsTraslBasso, "Trasla verso l'alto")
        Me.PulsTraslBasso.UseVisualStyleBackColor = True
        '
        'PulsResetTraslaX
        '
        Me.PulsResetTraslaX.Image = CType(resources.GetObject("PulsResetTraslaX.Image"), System.Drawing.Image)
        Me.PulsResetTraslaX.Location = New System.Drawing.Point(38, 18)
        Me.PulsResetTraslaX.Name = "PulsResetTraslaX"
        Me.PulsResetTraslaX.Size = New System.Drawing.Size(28, 23)
        Me.PulsResetTraslaX.TabIndex = 8
        Me.PulsResetTraslaX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsResetTraslaX, "Reset traslazioni orizzontali")
        Me.PulsResetTraslaX.UseVisualStyleBackColor = True
        '
        'PulsTraslAlto
        '
        Me.PulsTraslAlto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTraslAlto.Image = Global.EffeDiX.My.Resources.Resources.freccia_alto
        Me.PulsTraslAlto.Location = New System.Drawing.Point(72, 46)
        Me.PulsTraslAlto.Name = "PulsTraslAlto"
        Me.PulsTraslAlto.Size = New System.Drawing.Size(25, 23)
        Me.PulsTraslAlto.TabIndex = 12
        Me.PulsTraslAlto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsTraslAlto, "Trasla verso il basso")
        Me.PulsTraslAlto.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PulsImpostaIntervalloY)
        Me.GroupBox2.Controls.Add(Me.PulsResetDilataX)
        Me.GroupBox2.Controls.Add(Me.PulsDilataX)
        Me.GroupBox2.Controls.Add(Me.PulsResetDilataY)
        Me.GroupBox2.Controls.Add(Me.PulsComprimeX)
        Me.GroupBox2.Controls.Add(Me.PulsDilataY)
        Me.GroupBox2.Controls.Add(Me.PulsComprimeY)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(674, 252)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(105, 108)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Comprime/Dilata"
        '
        'PulsImpostaIntervalloY
        '
        Me.PulsImpostaIntervalloY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsImpostaIntervalloY.Image = CType(resources.GetObject("PulsImpostaIntervalloY.Image"), System.Drawing.Image)
        Me.PulsImpostaIntervalloY.Location = New System.Drawing.Point(9, 78)
        Me.PulsImpostaIntervalloY.Name = "PulsImpostaIntervalloY"
        Me.PulsImpostaIntervalloY.Size = New System.Drawing.Size(87, 20)
        Me.PulsImpostaIntervalloY.TabIndex = 22
        Me.PulsImpostaIntervalloY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsImpostaIntervalloY, resources.GetString("PulsImpostaIntervalloY.ToolTip"))
        Me.PulsImpostaIntervalloY.UseVisualStyleBackColor = True
        '
        'PulsResetDilataX
        '
        Me.PulsResetDilataX.Image = CType(resources.GetObject("PulsResetDilataX.Image"), System.Drawing.Image)
        Me.PulsResetDilataX.Location = New System.Drawing.Point(39, 19)
        Me.PulsResetDilataX.Name = "PulsResetDilataX"
        Me.PulsResetDilataX.Size = New System.Drawing.Size(28, 23)
        Me.PulsResetDilataX.TabIndex = 17
        Me.PulsResetDilataX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsResetDilataX, "Reset compressioni e dilatazioni orizzontali")
        Me.PulsResetDilataX.UseVisualStyleBackColor = True
        '
        'PulsDilataX
        '
        Me.PulsDilataX.Image = CType(resources.GetObject("PulsDilataX.Image"), System.Drawing.Image)
        Me.PulsDilataX.Location = New System.Drawing.Point(72, 19)
        Me.PulsDilataX.Name = "PulsDilataX"
        Me.PulsDilataX.Size = New System.Drawing.Size(28, 23)
        Me.PulsDilataX.TabIndex = 18
        Me.PulsDilataX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsDilataX, "Dilata in direzione orizzontale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dilatazione veloce: tasto ""2""")
        Me.PulsDilataX.UseVisualStyleBackColor = True
        '
        'PulsResetDilataY
        '
        Me.PulsResetDilataY.Image = CType(resources.GetObject("PulsResetDilataY.Image"), System.Drawing.Image)
        Me.PulsResetDilataY.Location = New System.Drawing.Point(39, 48)
        Me.PulsResetDilataY.Name = "PulsResetDilataY"
        Me.PulsResetDilataY.Size = New System.Drawing.Size(28, 23)
        Me.PulsResetDilataY.TabIndex = 20
        Me.PulsResetDilataY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsResetDilataY, "Reset compressioni e dilatazioni verticali")
        Me.PulsResetDilataY.UseVisualStyleBackColor = True
        '
        'PulsComprimeX
        '
        Me.PulsComprimeX.Image = CType(resources.GetObject("PulsComprimeX.Image"), System.Drawing.Image)
        Me.PulsComprimeX.Location = New System.Drawing.Point(5, 19)
        Me.PulsComprimeX.Name = "PulsComprimeX"
        Me.PulsComprimeX.Size = New System.Drawing.Size(28, 23)
        Me.PulsComprimeX.TabIndex = 16
        Me.PulsComprimeX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsComprimeX, "Comprime in direzione orizzontale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compressione veloce: tasto ""1""")
        Me.PulsComprimeX.UseVisualStyleBackColor = True
        '
        'PulsDilataY
        '
        Me.PulsDilataY.Image = CType(resources.GetObject("PulsDilataY.Image"), System.Drawing.Image)
        Me.PulsDilataY.Location = New System.Drawing.Point(72, 48)
        Me.PulsDilataY.Name = "PulsDilataY"
        Me.PulsDilataY.Size = New System.Drawing.Size(28, 23)
        Me.PulsDilataY.TabIndex = 21
        Me.PulsDilataY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsDilataY, "Dilata in direzione verticale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dilatazione veloce: tasto ""4""")
        Me.PulsDilataY.UseVisualStyleBackColor = True
        '
        'PulsComprimeY
        '
        Me.PulsComprimeY.Image = CType(resources.GetObject("PulsComprimeY.Image"), System.Drawing.Image)
        Me.PulsComprimeY.Location = New System.Drawing.Point(5, 48)
        Me.PulsComprimeY.Name = "PulsComprimeY"
        Me.PulsComprimeY.Size = New System.Drawing.Size(28, 23)
        Me.PulsComprimeY.TabIndex = 19
        Me.PulsComprimeY.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsComprimeY, "Comprime in direzione verticale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compressione veloce: tasto ""3""")
        Me.PulsComprimeY.UseVisualStyleBackColor = True
        '
        'PulsCopia
        '
        Me.PulsCopia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsCopia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCopia.Location = New System.Drawing.Point(678, 84)
        Me.PulsCopia.Name = "PulsCopia"
        Me.PulsCopia.Size = New System.Drawing.Size(101, 23)
        Me.PulsCopia.TabIndex = 4
        Me.PulsCopia.TabStop = False
        Me.PulsCopia.Text = "Copia"
        Me.ToolTip1.SetToolTip(Me.PulsCopia, "Copia la finestra grafica in memoria" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(utilizzate poi la funzione ""incolla"" di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "un altro programma per ottenere" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "l'immagine)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   ")
        Me.PulsCopia.UseVisualStyleBackColor = True
        '
        'PulsCronologia
        '
        Me.PulsCronologia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsCronologia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCronologia.Location = New System.Drawing.Point(678, 110)
        Me.PulsCronologia.Name = "PulsCronologia"
        Me.PulsCronologia.Size = New System.Drawing.Size(101, 23)
        Me.PulsCronologia.TabIndex = 5
        Me.PulsCronologia.TabStop = False
        Me.PulsCronologia.Text = "Cronologia"
        Me.ToolTip1.SetToolTip(Me.PulsCronologia, "Cronologia degli oggetti inseriti")
        Me.PulsCronologia.UseVisualStyleBackColor = True
        '
        'PulsReset
        '
        Me.PulsReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsReset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsReset.Location = New System.Drawing.Point(674, 416)
        Me.PulsReset.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsReset.Name = "PulsReset"
        Me.PulsReset.Size = New System.Drawing.Size(44, 22)
        Me.PulsReset.TabIndex = 26
        Me.PulsReset.TabStop = False
        Me.PulsReset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.PulsReset, "Ritorna alla regione di piano" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impostata mediante il pulsante " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET")
        Me.PulsReset.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 2000
        Me.ToolTip1.ReshowDelay = 300
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'PulsCreaMiniatura
        '
        Me.PulsCreaMiniatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsCreaMiniatura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCreaMiniatura.Location = New System.Drawing.Point(678, 58)
        Me.PulsCreaMiniatura.Name = "PulsCreaMiniatura"
        Me.PulsCreaMiniatura.Size = New System.Drawing.Size(101, 23)
        Me.PulsCreaMiniatura.TabIndex = 3
        Me.PulsCreaMiniatura.TabStop = False
        Me.PulsCreaMiniatura.Text = "Crea Miniatura"
        Me.ToolTip1.SetToolTip(Me.PulsCreaMiniatura, "Crea una miniatura dell'attuale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "finestra grafica " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.PulsCreaMiniatura.UseVisualStyleBackColor = True
        '
        'PulsSet
        '
        Me.PulsSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsSet.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSet.Location = New System.Drawing.Point(720, 416)
        Me.PulsSet.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsSet.Name = "PulsSet"
        Me.PulsSet.Size = New System.Drawing.Size(32, 22)
        Me.PulsSet.TabIndex = 27
        Me.PulsSet.TabStop = False
        Me.PulsSet.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.PulsSet, "Imposta l'attuale regione di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "piano come regione a cui" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tornare col pulsante RESET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.PulsSet.UseVisualStyleBackColor = True
        '
        'PulsChiudiFinestre
        '
        Me.PulsChiudiFinestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsChiudiFinestre.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsChiudiFinestre.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PulsChiudiFinestre.Location = New System.Drawing.Point(679, 441)
        Me.PulsChiudiFinestre.Name = "PulsChiudiFinestre"
        Me.PulsChiudiFinestre.Size = New System.Drawing.Size(98, 23)
        Me.PulsChiudiFinestre.TabIndex = 29
        Me.PulsChiudiFinestre.TabStop = False
        Me.PulsChiudiFinestre.Text = "Chiudi finestre"
        Me.ToolTip1.SetToolTip(Me.PulsChiudiFinestre, "Chiude tutte le finestre aperte (oggetti," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cronologia, ecc.) eccetto le slider bar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dei parametri" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ")
        Me.PulsChiudiFinestre.UseVisualStyleBackColor = True
        '
        'PulsZoomMeno
        '
        Me.PulsZoomMeno.Image = CType(resources.GetObject("PulsZoomMeno.Image"), System.Drawing.Image)
        Me.PulsZoomMeno.Location = New System.Drawing.Point(29, 17)
        Me.PulsZoomMeno.Name = "PulsZoomMeno"
        Me.PulsZoomMeno.Size = New System.Drawing.Size(25, 23)
        Me.PulsZoomMeno.TabIndex = 24
        Me.PulsZoomMeno.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsZoomMeno, "Zoom (riduzione)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zoom veloce: tasto ""r""")
        Me.PulsZoomMeno.UseVisualStyleBackColor = True
        '
        'PulsZoomPiù
        '
        Me.PulsZoomPiù.Image = CType(resources.GetObject("PulsZoomPiù.Image"), System.Drawing.Image)
        Me.PulsZoomPiù.Location = New System.Drawing.Point(3, 17)
        Me.PulsZoomPiù.Name = "PulsZoomPiù"
        Me.PulsZoomPiù.Size = New System.Drawing.Size(25, 23)
        Me.PulsZoomPiù.TabIndex = 23
        Me.PulsZoomPiù.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsZoomPiù, "Zoom (ingrandimento)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zoom veloce: tasto ""i""")
        Me.PulsZoomPiù.UseVisualStyleBackColor = True
        '
        'PulsMappa
        '
        Me.PulsMappa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsMappa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsMappa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsMappa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsMappa.Location = New System.Drawing.Point(719, 527)
        Me.PulsMappa.Name = "PulsMappa"
        Me.PulsMappa.Size = New System.Drawing.Size(35, 23)
        Me.PulsMappa.TabIndex = 54
        Me.PulsMappa.TabStop = False
        Me.PulsMappa.Text = "sdd"
        Me.ToolTip1.SetToolTip(Me.PulsMappa, "Sistemi dinamici discreti")
        Me.PulsMappa.UseVisualStyleBackColor = True
        '
        'PulsEdo
        '
        Me.PulsEdo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsEdo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PulsEdo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsEdo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsEdo.Location = New System.Drawing.Point(683, 527)
        Me.PulsEdo.Name = "PulsEdo"
        Me.PulsEdo.Size = New System.Drawing.Size(35, 23)
        Me.PulsEdo.TabIndex = 53
        Me.PulsEdo.TabStop = False
        Me.PulsEdo.Text = "edo"
        Me.ToolTip1.SetToolTip(Me.PulsEdo, "Sistemi dinamici continui" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(equazioni differenziali e sistemi di eq. diff.)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.PulsEdo.UseVisualStyleBackColor = True
        '
        'PulsFPrimo
        '
        Me.PulsFPrimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsFPrimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsFPrimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsFPrimo.Image = CType(resources.GetObject("PulsFPrimo.Image"), System.Drawing.Image)
        Me.PulsFPrimo.Location = New System.Drawing.Point(613, 503)
        Me.PulsFPrimo.Name = "PulsFPrimo"
        Me.PulsFPrimo.Size = New System.Drawing.Size(22, 23)
        Me.PulsFPrimo.TabIndex = 42
        Me.PulsFPrimo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsFPrimo, "Traccia f'(x) se l'oggetto selezionato è una funzione f(x)")
        Me.PulsFPrimo.UseVisualStyleBackColor = True
        '
        'PulsFSecondo
        '
        Me.PulsFSecondo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsFSecondo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsFSecondo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsFSecondo.Image = CType(resources.GetObject("PulsFSecondo.Image"), System.Drawing.Image)
        Me.PulsFSecondo.Location = New System.Drawing.Point(636, 503)
        Me.PulsFSecondo.Name = "PulsFSecondo"
        Me.PulsFSecondo.Size = New System.Drawing.Size(24, 23)
        Me.PulsFSecondo.TabIndex = 43
        Me.PulsFSecondo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsFSecondo, "Traccia f''(x) se l'oggetto selezionato è una funzione f(x)")
        Me.PulsFSecondo.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuStrip16
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(650, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox3.Size = New System.Drawing.Size(19, 18)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 102
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Finestre aperte")
        '
        'ContextMenuStrip16
        '
        Me.ContextMenuStrip16.Name = "ContextMenuStrip16"
        Me.ContextMenuStrip16.Size = New System.Drawing.Size(61, 4)
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.ContextMenuStrip = Me.ContextMenuStrip16
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(631, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox4.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox4.TabIndex = 103
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Calcolatrice")
        '
        'PulsHome
        '
        Me.PulsHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsHome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsHome.Image = CType(resources.GetObject("PulsHome.Image"), System.Drawing.Image)
        Me.PulsHome.Location = New System.Drawing.Point(754, 416)
        Me.PulsHome.Margin = New System.Windows.Forms.Padding(0)
        Me.PulsHome.Name = "PulsHome"
        Me.PulsHome.Size = New System.Drawing.Size(24, 23)
        Me.PulsHome.TabIndex = 28
        Me.PulsHome.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsHome, "Torna alla regione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "predefinita di piano ")
        Me.PulsHome.UseVisualStyleBackColor = True
        '
        'PulsZoomCentrato
        '
        Me.PulsZoomCentrato.Image = CType(resources.GetObject("PulsZoomCentrato.Image"), System.Drawing.Image)
        Me.PulsZoomCentrato.Location = New System.Drawing.Point(55, 17)
        Me.PulsZoomCentrato.Name = "PulsZoomCentrato"
        Me.PulsZoomCentrato.Size = New System.Drawing.Size(25, 23)
        Me.PulsZoomCentrato.TabIndex = 25
        Me.PulsZoomCentrato.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsZoomCentrato, "Zoom centrato in un " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dato punto (x₀, y₀)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.PulsZoomCentrato.UseVisualStyleBackColor = True
        '
        'PulsTabula
        '
        Me.PulsTabula.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsTabula.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsTabula.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTabula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTabula.Image = CType(resources.GetObject("PulsTabula.Image"), System.Drawing.Image)
        Me.PulsTabula.Location = New System.Drawing.Point(661, 503)
        Me.PulsTabula.Name = "PulsTabula"
        Me.PulsTabula.Size = New System.Drawing.Size(32, 23)
        Me.PulsTabula.TabIndex = 44
        Me.PulsTabula.TabStop = False
        Me.PulsTabula.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.PulsTabula, "Tutte le tabelle")
        Me.PulsTabula.UseVisualStyleBackColor = True
        '
        'PulsOperatoreDiff
        '
        Me.PulsOperatoreDiff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsOperatoreDiff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsOperatoreDiff.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsOperatoreDiff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsOperatoreDiff.Image = CType(resources.GetObject("PulsOperatoreDiff.Image"), System.Drawing.Image)
        Me.PulsOperatoreDiff.Location = New System.Drawing.Point(694, 503)
        Me.PulsOperatoreDiff.Name = "PulsOperatoreDiff"
        Me.PulsOperatoreDiff.Size = New System.Drawing.Size(35, 23)
        Me.PulsOperatoreDiff.TabIndex = 45
        Me.PulsOperatoreDiff.TabStop = False
        Me.PulsOperatoreDiff.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.PulsOperatoreDiff, "Operatori differenziali")
        Me.PulsOperatoreDiff.UseVisualStyleBackColor = True
        '
        'PulsTrasformazione
        '
        Me.PulsTrasformazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsTrasformazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsTrasformazione.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTrasformazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsTrasformazione.Image = CType(resources.GetObject("PulsTrasformazione.Image"), System.Drawing.Image)
        Me.PulsTrasformazione.Location = New System.Drawing.Point(730, 503)
        Me.PulsTrasformazione.Name = "PulsTrasformazione"
        Me.PulsTrasformazione.Size = New System.Drawing.Size(38, 23)
        Me.PulsTrasformazione.TabIndex = 46
        Me.PulsTrasformazione.TabStop = False
        Me.PulsTrasformazione.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.PulsTrasformazione, "Trasformazione affine di un insieme di punti")
        Me.PulsTrasformazione.UseVisualStyleBackColor = True
        '
        'PulsIntegraleIndef
        '
        Me.PulsIntegraleIndef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsIntegraleIndef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsIntegraleIndef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsIntegraleIndef.Image = CType(resources.GetObject("PulsIntegraleIndef.Image"), System.Drawing.Image)
        Me.PulsIntegraleIndef.Location = New System.Drawing.Point(592, 527)
        Me.PulsIntegraleIndef.Name = "PulsIntegraleIndef"
        Me.PulsIntegraleIndef.Size = New System.Drawing.Size(19, 23)
        Me.PulsIntegraleIndef.TabIndex = 49
        Me.PulsIntegraleIndef.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsIntegraleIndef, "Integrale indefinito")
        Me.PulsIntegraleIndef.UseVisualStyleBackColor = True
        '
        'PulsIntegrale
        '
        Me.PulsIntegrale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsIntegrale.BackgroundImage = CType(resources.GetObject("PulsIntegrale.BackgroundImage"), System.Drawing.Image)
        Me.PulsIntegrale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PulsIntegrale.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsIntegrale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsIntegrale.Location = New System.Drawing.Point(612, 527)
        Me.PulsIntegrale.Name = "PulsIntegrale"
        Me.PulsIntegrale.Size = New System.Drawing.Size(24, 23)
        Me.PulsIntegrale.TabIndex = 50
        Me.PulsIntegrale.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsIntegrale, "Integrale definito")
        Me.PulsIntegrale.UseVisualStyleBackColor = True
        '
        'PulsIntDoppio
        '
        Me.PulsIntDoppio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsIntDoppio.BackgroundImage = CType(resources.GetObject("PulsIntDoppio.BackgroundImage"), System.Drawing.Image)
        Me.PulsIntDoppio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PulsIntDoppio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsIntDoppio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsIntDoppio.Location = New System.Drawing.Point(637, 527)
        Me.PulsIntDoppio.Name = "PulsIntDoppio"
        Me.PulsIntDoppio.Size = New System.Drawing.Size(22, 23)
        Me.PulsIntDoppio.TabIndex = 51
        Me.PulsIntDoppio.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsIntDoppio, "Integrali doppi")
        Me.PulsIntDoppio.UseVisualStyleBackColor = True
        '
        'PulsIntCurv
        '
        Me.PulsIntCurv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsIntCurv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PulsIntCurv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsIntCurv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsIntCurv.Image = CType(resources.GetObject("PulsIntCurv.Image"), System.Drawing.Image)
        Me.PulsIntCurv.Location = New System.Drawing.Point(660, 527)
        Me.PulsIntCurv.Name = "PulsIntCurv"
        Me.PulsIntCurv.Size = New System.Drawing.Size(22, 23)
        Me.PulsIntCurv.TabIndex = 52
        Me.PulsIntCurv.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PulsIntCurv, "Integrali curvilinei")
        Me.PulsIntCurv.UseVisualStyleBackColor = True
        '
        'PulsMax
        '
        Me.PulsMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsMax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsMax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsMax.Location = New System.Drawing.Point(574, 503)
        Me.PulsMax.Name = "PulsMax"
        Me.PulsMax.Size = New System.Drawing.Size(38, 23)
        Me.PulsMax.TabIndex = 41
        Me.PulsMax.TabStop = False
        Me.PulsMax.Text = "max"
        Me.PulsMax.UseVisualStyleBackColor = True
        '
        'PulsVet
        '
        Me.PulsVet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsVet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PulsVet.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsVet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsVet.Image = CType(resources.GetObject("PulsVet.Image"), System.Drawing.Image)
        Me.PulsVet.Location = New System.Drawing.Point(702, 478)
        Me.PulsVet.Name = "PulsVet"
        Me.PulsVet.Size = New System.Drawing.Size(23, 24)
        Me.PulsVet.TabIndex = 38
        Me.PulsVet.TabStop = False
        Me.PulsVet.UseVisualStyleBackColor = True
        '
        'PulsSomma
        '
        Me.PulsSomma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsSomma.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSomma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsSomma.Image = CType(resources.GetObject("PulsSomma.Image"), System.Drawing.Image)
        Me.PulsSomma.Location = New System.Drawing.Point(571, 527)
        Me.PulsSomma.Name = "PulsSomma"
        Me.PulsSomma.Size = New System.Drawing.Size(20, 23)
        Me.PulsSomma.TabIndex = 48
        Me.PulsSomma.TabStop = False
        Me.PulsSomma.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PulsSomma.UseVisualStyleBackColor = True
        '
        'PulsEquazione
        '
        Me.PulsEquazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsEquazione.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PulsEquazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsEquazione.Image = CType(resources.GetObject("PulsEquazione.Image"), System.Drawing.Image)
        Me.PulsEquazione.Location = New System.Drawing.Point(552, 503)
        Me.PulsEquazione.Name = "PulsEquazione"
        Me.PulsEquazione.Size = New System.Drawing.Size(21, 23)
        Me.PulsEquazione.TabIndex = 40
        Me.PulsEquazione.TabStop = False
        Me.PulsEquazione.UseVisualStyleBackColor = True
        '
        'PulsRetta
        '
        Me.PulsRetta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsRetta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsRetta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsRetta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsRetta.Image = CType(resources.GetObject("PulsRetta.Image"), System.Drawing.Image)
        Me.PulsRetta.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PulsRetta.Location = New System.Drawing.Point(571, 478)
        Me.PulsRetta.Name = "PulsRetta"
        Me.PulsRetta.Size = New System.Drawing.Size(25, 24)
        Me.PulsRetta.TabIndex = 33
        Me.PulsRetta.TabStop = False
        Me.PulsRetta.UseVisualStyleBackColor = True
        '
        'PulsCirconferenza
        '
        Me.PulsCirconferenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsCirconferenza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsCirconferenza.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCirconferenza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCirconferenza.Image = CType(resources.GetObject("PulsCirconferenza.Image"), System.Drawing.Image)
        Me.PulsCirconferenza.Location = New System.Drawing.Point(597, 478)
        Me.PulsCirconferenza.Name = "PulsCirconferenza"
        Me.PulsCirconferenza.Size = New System.Drawing.Size(25, 24)
        Me.PulsCirconferenza.TabIndex = 34
        Me.PulsCirconferenza.TabStop = False
        Me.PulsCirconferenza.UseVisualStyleBackColor = True
        '
        'PulsPunto
        '
        Me.PulsPunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsPunto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsPunto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPunto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsPunto.Image = CType(resources.GetObject("PulsPunto.Image"), System.Drawing.Image)
        Me.PulsPunto.Location = New System.Drawing.Point(547, 478)
        Me.PulsPunto.Name = "PulsPunto"
        Me.PulsPunto.Size = New System.Drawing.Size(23, 24)
        Me.PulsPunto.TabIndex = 32
        Me.PulsPunto.TabStop = False
        Me.PulsPunto.UseVisualStyleBackColor = True
        '
        'PulsPoligono
        '
        Me.PulsPoligono.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsPoligono.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsPoligono.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPoligono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsPoligono.Image = CType(resources.GetObject("PulsPoligono.Image"), System.Drawing.Image)
        Me.PulsPoligono.Location = New System.Drawing.Point(623, 478)
        Me.PulsPoligono.Name = "PulsPoligono"
        Me.PulsPoligono.Size = New System.Drawing.Size(25, 24)
        Me.PulsPoligono.TabIndex = 35
        Me.PulsPoligono.TabStop = False
        Me.PulsPoligono.UseVisualStyleBackColor = True
        '
        'PulsDispersione
        '
        Me.PulsDispersione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsDispersione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsDispersione.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDispersione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsDispersione.Image = CType(resources.GetObject("PulsDispersione.Image"), System.Drawing.Image)
        Me.PulsDispersione.Location = New System.Drawing.Point(649, 478)
        Me.PulsDispersione.Name = "PulsDispersione"
        Me.PulsDispersione.Size = New System.Drawing.Size(26, 24)
        Me.PulsDispersione.TabIndex = 36
        Me.PulsDispersione.TabStop = False
        Me.PulsDispersione.UseVisualStyleBackColor = True
        '
        'PulsSemipiano
        '
        Me.PulsSemipiano.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsSemipiano.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsSemipiano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSemipiano.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsSemipiano.Image = CType(resources.GetObject("PulsSemipiano.Image"), System.Drawing.Image)
        Me.PulsSemipiano.Location = New System.Drawing.Point(676, 478)
        Me.PulsSemipiano.Name = "PulsSemipiano"
        Me.PulsSemipiano.Size = New System.Drawing.Size(25, 24)
        Me.PulsSemipiano.TabIndex = 37
        Me.PulsSemipiano.TabStop = False
        Me.PulsSemipiano.UseVisualStyleBackColor = True
        '
        'PulsSuccessione
        '
        Me.PulsSuccessione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsSuccessione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PulsSuccessione.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSuccessione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsSuccessione.Image = CType(resources.GetObject("PulsSuccessione.Image"), System.Drawing.Image)
        Me.PulsSuccessione.Location = New System.Drawing.Point(547, 527)
        Me.PulsSuccessione.Name = "PulsSuccessione"
        Me.PulsSuccessione.Size = New System.Drawing.Size(23, 23)
        Me.PulsSuccessione.TabIndex = 47
        Me.PulsSuccessione.TabStop = False
        Me.PulsSuccessione.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton5, Me.ToolStripSeparator32, Me.ToolStripDropDownButton1, Me.ToolStripSeparator8, Me.ToolStripDropDownButton3, Me.ToolStripSeparator7, Me.ToolStripDropDownButton4, Me.ToolStripSeparator9, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(13, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(415, 21)
        Me.ToolStrip1.TabIndex = 1
        '
        'ToolStripDropDownButton5
        '
        Me.ToolStripDropDownButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripMenuItem, Me.Nuovo1ToolStripMenuItem, Me.ToolStripSeparator33, Me.ApriToolStripMenuItem, Me.RecenteToolStripMenuItem, Me.ToolStripSeparator34, Me.SalvaToolStripMenuItem, Me.SalvaConNomeToolStripMenuItem, Me.ToolStripSeparator17, Me.SalvaImmagineToolStripMenuItem, Me.ToolStripSeparator35, Me.MiniatureToolStripMenuItem, Me.CronologiaToolStripMenuItem, Me.CancellaCronologiaToolStripMenuItem, Me.ToolStripSeparator36, Me.ImpostazioniToolStripMenuItem, Me.ToolStripSeparator38, Me.ChiudiFinestreToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.ToolStripDropDownButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripDropDownButton5.Image = CType(resources.GetObject("ToolStripDropDownButton5.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Size = New System.Drawing.Size(54, 18)
        Me.ToolStripDropDownButton5.Text = "File"
        '
        'NuovoToolStripMenuItem
        '
        Me.NuovoToolStripMenuItem.Image = CType(resources.GetObject("NuovoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuovoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.NuovoToolStripMenuItem.Name = "NuovoToolStripMenuItem"
        Me.NuovoToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.NuovoToolStripMenuItem.Text = "Nuovo"
        '
        'Nuovo1ToolStripMenuItem
        '
        Me.Nuovo1ToolStripMenuItem.Name = "Nuovo1ToolStripMenuItem"
        Me.Nuovo1ToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.Nuovo1ToolStripMenuItem.Text = "Nuovo (mantenendo le impostazioni del piano)"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(321, 6)
        '
        'ApriToolStripMenuItem
        '
        Me.ApriToolStripMenuItem.Image = CType(resources.GetObject("ApriToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApriToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ApriToolStripMenuItem.Name = "ApriToolStripMenuItem"
        Me.ApriToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.ApriToolStripMenuItem.Text = "Apri"
        '
        'RecenteToolStripMenuItem
        '
        Me.RecenteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CancellaRecentiToolStripMenuItem, Me.ToolStripSeparator21, Me.Recente1MenuItem, Me.Recente2MenuItem, Me.Recente3MenuItem, Me.Recente4MenuItem, Me.Recente5MenuItem, Me.Recente6MenuItem, Me.Recente7MenuItem, Me.Recente8MenuItem})
        Me.RecenteToolStripMenuItem.Name = "RecenteToolStripMenuItem"
        Me.RecenteToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.RecenteToolStripMenuItem.Text = "Apri recente"
        '
        'CancellaRecentiToolStripMenuItem
        '
        Me.CancellaRecentiToolStripMenuItem.Image = CType(resources.GetObject("CancellaRecentiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CancellaRecentiToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.CancellaRecentiToolStripMenuItem.Name = "CancellaRecentiToolStripMenuItem"
        Me.CancellaRecentiToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CancellaRecentiToolStripMenuItem.Text = "Cancella lista file recenti"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(198, 6)
        '
        'Recente1MenuItem
        '
        Me.Recente1MenuItem.Name = "Recente1MenuItem"
        Me.Recente1MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente1MenuItem.Text = "(vuoto)"
        '
        'Recente2MenuItem
        '
        Me.Recente2MenuItem.Name = "Recente2MenuItem"
        Me.Recente2MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente2MenuItem.Text = "(vuoto)"
        '
        'Recente3MenuItem
        '
        Me.Recente3MenuItem.Name = "Recente3MenuItem"
        Me.Recente3MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente3MenuItem.Text = "(vuoto)"
        '
        'Recente4MenuItem
        '
        Me.Recente4MenuItem.Name = "Recente4MenuItem"
        Me.Recente4MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente4MenuItem.Text = "(vuoto)"
        '
        'Recente5MenuItem
        '
        Me.Recente5MenuItem.Name = "Recente5MenuItem"
        Me.Recente5MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente5MenuItem.Text = "(vuoto)"
        '
        'Recente6MenuItem
        '
        Me.Recente6MenuItem.Name = "Recente6MenuItem"
        Me.Recente6MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente6MenuItem.Text = "(vuoto)"
        '
        'Recente7MenuItem
        '
        Me.Recente7MenuItem.Name = "Recente7MenuItem"
        Me.Recente7MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente7MenuItem.Text = "(vuoto)"
        '
        'Recente8MenuItem
        '
        Me.Recente8MenuItem.Name = "Recente8MenuItem"
        Me.Recente8MenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Recente8MenuItem.Text = "(vuoto)"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(321, 6)
        '
        'SalvaToolStripMenuItem
        '
        Me.SalvaToolStripMenuItem.Image = CType(resources.GetObject("SalvaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalvaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaToolStripMenuItem.Name = "SalvaToolStripMenuItem"
        Me.SalvaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.SalvaToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.SalvaToolStripMenuItem.Text = "Salva                           "
        '
        'SalvaConNomeToolStripMenuItem
        '
        Me.SalvaConNomeToolStripMenuItem.Image = CType(resources.GetObject("SalvaConNomeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalvaConNomeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaConNomeToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SalvaConNomeToolStripMenuItem.Name = "SalvaConNomeToolStripMenuItem"
        Me.SalvaConNomeToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.SalvaConNomeToolStripMenuItem.Text = "Salva con nome"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(321, 6)
        '
        'SalvaImmagineToolStripMenuItem
        '
        Me.SalvaImmagineToolStripMenuItem.Name = "SalvaImmagineToolStripMenuItem"
        Me.SalvaImmagineToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.SalvaImmagineToolStripMenuItem.Text = "Salva immagine"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.AutoSize = False
        Me.ToolStripSeparator35.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator35.ForeColor = System.Drawing.Color.DarkGray
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(321, 6)
        '
        'MiniatureToolStripMenuItem
        '
        Me.MiniatureToolStripMenuItem.Name = "MiniatureToolStripMenuItem"
        Me.MiniatureToolStripMenuItem.ShortcutKeyDisplayString = "F2"
        Me.MiniatureToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MiniatureToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.MiniatureToolStripMenuItem.Text = "Apri miniature"
        '
        'CronologiaToolStripMenuItem
        '
        Me.CronologiaToolStripMenuItem.Image = CType(resources.GetObject("CronologiaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CronologiaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.CronologiaToolStripMenuItem.Name = "CronologiaToolStripMenuItem"
        Me.CronologiaToolStripMenuItem.ShortcutKeyDisplayString = "F3"
        Me.CronologiaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.CronologiaToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.CronologiaToolStripMenuItem.Text = "Apri cronologia"
        '
        'CancellaCronologiaToolStripMenuItem
        '
        Me.CancellaCronologiaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.CancellaCronologiaToolStripMenuItem.Name = "CancellaCronologiaToolStripMenuItem"
        Me.CancellaCronologiaToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.CancellaCronologiaToolStripMenuItem.Text = "Cancella cronologia"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(321, 6)
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.Image = CType(resources.GetObject("ImpostazioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostazioniToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostazioniToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        Me.ImpostazioniToolStripMenuItem.ShortcutKeyDisplayString = "F4"
        Me.ImpostazioniToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ImpostazioniToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.ImpostazioniToolStripMenuItem.Text = "Impostazioni"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(321, 6)
        '
        'ChiudiFinestreToolStripMenuItem
        '
        Me.ChiudiFinestreToolStripMenuItem.Image = CType(resources.GetObject("ChiudiFinestreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChiudiFinestreToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ChiudiFinestreToolStripMenuItem.Name = "ChiudiFinestreToolStripMenuItem"
        Me.ChiudiFinestreToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.ChiudiFinestreToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.ChiudiFinestreToolStripMenuItem.Text = "Chiudi tutte le finestre"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 21)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PuntoToolStripMenuItem, Me.ToolStripSeparator18, Me.IntornoToolStripMenuItem, Me.ToolStripSeparator2, Me.SegmentoToolStripMenuItem, Me.VettoreToolStripMenuItem, Me.RettaToolStripMenuItem, Me.ToolStripSeparator3, Me.PoligonoToolStripMenuItem, Me.SemipianoMenuItem, Me.ToolStripSeparator6, Me.CirconferenzaToolStripMenuItem, Me.EllisseToolStripMenuItem, Me.ParabolaToolStripMenuItem, Me.IperboleToolStripMenuItem, Me.ConicaToolStripMenuItem, Me.ToolStripSeparator4, Me.GraficoDiFunzioneToolStripMenuItem, Me.GraficoSuccessioneToolStripMenuItem, Me.LuogoToolStripMenuItem, Me.ToolStripSeparator22, Me.CurvaParametricaToolStripMenuItem, Me.CurvaPolareToolStripMenuItem, Me.ToolStripSeparator26, Me.GraficoDispersioneToolStripMenuItem, Me.InterpolaToolStripMenuItem, Me.SplineToolStripMenuItem, Me.CurvaRegresToolStripMenuItem, Me.ToolStripSeparator5, Me.SommeParzialiToolStripMenuItem, Me.ToolStripSeparator19, Me.CampoVettorialeToolStripMenuItem, Me.CurvaIntegraleToolStripMenuItem, Me.ToolStripSeparator11, Me.PlurirettangoloToolStripMenuItem, Me.ToolStripSeparator24, Me.OrbitaDiscreta1DToolStripMenuItem, Me.DiagrammaDelleOrbiteToolStripMenuItem, Me.DiagrammaDelleOrbiteX0ToolStripMenuItem, Me.ToolStripSeparator23, Me.OrbitaDiscreta2DToolStripMenuItem, Me.BacinoToolStripMenuItem, Me.EscapingSetToolStripMenuItem, Me.JuliaToolStripMenuItem, Me.ToolStripSeparator53, Me.TrasformazioneToolStripMenuItem, Me.ToolStripSeparator28, Me.ToolStripSeparator29, Me.OggettiTestoToolStripMenuItem})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ToolStripDropDownButton1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(110, 19)
        Me.ToolStripDropDownButton1.Text = "Oggetti grafici"
        '
        'PuntoToolStripMenuItem
        '
        Me.PuntoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PuntoxyToolStripMenuItem, Me.ToolStripSeparator39, Me.PuntoIntersezioneToolStripMenuItem, Me.IntersezCirconfToolStripMenuItem, Me.ToolStripSeparator40, Me.PuntoDiMinimoToolStripMenuItem, Me.PuntoDiMassimoToolStripMenuItem})
        Me.PuntoToolStripMenuItem.Name = "PuntoToolStripMenuItem"
        Me.PuntoToolStripMenuItem.ShowShortcutKeys = False
        Me.PuntoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.PuntoToolStripMenuItem.Text = "Punto"
        '
        'PuntoxyToolStripMenuItem
        '
        Me.PuntoxyToolStripMenuItem.Name = "PuntoxyToolStripMenuItem"
        Me.PuntoxyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PuntoxyToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.PuntoxyToolStripMenuItem.Text = "Punto (x, y)                                              "
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(392, 6)
        '
        'PuntoIntersezioneToolStripMenuItem
        '
        Me.PuntoIntersezioneToolStripMenuItem.Name = "PuntoIntersezioneToolStripMenuItem"
        Me.PuntoIntersezioneToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.PuntoIntersezioneToolStripMenuItem.Text = "Punto di intersezione di due grafici"
        '
        'IntersezCirconfToolStripMenuItem
        '
        Me.IntersezCirconfToolStripMenuItem.Name = "IntersezCirconfToolStripMenuItem"
        Me.IntersezCirconfToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.IntersezCirconfToolStripMenuItem.Text = "Intersezione circonferenza-grafico di funzione"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(392, 6)
        '
        'PuntoDiMinimoToolStripMenuItem
        '
        Me.PuntoDiMinimoToolStripMenuItem.Name = "PuntoDiMinimoToolStripMenuItem"
        Me.PuntoDiMinimoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.PuntoDiMinimoToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.PuntoDiMinimoToolStripMenuItem.Text = "Punto di minimo relativo                                             "
        '
        'PuntoDiMassimoToolStripMenuItem
        '
        Me.PuntoDiMassimoToolStripMenuItem.Name = "PuntoDiMassimoToolStripMenuItem"
        Me.PuntoDiMassimoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.PuntoDiMassimoToolStripMenuItem.Size = New System.Drawing.Size(395, 22)
        Me.PuntoDiMassimoToolStripMenuItem.Text = "Punto di massimo relativo"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(456, 6)
        '
        'IntornoToolStripMenuItem
        '
        Me.IntornoToolStripMenuItem.Name = "IntornoToolStripMenuItem"
        Me.IntornoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.IntornoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.IntornoToolStripMenuItem.Text = "Intorno di un punto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(456, 6)
        '
        'SegmentoToolStripMenuItem
        '
        Me.SegmentoToolStripMenuItem.Name = "SegmentoToolStripMenuItem"
        Me.SegmentoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SegmentoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.SegmentoToolStripMenuItem.Text = "Segmento"
        '
        'VettoreToolStripMenuItem
        '
        Me.VettoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VetToolStripMenuItem, Me.ToolStripSeparator10, Me.VetproiezToolStripMenuItem, Me.VetQToolStripMenuItem})
        Me.VettoreToolStripMenuItem.Name = "VettoreToolStripMenuItem"
        Me.VettoreToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.VettoreToolStripMenuItem.Text = "Vettore"
        '
        'VetToolStripMenuItem
        '
        Me.VetToolStripMenuItem.Name = "VetToolStripMenuItem"
        Me.VetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.VetToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.VetToolStripMenuItem.Text = "Date le componenti e il punto di applicazione              "
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(402, 6)
        '
        'VetproiezToolStripMenuItem
        '
        Me.VetproiezToolStripMenuItem.Name = "VetproiezToolStripMenuItem"
        Me.VetproiezToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.VetproiezToolStripMenuItem.Text = "Vettore p proiezione del vettore u sul vettore v"
        '
        'VetQToolStripMenuItem
        '
        Me.VetQToolStripMenuItem.Name = "VetQToolStripMenuItem"
        Me.VetQToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.VetQToolStripMenuItem.Text = "Vettore q proiezione di u su una retta ortogonale a v"
        '
        'RettaToolStripMenuItem
        '
        Me.RettaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerticaleToolStripMenuItem, Me.RettamqToolStripMenuItem, Me.DiEquazioneAxbyc0ToolStripMenuItem, Me.PerDuePuntiToolStripMenuItem, Me.PendenzaToolStripMenuItem})
        Me.RettaToolStripMenuItem.Name = "RettaToolStripMenuItem"
        Me.RettaToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.RettaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.RettaToolStripMenuItem.Text = "Retta"
        '
        'VerticaleToolStripMenuItem
        '
        Me.VerticaleToolStripMenuItem.Name = "VerticaleToolStripMenuItem"
        Me.VerticaleToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.VerticaleToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.VerticaleToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.VerticaleToolStripMenuItem.Text = "Verticale"
        '
        'RettamqToolStripMenuItem
        '
        Me.RettamqToolStripMenuItem.Name = "RettamqToolStripMenuItem"
        Me.RettamqToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RettamqToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.RettamqToolStripMenuItem.Text = "Di equazione y = mx + q                                                 "
        '
        'DiEquazioneAxbyc0ToolStripMenuItem
        '
        Me.DiEquazioneAxbyc0ToolStripMenuItem.Name = "DiEquazioneAxbyc0ToolStripMenuItem"
        Me.DiEquazioneAxbyc0ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.DiEquazioneAxbyc0ToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.DiEquazioneAxbyc0ToolStripMenuItem.Text = "Di equazione ax + by + c = 0"
        '
        'PerDuePuntiToolStripMenuItem
        '
        Me.PerDuePuntiToolStripMenuItem.Name = "PerDuePuntiToolStripMenuItem"
        Me.PerDuePuntiToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.PerDuePuntiToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.PerDuePuntiToolStripMenuItem.Text = "Per due punti"
        '
        'PendenzaToolStripMenuItem
        '
        Me.PendenzaToolStripMenuItem.Name = "PendenzaToolStripMenuItem"
        Me.PendenzaToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.PendenzaToolStripMenuItem.Text = "Di data pendenza, passante per un punto"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(456, 6)
        '
        'PoligonoToolStripMenuItem
        '
        Me.PoligonoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TriangoloToolStripMenuItem, Me.QuadToolStripMenuItem, Me.PoliRegToolStripMenuItem})
        Me.PoligonoToolStripMenuItem.Name = "PoligonoToolStripMenuItem"
        Me.PoligonoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.PoligonoToolStripMenuItem.Text = "Poligono"
        '
        'TriangoloToolStripMenuItem
        '
        Me.TriangoloToolStripMenuItem.Name = "TriangoloToolStripMenuItem"
        Me.TriangoloToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TriangoloToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.TriangoloToolStripMenuItem.Text = "Triangolo                      "
        '
        'QuadToolStripMenuItem
        '
        Me.QuadToolStripMenuItem.Name = "QuadToolStripMenuItem"
        Me.QuadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuadToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.QuadToolStripMenuItem.Text = "Quadrilatero"
        '
        'PoliRegToolStripMenuItem
        '
        Me.PoliRegToolStripMenuItem.Name = "PoliRegToolStripMenuItem"
        Me.PoliRegToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PoliRegToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.PoliRegToolStripMenuItem.Text = "Poligono regolare"
        '
        'SemipianoMenuItem
        '
        Me.SemipianoMenuItem.Name = "SemipianoMenuItem"
        Me.SemipianoMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.SemipianoMenuItem.Text = "Semipiano"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(456, 6)
        '
        'CirconferenzaToolStripMenuItem
        '
        Me.CirconferenzaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatoIlCentroEIlRaggioToolStripMenuItem, Me.CentroPuntoToolStripMenuItem, Me.PerTrePuntiToolStripMenuItem, Me.DataLequazioneToolStripMenuItem})
        Me.CirconferenzaToolStripMenuItem.Name = "CirconferenzaToolStripMenuItem"
        Me.CirconferenzaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CirconferenzaToolStripMenuItem.Text = "Circonferenza"
        '
        'DatoIlCentroEIlRaggioToolStripMenuItem
        '
        Me.DatoIlCentroEIlRaggioToolStripMenuItem.Name = "DatoIlCentroEIlRaggioToolStripMenuItem"
        Me.DatoIlCentroEIlRaggioToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.DatoIlCentroEIlRaggioToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.DatoIlCentroEIlRaggioToolStripMenuItem.Text = "Dato il centro e il raggio                                        "
        '
        'CentroPuntoToolStripMenuItem
        '
        Me.CentroPuntoToolStripMenuItem.Name = "CentroPuntoToolStripMenuItem"
        Me.CentroPuntoToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.CentroPuntoToolStripMenuItem.Text = "Dato il centro, passante per un punto"
        '
        'PerTrePuntiToolStripMenuItem
        '
        Me.PerTrePuntiToolStripMenuItem.Name = "PerTrePuntiToolStripMenuItem"
        Me.PerTrePuntiToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.PerTrePuntiToolStripMenuItem.Text = "Per tre punti"
        '
        'DataLequazioneToolStripMenuItem
        '
        Me.DataLequazioneToolStripMenuItem.Name = "DataLequazioneToolStripMenuItem"
        Me.DataLequazioneToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.DataLequazioneToolStripMenuItem.Text = "Di equazione x^2 + y^2 + ax + by + c = 0"
        '
        'EllisseToolStripMenuItem
        '
        Me.EllisseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ellisse1ToolStripMenuItem, Me.Ellisse2ToolStripMenuItem, Me.Ellisse3ToolStripMenuItem})
        Me.EllisseToolStripMenuItem.Name = "EllisseToolStripMenuItem"
        Me.EllisseToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.EllisseToolStripMenuItem.Text = "Ellisse"
        '
        'Ellisse1ToolStripMenuItem
        '
        Me.Ellisse1ToolStripMenuItem.Name = "Ellisse1ToolStripMenuItem"
        Me.Ellisse1ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.Ellisse1ToolStripMenuItem.Size = New System.Drawing.Size(320, 22)
        Me.Ellisse1ToolStripMenuItem.Text = "Di equazione x²/a² + y²/b² = 1              "
        '
        'Ellisse2ToolStripMenuItem
        '
        Me.Ellisse2ToolStripMenuItem.Name = "Ellisse2ToolStripMenuItem"
        Me.Ellisse2ToolStripMenuItem.Size = New System.Drawing.Size(320, 22)
        Me.Ellisse2ToolStripMenuItem.Text = "Di equazione Ax²+Bxy+Cy²+Dx+Ey+F = 0"
        '
        'Ellisse3ToolStripMenuItem
        '
        Me.Ellisse3ToolStripMenuItem.Name = "Ellisse3ToolStripMenuItem"
        Me.Ellisse3ToolStripMenuItem.Size = New System.Drawing.Size(320, 22)
        Me.Ellisse3ToolStripMenuItem.Text = "Dati centro, semiassi, angolo di rotazione"
        '
        'ParabolaToolStripMenuItem
        '
        Me.ParabolaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Parabola1ToolStripMenuItem, Me.Parabola2ToolStripMenuItem, Me.PerTrePuntiToolStripMenuItem1})
        Me.ParabolaToolStripMenuItem.Name = "ParabolaToolStripMenuItem"
        Me.ParabolaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.ParabolaToolStripMenuItem.Text = "Parabola"
        '
        'Parabola1ToolStripMenuItem
        '
        Me.Parabola1ToolStripMenuItem.Name = "Parabola1ToolStripMenuItem"
        Me.Parabola1ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Parabola1ToolStripMenuItem.Size = New System.Drawing.Size(364, 22)
        Me.Parabola1ToolStripMenuItem.Text = "Di equazione y = ax² + bx + c                    "
        '
        'Parabola2ToolStripMenuItem
        '
        Me.Parabola2ToolStripMenuItem.Name = "Parabola2ToolStripMenuItem"
        Me.Parabola2ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Parabola2ToolStripMenuItem.Size = New System.Drawing.Size(364, 22)
        Me.Parabola2ToolStripMenuItem.Text = "Di equazione x = ay² + by + c"
        '
        'PerTrePuntiToolStripMenuItem1
        '
        Me.PerTrePuntiToolStripMenuItem1.Name = "PerTrePuntiToolStripMenuItem1"
        Me.PerTrePuntiToolStripMenuItem1.Size = New System.Drawing.Size(364, 22)
        Me.PerTrePuntiToolStripMenuItem1.Text = "Di equazione y=ax²+bx+c per tre punti"
        '
        'IperboleToolStripMenuItem
        '
        Me.IperboleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Iperbole1ToolStripMenuItem, Me.Iperbole2ToolStripMenuItem})
        Me.IperboleToolStripMenuItem.Name = "IperboleToolStripMenuItem"
        Me.IperboleToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.IperboleToolStripMenuItem.Text = "Iperbole"
        '
        'Iperbole1ToolStripMenuItem
        '
        Me.Iperbole1ToolStripMenuItem.Name = "Iperbole1ToolStripMenuItem"
        Me.Iperbole1ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.Iperbole1ToolStripMenuItem.Size = New System.Drawing.Size(339, 22)
        Me.Iperbole1ToolStripMenuItem.Text = "Di equazione x^2/a^2 - y^2/b^2 = 1         "
        '
        'Iperbole2ToolStripMenuItem
        '
        Me.Iperbole2ToolStripMenuItem.Name = "Iperbole2ToolStripMenuItem"
        Me.Iperbole2ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.Iperbole2ToolStripMenuItem.Size = New System.Drawing.Size(339, 22)
        Me.Iperbole2ToolStripMenuItem.Text = "Di equazione x^2/a^2 - y^2/b^2 = -1"
        '
        'ConicaToolStripMenuItem
        '
        Me.ConicaToolStripMenuItem.Name = "ConicaToolStripMenuItem"
        Me.ConicaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.ConicaToolStripMenuItem.Text = "Conica per 5 punti"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(456, 6)
        '
        'GraficoDiFunzioneToolStripMenuItem
        '
        Me.GraficoDiFunzioneToolStripMenuItem.Name = "GraficoDiFunzioneToolStripMenuItem"
        Me.GraficoDiFunzioneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.GraficoDiFunzioneToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.GraficoDiFunzioneToolStripMenuItem.Text = "Grafico di funzione y = f(x)"
        '
        'GraficoSuccessioneToolStripMenuItem
        '
        Me.GraficoSuccessioneToolStripMenuItem.Name = "GraficoSuccessioneToolStripMenuItem"
        Me.GraficoSuccessioneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.GraficoSuccessioneToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.GraficoSuccessioneToolStripMenuItem.Text = "Grafico di successione y = f(n)"
        '
        'LuogoToolStripMenuItem
        '
        Me.LuogoToolStripMenuItem.Name = "LuogoToolStripMenuItem"
        Me.LuogoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.LuogoToolStripMenuItem.Text = "Luogo di punti"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(456, 6)
        '
        'CurvaParametricaToolStripMenuItem
        '
        Me.CurvaParametricaToolStripMenuItem.Name = "CurvaParametricaToolStripMenuItem"
        Me.CurvaParametricaToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.CurvaParametricaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CurvaParametricaToolStripMenuItem.Text = "Curva parametrica x = x(t), y = y(t)"
        '
        'CurvaPolareToolStripMenuItem
        '
        Me.CurvaPolareToolStripMenuItem.Name = "CurvaPolareToolStripMenuItem"
        Me.CurvaPolareToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CurvaPolareToolStripMenuItem.Text = "Curva in forma polare"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(456, 6)
        '
        'GraficoDispersioneToolStripMenuItem
        '
        Me.GraficoDispersioneToolStripMenuItem.Name = "GraficoDispersioneToolStripMenuItem"
        Me.GraficoDispersioneToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.GraficoDispersioneToolStripMenuItem.Text = "Grafico a dispersione"
        '
        'InterpolaToolStripMenuItem
        '
        Me.InterpolaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Interpola1ToolStripMenuItem, Me.Interpola2ToolStripMenuItem})
        Me.InterpolaToolStripMenuItem.Name = "InterpolaToolStripMenuItem"
        Me.InterpolaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.InterpolaToolStripMenuItem.Text = "Polinomio interpolante"
        '
        'Interpola1ToolStripMenuItem
        '
        Me.Interpola1ToolStripMenuItem.Name = "Interpola1ToolStripMenuItem"
        Me.Interpola1ToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.Interpola1ToolStripMenuItem.Text = "Polinomio interpolante punti"
        '
        'Interpola2ToolStripMenuItem
        '
        Me.Interpola2ToolStripMenuItem.Name = "Interpola2ToolStripMenuItem"
        Me.Interpola2ToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.Interpola2ToolStripMenuItem.Text = "Polinomio interpolante una funzione"
        '
        'SplineToolStripMenuItem
        '
        Me.SplineToolStripMenuItem.Name = "SplineToolStripMenuItem"
        Me.SplineToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.SplineToolStripMenuItem.Text = "Curva spline"
        '
        'CurvaRegresToolStripMenuItem
        '
        Me.CurvaRegresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RettaRegresToolStripMenuItem, Me.ParabolaRegresToolStripMenuItem, Me.CubicaRegresToolStripMenuItem, Me.RegresFPotToolStripMenuItem, Me.RegresEspToolStripMenuItem, Me.RegresLogToolStripMenuItem})
        Me.CurvaRegresToolStripMenuItem.Name = "CurvaRegresToolStripMenuItem"
        Me.CurvaRegresToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CurvaRegresToolStripMenuItem.Text = "Curva di regressione"
        '
        'RettaRegresToolStripMenuItem
        '
        Me.RettaRegresToolStripMenuItem.Name = "RettaRegresToolStripMenuItem"
        Me.RettaRegresToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.RettaRegresToolStripMenuItem.Text = "Retta di regressione y=mx+q"
        '
        'ParabolaRegresToolStripMenuItem
        '
        Me.ParabolaRegresToolStripMenuItem.Name = "ParabolaRegresToolStripMenuItem"
        Me.ParabolaRegresToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.ParabolaRegresToolStripMenuItem.Text = "Parabola di regressione y=ax^2+bx+c"
        '
        'CubicaRegresToolStripMenuItem
        '
        Me.CubicaRegresToolStripMenuItem.Name = "CubicaRegresToolStripMenuItem"
        Me.CubicaRegresToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.CubicaRegresToolStripMenuItem.Text = "Cubica di regressione y=ax^3+bx^2+cx+d"
        '
        'RegresFPotToolStripMenuItem
        '
        Me.RegresFPotToolStripMenuItem.Name = "RegresFPotToolStripMenuItem"
        Me.RegresFPotToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.RegresFPotToolStripMenuItem.Text = "Curva di regressione funzione potenza y=a*x^b"
        '
        'RegresEspToolStripMenuItem
        '
        Me.RegresEspToolStripMenuItem.Name = "RegresEspToolStripMenuItem"
        Me.RegresEspToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.RegresEspToolStripMenuItem.Text = "Curva di regressione esponenziale y=a*E^(bx)"
        '
        'RegresLogToolStripMenuItem
        '
        Me.RegresLogToolStripMenuItem.Name = "RegresLogToolStripMenuItem"
        Me.RegresLogToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.RegresLogToolStripMenuItem.Text = "Curva di regressione logaritmica y=a+b*ln(x)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(456, 6)
        '
        'SommeParzialiToolStripMenuItem
        '
        Me.SommeParzialiToolStripMenuItem.Name = "SommeParzialiToolStripMenuItem"
        Me.SommeParzialiToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SommeParzialiToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.SommeParzialiToolStripMenuItem.Text = "Grafico somme parziali"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(456, 6)
        '
        'CampoVettorialeToolStripMenuItem
        '
        Me.CampoVettorialeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CampoToolStripMenuItem, Me.Campo1ToolStripMenuItem, Me.ToolStripSeparator45})
        Me.CampoVettorialeToolStripMenuItem.Name = "CampoVettorialeToolStripMenuItem"
        Me.CampoVettorialeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CampoVettorialeToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CampoVettorialeToolStripMenuItem.Text = "Campo vettoriale"
        '
        'CampoToolStripMenuItem
        '
        Me.CampoToolStripMenuItem.Name = "CampoToolStripMenuItem"
        Me.CampoToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.CampoToolStripMenuItem.Text = "Campo vettoriale - Campo di direzioni"
        '
        'Campo1ToolStripMenuItem
        '
        Me.Campo1ToolStripMenuItem.Name = "Campo1ToolStripMenuItem"
        Me.Campo1ToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.Campo1ToolStripMenuItem.Text = "Campo vettoriale lungo una curva"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(273, 6)
        '
        'CurvaIntegraleToolStripMenuItem
        '
        Me.CurvaIntegraleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurvaIntegrale0ToolStripMenuItem, Me.CurvaIntegrale3ToolStripMenuItem, Me.CurvaIntegrale4ToolStripMenuItem, Me.CurvaIntegrale1ToolStripMenuItem, Me.CurvaIntegrale2ToolStripMenuItem, Me.BacinoEdoToolStripMenuItem})
        Me.CurvaIntegraleToolStripMenuItem.Name = "CurvaIntegraleToolStripMenuItem"
        Me.CurvaIntegraleToolStripMenuItem.ShowShortcutKeys = False
        Me.CurvaIntegraleToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.CurvaIntegraleToolStripMenuItem.Text = "Curva integrale"
        '
        'CurvaIntegrale0ToolStripMenuItem
        '
        Me.CurvaIntegrale0ToolStripMenuItem.Name = "CurvaIntegrale0ToolStripMenuItem"
        Me.CurvaIntegrale0ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.CurvaIntegrale0ToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CurvaIntegrale0ToolStripMenuItem.Text = "Primitiva della funzione f(x)"
        '
        'CurvaIntegrale3ToolStripMenuItem
        '
        Me.CurvaIntegrale3ToolStripMenuItem.Name = "CurvaIntegrale3ToolStripMenuItem"
        Me.CurvaIntegrale3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.CurvaIntegrale3ToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CurvaIntegrale3ToolStripMenuItem.Text = "Soluzione EDO primo ordine"
        '
        'CurvaIntegrale4ToolStripMenuItem
        '
        Me.CurvaIntegrale4ToolStripMenuItem.Name = "CurvaIntegrale4ToolStripMenuItem"
        Me.CurvaIntegrale4ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.CurvaIntegrale4ToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CurvaIntegrale4ToolStripMenuItem.Text = "Soluzione EDO secondo ordine"
        '
        'CurvaIntegrale1ToolStripMenuItem
        '
        Me.CurvaIntegrale1ToolStripMenuItem.Name = "CurvaIntegrale1ToolStripMenuItem"
        Me.CurvaIntegrale1ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.CurvaIntegrale1ToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CurvaIntegrale1ToolStripMenuItem.Text = "Soluzione sistema autonomo EDO"
        '
        'CurvaIntegrale2ToolStripMenuItem
        '
        Me.CurvaIntegrale2ToolStripMenuItem.Name = "CurvaIntegrale2ToolStripMenuItem"
        Me.CurvaIntegrale2ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.CurvaIntegrale2ToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CurvaIntegrale2ToolStripMenuItem.Text = "Soluzione sistema EDO       "
        '
        'BacinoEdoToolStripMenuItem
        '
        Me.BacinoEdoToolStripMenuItem.Name = "BacinoEdoToolStripMenuItem"
        Me.BacinoEdoToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.BacinoEdoToolStripMenuItem.Text = "Bacino attrazione punto di equilibrio sistema EDO"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(456, 6)
        '
        'PlurirettangoloToolStripMenuItem
        '
        Me.PlurirettangoloToolStripMenuItem.Name = "PlurirettangoloToolStripMenuItem"
        Me.PlurirettangoloToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.PlurirettangoloToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.PlurirettangoloToolStripMenuItem.Text = "Plurirettangolo"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(456, 6)
        '
        'OrbitaDiscreta1DToolStripMenuItem
        '
        Me.OrbitaDiscreta1DToolStripMenuItem.Name = "OrbitaDiscreta1DToolStripMenuItem"
        Me.OrbitaDiscreta1DToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OrbitaDiscreta1DToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.OrbitaDiscreta1DToolStripMenuItem.Text = "Orbita discreta 1D"
        '
        'DiagrammaDelleOrbiteToolStripMenuItem
        '
        Me.DiagrammaDelleOrbiteToolStripMenuItem.Name = "DiagrammaDelleOrbiteToolStripMenuItem"
        Me.DiagrammaDelleOrbiteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DiagrammaDelleOrbiteToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.DiagrammaDelleOrbiteToolStripMenuItem.Text = "Diagramma delle orbite (al variare di un parametro r)                   "
        '
        'DiagrammaDelleOrbiteX0ToolStripMenuItem
        '
        Me.DiagrammaDelleOrbiteX0ToolStripMenuItem.Name = "DiagrammaDelleOrbiteX0ToolStripMenuItem"
        Me.DiagrammaDelleOrbiteX0ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DiagrammaDelleOrbiteX0ToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.DiagrammaDelleOrbiteX0ToolStripMenuItem.Text = "Diagramma delle orbite (al variare del punto iniziale)"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(456, 6)
        '
        'OrbitaDiscreta2DToolStripMenuItem
        '
        Me.OrbitaDiscreta2DToolStripMenuItem.Name = "OrbitaDiscreta2DToolStripMenuItem"
        Me.OrbitaDiscreta2DToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OrbitaDiscreta2DToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.OrbitaDiscreta2DToolStripMenuItem.Text = "Orbita discreta 2D"
        '
        'BacinoToolStripMenuItem
        '
        Me.BacinoToolStripMenuItem.Name = "BacinoToolStripMenuItem"
        Me.BacinoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.BacinoToolStripMenuItem.Text = "Bacino d'attrazione"
        '
        'EscapingSetToolStripMenuItem
        '
        Me.EscapingSetToolStripMenuItem.Name = "EscapingSetToolStripMenuItem"
        Me.EscapingSetToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.EscapingSetToolStripMenuItem.Text = "Escaping set"
        '
        'JuliaToolStripMenuItem
        '
        Me.JuliaToolStripMenuItem.Name = "JuliaToolStripMenuItem"
        Me.JuliaToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.JuliaToolStripMenuItem.Text = "Filled Julia set"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(456, 6)
        '
        'TrasformazioneToolStripMenuItem
        '
        Me.TrasformazioneToolStripMenuItem.Name = "TrasformazioneToolStripMenuItem"
        Me.TrasformazioneToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.TrasformazioneToolStripMenuItem.Text = "Trasformazione affine di un insieme di punti"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(456, 6)
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(456, 6)
        '
        'OggettiTestoToolStripMenuItem
        '
        Me.OggettiTestoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestoToolStripMenuItem, Me.EspressioneToolStripMenuItem})
        Me.OggettiTestoToolStripMenuItem.Name = "OggettiTestoToolStripMenuItem"
        Me.OggettiTestoToolStripMenuItem.ShortcutKeyDisplayString = "ALT+T"
        Me.OggettiTestoToolStripMenuItem.Size = New System.Drawing.Size(459, 22)
        Me.OggettiTestoToolStripMenuItem.Text = "Oggetti testo"
        '
        'TestoToolStripMenuItem
        '
        Me.TestoToolStripMenuItem.Name = "TestoToolStripMenuItem"
        Me.TestoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TestoToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.TestoToolStripMenuItem.Text = "Testo"
        '
        'EspressioneToolStripMenuItem
        '
        Me.EspressioneToolStripMenuItem.Name = "EspressioneToolStripMenuItem"
        Me.EspressioneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EspressioneToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.EspressioneToolStripMenuItem.Text = "Espressione"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 21)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.AutoSize = False
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalcolatriceToolStripMenuItem, Me.ToolStripSeparator54, Me.TabulaFunzioneToolStripMenuItem, Me.TabulaDerivataToolStripMenuItem, Me.TabulaDerivataSecondaToolStripMenuItem, Me.ToolStripSeparator44, Me.TabellaCurvaParametricaToolStripMenuItem, Me.ToolStripSeparator12, Me.TabellaSommeParzialiToolStripMenuItem, Me.ToolStripSeparator20, Me.TabellaSommeRiemannToolStripMenuItem, Me.ToolStripSeparator27, Me.TabellaCurvaIntegrale1ToolStripMenuItem, Me.TabellaCurvaIntegrale2ToolStripMenuItem, Me.TabellaCurvaIntegraleToolStripMenuItem, Me.ToolStripSeparator25, Me.TabellaOrbita1DToolStripMenuItem, Me.TabellaOrbita2DToolStripMenuItem})
        Me.ToolStripDropDownButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripDropDownButton3.Text = "Tabelle"
        '
        'CalcolatriceToolStripMenuItem
        '
        Me.CalcolatriceToolStripMenuItem.Name = "CalcolatriceToolStripMenuItem"
        Me.CalcolatriceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CalcolatriceToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.CalcolatriceToolStripMenuItem.Text = "Calcolatrice"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(295, 6)
        '
        'TabulaFunzioneToolStripMenuItem
        '
        Me.TabulaFunzioneToolStripMenuItem.Name = "TabulaFunzioneToolStripMenuItem"
        Me.TabulaFunzioneToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.TabulaFunzioneToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabulaFunzioneToolStripMenuItem.Text = "Tabella x, f( x)                                     "
        '
        'TabulaDerivataToolStripMenuItem
        '
        Me.TabulaDerivataToolStripMenuItem.Name = "TabulaDerivataToolStripMenuItem"
        Me.TabulaDerivataToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.TabulaDerivataToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabulaDerivataToolStripMenuItem.Text = "Tabella x, f'( x)"
        '
        'TabulaDerivataSecondaToolStripMenuItem
        '
        Me.TabulaDerivataSecondaToolStripMenuItem.Name = "TabulaDerivataSecondaToolStripMenuItem"
        Me.TabulaDerivataSecondaToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabulaDerivataSecondaToolStripMenuItem.Text = "Tabella x, f""(x)"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(295, 6)
        '
        'TabellaCurvaParametricaToolStripMenuItem
        '
        Me.TabellaCurvaParametricaToolStripMenuItem.Name = "TabellaCurvaParametricaToolStripMenuItem"
        Me.TabellaCurvaParametricaToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaCurvaParametricaToolStripMenuItem.Text = "Tabella curva parametrica"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(295, 6)
        '
        'TabellaSommeParzialiToolStripMenuItem
        '
        Me.TabellaSommeParzialiToolStripMenuItem.Name = "TabellaSommeParzialiToolStripMenuItem"
        Me.TabellaSommeParzialiToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaSommeParzialiToolStripMenuItem.Text = "Tabella somme parziali"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(295, 6)
        '
        'TabellaSommeRiemannToolStripMenuItem
        '
        Me.TabellaSommeRiemannToolStripMenuItem.Name = "TabellaSommeRiemannToolStripMenuItem"
        Me.TabellaSommeRiemannToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaSommeRiemannToolStripMenuItem.Text = "Tabella somme di Riemann"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(295, 6)
        '
        'TabellaCurvaIntegrale1ToolStripMenuItem
        '
        Me.TabellaCurvaIntegrale1ToolStripMenuItem.Name = "TabellaCurvaIntegrale1ToolStripMenuItem"
        Me.TabellaCurvaIntegrale1ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaCurvaIntegrale1ToolStripMenuItem.Text = "Tabella curva integrale (EDO primo ord.)"
        '
        'TabellaCurvaIntegrale2ToolStripMenuItem
        '
        Me.TabellaCurvaIntegrale2ToolStripMenuItem.Name = "TabellaCurvaIntegrale2ToolStripMenuItem"
        Me.TabellaCurvaIntegrale2ToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaCurvaIntegrale2ToolStripMenuItem.Text = "Tabella curva integrale (EDO secondo ord.)"
        '
        'TabellaCurvaIntegraleToolStripMenuItem
        '
        Me.TabellaCurvaIntegraleToolStripMenuItem.Name = "TabellaCurvaIntegraleToolStripMenuItem"
        Me.TabellaCurvaIntegraleToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaCurvaIntegraleToolStripMenuItem.Text = "Tabella curva integrale (sistema EDO)"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(295, 6)
        '
        'TabellaOrbita1DToolStripMenuItem
        '
        Me.TabellaOrbita1DToolStripMenuItem.Name = "TabellaOrbita1DToolStripMenuItem"
        Me.TabellaOrbita1DToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaOrbita1DToolStripMenuItem.Text = "Tabella orbita discreta 1D"
        '
        'TabellaOrbita2DToolStripMenuItem
        '
        Me.TabellaOrbita2DToolStripMenuItem.Name = "TabellaOrbita2DToolStripMenuItem"
        Me.TabellaOrbita2DToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TabellaOrbita2DToolStripMenuItem.Text = "Tabella orbita discreta 2D"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 21)
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZeriDiUnaFunzioneToolStripMenuItem, Me.SistemaLinToolStripMenuItem, Me.SistemaEqToolStripMenuItem, Me.DistanzaToolStripMenuItem, Me.AngoloToolStripMenuItem, Me.ToolStripSeparator48, Me.IntegraleToolStripMenuItem, Me.IntegraleDoppioToolStripMenuItem, Me.IntegraleCurvilineoToolStripMenuItem, Me.IntegraleFormaDifferenzialeToolStripMenuItem, Me.IntegraleDiFlussoToolStripMenuItem, Me.IntegraleComplessoToolStripMenuItem, Me.ToolStripSeparator13, Me.FunzioneDefinitaDaUnIntegraleToolStripMenuItem, Me.ToolStripSeparator14, Me.PrimitivaDellaFunzioneFxToolStripMenuItem, Me.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem, Me.EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem, Me.SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem, Me.SistemaEquazioniDifferenzialiToolStripMenuItem, Me.BacinoEdo1ToolStripMenuItem, Me.ToolStripSeparator43, Me.AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem, Me.MatriceJacobianaToolStripMenuItem, Me.ToolStripSeparator55, Me.GradienteToolStripMenuItem, Me.DivergenzaToolStripMenuItem, Me.RotoreToolStripMenuItem})
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(76, 18)
        Me.ToolStripDropDownButton4.Text = "Calcolo"
        '
        'ZeriDiUnaFunzioneToolStripMenuItem
        '
        Me.ZeriDiUnaFunzioneToolStripMenuItem.Name = "ZeriDiUnaFunzioneToolStripMenuItem"
        Me.ZeriDiUnaFunzioneToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.ZeriDiUnaFunzioneToolStripMenuItem.Text = "Zeri di una funzione (soluzioni equazione)"
        '
        'SistemaLinToolStripMenuItem
        '
        Me.SistemaLinToolStripMenuItem.Name = "SistemaLinToolStripMenuItem"
        Me.SistemaLinToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SistemaLinToolStripMenuItem.Text = "Soluzioni sistema lineare"
        '
        'SistemaEqToolStripMenuItem
        '
        Me.SistemaEqToolStripMenuItem.Name = "SistemaEqToolStripMenuItem"
        Me.SistemaEqToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SistemaEqToolStripMenuItem.Text = "Soluzioni sistema {f(x,y)=0, g(x,y)=0}"
        '
        'DistanzaToolStripMenuItem
        '
        Me.DistanzaToolStripMenuItem.Name = "DistanzaToolStripMenuItem"
        Me.DistanzaToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.DistanzaToolStripMenuItem.Text = "Distanza tra due punti, modulo di un vettore"
        '
        'AngoloToolStripMenuItem
        '
        Me.AngoloToolStripMenuItem.Name = "AngoloToolStripMenuItem"
        Me.AngoloToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.AngoloToolStripMenuItem.Text = "Angolo tra due vettori"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(319, 6)
        '
        'IntegraleToolStripMenuItem
        '
        Me.IntegraleToolStripMenuItem.Name = "IntegraleToolStripMenuItem"
        Me.IntegraleToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleToolStripMenuItem.Text = "Integrale"
        '
        'IntegraleDoppioToolStripMenuItem
        '
        Me.IntegraleDoppioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuDominioNormaleRispettoAXToolStripMenuItem, Me.SuDominioNormaleRispettoAYToolStripMenuItem, Me.SuDominioDescrittoInCoordinatePolariToolStripMenuItem, Me.SuDominioEllitticoToolStripMenuItem, Me.SuDominioParametricoMenuItem})
        Me.IntegraleDoppioToolStripMenuItem.Name = "IntegraleDoppioToolStripMenuItem"
        Me.IntegraleDoppioToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleDoppioToolStripMenuItem.Text = "Integrale doppio "
        '
        'SuDominioNormaleRispettoAXToolStripMenuItem
        '
        Me.SuDominioNormaleRispettoAXToolStripMenuItem.Name = "SuDominioNormaleRispettoAXToolStripMenuItem"
        Me.SuDominioNormaleRispettoAXToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.SuDominioNormaleRispettoAXToolStripMenuItem.Text = "Su dominio normale rispetto a x"
        '
        'SuDominioNormaleRispettoAYToolStripMenuItem
        '
        Me.SuDominioNormaleRispettoAYToolStripMenuItem.Name = "SuDominioNormaleRispettoAYToolStripMenuItem"
        Me.SuDominioNormaleRispettoAYToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.SuDominioNormaleRispettoAYToolStripMenuItem.Text = "Su dominio normale rispetto a y"
        '
        'SuDominioDescrittoInCoordinatePolariToolStripMenuItem
        '
        Me.SuDominioDescrittoInCoordinatePolariToolStripMenuItem.Name = "SuDominioDescrittoInCoordinatePolariToolStripMenuItem"
        Me.SuDominioDescrittoInCoordinatePolariToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.SuDominioDescrittoInCoordinatePolariToolStripMenuItem.Text = "Su dominio descritto in coordinate polari"
        '
        'SuDominioEllitticoToolStripMenuItem
        '
        Me.SuDominioEllitticoToolStripMenuItem.Name = "SuDominioEllitticoToolStripMenuItem"
        Me.SuDominioEllitticoToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.SuDominioEllitticoToolStripMenuItem.Text = "Su dominio ellittico"
        '
        'SuDominioParametricoMenuItem
        '
        Me.SuDominioParametricoMenuItem.Name = "SuDominioParametricoMenuItem"
        Me.SuDominioParametricoMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.SuDominioParametricoMenuItem.Text = "Su dominio il cui bordo è una curva chiusa parametrica"
        Me.SuDominioParametricoMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IntegraleCurvilineoToolStripMenuItem
        '
        Me.IntegraleCurvilineoToolStripMenuItem.Name = "IntegraleCurvilineoToolStripMenuItem"
        Me.IntegraleCurvilineoToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleCurvilineoToolStripMenuItem.Text = "Integrale curvilineo"
        '
        'IntegraleFormaDifferenzialeToolStripMenuItem
        '
        Me.IntegraleFormaDifferenzialeToolStripMenuItem.Name = "IntegraleFormaDifferenzialeToolStripMenuItem"
        Me.IntegraleFormaDifferenzialeToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleFormaDifferenzialeToolStripMenuItem.Text = "Integrale forma differenziale"
        '
        'IntegraleDiFlussoToolStripMenuItem
        '
        Me.IntegraleDiFlussoToolStripMenuItem.Name = "IntegraleDiFlussoToolStripMenuItem"
        Me.IntegraleDiFlussoToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleDiFlussoToolStripMenuItem.Text = "Integrale di flusso"
        '
        'IntegraleComplessoToolStripMenuItem
        '
        Me.IntegraleComplessoToolStripMenuItem.Name = "IntegraleComplessoToolStripMenuItem"
        Me.IntegraleComplessoToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.IntegraleComplessoToolStripMenuItem.Text = "Integrale complesso"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(319, 6)
        '
        'FunzioneDefinitaDaUnIntegraleToolStripMenuItem
        '
        Me.FunzioneDefinitaDaUnIntegraleToolStripMenuItem.Name = "FunzioneDefinitaDaUnIntegraleToolStripMenuItem"
        Me.FunzioneDefinitaDaUnIntegraleToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.FunzioneDefinitaDaUnIntegraleToolStripMenuItem.Text = "Funzione definita da un integrale"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(319, 6)
        '
        'PrimitivaDellaFunzioneFxToolStripMenuItem
        '
        Me.PrimitivaDellaFunzioneFxToolStripMenuItem.Name = "PrimitivaDellaFunzioneFxToolStripMenuItem"
        Me.PrimitivaDellaFunzioneFxToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.PrimitivaDellaFunzioneFxToolStripMenuItem.Text = "Primitiva della funzione f(x)"
        '
        'EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem
        '
        Me.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.Name = "EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem"
        Me.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.Text = "Equazione differenziale del primo ordine"
        '
        'EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem
        '
        Me.EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem.Name = "EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem"
        Me.EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem.Text = "Equazione differenziale del secondo ordine"
        '
        'SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem
        '
        Me.SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem.Name = "SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem"
        Me.SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem.Text = "Sistema autonomo equazioni differenziali"
        '
        'SistemaEquazioniDifferenzialiToolStripMenuItem
        '
        Me.SistemaEquazioniDifferenzialiToolStripMenuItem.Name = "SistemaEquazioniDifferenzialiToolStripMenuItem"
        Me.SistemaEquazioniDifferenzialiToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.SistemaEquazioniDifferenzialiToolStripMenuItem.Text = "Sistema equazioni differenziali"
        '
        'BacinoEdo1ToolStripMenuItem
        '
        Me.BacinoEdo1ToolStripMenuItem.Name = "BacinoEdo1ToolStripMenuItem"
        Me.BacinoEdo1ToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.BacinoEdo1ToolStripMenuItem.Text = "Bacino attrazione punto equilibrio sistema EDO"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(319, 6)
        '
        'AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem
        '
        Me.AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem.Name = "AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem"
        Me.AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem.Text = "Autovalori, autovettori, autospazi matrice 2x2"
        '
        'MatriceJacobianaToolStripMenuItem
        '
        Me.MatriceJacobianaToolStripMenuItem.Name = "MatriceJacobianaToolStripMenuItem"
        Me.MatriceJacobianaToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.MatriceJacobianaToolStripMenuItem.Text = "Matrice Jacobiana"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(319, 6)
        '
        'GradienteToolStripMenuItem
        '
        Me.GradienteToolStripMenuItem.Name = "GradienteToolStripMenuItem"
        Me.GradienteToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.GradienteToolStripMenuItem.Text = "Gradiente"
        '
        'DivergenzaToolStripMenuItem
        '
        Me.DivergenzaToolStripMenuItem.Name = "DivergenzaToolStripMenuItem"
        Me.DivergenzaToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.DivergenzaToolStripMenuItem.Text = "Divergenza di un campo vettoriale"
        '
        'RotoreToolStripMenuItem
        '
        Me.RotoreToolStripMenuItem.Name = "RotoreToolStripMenuItem"
        Me.RotoreToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.RotoreToolStripMenuItem.Text = "Rotore 2D di un campo vettoriale"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 21)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.AutoSize = False
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DomandeToolStripMenuItem, Me.GuidaToolStripMenuItem, Me.VideoToolStripMenuItem, Me.ToolStripSeparator42, Me.InformazioniToolStripMenuItem, Me.AggiornaVersioneToolStripMenuItem})
        Me.ToolStripDropDownButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(60, 20)
        Me.ToolStripDropDownButton2.Text = "Help"
        '
        'DomandeToolStripMenuItem
        '
        Me.DomandeToolStripMenuItem.Image = CType(resources.GetObject("DomandeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DomandeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DomandeToolStripMenuItem.Name = "DomandeToolStripMenuItem"
        Me.DomandeToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.DomandeToolStripMenuItem.Text = "Domande frequenti"
        '
        'GuidaToolStripMenuItem
        '
        Me.GuidaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help1, Me.Help2, Me.Help3, Me.Help5, Me.Help4})
        Me.GuidaToolStripMenuItem.Image = CType(resources.GetObject("GuidaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GuidaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GuidaToolStripMenuItem.Name = "GuidaToolStripMenuItem"
        Me.GuidaToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.GuidaToolStripMenuItem.Text = "Guida"
        '
        'Help1
        '
        Me.Help1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpPrimitiva, Me.HelpEdoPrimoOrdine, Me.HelpEdoSecondoOrdine, Me.HelpSistemaAutonomoEdo, Me.HelpSistemaEdo, Me.HelpProblemiBordo, Me.HelpBlowUp, Me.HelpBreakdown, Me.HelpBacinoAttrazione1, Me.HelpInterpola, Me.HelpEulero, Me.ToolStripSeparator15, Me.HelpCampoVettoriale, Me.HelpAutovettori, Me.HelpMatriceJacobiana})
        Me.Help1.Image = CType(resources.GetObject("Help1.Image"), System.Drawing.Image)
        Me.Help1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Help1.ImageTransparentColor = System.Drawing.Color.White
        Me.Help1.Name = "Help1"
        Me.Help1.Size = New System.Drawing.Size(338, 22)
        Me.Help1.Text = "Sistemi dinamici continui (equazioni differenziali)"
        '
        'HelpPrimitiva
        '
        Me.HelpPrimitiva.Image = CType(resources.GetObject("HelpPrimitiva.Image"), System.Drawing.Image)
        Me.HelpPrimitiva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpPrimitiva.Name = "HelpPrimitiva"
        Me.HelpPrimitiva.Size = New System.Drawing.Size(412, 22)
        Me.HelpPrimitiva.Text = "Primitiva di una funzione"
        '
        'HelpEdoPrimoOrdine
        '
        Me.HelpEdoPrimoOrdine.Image = CType(resources.GetObject("HelpEdoPrimoOrdine.Image"), System.Drawing.Image)
        Me.HelpEdoPrimoOrdine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpEdoPrimoOrdine.Name = "HelpEdoPrimoOrdine"
        Me.HelpEdoPrimoOrdine.Size = New System.Drawing.Size(412, 22)
        Me.HelpEdoPrimoOrdine.Text = "Equazioni differenziali del primo ordine"
        '
        'HelpEdoSecondoOrdine
        '
        Me.HelpEdoSecondoOrdine.Image = CType(resources.GetObject("HelpEdoSecondoOrdine.Image"), System.Drawing.Image)
        Me.HelpEdoSecondoOrdine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpEdoSecondoOrdine.Name = "HelpEdoSecondoOrdine"
        Me.HelpEdoSecondoOrdine.Size = New System.Drawing.Size(412, 22)
        Me.HelpEdoSecondoOrdine.Text = "Equazioni differenziali del secondo ordine"
        '
        'HelpSistemaAutonomoEdo
        '
        Me.HelpSistemaAutonomoEdo.Image = CType(resources.GetObject("HelpSistemaAutonomoEdo.Image"), System.Drawing.Image)
        Me.HelpSistemaAutonomoEdo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpSistemaAutonomoEdo.Name = "HelpSistemaAutonomoEdo"
        Me.HelpSistemaAutonomoEdo.Size = New System.Drawing.Size(412, 22)
        Me.HelpSistemaAutonomoEdo.Text = "Sistemi autonomi di equazioni differenziali"
        '
        'HelpSistemaEdo
        '
        Me.HelpSistemaEdo.Image = CType(resources.GetObject("HelpSistemaEdo.Image"), System.Drawing.Image)
        Me.HelpSistemaEdo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpSistemaEdo.Name = "HelpSistemaEdo"
        Me.HelpSistemaEdo.Size = New System.Drawing.Size(412, 22)
        Me.HelpSistemaEdo.Text = "Sistemi di equazioni differenziali (autonomi o non autonomi)"
        '
        'HelpProblemiBordo
        '
        Me.HelpProblemiBordo.Image = CType(resources.GetObject("HelpProblemiBordo.Image"), System.Drawing.Image)
        Me.HelpProblemiBordo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpProblemiBordo.Name = "HelpProblemiBordo"
        Me.HelpProblemiBordo.Size = New System.Drawing.Size(412, 22)
        Me.HelpProblemiBordo.Text = "Problemi con condizioni al bordo"
        '
        'HelpBlowUp
        '
        Me.HelpBlowUp.Image = CType(resources.GetObject("HelpBlowUp.Image"), System.Drawing.Image)
        Me.HelpBlowUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpBlowUp.Name = "HelpBlowUp"
        Me.HelpBlowUp.Size = New System.Drawing.Size(412, 22)
        Me.HelpBlowUp.Text = "Blow-up di una soluzione - Intervallo massimale di esistenza"
        '
        'HelpBreakdown
        '
        Me.HelpBreakdown.Image = CType(resources.GetObject("HelpBreakdown.Image"), System.Drawing.Image)
        Me.HelpBreakdown.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpBreakdown.Name = "HelpBreakdown"
        Me.HelpBreakdown.Size = New System.Drawing.Size(412, 22)
        Me.HelpBreakdown.Text = "Break down di una soluzione - Intervallo massimale di esistenza"
        '
        'HelpBacinoAttrazione1
        '
        Me.HelpBacinoAttrazione1.Image = CType(resources.GetObject("HelpBacinoAttrazione1.Image"), System.Drawing.Image)
        Me.HelpBacinoAttrazione1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpBacinoAttrazione1.Name = "HelpBacinoAttrazione1"
        Me.HelpBacinoAttrazione1.Size = New System.Drawing.Size(412, 22)
        Me.HelpBacinoAttrazione1.Text = "Bacino d'attrazione punto di equilibrio sistema EDO"
        '
        'HelpInterpola
        '
        Me.HelpInterpola.Image = CType(resources.GetObject("HelpInterpola.Image"), System.Drawing.Image)
        Me.HelpInterpola.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpInterpola.Name = "HelpInterpola"
        Me.HelpInterpola.Size = New System.Drawing.Size(412, 22)
        Me.HelpInterpola.Text = "Interpolazione soluzioni numeriche di equazioni differenziali"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(409, 6)
        '
        'HelpCampoVettoriale
        '
        Me.HelpCampoVettoriale.Image = CType(resources.GetObject("HelpCampoVettoriale.Image"), System.Drawing.Image)
        Me.HelpCampoVettoriale.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpCampoVettoriale.Name = "HelpCampoVettoriale"
        Me.HelpCampoVettoriale.Size = New System.Drawing.Size(412, 22)
        Me.HelpCampoVettoriale.Text = "Campi vettoriali - Campi di direzioni"
        '
        'HelpAutovettori
        '
        Me.HelpAutovettori.Image = CType(resources.GetObject("HelpAutovettori.Image"), System.Drawing.Image)
        Me.HelpAutovettori.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpAutovettori.Name = "HelpAutovettori"
        Me.HelpAutovettori.Size = New System.Drawing.Size(412, 22)
        Me.HelpAutovettori.Text = "Sistemi lineari EDO - Autovalori, autovettori, autospazi"
        '
        'HelpMatriceJacobiana
        '
        Me.HelpMatriceJacobiana.Image = CType(resources.GetObject("HelpMatriceJacobiana.Image"), System.Drawing.Image)
        Me.HelpMatriceJacobiana.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpMatriceJacobiana.Name = "HelpMatriceJacobiana"
        Me.HelpMatriceJacobiana.Size = New System.Drawing.Size(412, 22)
        Me.HelpMatriceJacobiana.Text = "Sistemi non lineari EDO - Linearizzazione - Matrice Jacobiana"
        '
        'Help2
        '
        Me.Help2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpOrbita1D, Me.HelpOrbita2D, Me.HelpSDD1, Me.HelpDiagrammaOrbiteR, Me.HelpDiagrammaOrbiteX0, Me.HelpBacinoAttrazione2, Me.HelpFilledJulia, Me.ToolStripSeparator16, Me.HelpAutovettori1, Me.HelpMatriceJacobiana1})
        Me.Help2.Image = CType(resources.GetObject("Help2.Image"), System.Drawing.Image)
        Me.Help2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Help2.Name = "Help2"
        Me.Help2.Size = New System.Drawing.Size(338, 22)
        Me.Help2.Text = "Sistemi dinamici discreti (mappe iterative)"
        '
        'HelpOrbita1D
        '
        Me.HelpOrbita1D.Image = CType(resources.GetObject("HelpOrbita1D.Image"), System.Drawing.Image)
        Me.HelpOrbita1D.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpOrbita1D.Name = "HelpOrbita1D"
        Me.HelpOrbita1D.Size = New System.Drawing.Size(415, 22)
        Me.HelpOrbita1D.Text = "Orbita discreta 1D"
        '
        'HelpOrbita2D
        '
        Me.HelpOrbita2D.Image = CType(resources.GetObject("HelpOrbita2D.Image"), System.Drawing.Image)
        Me.HelpOrbita2D.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpOrbita2D.Name = "HelpOrbita2D"
        Me.HelpOrbita2D.Size = New System.Drawing.Size(415, 22)
        Me.HelpOrbita2D.Text = "Orbita discreta 2D"
        '
        'HelpSDD1
        '
        Me.HelpSDD1.CheckOnClick = True
        Me.HelpSDD1.Image = CType(resources.GetObject("HelpSDD1.Image"), System.Drawing.Image)
        Me.HelpSDD1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpSDD1.Name = "HelpSDD1"
        Me.HelpSDD1.Size = New System.Drawing.Size(415, 22)
        Me.HelpSDD1.Text = "Sistemi dinamici discreti di dimensione uno"
        '
        'HelpDiagrammaOrbiteR
        '
        Me.HelpDiagrammaOrbiteR.Image = CType(resources.GetObject("HelpDiagrammaOrbiteR.Image"), System.Drawing.Image)
        Me.HelpDiagrammaOrbiteR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpDiagrammaOrbiteR.Name = "HelpDiagrammaOrbiteR"
        Me.HelpDiagrammaOrbiteR.Size = New System.Drawing.Size(415, 22)
        Me.HelpDiagrammaOrbiteR.Text = "Diagramma delle orbite al variare di un parametro r"
        '
        'HelpDiagrammaOrbiteX0
        '
        Me.HelpDiagrammaOrbiteX0.Image = CType(resources.GetObject("HelpDiagrammaOrbiteX0.Image"), System.Drawing.Image)
        Me.HelpDiagrammaOrbiteX0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpDiagrammaOrbiteX0.Name = "HelpDiagrammaOrbiteX0"
        Me.HelpDiagrammaOrbiteX0.Size = New System.Drawing.Size(415, 22)
        Me.HelpDiagrammaOrbiteX0.Text = "Diagramma delle orbite al variare del punto iniziale x0"
        '
        'HelpBacinoAttrazione2
        '
        Me.HelpBacinoAttrazione2.Image = CType(resources.GetObject("HelpBacinoAttrazione2.Image"), System.Drawing.Image)
        Me.HelpBacinoAttrazione2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpBacinoAttrazione2.Name = "HelpBacinoAttrazione2"
        Me.HelpBacinoAttrazione2.Size = New System.Drawing.Size(415, 22)
        Me.HelpBacinoAttrazione2.Text = "Bacino d'attrazione di un punto fisso"
        '
        'HelpFilledJulia
        '
        Me.HelpFilledJulia.Image = CType(resources.GetObject("HelpFilledJulia.Image"), System.Drawing.Image)
        Me.HelpFilledJulia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpFilledJulia.Name = "HelpFilledJulia"
        Me.HelpFilledJulia.Size = New System.Drawing.Size(415, 22)
        Me.HelpFilledJulia.Text = "Filled Julia set - Escaping set"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(412, 6)
        '
        'HelpAutovettori1
        '
        Me.HelpAutovettori1.Image = CType(resources.GetObject("HelpAutovettori1.Image"), System.Drawing.Image)
        Me.HelpAutovettori1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpAutovettori1.Name = "HelpAutovettori1"
        Me.HelpAutovettori1.Size = New System.Drawing.Size(415, 22)
        Me.HelpAutovettori1.Text = "Mappe iterative lineari - Autovalori, autovettori, autospazi"
        '
        'HelpMatriceJacobiana1
        '
        Me.HelpMatriceJacobiana1.Image = CType(resources.GetObject("HelpMatriceJacobiana1.Image"), System.Drawing.Image)
        Me.HelpMatriceJacobiana1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpMatriceJacobiana1.Name = "HelpMatriceJacobiana1"
        Me.HelpMatriceJacobiana1.Size = New System.Drawing.Size(415, 22)
        Me.HelpMatriceJacobiana1.Text = "Mappe iterative non lineari - Linearizzazione - Matrice Jacobiana"
        Me.HelpMatriceJacobiana1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'Help3
        '
        Me.Help3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpIntegraliDoppi, Me.HelpIntegraliDoppiCoordinatePolari, Me.HelpIntegraliDoppiDominioEllittico, Me.HelpIntegraliDoppiParam, Me.HelpIntegraliCurvilinei, Me.HelpIntegraliFormeDifferenziali, Me.HelpIntegraliFlusso, Me.HelpIntegraliCurvilineiComplessi, Me.ToolStripSeparator30, Me.HelpFunzioneIntegrale, Me.HelpSommeRiemann})
        Me.Help3.Image = CType(resources.GetObject("Help3.Image"), System.Drawing.Image)
        Me.Help3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Help3.Name = "Help3"
        Me.Help3.Size = New System.Drawing.Size(338, 22)
        Me.Help3.Text = "Integrali"
        '
        'HelpIntegraliDoppi
        '
        Me.HelpIntegraliDoppi.Image = CType(resources.GetObject("HelpIntegraliDoppi.Image"), System.Drawing.Image)
        Me.HelpIntegraliDoppi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliDoppi.Name = "HelpIntegraliDoppi"
        Me.HelpIntegraliDoppi.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliDoppi.Text = "Integrali doppi"
        '
        'HelpIntegraliDoppiCoordinatePolari
        '
        Me.HelpIntegraliDoppiCoordinatePolari.Image = CType(resources.GetObject("HelpIntegraliDoppiCoordinatePolari.Image"), System.Drawing.Image)
        Me.HelpIntegraliDoppiCoordinatePolari.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliDoppiCoordinatePolari.Name = "HelpIntegraliDoppiCoordinatePolari"
        Me.HelpIntegraliDoppiCoordinatePolari.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliDoppiCoordinatePolari.Text = "Integrali doppi su domini descritti in coordinate polari"
        '
        'HelpIntegraliDoppiDominioEllittico
        '
        Me.HelpIntegraliDoppiDominioEllittico.Image = CType(resources.GetObject("HelpIntegraliDoppiDominioEllittico.Image"), System.Drawing.Image)
        Me.HelpIntegraliDoppiDominioEllittico.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliDoppiDominioEllittico.Name = "HelpIntegraliDoppiDominioEllittico"
        Me.HelpIntegraliDoppiDominioEllittico.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliDoppiDominioEllittico.Text = "Integrali doppi su dominio ellittico"
        '
        'HelpIntegraliDoppiParam
        '
        Me.HelpIntegraliDoppiParam.Image = CType(resources.GetObject("HelpIntegraliDoppiParam.Image"), System.Drawing.Image)
        Me.HelpIntegraliDoppiParam.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliDoppiParam.Name = "HelpIntegraliDoppiParam"
        Me.HelpIntegraliDoppiParam.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliDoppiParam.Text = "Integrali doppi su domini il cui bordo è una curva semplice chiusa"
        '
        'HelpIntegraliCurvilinei
        '
        Me.HelpIntegraliCurvilinei.Image = CType(resources.GetObject("HelpIntegraliCurvilinei.Image"), System.Drawing.Image)
        Me.HelpIntegraliCurvilinei.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliCurvilinei.Name = "HelpIntegraliCurvilinei"
        Me.HelpIntegraliCurvilinei.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliCurvilinei.Text = "Integrali curvilinei"
        '
        'HelpIntegraliFormeDifferenziali
        '
        Me.HelpIntegraliFormeDifferenziali.Image = CType(resources.GetObject("HelpIntegraliFormeDifferenziali.Image"), System.Drawing.Image)
        Me.HelpIntegraliFormeDifferenziali.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliFormeDifferenziali.Name = "HelpIntegraliFormeDifferenziali"
        Me.HelpIntegraliFormeDifferenziali.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliFormeDifferenziali.Text = "Integrali di forme differenziali"
        '
        'HelpIntegraliFlusso
        '
        Me.HelpIntegraliFlusso.Image = CType(resources.GetObject("HelpIntegraliFlusso.Image"), System.Drawing.Image)
        Me.HelpIntegraliFlusso.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliFlusso.Name = "HelpIntegraliFlusso"
        Me.HelpIntegraliFlusso.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliFlusso.Text = "Integrali di flusso"
        '
        'HelpIntegraliCurvilineiComplessi
        '
        Me.HelpIntegraliCurvilineiComplessi.Image = CType(resources.GetObject("HelpIntegraliCurvilineiComplessi.Image"), System.Drawing.Image)
        Me.HelpIntegraliCurvilineiComplessi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpIntegraliCurvilineiComplessi.Name = "HelpIntegraliCurvilineiComplessi"
        Me.HelpIntegraliCurvilineiComplessi.Size = New System.Drawing.Size(425, 22)
        Me.HelpIntegraliCurvilineiComplessi.Text = "Integrali curvilinei complessi"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(422, 6)
        '
        'HelpFunzioneIntegrale
        '
        Me.HelpFunzioneIntegrale.Image = CType(resources.GetObject("HelpFunzioneIntegrale.Image"), System.Drawing.Image)
        Me.HelpFunzioneIntegrale.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpFunzioneIntegrale.Name = "HelpFunzioneIntegrale"
        Me.HelpFunzioneIntegrale.Size = New System.Drawing.Size(425, 22)
        Me.HelpFunzioneIntegrale.Text = "Funzione integrale"
        '
        'HelpSommeRiemann
        '
        Me.HelpSommeRiemann.Image = CType(resources.GetObject("HelpSommeRiemann.Image"), System.Drawing.Image)
        Me.HelpSommeRiemann.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpSommeRiemann.Name = "HelpSommeRiemann"
        Me.HelpSommeRiemann.Size = New System.Drawing.Size(425, 22)
        Me.HelpSommeRiemann.Text = "Tabella somme di Riemann - Plurirettangoli"
        '
        'Help5
        '
        Me.Help5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpGradiente, Me.HelpDivergenza, Me.HelpRotore})
        Me.Help5.Image = CType(resources.GetObject("Help5.Image"), System.Drawing.Image)
        Me.Help5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Help5.Name = "Help5"
        Me.Help5.Size = New System.Drawing.Size(338, 22)
        Me.Help5.Text = "Operatori differenziali"
        '
        'HelpGradiente
        '
        Me.HelpGradiente.Image = CType(resources.GetObject("HelpGradiente.Image"), System.Drawing.Image)
        Me.HelpGradiente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpGradiente.Name = "HelpGradiente"
        Me.HelpGradiente.Size = New System.Drawing.Size(324, 22)
        Me.HelpGradiente.Text = "Gradiente, derivata direzionale, punti stazionari"
        '
        'HelpDivergenza
        '
        Me.HelpDivergenza.Image = CType(resources.GetObject("HelpDivergenza.Image"), System.Drawing.Image)
        Me.HelpDivergenza.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpDivergenza.Name = "HelpDivergenza"
        Me.HelpDivergenza.Size = New System.Drawing.Size(324, 22)
        Me.HelpDivergenza.Text = "Divergenza"
        '
        'HelpRotore
        '
        Me.HelpRotore.Image = CType(resources.GetObject("HelpRotore.Image"), System.Drawing.Image)
        Me.HelpRotore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpRotore.Name = "HelpRotore"
        Me.HelpRotore.Size = New System.Drawing.Size(324, 22)
        Me.HelpRotore.Text = "Rotore"
        '
        'Help4
        '
        Me.Help4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpSistemaEq, Me.HelpLuogoPunti, Me.HelpCampoVettoriale1, Me.HelpGraficoSuccessioneSommeParziali, Me.HelpTrasformazioni})
        Me.Help4.Image = CType(resources.GetObject("Help4.Image"), System.Drawing.Image)
        Me.Help4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Help4.Name = "Help4"
        Me.Help4.Size = New System.Drawing.Size(338, 22)
        Me.Help4.Text = "Altro"
        '
        'HelpSistemaEq
        '
        Me.HelpSistemaEq.Image = CType(resources.GetObject("HelpSistemaEq.Image"), System.Drawing.Image)
        Me.HelpSistemaEq.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpSistemaEq.Name = "HelpSistemaEq"
        Me.HelpSistemaEq.Size = New System.Drawing.Size(376, 22)
        Me.HelpSistemaEq.Text = "Soluzioni equazione - Soluzioni sistema"
        '
        'HelpLuogoPunti
        '
        Me.HelpLuogoPunti.Image = CType(resources.GetObject("HelpLuogoPunti.Image"), System.Drawing.Image)
        Me.HelpLuogoPunti.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpLuogoPunti.Name = "HelpLuogoPunti"
        Me.HelpLuogoPunti.Size = New System.Drawing.Size(376, 22)
        Me.HelpLuogoPunti.Text = "Luogo di punti"
        '
        'HelpCampoVettoriale1
        '
        Me.HelpCampoVettoriale1.Image = CType(resources.GetObject("HelpCampoVettoriale1.Image"), System.Drawing.Image)
        Me.HelpCampoVettoriale1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpCampoVettoriale1.Name = "HelpCampoVettoriale1"
        Me.HelpCampoVettoriale1.Size = New System.Drawing.Size(376, 22)
        Me.HelpCampoVettoriale1.Text = "Campi vettoriali - Campi di direzione"
        '
        'HelpGraficoSuccessioneSommeParziali
        '
        Me.HelpGraficoSuccessioneSommeParziali.Image = CType(resources.GetObject("HelpGraficoSuccessioneSommeParziali.Image"), System.Drawing.Image)
        Me.HelpGraficoSuccessioneSommeParziali.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpGraficoSuccessioneSommeParziali.Name = "HelpGraficoSuccessioneSommeParziali"
        Me.HelpGraficoSuccessioneSommeParziali.Size = New System.Drawing.Size(376, 22)
        Me.HelpGraficoSuccessioneSommeParziali.Text = "Successione di somme parziali - Tabella somme paziali "
        '
        'HelpTrasformazioni
        '
        Me.HelpTrasformazioni.Image = CType(resources.GetObject("HelpTrasformazioni.Image"), System.Drawing.Image)
        Me.HelpTrasformazioni.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpTrasformazioni.Name = "HelpTrasformazioni"
        Me.HelpTrasformazioni.Size = New System.Drawing.Size(376, 22)
        Me.HelpTrasformazioni.Text = "Trasformazioni del piano (affinità, similitudini, isometrie)"
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.Image = CType(resources.GetObject("VideoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VideoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        Me.VideoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.VideoToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.VideoToolStripMenuItem.Text = "Videoguida"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(185, 6)
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.InformazioniToolStripMenuItem.Text = "Informazioni"
        '
        'AggiornaVersioneToolStripMenuItem
        '
        Me.AggiornaVersioneToolStripMenuItem.Image = CType(resources.GetObject("AggiornaVersioneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggiornaVersioneToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AggiornaVersioneToolStripMenuItem.Name = "AggiornaVersioneToolStripMenuItem"
        Me.AggiornaVersioneToolStripMenuItem.Size = New System.Drawing.Size(188, 26)
        Me.AggiornaVersioneToolStripMenuItem.Text = "Aggiorna versione"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.PulsZoomCentrato)
        Me.GroupBox3.Controls.Add(Me.PulsZoomMeno)
        Me.GroupBox3.Controls.Add(Me.PulsZoomPiù)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(674, 366)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(83, 45)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Zoom"
        '
        'LabelElaborazioneInCorso
        '
        Me.LabelElaborazioneInCorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LabelElaborazioneInCorso.AutoSize = True
        Me.LabelElaborazioneInCorso.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelElaborazioneInCorso.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelElaborazioneInCorso.Location = New System.Drawing.Point(244, 3)
        Me.LabelElaborazioneInCorso.Name = "LabelElaborazioneInCorso"
        Me.LabelElaborazioneInCorso.Size = New System.Drawing.Size(111, 13)
        Me.LabelElaborazioneInCorso.TabIndex = 62
        Me.LabelElaborazioneInCorso.Text = "Elaborazione in corso:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(120, 12)
        Me.ProgressBar1.Step = 0
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 63
        Me.ProgressBar1.UseWaitCursor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LabelElaborazioneInCorso)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Location = New System.Drawing.Point(13, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(636, 20)
        Me.Panel1.TabIndex = 64
        Me.Panel1.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(513, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "ESC per interrompere"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(759, 375)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(22, 30)
        Me.CheckBox1.TabIndex = 25
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "1:1"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CheckBox1.ThreeState = True
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 481)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(10, 76)
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(657, 447)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(24, 274)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 8)
        Me.Label3.TabIndex = 54
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(24, 472)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 8)
        Me.Label2.TabIndex = 53
        '
        'LabelCoord
        '
        Me.LabelCoord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCoord.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LabelCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCoord.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCoord.Location = New System.Drawing.Point(500, 453)
        Me.LabelCoord.Name = "LabelCoord"
        Me.LabelCoord.Size = New System.Drawing.Size(150, 13)
        Me.LabelCoord.TabIndex = 66
        Me.LabelCoord.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEdo1, Me.ToolStripMenuItemEdo2, ToolStripMenuItemEdo3, ToolStripMenuItemEdo4, Me.ToolStripMenuItemEdo8, Me.ToolStripSeparator50, Me.ToolStripMenuItemEdo7, Me.ToolStripSeparator47, Me.ToolStripMenuItemEdo5, Me.ToolStripMenuItemEdo6})
    End Sub
End Class
