<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTesto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTesto))
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxTesto = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.PulsCanc = New System.Windows.Forms.Button
        Me.PulsOmegaM = New System.Windows.Forms.Button
        Me.PulsPsiM = New System.Windows.Forms.Button
        Me.PulsFiM = New System.Windows.Forms.Button
        Me.PulsLamdaM = New System.Windows.Forms.Button
        Me.PulsGammaM = New System.Windows.Forms.Button
        Me.PulsOmega = New System.Windows.Forms.Button
        Me.PulsPsi = New System.Windows.Forms.Button
        Me.PulsFi = New System.Windows.Forms.Button
        Me.PulsTau = New System.Windows.Forms.Button
        Me.PulsSigma = New System.Windows.Forms.Button
        Me.PulsRo = New System.Windows.Forms.Button
        Me.PulsPi = New System.Windows.Forms.Button
        Me.PulsXi = New System.Windows.Forms.Button
        Me.PulsNi = New System.Windows.Forms.Button
        Me.PulsMi = New System.Windows.Forms.Button
        Me.PulsLamda = New System.Windows.Forms.Button
        Me.PulsTheta = New System.Windows.Forms.Button
        Me.PulsEta = New System.Windows.Forms.Button
        Me.PulsZeta = New System.Windows.Forms.Button
        Me.PulsEpsilon = New System.Windows.Forms.Button
        Me.PulsDelta = New System.Windows.Forms.Button
        Me.PulsGamma = New System.Windows.Forms.Button
        Me.PulsSigmaM = New System.Windows.Forms.Button
        Me.PulsDeltaM = New System.Windows.Forms.Button
        Me.PulsBeta = New System.Windows.Forms.Button
        Me.PulsAlfa = New System.Windows.Forms.Button
        Me.PulsNuovoParametro = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBoxOrdinata = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxAscissa = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(11, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 15)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Oggetto grafico testo"
        '
        'TextBoxTesto
        '
        Me.TextBoxTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTesto.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxTesto.Multiline = True
        Me.TextBoxTesto.Name = "TextBoxTesto"
        Me.TextBoxTesto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTesto.Size = New System.Drawing.Size(305, 82)
        Me.TextBoxTesto.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.PulsCanc)
        Me.GroupBox2.Controls.Add(Me.PulsOmegaM)
        Me.GroupBox2.Controls.Add(Me.PulsPsiM)
        Me.GroupBox2.Controls.Add(Me.PulsFiM)
        Me.GroupBox2.Controls.Add(Me.PulsLamdaM)
        Me.GroupBox2.Controls.Add(Me.PulsGammaM)
        Me.GroupBox2.Controls.Add(Me.PulsOmega)
        Me.GroupBox2.Controls.Add(Me.PulsPsi)
        Me.GroupBox2.Controls.Add(Me.PulsFi)
        Me.GroupBox2.Controls.Add(Me.PulsTau)
        Me.GroupBox2.Controls.Add(Me.PulsSigma)
        Me.GroupBox2.Controls.Add(Me.PulsRo)
        Me.GroupBox2.Controls.Add(Me.PulsPi)
        Me.GroupBox2.Controls.Add(Me.PulsXi)
        Me.GroupBox2.Controls.Add(Me.PulsNi)
        Me.GroupBox2.Controls.Add(Me.PulsMi)
        Me.GroupBox2.Controls.Add(Me.PulsLamda)
        Me.GroupBox2.Controls.Add(Me.PulsTheta)
        Me.GroupBox2.Controls.Add(Me.PulsEta)
        Me.GroupBox2.Controls.Add(Me.PulsZeta)
        Me.GroupBox2.Controls.Add(Me.PulsEpsilon)
        Me.GroupBox2.Controls.Add(Me.PulsDelta)
        Me.GroupBox2.Controls.Add(Me.PulsGamma)
        Me.GroupBox2.Controls.Add(Me.PulsSigmaM)
        Me.GroupBox2.Controls.Add(Me.PulsDeltaM)
        Me.GroupBox2.Controls.Add(Me.PulsBeta)
        Me.GroupBox2.Controls.Add(Me.PulsAlfa)
        Me.GroupBox2.Controls.Add(Me.TextBoxTesto)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(11, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 224)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Testo"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(9, 198)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(216, 17)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Text = "Visualizza anche le coordinate del punto"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PulsCanc
        '
        Me.PulsCanc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsCanc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsCanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCanc.ForeColor = System.Drawing.Color.Green
        Me.PulsCanc.Location = New System.Drawing.Point(7, 159)
        Me.PulsCanc.Name = "PulsCanc"
        Me.PulsCanc.Size = New System.Drawing.Size(45, 22)
        Me.PulsCanc.TabIndex = 28
        Me.PulsCanc.Text = "Canc"
        Me.PulsCanc.UseVisualStyleBackColor = True
        '
        'PulsOmegaM
        '
        Me.PulsOmegaM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsOmegaM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsOmegaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsOmegaM.ForeColor = System.Drawing.Color.Black
        Me.PulsOmegaM.Location = New System.Drawing.Point(283, 133)
        Me.PulsOmegaM.Name = "PulsOmegaM"
        Me.PulsOmegaM.Size = New System.Drawing.Size(22, 22)
        Me.PulsOmegaM.TabIndex = 27
        Me.PulsOmegaM.Text = "Ω"
        Me.PulsOmegaM.UseVisualStyleBackColor = True
        '
        'PulsPsiM
        '
        Me.PulsPsiM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsPsiM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPsiM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPsiM.ForeColor = System.Drawing.Color.Black
        Me.PulsPsiM.Location = New System.Drawing.Point(260, 133)
        Me.PulsPsiM.Name = "PulsPsiM"
        Me.PulsPsiM.Size = New System.Drawing.Size(22, 22)
        Me.PulsPsiM.TabIndex = 26
        Me.PulsPsiM.Text = "Ψ"
        Me.PulsPsiM.UseVisualStyleBackColor = True
        '
        'PulsFiM
        '
        Me.PulsFiM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsFiM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsFiM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsFiM.ForeColor = System.Drawing.Color.Black
        Me.PulsFiM.Location = New System.Drawing.Point(237, 133)
        Me.PulsFiM.Name = "PulsFiM"
        Me.PulsFiM.Size = New System.Drawing.Size(22, 22)
        Me.PulsFiM.TabIndex = 25
        Me.PulsFiM.Text = "Φ"
        Me.PulsFiM.UseVisualStyleBackColor = True
        '
        'PulsLamdaM
        '
        Me.PulsLamdaM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsLamdaM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsLamdaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsLamdaM.ForeColor = System.Drawing.Color.Black
        Me.PulsLamdaM.Location = New System.Drawing.Point(191, 133)
        Me.PulsLamdaM.Name = "PulsLamdaM"
        Me.PulsLamdaM.Size = New System.Drawing.Size(22, 22)
        Me.PulsLamdaM.TabIndex = 23
        Me.PulsLamdaM.Text = "Λ"
        Me.PulsLamdaM.UseVisualStyleBackColor = True
        '
        'PulsGammaM
        '
        Me.PulsGammaM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsGammaM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsGammaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsGammaM.ForeColor = System.Drawing.Color.Black
        Me.PulsGammaM.Location = New System.Drawing.Point(145, 133)
        Me.PulsGammaM.Name = "PulsGammaM"
        Me.PulsGammaM.Size = New System.Drawing.Size(22, 22)
        Me.PulsGammaM.TabIndex = 21
        Me.PulsGammaM.Text = "Γ"
        Me.PulsGammaM.UseVisualStyleBackColor = True
        '
        'PulsOmega
        '
        Me.PulsOmega.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsOmega.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsOmega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsOmega.ForeColor = System.Drawing.Color.Black
        Me.PulsOmega.Location = New System.Drawing.Point(122, 133)
        Me.PulsOmega.Name = "PulsOmega"
        Me.PulsOmega.Size = New System.Drawing.Size(22, 22)
        Me.PulsOmega.TabIndex = 20
        Me.PulsOmega.Text = "ω"
        Me.PulsOmega.UseVisualStyleBackColor = True
        '
        'PulsPsi
        '
        Me.PulsPsi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsPsi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPsi.ForeColor = System.Drawing.Color.Black
        Me.PulsPsi.Location = New System.Drawing.Point(99, 133)
        Me.PulsPsi.Name = "PulsPsi"
        Me.PulsPsi.Size = New System.Drawing.Size(22, 22)
        Me.PulsPsi.TabIndex = 19
        Me.PulsPsi.Text = "ψ"
        Me.PulsPsi.UseVisualStyleBackColor = True
        '
        'PulsFi
        '
        Me.PulsFi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsFi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsFi.ForeColor = System.Drawing.Color.Black
        Me.PulsFi.Location = New System.Drawing.Point(76, 133)
        Me.PulsFi.Name = "PulsFi"
        Me.PulsFi.Size = New System.Drawing.Size(22, 22)
        Me.PulsFi.TabIndex = 18
        Me.PulsFi.Text = "φ"
        Me.PulsFi.UseVisualStyleBackColor = True
        '
        'PulsTau
        '
        Me.PulsTau.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsTau.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsTau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTau.ForeColor = System.Drawing.Color.Black
        Me.PulsTau.Location = New System.Drawing.Point(53, 133)
        Me.PulsTau.Name = "PulsTau"
        Me.PulsTau.Size = New System.Drawing.Size(22, 22)
        Me.PulsTau.TabIndex = 17
        Me.PulsTau.Text = "τ"
        Me.PulsTau.UseVisualStyleBackColor = True
        '
        'PulsSigma
        '
        Me.PulsSigma.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsSigma.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsSigma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSigma.ForeColor = System.Drawing.Color.Black
        Me.PulsSigma.Location = New System.Drawing.Point(30, 133)
        Me.PulsSigma.Name = "PulsSigma"
        Me.PulsSigma.Size = New System.Drawing.Size(22, 22)
        Me.PulsSigma.TabIndex = 16
        Me.PulsSigma.Text = "σ"
        Me.PulsSigma.UseVisualStyleBackColor = True
        '
        'PulsRo
        '
        Me.PulsRo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsRo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsRo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsRo.ForeColor = System.Drawing.Color.Black
        Me.PulsRo.Location = New System.Drawing.Point(7, 133)
        Me.PulsRo.Name = "PulsRo"
        Me.PulsRo.Size = New System.Drawing.Size(22, 22)
        Me.PulsRo.TabIndex = 15
        Me.PulsRo.Text = "ρ"
        Me.PulsRo.UseVisualStyleBackColor = True
        '
        'PulsPi
        '
        Me.PulsPi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsPi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPi.ForeColor = System.Drawing.Color.Black
        Me.PulsPi.Location = New System.Drawing.Point(283, 107)
        Me.PulsPi.Name = "PulsPi"
        Me.PulsPi.Size = New System.Drawing.Size(22, 22)
        Me.PulsPi.TabIndex = 14
        Me.PulsPi.Text = "π"
        Me.PulsPi.UseVisualStyleBackColor = True
        '
        'PulsXi
        '
        Me.PulsXi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsXi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsXi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsXi.ForeColor = System.Drawing.Color.Black
        Me.PulsXi.Location = New System.Drawing.Point(260, 107)
        Me.PulsXi.Name = "PulsXi"
        Me.PulsXi.Size = New System.Drawing.Size(22, 22)
        Me.PulsXi.TabIndex = 13
        Me.PulsXi.Text = "ξ"
        Me.PulsXi.UseVisualStyleBackColor = True
        '
        'PulsNi
        '
        Me.PulsNi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsNi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsNi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsNi.ForeColor = System.Drawing.Color.Black
        Me.PulsNi.Location = New System.Drawing.Point(237, 107)
        Me.PulsNi.Name = "PulsNi"
        Me.PulsNi.Size = New System.Drawing.Size(22, 22)
        Me.PulsNi.TabIndex = 12
        Me.PulsNi.Text = "ν"
        Me.PulsNi.UseVisualStyleBackColor = True
        '
        'PulsMi
        '
        Me.PulsMi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsMi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsMi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsMi.ForeColor = System.Drawing.Color.Black
        Me.PulsMi.Location = New System.Drawing.Point(214, 107)
        Me.PulsMi.Name = "PulsMi"
        Me.PulsMi.Size = New System.Drawing.Size(22, 22)
        Me.PulsMi.TabIndex = 11
        Me.PulsMi.Text = "μ"
        Me.PulsMi.UseVisualStyleBackColor = True
        '
        'PulsLamda
        '
        Me.PulsLamda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsLamda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsLamda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsLamda.ForeColor = System.Drawing.Color.Black
        Me.PulsLamda.Location = New System.Drawing.Point(191, 107)
        Me.PulsLamda.Name = "PulsLamda"
        Me.PulsLamda.Size = New System.Drawing.Size(22, 22)
        Me.PulsLamda.TabIndex = 10
        Me.PulsLamda.Text = "λ"
        Me.PulsLamda.UseVisualStyleBackColor = True
        '
        'PulsTheta
        '
        Me.PulsTheta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsTheta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsTheta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTheta.ForeColor = System.Drawing.Color.Black
        Me.PulsTheta.Location = New System.Drawing.Point(168, 107)
        Me.PulsTheta.Name = "PulsTheta"
        Me.PulsTheta.Size = New System.Drawing.Size(22, 22)
        Me.PulsTheta.TabIndex = 9
        Me.PulsTheta.Text = "θ"
        Me.PulsTheta.UseVisualStyleBackColor = True
        '
        'PulsEta
        '
        Me.PulsEta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsEta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsEta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsEta.ForeColor = System.Drawing.Color.Black
        Me.PulsEta.Location = New System.Drawing.Point(145, 107)
        Me.PulsEta.Name = "PulsEta"
        Me.PulsEta.Size = New System.Drawing.Size(22, 22)
        Me.PulsEta.TabIndex = 8
        Me.PulsEta.Text = "η"
        Me.PulsEta.UseVisualStyleBackColor = True
        '
        'PulsZeta
        '
        Me.PulsZeta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsZeta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsZeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsZeta.ForeColor = System.Drawing.Color.Black
        Me.PulsZeta.Location = New System.Drawing.Point(122, 107)
        Me.PulsZeta.Name = "PulsZeta"
        Me.PulsZeta.Size = New System.Drawing.Size(22, 22)
        Me.PulsZeta.TabIndex = 7
        Me.PulsZeta.Text = "ζ"
        Me.PulsZeta.UseVisualStyleBackColor = True
        '
        'PulsEpsilon
        '
        Me.PulsEpsilon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsEpsilon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsEpsilon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsEpsilon.ForeColor = System.Drawing.Color.Black
        Me.PulsEpsilon.Location = New System.Drawing.Point(99, 107)
        Me.PulsEpsilon.Name = "PulsEpsilon"
        Me.PulsEpsilon.Size = New System.Drawing.Size(22, 22)
        Me.PulsEpsilon.TabIndex = 6
        Me.PulsEpsilon.Text = "ε"
        Me.PulsEpsilon.UseVisualStyleBackColor = True
        '
        'PulsDelta
        '
        Me.PulsDelta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsDelta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsDelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDelta.ForeColor = System.Drawing.Color.Black
        Me.PulsDelta.Location = New System.Drawing.Point(76, 107)
        Me.PulsDelta.Name = "PulsDelta"
        Me.PulsDelta.Size = New System.Drawing.Size(22, 22)
        Me.PulsDelta.TabIndex = 5
        Me.PulsDelta.Text = "δ"
        Me.PulsDelta.UseVisualStyleBackColor = True
        '
        'PulsGamma
        '
        Me.PulsGamma.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsGamma.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsGamma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsGamma.ForeColor = System.Drawing.Color.Black
        Me.PulsGamma.Location = New System.Drawing.Point(53, 107)
        Me.PulsGamma.Name = "PulsGamma"
        Me.PulsGamma.Size = New System.Drawing.Size(22, 22)
        Me.PulsGamma.TabIndex = 4
        Me.PulsGamma.Text = "γ"
        Me.PulsGamma.UseVisualStyleBackColor = True
        '
        'PulsSigmaM
        '
        Me.PulsSigmaM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsSigmaM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsSigmaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSigmaM.ForeColor = System.Drawing.Color.Black
        Me.PulsSigmaM.Location = New System.Drawing.Point(214, 133)
        Me.PulsSigmaM.Name = "PulsSigmaM"
        Me.PulsSigmaM.Size = New System.Drawing.Size(22, 22)
        Me.PulsSigmaM.TabIndex = 24
        Me.PulsSigmaM.Text = "Σ"
        Me.PulsSigmaM.UseVisualStyleBackColor = True
        '
        'PulsDeltaM
        '
        Me.PulsDeltaM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsDeltaM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsDeltaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDeltaM.ForeColor = System.Drawing.Color.Black
        Me.PulsDeltaM.Location = New System.Drawing.Point(168, 133)
        Me.PulsDeltaM.Name = "PulsDeltaM"
        Me.PulsDeltaM.Size = New System.Drawing.Size(22, 22)
        Me.PulsDeltaM.TabIndex = 22
        Me.PulsDeltaM.Text = "Δ"
        Me.PulsDeltaM.UseVisualStyleBackColor = True
        '
        'PulsBeta
        '
        Me.PulsBeta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsBeta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsBeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsBeta.ForeColor = System.Drawing.Color.Black
        Me.PulsBeta.Location = New System.Drawing.Point(30, 107)
        Me.PulsBeta.Name = "PulsBeta"
        Me.PulsBeta.Size = New System.Drawing.Size(22, 22)
        Me.PulsBeta.TabIndex = 3
        Me.PulsBeta.Text = "β"
        Me.PulsBeta.UseVisualStyleBackColor = True
        '
        'PulsAlfa
        '
        Me.PulsAlfa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsAlfa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsAlfa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsAlfa.ForeColor = System.Drawing.Color.Black
        Me.PulsAlfa.Location = New System.Drawing.Point(7, 107)
        Me.PulsAlfa.Name = "PulsAlfa"
        Me.PulsAlfa.Size = New System.Drawing.Size(22, 22)
        Me.PulsAlfa.TabIndex = 2
        Me.PulsAlfa.Text = "α"
        Me.PulsAlfa.UseVisualStyleBackColor = True
        '
        'PulsNuovoParametro
        '
        Me.PulsNuovoParametro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PulsNuovoParametro.Location = New System.Drawing.Point(11, 478)
        Me.PulsNuovoParametro.Name = "PulsNuovoParametro"
        Me.PulsNuovoParametro.Size = New System.Drawing.Size(124, 23)
        Me.PulsNuovoParametro.TabIndex = 5
        Me.PulsNuovoParametro.Text = "Nuovo parametro"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(256, 495)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TextBoxOrdinata)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxAscissa)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(11, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 153)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posizione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label4.Location = New System.Drawing.Point(18, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(283, 39)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Per associare un'etichetta a un punto inserire esattamente " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "le coordinate d" & _
            "el punto. Per inserire il punto individuato dal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cursore F8. Si possono usare parametri."
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(205, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(85, 43)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(185, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(49, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(69, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(86, 43)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'TextBoxOrdinata
        '
        Me.TextBoxOrdinata.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOrdinata.Location = New System.Drawing.Point(186, 75)
        Me.TextBoxOrdinata.Name = "TextBoxOrdinata"
        Me.TextBoxOrdinata.Size = New System.Drawing.Size(120, 24)
        Me.TextBoxOrdinata.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(162, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "y ="
        '
        'TextBoxAscissa
        '
        Me.TextBoxAscissa.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAscissa.Location = New System.Drawing.Point(30, 75)
        Me.TextBoxAscissa.Name = "TextBoxAscissa"
        Me.TextBoxAscissa.Size = New System.Drawing.Size(120, 24)
        Me.TextBoxAscissa.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "x ="
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton3)
        Me.GroupBox5.Controls.Add(Me.RadioButton4)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox5.Location = New System.Drawing.Point(11, 191)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(315, 51)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dimensioni carattere"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton3.Location = New System.Drawing.Point(6, 21)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Normale"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.Location = New System.Drawing.Point(94, 21)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "Piccolo"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'FrmTesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 521)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PulsNuovoParametro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OK_Button)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(352, 560)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(352, 560)
        Me.Name = "FrmTesto"
        Me.ShowInTaskbar = False
        Me.Text = "Testo"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTesto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsNuovoParametro As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxOrdinata As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAscissa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents PulsBeta As System.Windows.Forms.Button
    Friend WithEvents PulsAlfa As System.Windows.Forms.Button
    Friend WithEvents PulsSigmaM As System.Windows.Forms.Button
    Friend WithEvents PulsDeltaM As System.Windows.Forms.Button
    Friend WithEvents PulsGamma As System.Windows.Forms.Button
    Friend WithEvents PulsDelta As System.Windows.Forms.Button
    Friend WithEvents PulsEpsilon As System.Windows.Forms.Button
    Friend WithEvents PulsZeta As System.Windows.Forms.Button
    Friend WithEvents PulsEta As System.Windows.Forms.Button
    Friend WithEvents PulsTheta As System.Windows.Forms.Button
    Friend WithEvents PulsLamda As System.Windows.Forms.Button
    Friend WithEvents PulsMi As System.Windows.Forms.Button
    Friend WithEvents PulsNi As System.Windows.Forms.Button
    Friend WithEvents PulsPi As System.Windows.Forms.Button
    Friend WithEvents PulsXi As System.Windows.Forms.Button
    Friend WithEvents PulsRo As System.Windows.Forms.Button
    Friend WithEvents PulsSigma As System.Windows.Forms.Button
    Friend WithEvents PulsTau As System.Windows.Forms.Button
    Friend WithEvents PulsFi As System.Windows.Forms.Button
    Friend WithEvents PulsPsi As System.Windows.Forms.Button
    Friend WithEvents PulsOmega As System.Windows.Forms.Button
    Friend WithEvents PulsGammaM As System.Windows.Forms.Button
    Friend WithEvents PulsLamdaM As System.Windows.Forms.Button
    Friend WithEvents PulsFiM As System.Windows.Forms.Button
    Friend WithEvents PulsPsiM As System.Windows.Forms.Button
    Friend WithEvents PulsOmegaM As System.Windows.Forms.Button
    Friend WithEvents PulsCanc As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
