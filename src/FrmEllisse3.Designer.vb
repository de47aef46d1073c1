<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEllisse3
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEllisse3))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCY = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxCX = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_b = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_a = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxTeta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PulsOK = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PulsCopia1 = New System.Windows.Forms.Button()
        Me.PulsCopia = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxYT = New System.Windows.Forms.TextBox()
        Me.TextBoxXT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PulsCopia2 = New System.Windows.Forms.Button()
        Me.TextBoxEqImplicita = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxCY)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxCX)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 58)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Coordinate (x₀, y₀) del centro dell'ellisse"
        '
        'TextBoxCY
        '
        Me.TextBoxCY.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCY.Location = New System.Drawing.Point(234, 25)
        Me.TextBoxCY.Name = "TextBoxCY"
        Me.TextBoxCY.Size = New System.Drawing.Size(140, 24)
        Me.TextBoxCY.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(201, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "y₀ ="
        '
        'TextBoxCX
        '
        Me.TextBoxCX.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCX.Location = New System.Drawing.Point(42, 25)
        Me.TextBoxCX.Name = "TextBoxCX"
        Me.TextBoxCX.Size = New System.Drawing.Size(140, 24)
        Me.TextBoxCX.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "x₀ ="
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_b)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox_a)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(3, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(386, 58)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Misure a e b rispettivamente del semiasse maggiore e minore"
        '
        'TextBox_b
        '
        Me.TextBox_b.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_b.Location = New System.Drawing.Point(234, 25)
        Me.TextBox_b.Name = "TextBox_b"
        Me.TextBox_b.Size = New System.Drawing.Size(140, 24)
        Me.TextBox_b.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(201, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "b ="
        '
        'TextBox_a
        '
        Me.TextBox_a.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_a.Location = New System.Drawing.Point(42, 25)
        Me.TextBox_a.Name = "TextBox_a"
        Me.TextBox_a.Size = New System.Drawing.Size(140, 24)
        Me.TextBox_a.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "a ="
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxTeta)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(3, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(386, 60)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Angolo θ, in radianti, di rotazione del semiasse maggiore rispetto alla direzione " & _
    "orizzontale"
        '
        'TextBoxTeta
        '
        Me.TextBoxTeta.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTeta.Location = New System.Drawing.Point(181, 29)
        Me.TextBoxTeta.Name = "TextBoxTeta"
        Me.TextBoxTeta.Size = New System.Drawing.Size(181, 24)
        Me.TextBoxTeta.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(157, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "θ ="
        '
        'PulsOK
        '
        Me.PulsOK.Location = New System.Drawing.Point(314, 195)
        Me.PulsOK.Name = "PulsOK"
        Me.PulsOK.Size = New System.Drawing.Size(75, 23)
        Me.PulsOK.TabIndex = 6
        Me.PulsOK.Text = "OK"
        Me.PulsOK.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.PulsCopia1)
        Me.GroupBox5.Controls.Add(Me.PulsCopia)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TextBoxYT)
        Me.GroupBox5.Controls.Add(Me.TextBoxXT)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox5.Location = New System.Drawing.Point(3, 326)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(386, 193)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Equazioni parametriche dell'ellisse  (con t che varia da 0 a 2pi)"
        '
        'PulsCopia1
        '
        Me.PulsCopia1.AutoSize = True
        Me.PulsCopia1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCopia1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCopia1.Image = CType(resources.GetObject("PulsCopia1.Image"), System.Drawing.Image)
        Me.PulsCopia1.Location = New System.Drawing.Point(356, 171)
        Me.PulsCopia1.Name = "PulsCopia1"
        Me.PulsCopia1.Size = New System.Drawing.Size(22, 22)
        Me.PulsCopia1.TabIndex = 4
        Me.PulsCopia1.UseVisualStyleBackColor = True
        '
        'PulsCopia
        '
        Me.PulsCopia.AutoSize = True
        Me.PulsCopia.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PulsCopia.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCopia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCopia.Image = CType(resources.GetObject("PulsCopia.Image"), System.Drawing.Image)
        Me.PulsCopia.Location = New System.Drawing.Point(356, 85)
        Me.PulsCopia.Name = "PulsCopia"
        Me.PulsCopia.Size = New System.Drawing.Size(22, 22)
        Me.PulsCopia.TabIndex = 2
        Me.PulsCopia.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(1, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "y(t)="
        '
        'TextBoxYT
        '
        Me.TextBoxYT.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxYT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxYT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxYT.Location = New System.Drawing.Point(32, 108)
        Me.TextBoxYT.Multiline = True
        Me.TextBoxYT.Name = "TextBoxYT"
        Me.TextBoxYT.ReadOnly = True
        Me.TextBoxYT.Size = New System.Drawing.Size(347, 63)
        Me.TextBoxYT.TabIndex = 3
        '
        'TextBoxXT
        '
        Me.TextBoxXT.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxXT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxXT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxXT.Location = New System.Drawing.Point(32, 22)
        Me.TextBoxXT.Multiline = True
        Me.TextBoxXT.Name = "TextBoxXT"
        Me.TextBoxXT.ReadOnly = True
        Me.TextBoxXT.Size = New System.Drawing.Size(347, 63)
        Me.TextBoxXT.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(1, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "x(t)="
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.PulsCopia2)
        Me.GroupBox4.Controls.Add(Me.TextBoxEqImplicita)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox4.Location = New System.Drawing.Point(3, 224)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(386, 97)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Equazione cartesiana dell'ellisse"
        '
        'PulsCopia2
        '
        Me.PulsCopia2.AutoSize = True
        Me.PulsCopia2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PulsCopia2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCopia2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCopia2.Image = CType(resources.GetObject("PulsCopia2.Image"), System.Drawing.Image)
        Me.PulsCopia2.Location = New System.Drawing.Point(356, 75)
        Me.PulsCopia2.Name = "PulsCopia2"
        Me.PulsCopia2.Size = New System.Drawing.Size(22, 22)
        Me.PulsCopia2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.PulsCopia2, "Copia")
        Me.PulsCopia2.UseVisualStyleBackColor = False
        '
        'TextBoxEqImplicita
        '
        Me.TextBoxEqImplicita.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxEqImplicita.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxEqImplicita.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEqImplicita.Location = New System.Drawing.Point(9, 22)
        Me.TextBoxEqImplicita.Multiline = True
        Me.TextBoxEqImplicita.Name = "TextBoxEqImplicita"
        Me.TextBoxEqImplicita.ReadOnly = True
        Me.TextBoxEqImplicita.Size = New System.Drawing.Size(370, 53)
        Me.TextBoxEqImplicita.TabIndex = 1
        '
        'FrmEllisse3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 523)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PulsOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(409, 562)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(409, 562)
        Me.Name = "FrmEllisse3"
        Me.ShowInTaskbar = False
        Me.Text = "Ellisse dati centro, semiassi, angolo di rotazione"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBoxCX As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxCY As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TextBox_b As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox_a As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBoxTeta As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents PulsOK As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents PulsCopia1 As Button
    Friend WithEvents PulsCopia As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBoxYT As TextBox
    Friend WithEvents TextBoxXT As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TextBoxEqImplicita As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PulsCopia2 As Button
End Class
