<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGraficoDispersione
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGraficoDispersione))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PulsCancRiga = New System.Windows.Forms.Button()
        Me.PulsImporta = New System.Windows.Forms.Button()
        Me.PulsCancella = New System.Windows.Forms.Button()
        Me.PulsOk = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.xCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selezione = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InvertiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChebyshevToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salva2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PulsUnisci = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(310, 442)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Leggimi"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(70, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(34, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "Sì"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.Checked = True
        Me.RadioButton0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton0.Location = New System.Drawing.Point(9, 19)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton0.TabIndex = 1
        Me.RadioButton0.TabStop = True
        Me.RadioButton0.Text = "No"
        Me.RadioButton0.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Testo delim. TAB|*.txt"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton0)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(116, 463)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 46)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Punti collegati"
        '
        'PulsCancRiga
        '
        Me.PulsCancRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PulsCancRiga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCancRiga.Location = New System.Drawing.Point(85, 436)
        Me.PulsCancRiga.Name = "PulsCancRiga"
        Me.PulsCancRiga.Size = New System.Drawing.Size(77, 22)
        Me.PulsCancRiga.TabIndex = 3
        Me.PulsCancRiga.Text = "Canc. riga"
        Me.PulsCancRiga.UseVisualStyleBackColor = True
        '
        'PulsImporta
        '
        Me.PulsImporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PulsImporta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsImporta.Location = New System.Drawing.Point(168, 436)
        Me.PulsImporta.Name = "PulsImporta"
        Me.PulsImporta.Size = New System.Drawing.Size(63, 22)
        Me.PulsImporta.TabIndex = 4
        Me.PulsImporta.Text = "Importa"
        Me.ToolTip1.SetToolTip(Me.PulsImporta, "Importa un file .txt")
        Me.PulsImporta.UseVisualStyleBackColor = True
        '
        'PulsCancella
        '
        Me.PulsCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PulsCancella.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCancella.Location = New System.Drawing.Point(2, 436)
        Me.PulsCancella.Name = "PulsCancella"
        Me.PulsCancella.Size = New System.Drawing.Size(77, 22)
        Me.PulsCancella.TabIndex = 2
        Me.PulsCancella.Text = "Canc. tutto"
        Me.PulsCancella.UseVisualStyleBackColor = True
        '
        'PulsOk
        '
        Me.PulsOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PulsOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsOk.Location = New System.Drawing.Point(297, 487)
        Me.PulsOk.Name = "PulsOk"
        Me.PulsOk.Size = New System.Drawing.Size(59, 22)
        Me.PulsOk.TabIndex = 6
        Me.PulsOk.Text = "OK"
        Me.PulsOk.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xCol, Me.yCol, Me.Selezione})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(0, 4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(364, 426)
        Me.DataGridView1.TabIndex = 1
        '
        'xCol
        '
        Me.xCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCol.DefaultCellStyle = DataGridViewCellStyle4
        Me.xCol.HeaderText = "x"
        Me.xCol.Name = "xCol"
        Me.xCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xCol.Width = 149
        '
        'yCol
        '
        Me.yCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yCol.DefaultCellStyle = DataGridViewCellStyle5
        Me.yCol.HeaderText = "y"
        Me.yCol.Name = "yCol"
        Me.yCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yCol.Width = 149
        '
        'Selezione
        '
        Me.Selezione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = False
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.Selezione.DefaultCellStyle = DataGridViewCellStyle6
        Me.Selezione.FalseValue = "False"
        Me.Selezione.HeaderText = ""
        Me.Selezione.MinimumWidth = 20
        Me.Selezione.Name = "Selezione"
        Me.Selezione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Selezione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Selezione.TrueValue = "True"
        Me.Selezione.Width = 20
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InvertiToolStripMenuItem, Me.ChebyshevToolStripMenuItem, Me.ToolStripSeparator1, Me.SalvaToolStripMenuItem, Me.Salva2ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(317, 120)
        '
        'InvertiToolStripMenuItem
        '
        Me.InvertiToolStripMenuItem.Name = "InvertiToolStripMenuItem"
        Me.InvertiToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.InvertiToolStripMenuItem.Text = "Inverti l'ordine delle righe"
        '
        'ChebyshevToolStripMenuItem
        '
        Me.ChebyshevToolStripMenuItem.Name = "ChebyshevToolStripMenuItem"
        Me.ChebyshevToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.ChebyshevToolStripMenuItem.Text = "Seleziona punti per l'interpolazione"
        '
        'SalvaToolStripMenuItem
        '
        Me.SalvaToolStripMenuItem.Name = "SalvaToolStripMenuItem"
        Me.SalvaToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.SalvaToolStripMenuItem.Text = "Salva dati su file (.txt)"
        '
        'Salva2ToolStripMenuItem
        '
        Me.Salva2ToolStripMenuItem.Name = "Salva2ToolStripMenuItem"
        Me.Salva2ToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.Salva2ToolStripMenuItem.Text = "Salva solo righe selezionate tabella su file (.txt)"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.Filter = "File testo|*.txt"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(12, 482)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Visualizza punti"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PulsUnisci
        '
        Me.PulsUnisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PulsUnisci.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsUnisci.Location = New System.Drawing.Point(237, 436)
        Me.PulsUnisci.Name = "PulsUnisci"
        Me.PulsUnisci.Size = New System.Drawing.Size(63, 22)
        Me.PulsUnisci.TabIndex = 18
        Me.PulsUnisci.Text = "Unisci"
        Me.ToolTip1.SetToolTip(Me.PulsUnisci, "Unisce in coda alla tabella un file .txt")
        Me.PulsUnisci.UseVisualStyleBackColor = True
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(313, 6)
        '
        'FrmGraficoDispersione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 514)
        Me.Controls.Add(Me.PulsUnisci)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PulsCancRiga)
        Me.Controls.Add(Me.PulsImporta)
        Me.Controls.Add(Me.PulsCancella)
        Me.Controls.Add(Me.PulsOk)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(380, 1000)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(380, 250)
        Me.Name = "FrmGraficoDispersione"
        Me.ShowInTaskbar = False
        Me.Text = "Grafico a dispersione"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsCancRiga As System.Windows.Forms.Button
    Friend WithEvents PulsImporta As System.Windows.Forms.Button
    Friend WithEvents PulsCancella As System.Windows.Forms.Button
    Friend WithEvents PulsOk As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SalvaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Salva2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChebyshevToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents yCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selezione As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PulsUnisci As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents InvertiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
