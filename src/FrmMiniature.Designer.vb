<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiniature
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMiniature))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.EliminaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliminaTuttoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.X200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X160ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.VistaOriginaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RapportoOriginaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RapportoVariabileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 385)
        Me.Panel1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Panel1, "Clic  - seleziona" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Doppio clic - apre immagine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per cr" & _
        "eare/selezionare una nuova cartella:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pulsante Imposta, scheda Miniature" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EliminaToolStripButton, Me.ToolStripSeparator1, Me.EliminaTuttoToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 385)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(283, 28)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'EliminaToolStripButton
        '
        Me.EliminaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EliminaToolStripButton.Image = CType(resources.GetObject("EliminaToolStripButton.Image"), System.Drawing.Image)
        Me.EliminaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EliminaToolStripButton.Name = "EliminaToolStripButton"
        Me.EliminaToolStripButton.Padding = New System.Windows.Forms.Padding(1)
        Me.EliminaToolStripButton.Size = New System.Drawing.Size(52, 21)
        Me.EliminaToolStripButton.Text = "Elimina"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'EliminaTuttoToolStripButton
        '
        Me.EliminaTuttoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EliminaTuttoToolStripButton.Image = CType(resources.GetObject("EliminaTuttoToolStripButton.Image"), System.Drawing.Image)
        Me.EliminaTuttoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EliminaTuttoToolStripButton.Name = "EliminaTuttoToolStripButton"
        Me.EliminaTuttoToolStripButton.Padding = New System.Windows.Forms.Padding(1)
        Me.EliminaTuttoToolStripButton.Size = New System.Drawing.Size(81, 21)
        Me.EliminaTuttoToolStripButton.Text = "Elimina tutto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.X200ToolStripMenuItem, Me.X160ToolStripMenuItem, Me.X120ToolStripMenuItem, Me.X80ToolStripMenuItem, Me.X40ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(44, 21)
        Me.ToolStripDropDownButton1.Text = "Dim"
        '
        'X200ToolStripMenuItem
        '
        Me.X200ToolStripMenuItem.Name = "X200ToolStripMenuItem"
        Me.X200ToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.X200ToolStripMenuItem.Text = "200x200"
        '
        'X160ToolStripMenuItem
        '
        Me.X160ToolStripMenuItem.Name = "X160ToolStripMenuItem"
        Me.X160ToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.X160ToolStripMenuItem.Text = "160x160"
        '
        'X120ToolStripMenuItem
        '
        Me.X120ToolStripMenuItem.Checked = True
        Me.X120ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.X120ToolStripMenuItem.Name = "X120ToolStripMenuItem"
        Me.X120ToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.X120ToolStripMenuItem.Text = "120x120"
        '
        'X80ToolStripMenuItem
        '
        Me.X80ToolStripMenuItem.Name = "X80ToolStripMenuItem"
        Me.X80ToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.X80ToolStripMenuItem.Text = "80x80"
        '
        'X40ToolStripMenuItem
        '
        Me.X40ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.X40ToolStripMenuItem.Name = "X40ToolStripMenuItem"
        Me.X40ToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.X40ToolStripMenuItem.Text = "40x40"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VistaOriginaleToolStripMenuItem, Me.RapportoOriginaleToolStripMenuItem, Me.RapportoVariabileToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(47, 21)
        Me.ToolStripDropDownButton2.Text = "Vista"
        '
        'VistaOriginaleToolStripMenuItem
        '
        Me.VistaOriginaleToolStripMenuItem.Checked = True
        Me.VistaOriginaleToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VistaOriginaleToolStripMenuItem.Name = "VistaOriginaleToolStripMenuItem"
        Me.VistaOriginaleToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.VistaOriginaleToolStripMenuItem.Text = "Originale"
        '
        'RapportoOriginaleToolStripMenuItem
        '
        Me.RapportoOriginaleToolStripMenuItem.Name = "RapportoOriginaleToolStripMenuItem"
        Me.RapportoOriginaleToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.RapportoOriginaleToolStripMenuItem.Text = "Rapporto di aspetto originale"
        '
        'RapportoVariabileToolStripMenuItem
        '
        Me.RapportoVariabileToolStripMenuItem.Name = "RapportoVariabileToolStripMenuItem"
        Me.RapportoVariabileToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.RapportoVariabileToolStripMenuItem.Text = "Rapporto di aspetto variabile"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'FrmMiniature
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 413)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMiniature"
        Me.ShowInTaskbar = False
        Me.Text = "Miniature"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents VistaOriginaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RapportoOriginaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RapportoVariabileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X120ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EliminaTuttoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents X160ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents X200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
