<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEllisse2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEllisse2))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxF = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxE = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCY = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxCX = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PulsOK = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox_b = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox_a = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxTeta = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PulsCopia1 = New System.Windows.Forms.Button()
        Me.PulsCopia = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxYT = New System.Windows.Forms.TextBox()
        Me.TextBoxXT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.SuspendLayout
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxF)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxE)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxD)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBoxC)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxA)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 91)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Ellisse di equazione Ax²+Bxy+Cy²+Dx+Ey+F=0  con B²-4AC < 0 "
        '
        'TextBoxF
        '
        Me.TextBoxF.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxF.Location = New System.Drawing.Point(283, 57)
        Me.TextBoxF.Name = "TextBoxF"
        Me.TextBoxF.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxF.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(260, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "F="
        '
        'TextBoxE
        '
        Me.TextBoxE.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxE.Location = New System.Drawing.Point(152, 57)
        Me.TextBoxE.Name = "TextBoxE"
        Me.TextBoxE.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxE.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(129, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "E="
        '
        'TextBoxD
        '
        Me.TextBoxD.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxD.Location = New System.Drawing.Point(25, 57)
        Me.TextBoxD.Name = "TextBoxD"
        Me.TextBoxD.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxD.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "D="
        '
        'TextBoxC
        '
        Me.TextBoxC.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxC.Location = New System.Drawing.Point(283, 27)
        Me.TextBoxC.Name = "TextBoxC"
        Me.TextBoxC.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxC.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(260, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "C="
        '
        'TextBoxB
        '
        Me.TextBoxB.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxB.Location = New System.Drawing.Point(153, 27)
        Me.TextBoxB.Name = "TextBoxB"
        Me.TextBoxB.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxB.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(130, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "B="
        '
        'TextBoxA
        '
        Me.TextBoxA.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxA.Location = New System.Drawing.Point(25, 27)
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxA.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "A="
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.TextBoxCY)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBoxCX)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(7, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(386, 53)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Coordinate (x₀, y₀) del centro "
        '
        'TextBoxCY
        '
        Me.TextBoxCY.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxCY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCY.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxCY.Location = New System.Drawing.Point(217, 21)
        Me.TextBoxCY.Name = "TextBoxCY"
        Me.TextBoxCY.ReadOnly = true
        Me.TextBoxCY.Size = New System.Drawing.Size(160, 17)
        Me.TextBoxCY.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(193, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "y₀="
        '
        'TextBoxCX
        '
        Me.TextBoxCX.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxCX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCX.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxCX.Location = New System.Drawing.Point(25, 22)
        Me.TextBoxCX.Name = "TextBoxCX"
        Me.TextBoxCX.ReadOnly = true
        Me.TextBoxCX.Size = New System.Drawing.Size(160, 17)
        Me.TextBoxCX.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(1, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "x₀="
        '
        'PulsOK
        '
        Me.PulsOK.Location = New System.Drawing.Point(308, 109)
        Me.PulsOK.Name = "PulsOK"
        Me.PulsOK.Size = New System.Drawing.Size(75, 23)
        Me.PulsOK.TabIndex = 2
        Me.PulsOK.Text = "OK"
        Me.PulsOK.UseVisualStyleBackColor = true
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.TextBox_b)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBox_a)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(7, 199)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(386, 53)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Misura semiassi (a=misura semiasse maggiore)"
        '
        'TextBox_b
        '
        Me.TextBox_b.BackColor = System.Drawing.Color.LightGray
        Me.TextBox_b.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_b.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBox_b.Location = New System.Drawing.Point(217, 21)
        Me.TextBox_b.Name = "TextBox_b"
        Me.TextBox_b.ReadOnly = true
        Me.TextBox_b.Size = New System.Drawing.Size(160, 17)
        Me.TextBox_b.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(194, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "b="
        '
        'TextBox_a
        '
        Me.TextBox_a.BackColor = System.Drawing.Color.LightGray
        Me.TextBox_a.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_a.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBox_a.Location = New System.Drawing.Point(23, 22)
        Me.TextBox_a.Name = "TextBox_a"
        Me.TextBox_a.ReadOnly = true
        Me.TextBox_a.Size = New System.Drawing.Size(160, 17)
        Me.TextBox_a.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(1, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "a="
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.TextBoxTeta)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox4.Location = New System.Drawing.Point(7, 258)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(386, 64)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Angolo θ in radianti formato dal semiasse maggiore con la direzione dell'asse x"
        '
        'TextBoxTeta
        '
        Me.TextBoxTeta.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxTeta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTeta.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxTeta.Location = New System.Drawing.Point(141, 33)
        Me.TextBoxTeta.Name = "TextBoxTeta"
        Me.TextBoxTeta.ReadOnly = true
        Me.TextBoxTeta.Size = New System.Drawing.Size(160, 17)
        Me.TextBoxTeta.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(119, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "θ="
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
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox5.Location = New System.Drawing.Point(7, 328)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(386, 197)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Equazioni parametriche dell'ellisse  (con t che varia da 0 a 2pi)"
        '
        'PulsCopia1
        '
        Me.PulsCopia1.AutoSize = true
        Me.PulsCopia1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PulsCopia1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCopia1.Image = CType(resources.GetObject("PulsCopia1.Image"),System.Drawing.Image)
        Me.PulsCopia1.Location = New System.Drawing.Point(354, 175)
        Me.PulsCopia1.Name = "PulsCopia1"
        Me.PulsCopia1.Size = New System.Drawing.Size(22, 22)
        Me.PulsCopia1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.PulsCopia1, "Copia")
        Me.PulsCopia1.UseVisualStyleBackColor = true
        '
        'PulsCopia
        '
        Me.PulsCopia.AutoSize = true
        Me.PulsCopia.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PulsCopia.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PulsCopia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsCopia.Image = CType(resources.GetObject("PulsCopia.Image"),System.Drawing.Image)
        Me.PulsCopia.Location = New System.Drawing.Point(355, 89)
        Me.PulsCopia.Name = "PulsCopia"
        Me.PulsCopia.Size = New System.Drawing.Size(22, 22)
        Me.PulsCopia.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.PulsCopia, "Copia")
        Me.PulsCopia.UseVisualStyleBackColor = false
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(1, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "y(t)="
        '
        'TextBoxYT
        '
        Me.TextBoxYT.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxYT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxYT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxYT.Location = New System.Drawing.Point(32, 112)
        Me.TextBoxYT.Multiline = true
        Me.TextBoxYT.Name = "TextBoxYT"
        Me.TextBoxYT.ReadOnly = true
        Me.TextBoxYT.Size = New System.Drawing.Size(347, 63)
        Me.TextBoxYT.TabIndex = 15
        '
        'TextBoxXT
        '
        Me.TextBoxXT.BackColor = System.Drawing.Color.LightGray
        Me.TextBoxXT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxXT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxXT.Location = New System.Drawing.Point(32, 26)
        Me.TextBoxXT.Multiline = true
        Me.TextBoxXT.Name = "TextBoxXT"
        Me.TextBoxXT.ReadOnly = true
        Me.TextBoxXT.Size = New System.Drawing.Size(347, 63)
        Me.TextBoxXT.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(1, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "x(t)="
        '
        'FrmEllisse2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 531)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PulsOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MaximumSize = New System.Drawing.Size(416, 570)
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(416, 570)
        Me.Name = "FrmEllisse2"
        Me.ShowInTaskbar = false
        Me.Text = "Ellisse di equazione Ax²+Bxy+Cy²+Dx+Ey+F=0 "
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBoxA As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxC As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxB As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxF As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxE As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxD As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TextBoxCX As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBoxCY As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents PulsOK As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBox_b As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox_a As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TextBoxTeta As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TextBoxXT As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBoxYT As TextBox
    Friend WithEvents PulsCopia As Button
    Friend WithEvents PulsCopia1 As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
