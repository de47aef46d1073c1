<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDefFunz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDefFunz))
        Me.TextBoxInput = New System.Windows.Forms.TextBox()
        Me.PulsPi = New System.Windows.Forms.Button()
        Me.PulsSin = New System.Windows.Forms.Button()
        Me.PulsCos = New System.Windows.Forms.Button()
        Me.PulsParentesi = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PulsFact = New System.Windows.Forms.Button()
        Me.PulsTanh = New System.Windows.Forms.Button()
        Me.PulsCosh = New System.Windows.Forms.Button()
        Me.PulsSinh = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PulsDefParametro = New System.Windows.Forms.Button()
        Me.PulsClear = New System.Windows.Forms.Button()
        Me.PulsX = New System.Windows.Forms.Button()
        Me.PulsRound = New System.Windows.Forms.Button()
        Me.PulsPotenza = New System.Windows.Forms.Button()
        Me.PulsDiviso = New System.Windows.Forms.Button()
        Me.PulsPer = New System.Windows.Forms.Button()
        Me.PulsMeno = New System.Windows.Forms.Button()
        Me.PulsTrunc = New System.Windows.Forms.Button()
        Me.PulsInt = New System.Windows.Forms.Button()
        Me.PulsCbrt = New System.Windows.Forms.Button()
        Me.PulsSign = New System.Windows.Forms.Button()
        Me.PulsLog = New System.Windows.Forms.Button()
        Me.PulsAtan = New System.Windows.Forms.Button()
        Me.PulsAcos = New System.Windows.Forms.Button()
        Me.PulsAbs = New System.Windows.Forms.Button()
        Me.PulsLn = New System.Windows.Forms.Button()
        Me.PulsASin = New System.Windows.Forms.Button()
        Me.PulsParentChiusa = New System.Windows.Forms.Button()
        Me.PulsParentAperta = New System.Windows.Forms.Button()
        Me.PulsVirgola = New System.Windows.Forms.Button()
        Me.Puls9 = New System.Windows.Forms.Button()
        Me.Puls8 = New System.Windows.Forms.Button()
        Me.Puls7 = New System.Windows.Forms.Button()
        Me.Puls6 = New System.Windows.Forms.Button()
        Me.Puls5 = New System.Windows.Forms.Button()
        Me.Puls4 = New System.Windows.Forms.Button()
        Me.Puls3 = New System.Windows.Forms.Button()
        Me.Puls2 = New System.Windows.Forms.Button()
        Me.Puls1 = New System.Windows.Forms.Button()
        Me.Puls0 = New System.Windows.Forms.Button()
        Me.PulsSqrt = New System.Windows.Forms.Button()
        Me.PulsPiù = New System.Windows.Forms.Button()
        Me.PulsTan = New System.Windows.Forms.Button()
        Me.PulsE = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PulsOk = New System.Windows.Forms.Button()
        Me.DataGridParametri = New System.Windows.Forms.DataGridView()
        Me.NomeParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValMinParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValMaxParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumIntervalli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton08 = New System.Windows.Forms.RadioButton()
        Me.RadioButton04 = New System.Windows.Forms.RadioButton()
        Me.RadioButton07 = New System.Windows.Forms.RadioButton()
        Me.RadioButton05 = New System.Windows.Forms.RadioButton()
        Me.RadioButton06 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_b = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_a = New System.Windows.Forms.TextBox()
        Me.RadioButton03 = New System.Windows.Forms.RadioButton()
        Me.RadioButton01 = New System.Windows.Forms.RadioButton()
        Me.RadioButton02 = New System.Windows.Forms.RadioButton()
        Me.RadioButton00 = New System.Windows.Forms.RadioButton()
        Me.PulsHelp = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridParametri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxInput
        '
        Me.TextBoxInput.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxInput.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxInput.Multiline = True
        Me.TextBoxInput.Name = "TextBoxInput"
        Me.TextBoxInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxInput.Size = New System.Drawing.Size(571, 147)
        Me.TextBoxInput.TabIndex = 1
        '
        'PulsPi
        '
        Me.PulsPi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPi.ForeColor = System.Drawing.Color.Blue
        Me.PulsPi.Location = New System.Drawing.Point(6, 200)
        Me.PulsPi.Name = "PulsPi"
        Me.PulsPi.Size = New System.Drawing.Size(37, 22)
        Me.PulsPi.TabIndex = 21
        Me.PulsPi.Text = "PI"
        Me.ToolTip1.SetToolTip(Me.PulsPi, "Pi greco")
        Me.PulsPi.UseVisualStyleBackColor = True
        '
        'PulsSin
        '
        Me.PulsSin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSin.ForeColor = System.Drawing.Color.Blue
        Me.PulsSin.Location = New System.Drawing.Point(292, 200)
        Me.PulsSin.Name = "PulsSin"
        Me.PulsSin.Size = New System.Drawing.Size(42, 22)
        Me.PulsSin.TabIndex = 27
        Me.PulsSin.Text = "SIN"
        Me.ToolTip1.SetToolTip(Me.PulsSin, "Seno")
        Me.PulsSin.UseVisualStyleBackColor = True
        '
        'PulsCos
        '
        Me.PulsCos.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCos.ForeColor = System.Drawing.Color.Blue
        Me.PulsCos.Location = New System.Drawing.Point(340, 200)
        Me.PulsCos.Name = "PulsCos"
        Me.PulsCos.Size = New System.Drawing.Size(42, 22)
        Me.PulsCos.TabIndex = 28
        Me.PulsCos.Text = "COS"
        Me.ToolTip1.SetToolTip(Me.PulsCos, "Coseno")
        Me.PulsCos.UseVisualStyleBackColor = True
        '
        'PulsParentesi
        '
        Me.PulsParentesi.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsParentesi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsParentesi.Location = New System.Drawing.Point(548, 172)
        Me.PulsParentesi.Name = "PulsParentesi"
        Me.PulsParentesi.Size = New System.Drawing.Size(30, 22)
        Me.PulsParentesi.TabIndex = 20
        Me.PulsParentesi.Text = "()"
        Me.ToolTip1.SetToolTip(Me.PulsParentesi, "Mette tra parentesi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "l'espressione selezionata")
        Me.PulsParentesi.UseCompatibleTextRendering = True
        Me.PulsParentesi.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.PulsFact)
        Me.GroupBox1.Controls.Add(Me.PulsTanh)
        Me.GroupBox1.Controls.Add(Me.PulsCosh)
        Me.GroupBox1.Controls.Add(Me.PulsSinh)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.PulsDefParametro)
        Me.GroupBox1.Controls.Add(Me.PulsClear)
        Me.GroupBox1.Controls.Add(Me.PulsX)
        Me.GroupBox1.Controls.Add(Me.PulsRound)
        Me.GroupBox1.Controls.Add(Me.PulsPotenza)
        Me.GroupBox1.Controls.Add(Me.PulsDiviso)
        Me.GroupBox1.Controls.Add(Me.PulsPer)
        Me.GroupBox1.Controls.Add(Me.PulsMeno)
        Me.GroupBox1.Controls.Add(Me.PulsTrunc)
        Me.GroupBox1.Controls.Add(Me.PulsInt)
        Me.GroupBox1.Controls.Add(Me.PulsCbrt)
        Me.GroupBox1.Controls.Add(Me.PulsSign)
        Me.GroupBox1.Controls.Add(Me.PulsLog)
        Me.GroupBox1.Controls.Add(Me.PulsAtan)
        Me.GroupBox1.Controls.Add(Me.PulsAcos)
        Me.GroupBox1.Controls.Add(Me.PulsAbs)
        Me.GroupBox1.Controls.Add(Me.PulsLn)
        Me.GroupBox1.Controls.Add(Me.PulsASin)
        Me.GroupBox1.Controls.Add(Me.PulsParentChiusa)
        Me.GroupBox1.Controls.Add(Me.PulsParentAperta)
        Me.GroupBox1.Controls.Add(Me.PulsVirgola)
        Me.GroupBox1.Controls.Add(Me.Puls9)
        Me.GroupBox1.Controls.Add(Me.Puls8)
        Me.GroupBox1.Controls.Add(Me.Puls7)
        Me.GroupBox1.Controls.Add(Me.Puls6)
        Me.GroupBox1.Controls.Add(Me.Puls5)
        Me.GroupBox1.Controls.Add(Me.Puls4)
        Me.GroupBox1.Controls.Add(Me.Puls3)
        Me.GroupBox1.Controls.Add(Me.Puls2)
        Me.GroupBox1.Controls.Add(Me.Puls1)
        Me.GroupBox1.Controls.Add(Me.Puls0)
        Me.GroupBox1.Controls.Add(Me.PulsSqrt)
        Me.GroupBox1.Controls.Add(Me.PulsPiù)
        Me.GroupBox1.Controls.Add(Me.PulsTan)
        Me.GroupBox1.Controls.Add(Me.PulsE)
        Me.GroupBox1.Controls.Add(Me.PulsCos)
        Me.GroupBox1.Controls.Add(Me.PulsParentesi)
        Me.GroupBox1.Controls.Add(Me.PulsPi)
        Me.GroupBox1.Controls.Add(Me.PulsSin)
        Me.GroupBox1.Controls.Add(Me.TextBoxInput)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 323)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Definizione funzione"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(412, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Funzione iterata"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(505, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Altre funzioni"
        '
        'PulsFact
        '
        Me.PulsFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsFact.ForeColor = System.Drawing.Color.Blue
        Me.PulsFact.Location = New System.Drawing.Point(418, 228)
        Me.PulsFact.Name = "PulsFact"
        Me.PulsFact.Size = New System.Drawing.Size(56, 22)
        Me.PulsFact.TabIndex = 41
        Me.PulsFact.Text = "FACT"
        Me.ToolTip1.SetToolTip(Me.PulsFact, "Fattoriale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FACT(x) è definito per x intero" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non negativo." & Global.Microsoft.VisualBasic.ChrW(13) &
        Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si ha:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   FACT(0) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   FACT(1) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   FACT(x) " &
        "= x*FACT(x-1)")
        Me.PulsFact.UseVisualStyleBackColor = True
        '
        'PulsTanh
        '
        Me.PulsTanh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTanh.ForeColor = System.Drawing.Color.Blue
        Me.PulsTanh.Location = New System.Drawing.Point(102, 228)
        Me.PulsTanh.Name = "PulsTanh"
        Me.PulsTanh.Size = New System.Drawing.Size(42, 22)
        Me.PulsTanh.TabIndex = 35
        Me.PulsTanh.Text = "TANH"
        Me.ToolTip1.SetToolTip(Me.PulsTanh, "Tangente iperbolica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(E^(2x) - 1)/(E^(2x) + 1)")
        Me.PulsTanh.UseVisualStyleBackColor = True
        '
        'PulsCosh
        '
        Me.PulsCosh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCosh.ForeColor = System.Drawing.Color.Blue
        Me.PulsCosh.Location = New System.Drawing.Point(54, 228)
        Me.PulsCosh.Name = "PulsCosh"
        Me.PulsCosh.Size = New System.Drawing.Size(42, 22)
        Me.PulsCosh.TabIndex = 34
        Me.PulsCosh.Text = "COSH"
        Me.ToolTip1.SetToolTip(Me.PulsCosh, "Coseno iperbolico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(E^x + E^-x)/2")
        Me.PulsCosh.UseVisualStyleBackColor = True
        '
        'PulsSinh
        '
        Me.PulsSinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSinh.ForeColor = System.Drawing.Color.Blue
        Me.PulsSinh.Location = New System.Drawing.Point(6, 228)
        Me.PulsSinh.Name = "PulsSinh"
        Me.PulsSinh.Size = New System.Drawing.Size(42, 22)
        Me.PulsSinh.TabIndex = 33
        Me.PulsSinh.Text = "SINH"
        Me.ToolTip1.SetToolTip(Me.PulsSinh, "Seno iperbolico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(E^x - E^-x)/2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.PulsSinh.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(3, 290)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(553, 26)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.UseMnemonic = False
        '
        'PulsDefParametro
        '
        Me.PulsDefParametro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDefParametro.ForeColor = System.Drawing.Color.Green
        Me.PulsDefParametro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PulsDefParametro.Location = New System.Drawing.Point(66, 256)
        Me.PulsDefParametro.Name = "PulsDefParametro"
        Me.PulsDefParametro.Size = New System.Drawing.Size(84, 22)
        Me.PulsDefParametro.TabIndex = 43
        Me.PulsDefParametro.Text = "Def parametro"
        Me.ToolTip1.SetToolTip(Me.PulsDefParametro, "Dichiarazione di un parametro")
        Me.PulsDefParametro.UseVisualStyleBackColor = True
        '
        'PulsClear
        '
        Me.PulsClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsClear.ForeColor = System.Drawing.Color.Green
        Me.PulsClear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PulsClear.Location = New System.Drawing.Point(156, 256)
        Me.PulsClear.Name = "PulsClear"
        Me.PulsClear.Size = New System.Drawing.Size(54, 22)
        Me.PulsClear.TabIndex = 44
        Me.PulsClear.Text = "Canc"
        Me.ToolTip1.SetToolTip(Me.PulsClear, "Cancella")
        Me.PulsClear.UseVisualStyleBackColor = True
        '
        'PulsX
        '
        Me.PulsX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsX.ForeColor = System.Drawing.Color.Red
        Me.PulsX.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PulsX.Location = New System.Drawing.Point(6, 256)
        Me.PulsX.Name = "PulsX"
        Me.PulsX.Size = New System.Drawing.Size(54, 22)
        Me.PulsX.TabIndex = 42
        Me.PulsX.Text = "var x"
        Me.ToolTip1.SetToolTip(Me.PulsX, "Variabile indipendente x")
        Me.PulsX.UseVisualStyleBackColor = True
        '
        'PulsRound
        '
        Me.PulsRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsRound.ForeColor = System.Drawing.Color.Blue
        Me.PulsRound.Location = New System.Drawing.Point(356, 228)
        Me.PulsRound.Name = "PulsRound"
        Me.PulsRound.Size = New System.Drawing.Size(56, 22)
        Me.PulsRound.TabIndex = 40
        Me.PulsRound.Text = "ROUND"
        Me.ToolTip1.SetToolTip(Me.PulsRound, "Arrotondamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all'intero più vicino" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ad es.: ROUND(1,3) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             ROUND(1,6) = " &
        "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             ROUND(-1,3) = -1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             ROUND(-1,6) = -2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ")
        Me.PulsRound.UseVisualStyleBackColor = True
        '
        'PulsPotenza
        '
        Me.PulsPotenza.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPotenza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPotenza.Location = New System.Drawing.Point(456, 172)
        Me.PulsPotenza.Name = "PulsPotenza"
        Me.PulsPotenza.Size = New System.Drawing.Size(24, 22)
        Me.PulsPotenza.TabIndex = 17
        Me.PulsPotenza.Text = "^"
        Me.ToolTip1.SetToolTip(Me.PulsPotenza, "Elevato a ..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ad es.:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2^3 = 8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "2^(2/3) = 1,587401051" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2^SQRT(2) = 2,665144142")
        Me.PulsPotenza.UseVisualStyleBackColor = True
        '
        'PulsDiviso
        '
        Me.PulsDiviso.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsDiviso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsDiviso.Location = New System.Drawing.Point(426, 172)
        Me.PulsDiviso.Name = "PulsDiviso"
        Me.PulsDiviso.Size = New System.Drawing.Size(24, 22)
        Me.PulsDiviso.TabIndex = 16
        Me.PulsDiviso.Text = "/"
        Me.ToolTip1.SetToolTip(Me.PulsDiviso, "Segno di divisione")
        Me.PulsDiviso.UseVisualStyleBackColor = True
        '
        'PulsPer
        '
        Me.PulsPer.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPer.Location = New System.Drawing.Point(396, 172)
        Me.PulsPer.Name = "PulsPer"
        Me.PulsPer.Size = New System.Drawing.Size(24, 22)
        Me.PulsPer.TabIndex = 15
        Me.PulsPer.Text = "*"
        Me.ToolTip1.SetToolTip(Me.PulsPer, "Segno di moltiplicazione")
        Me.PulsPer.UseVisualStyleBackColor = True
        '
        'PulsMeno
        '
        Me.PulsMeno.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsMeno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsMeno.Location = New System.Drawing.Point(366, 172)
        Me.PulsMeno.Name = "PulsMeno"
        Me.PulsMeno.Size = New System.Drawing.Size(24, 22)
        Me.PulsMeno.TabIndex = 14
        Me.PulsMeno.Text = "-"
        Me.ToolTip1.SetToolTip(Me.PulsMeno, "Meno")
        Me.PulsMeno.UseVisualStyleBackColor = True
        '
        'PulsTrunc
        '
        Me.PulsTrunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTrunc.ForeColor = System.Drawing.Color.Blue
        Me.PulsTrunc.Location = New System.Drawing.Point(294, 228)
        Me.PulsTrunc.Name = "PulsTrunc"
        Me.PulsTrunc.Size = New System.Drawing.Size(56, 22)
        Me.PulsTrunc.TabIndex = 39
        Me.PulsTrunc.Text = "TRUNC"
        Me.ToolTip1.SetToolTip(Me.PulsTrunc, "Troncamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ad es.:  TRUNC(1,3) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              TRUNC(1,6) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "              TRUNC(-1,3) = -1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              TRUNC(-1,6) = -1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ")
        Me.PulsTrunc.UseVisualStyleBackColor = True
        '
        'PulsInt
        '
        Me.PulsInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsInt.ForeColor = System.Drawing.Color.Blue
        Me.PulsInt.Location = New System.Drawing.Point(246, 228)
        Me.PulsInt.Name = "PulsInt"
        Me.PulsInt.Size = New System.Drawing.Size(42, 22)
        Me.PulsInt.TabIndex = 38
        Me.PulsInt.Text = "INT"
        Me.ToolTip1.SetToolTip(Me.PulsInt, "Parte intera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ad es.:  INT(1,3) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              INT(1,6) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "              INT(-1,3 ) = -2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              INT(-1,6) = -2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ")
        Me.PulsInt.UseVisualStyleBackColor = True
        '
        'PulsCbrt
        '
        Me.PulsCbrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCbrt.ForeColor = System.Drawing.Color.Blue
        Me.PulsCbrt.Location = New System.Drawing.Point(240, 200)
        Me.PulsCbrt.Name = "PulsCbrt"
        Me.PulsCbrt.Size = New System.Drawing.Size(46, 22)
        Me.PulsCbrt.TabIndex = 26
        Me.PulsCbrt.Text = "CBRT"
        Me.ToolTip1.SetToolTip(Me.PulsCbrt, "Radice cubica")
        Me.PulsCbrt.UseVisualStyleBackColor = True
        '
        'PulsSign
        '
        Me.PulsSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSign.ForeColor = System.Drawing.Color.Blue
        Me.PulsSign.Location = New System.Drawing.Point(150, 228)
        Me.PulsSign.Name = "PulsSign"
        Me.PulsSign.Size = New System.Drawing.Size(42, 22)
        Me.PulsSign.TabIndex = 36
        Me.PulsSign.Text = "SIGN"
        Me.ToolTip1.SetToolTip(Me.PulsSign, "Segno" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ad es.: SIGN(3) = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             SIGN(-4) = " &
        "-1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             SIGN(0) = 0")
        Me.PulsSign.UseVisualStyleBackColor = True
        '
        'PulsLog
        '
        Me.PulsLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsLog.ForeColor = System.Drawing.Color.Blue
        Me.PulsLog.Location = New System.Drawing.Point(140, 200)
        Me.PulsLog.Name = "PulsLog"
        Me.PulsLog.Size = New System.Drawing.Size(42, 22)
        Me.PulsLog.TabIndex = 24
        Me.PulsLog.Text = "LOG"
        Me.ToolTip1.SetToolTip(Me.PulsLog, "Logaritmo in base 10")
        Me.PulsLog.UseVisualStyleBackColor = True
        '
        'PulsAtan
        '
        Me.PulsAtan.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsAtan.ForeColor = System.Drawing.Color.Blue
        Me.PulsAtan.Location = New System.Drawing.Point(534, 200)
        Me.PulsAtan.Name = "PulsAtan"
        Me.PulsAtan.Size = New System.Drawing.Size(44, 22)
        Me.PulsAtan.TabIndex = 32
        Me.PulsAtan.Text = "ATAN"
        Me.ToolTip1.SetToolTip(Me.PulsAtan, "Arcotangente")
        Me.PulsAtan.UseVisualStyleBackColor = True
        '
        'PulsAcos
        '
        Me.PulsAcos.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsAcos.ForeColor = System.Drawing.Color.Blue
        Me.PulsAcos.Location = New System.Drawing.Point(484, 200)
        Me.PulsAcos.Name = "PulsAcos"
        Me.PulsAcos.Size = New System.Drawing.Size(44, 22)
        Me.PulsAcos.TabIndex = 31
        Me.PulsAcos.Text = "ACOS"
        Me.ToolTip1.SetToolTip(Me.PulsAcos, "Arcocoseno")
        Me.PulsAcos.UseVisualStyleBackColor = True
        '
        'PulsAbs
        '
        Me.PulsAbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsAbs.ForeColor = System.Drawing.Color.Blue
        Me.PulsAbs.Location = New System.Drawing.Point(198, 228)
        Me.PulsAbs.Name = "PulsAbs"
        Me.PulsAbs.Size = New System.Drawing.Size(42, 22)
        Me.PulsAbs.TabIndex = 37
        Me.PulsAbs.Text = "ABS"
        Me.ToolTip1.SetToolTip(Me.PulsAbs, "Valore assoluto")
        Me.PulsAbs.UseVisualStyleBackColor = True
        '
        'PulsLn
        '
        Me.PulsLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsLn.ForeColor = System.Drawing.Color.Blue
        Me.PulsLn.Location = New System.Drawing.Point(92, 200)
        Me.PulsLn.Name = "PulsLn"
        Me.PulsLn.Size = New System.Drawing.Size(42, 22)
        Me.PulsLn.TabIndex = 23
        Me.PulsLn.Text = "LN"
        Me.ToolTip1.SetToolTip(Me.PulsLn, "Logaritmo in base E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per il logaritmo in base k di x inserire:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LN(x)/LN" &
        "(k)")
        Me.PulsLn.UseVisualStyleBackColor = True
        '
        'PulsASin
        '
        Me.PulsASin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsASin.ForeColor = System.Drawing.Color.Blue
        Me.PulsASin.Location = New System.Drawing.Point(436, 200)
        Me.PulsASin.Name = "PulsASin"
        Me.PulsASin.Size = New System.Drawing.Size(42, 22)
        Me.PulsASin.TabIndex = 30
        Me.PulsASin.Text = "ASIN"
        Me.ToolTip1.SetToolTip(Me.PulsASin, "Arcoseno")
        Me.PulsASin.UseVisualStyleBackColor = True
        '
        'PulsParentChiusa
        '
        Me.PulsParentChiusa.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsParentChiusa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsParentChiusa.Location = New System.Drawing.Point(517, 172)
        Me.PulsParentChiusa.Name = "PulsParentChiusa"
        Me.PulsParentChiusa.Size = New System.Drawing.Size(25, 22)
        Me.PulsParentChiusa.TabIndex = 19
        Me.PulsParentChiusa.Text = ")"
        Me.PulsParentChiusa.UseVisualStyleBackColor = True
        '
        'PulsParentAperta
        '
        Me.PulsParentAperta.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsParentAperta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsParentAperta.Location = New System.Drawing.Point(486, 172)
        Me.PulsParentAperta.Name = "PulsParentAperta"
        Me.PulsParentAperta.Size = New System.Drawing.Size(25, 22)
        Me.PulsParentAperta.TabIndex = 18
        Me.PulsParentAperta.Text = "("
        Me.PulsParentAperta.UseVisualStyleBackColor = True
        '
        'PulsVirgola
        '
        Me.PulsVirgola.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulsVirgola.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsVirgola.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsVirgola.ForeColor = System.Drawing.Color.DimGray
        Me.PulsVirgola.Location = New System.Drawing.Point(306, 172)
        Me.PulsVirgola.Name = "PulsVirgola"
        Me.PulsVirgola.Size = New System.Drawing.Size(24, 22)
        Me.PulsVirgola.TabIndex = 12
        Me.PulsVirgola.Text = ","
        Me.ToolTip1.SetToolTip(Me.PulsVirgola, "Separatore decimale")
        Me.PulsVirgola.UseVisualStyleBackColor = True
        '
        'Puls9
        '
        Me.Puls9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls9.ForeColor = System.Drawing.Color.DimGray
        Me.Puls9.Location = New System.Drawing.Point(276, 172)
        Me.Puls9.Name = "Puls9"
        Me.Puls9.Size = New System.Drawing.Size(24, 22)
        Me.Puls9.TabIndex = 11
        Me.Puls9.Text = "9"
        Me.Puls9.UseVisualStyleBackColor = True
        '
        'Puls8
        '
        Me.Puls8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls8.ForeColor = System.Drawing.Color.DimGray
        Me.Puls8.Location = New System.Drawing.Point(246, 172)
        Me.Puls8.Name = "Puls8"
        Me.Puls8.Size = New System.Drawing.Size(24, 22)
        Me.Puls8.TabIndex = 10
        Me.Puls8.Text = "8"
        Me.Puls8.UseVisualStyleBackColor = True
        '
        'Puls7
        '
        Me.Puls7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls7.ForeColor = System.Drawing.Color.DimGray
        Me.Puls7.Location = New System.Drawing.Point(216, 172)
        Me.Puls7.Name = "Puls7"
        Me.Puls7.Size = New System.Drawing.Size(24, 22)
        Me.Puls7.TabIndex = 9
        Me.Puls7.Text = "7"
        Me.Puls7.UseVisualStyleBackColor = True
        '
        'Puls6
        '
        Me.Puls6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls6.ForeColor = System.Drawing.Color.DimGray
        Me.Puls6.Location = New System.Drawing.Point(186, 172)
        Me.Puls6.Name = "Puls6"
        Me.Puls6.Size = New System.Drawing.Size(24, 22)
        Me.Puls6.TabIndex = 8
        Me.Puls6.Text = "6"
        Me.Puls6.UseVisualStyleBackColor = True
        '
        'Puls5
        '
        Me.Puls5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls5.ForeColor = System.Drawing.Color.DimGray
        Me.Puls5.Location = New System.Drawing.Point(156, 172)
        Me.Puls5.Name = "Puls5"
        Me.Puls5.Size = New System.Drawing.Size(24, 22)
        Me.Puls5.TabIndex = 7
        Me.Puls5.Text = "5"
        Me.Puls5.UseVisualStyleBackColor = True
        '
        'Puls4
        '
        Me.Puls4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls4.ForeColor = System.Drawing.Color.DimGray
        Me.Puls4.Location = New System.Drawing.Point(126, 172)
        Me.Puls4.Name = "Puls4"
        Me.Puls4.Size = New System.Drawing.Size(24, 22)
        Me.Puls4.TabIndex = 6
        Me.Puls4.Text = "4"
        Me.Puls4.UseVisualStyleBackColor = True
        '
        'Puls3
        '
        Me.Puls3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls3.ForeColor = System.Drawing.Color.DimGray
        Me.Puls3.Location = New System.Drawing.Point(96, 172)
        Me.Puls3.Name = "Puls3"
        Me.Puls3.Size = New System.Drawing.Size(24, 22)
        Me.Puls3.TabIndex = 5
        Me.Puls3.Text = "3"
        Me.Puls3.UseVisualStyleBackColor = True
        '
        'Puls2
        '
        Me.Puls2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls2.ForeColor = System.Drawing.Color.DimGray
        Me.Puls2.Location = New System.Drawing.Point(66, 172)
        Me.Puls2.Name = "Puls2"
        Me.Puls2.Size = New System.Drawing.Size(24, 22)
        Me.Puls2.TabIndex = 4
        Me.Puls2.Text = "2"
        Me.Puls2.UseVisualStyleBackColor = True
        '
        'Puls1
        '
        Me.Puls1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls1.ForeColor = System.Drawing.Color.DimGray
        Me.Puls1.Location = New System.Drawing.Point(36, 172)
        Me.Puls1.Name = "Puls1"
        Me.Puls1.Size = New System.Drawing.Size(24, 22)
        Me.Puls1.TabIndex = 3
        Me.Puls1.Text = "1"
        Me.Puls1.UseVisualStyleBackColor = True
        '
        'Puls0
        '
        Me.Puls0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puls0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Puls0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls0.ForeColor = System.Drawing.Color.DimGray
        Me.Puls0.Location = New System.Drawing.Point(6, 172)
        Me.Puls0.Name = "Puls0"
        Me.Puls0.Size = New System.Drawing.Size(24, 22)
        Me.Puls0.TabIndex = 2
        Me.Puls0.Text = "0"
        Me.Puls0.UseVisualStyleBackColor = True
        '
        'PulsSqrt
        '
        Me.PulsSqrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSqrt.ForeColor = System.Drawing.Color.Blue
        Me.PulsSqrt.Location = New System.Drawing.Point(188, 200)
        Me.PulsSqrt.Name = "PulsSqrt"
        Me.PulsSqrt.Size = New System.Drawing.Size(46, 22)
        Me.PulsSqrt.TabIndex = 25
        Me.PulsSqrt.Text = "SQRT"
        Me.ToolTip1.SetToolTip(Me.PulsSqrt, "Radice quadrata")
        Me.PulsSqrt.UseVisualStyleBackColor = True
        '
        'PulsPiù
        '
        Me.PulsPiù.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsPiù.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PulsPiù.Location = New System.Drawing.Point(336, 172)
        Me.PulsPiù.Name = "PulsPiù"
        Me.PulsPiù.Size = New System.Drawing.Size(24, 22)
        Me.PulsPiù.TabIndex = 13
        Me.PulsPiù.Text = "+"
        Me.ToolTip1.SetToolTip(Me.PulsPiù, "Più")
        Me.PulsPiù.UseVisualStyleBackColor = True
        '
        'PulsTan
        '
        Me.PulsTan.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsTan.ForeColor = System.Drawing.Color.Blue
        Me.PulsTan.Location = New System.Drawing.Point(388, 200)
        Me.PulsTan.Name = "PulsTan"
        Me.PulsTan.Size = New System.Drawing.Size(42, 22)
        Me.PulsTan.TabIndex = 29
        Me.PulsTan.Text = "TAN"
        Me.ToolTip1.SetToolTip(Me.PulsTan, "Tangente")
        Me.PulsTan.UseVisualStyleBackColor = True
        '
        'PulsE
        '
        Me.PulsE.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsE.ForeColor = System.Drawing.Color.Blue
        Me.PulsE.Location = New System.Drawing.Point(49, 200)
        Me.PulsE.Name = "PulsE"
        Me.PulsE.Size = New System.Drawing.Size(37, 22)
        Me.PulsE.TabIndex = 22
        Me.PulsE.Text = "E"
        Me.ToolTip1.SetToolTip(Me.PulsE, "Numero di Nepero")
        Me.PulsE.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1500
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 2000
        Me.ToolTip1.ReshowDelay = 300
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'PulsOk
        '
        Me.PulsOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsOk.Location = New System.Drawing.Point(472, 437)
        Me.PulsOk.Name = "PulsOk"
        Me.PulsOk.Size = New System.Drawing.Size(117, 24)
        Me.PulsOk.TabIndex = 47
        Me.PulsOk.Text = "OK"
        Me.PulsOk.UseVisualStyleBackColor = True
        '
        'DataGridParametri
        '
        Me.DataGridParametri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridParametri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomeParametro, Me.ValMinParametro, Me.ValMaxParametro, Me.NumIntervalli, Me.ValParametro, Me.MinStr, Me.MaxStr})
        Me.DataGridParametri.Location = New System.Drawing.Point(326, 441)
        Me.DataGridParametri.Name = "DataGridParametri"
        Me.DataGridParametri.Size = New System.Drawing.Size(30, 23)
        Me.DataGridParametri.TabIndex = 16
        Me.DataGridParametri.Visible = False
        '
        'NomeParametro
        '
        Me.NomeParametro.HeaderText = "Nome parametro"
        Me.NomeParametro.Name = "NomeParametro"
        '
        'ValMinParametro
        '
        Me.ValMinParametro.HeaderText = "Valore minimo"
        Me.ValMinParametro.Name = "ValMinParametro"
        '
        'ValMaxParametro
        '
        Me.ValMaxParametro.HeaderText = "Valore massimo"
        Me.ValMaxParametro.Name = "ValMaxParametro"
        '
        'NumIntervalli
        '
        Me.NumIntervalli.HeaderText = "Numero intervalli"
        Me.NumIntervalli.Name = "NumIntervalli"
        '
        'ValParametro
        '
        Me.ValParametro.HeaderText = "Valore parametro"
        Me.ValParametro.Name = "ValParametro"
        '
        'MinStr
        '
        Me.MinStr.HeaderText = "MinStr"
        Me.MinStr.Name = "MinStr"
        '
        'MaxStr
        '
        Me.MaxStr.HeaderText = "MaxStr"
        Me.MaxStr.Name = "MaxStr"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton08)
        Me.GroupBox2.Controls.Add(Me.RadioButton04)
        Me.GroupBox2.Controls.Add(Me.RadioButton07)
        Me.GroupBox2.Controls.Add(Me.RadioButton05)
        Me.GroupBox2.Controls.Add(Me.RadioButton06)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox_b)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox_a)
        Me.GroupBox2.Controls.Add(Me.RadioButton03)
        Me.GroupBox2.Controls.Add(Me.RadioButton01)
        Me.GroupBox2.Controls.Add(Me.RadioButton02)
        Me.GroupBox2.Controls.Add(Me.RadioButton00)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(6, 335)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(583, 94)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Limitazioni per x"
        '
        'RadioButton08
        '
        Me.RadioButton08.AutoSize = True
        Me.RadioButton08.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton08.Location = New System.Drawing.Point(284, 45)
        Me.RadioButton08.Name = "RadioButton08"
        Me.RadioButton08.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton08.TabIndex = 52
        Me.RadioButton08.Text = "(a, b)"
        Me.RadioButton08.UseVisualStyleBackColor = True
        '
        'RadioButton04
        '
        Me.RadioButton04.AutoSize = True
        Me.RadioButton04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton04.Location = New System.Drawing.Point(284, 24)
        Me.RadioButton04.Name = "RadioButton04"
        Me.RadioButton04.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton04.TabIndex = 51
        Me.RadioButton04.Text = "(a, +∞)"
        Me.RadioButton04.UseVisualStyleBackColor = True
        '
        'RadioButton07
        '
        Me.RadioButton07.AutoSize = True
        Me.RadioButton07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton07.Location = New System.Drawing.Point(216, 45)
        Me.RadioButton07.Name = "RadioButton07"
        Me.RadioButton07.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton07.TabIndex = 50
        Me.RadioButton07.Text = "(a, b]"
        Me.RadioButton07.UseVisualStyleBackColor = True
        '
        'RadioButton05
        '
        Me.RadioButton05.AutoSize = True
        Me.RadioButton05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton05.Location = New System.Drawing.Point(82, 46)
        Me.RadioButton05.Name = "RadioButton05"
        Me.RadioButton05.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton05.TabIndex = 48
        Me.RadioButton05.Text = "[a, b]"
        Me.RadioButton05.UseVisualStyleBackColor = True
        '
        'RadioButton06
        '
        Me.RadioButton06.AutoSize = True
        Me.RadioButton06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton06.Location = New System.Drawing.Point(147, 45)
        Me.RadioButton06.Name = "RadioButton06"
        Me.RadioButton06.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton06.TabIndex = 49
        Me.RadioButton06.Text = "[a, b)"
        Me.RadioButton06.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(9, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(464, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Ad es. a= -1, b=2 oppure a= -1/2, b=3/4 oppure a=-SQRT2/2, b= SQRT2/2 oppure a=-I" & _
            "NF, b=-1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(453, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "b="
        '
        'TextBox_b
        '
        Me.TextBox_b.Enabled = False
        Me.TextBox_b.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_b.Location = New System.Drawing.Point(480, 45)
        Me.TextBox_b.Name = "TextBox_b"
        Me.TextBox_b.Size = New System.Drawing.Size(86, 26)
        Me.TextBox_b.TabIndex = 46
        Me.TextBox_b.Text = "+INF"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(453, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "a="
        '
        'TextBox_a
        '
        Me.TextBox_a.Enabled = False
        Me.TextBox_a.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_a.Location = New System.Drawing.Point(480, 13)
        Me.TextBox_a.Name = "TextBox_a"
        Me.TextBox_a.Size = New System.Drawing.Size(86, 26)
        Me.TextBox_a.TabIndex = 45
        Me.TextBox_a.Text = "-INF"
        '
        'RadioButton03
        '
        Me.RadioButton03.AutoSize = True
        Me.RadioButton03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton03.Location = New System.Drawing.Point(216, 23)
        Me.RadioButton03.Name = "RadioButton03"
        Me.RadioButton03.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton03.TabIndex = 44
        Me.RadioButton03.Text = "(-∞, b)"
        Me.RadioButton03.UseVisualStyleBackColor = True
        '
        'RadioButton01
        '
        Me.RadioButton01.AutoSize = True
        Me.RadioButton01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton01.Location = New System.Drawing.Point(82, 23)
        Me.RadioButton01.Name = "RadioButton01"
        Me.RadioButton01.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton01.TabIndex = 42
        Me.RadioButton01.Text = "(-∞, b]"
        Me.RadioButton01.UseVisualStyleBackColor = True
        '
        'RadioButton02
        '
        Me.RadioButton02.AutoSize = True
        Me.RadioButton02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton02.Location = New System.Drawing.Point(147, 22)
        Me.RadioButton02.Name = "RadioButton02"
        Me.RadioButton02.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton02.TabIndex = 43
        Me.RadioButton02.Text = "[a, +∞)"
        Me.RadioButton02.UseVisualStyleBackColor = True
        '
        'RadioButton00
        '
        Me.RadioButton00.AutoSize = True
        Me.RadioButton00.Checked = True
        Me.RadioButton00.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton00.Location = New System.Drawing.Point(22, 29)
        Me.RadioButton00.Name = "RadioButton00"
        Me.RadioButton00.Size = New System.Drawing.Size(51, 30)
        Me.RadioButton00.TabIndex = 41
        Me.RadioButton00.TabStop = True
        Me.RadioButton00.Text = "Asse " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reale"
        Me.RadioButton00.UseVisualStyleBackColor = True
        '
        'PulsHelp
        '
        Me.PulsHelp.AutoSize = True
        Me.PulsHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsHelp.Location = New System.Drawing.Point(442, 437)
        Me.PulsHelp.Name = "PulsHelp"
        Me.PulsHelp.Size = New System.Drawing.Size(24, 24)
        Me.PulsHelp.TabIndex = 48
        Me.PulsHelp.Text = "?"
        Me.PulsHelp.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(319, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Tabella ( x, f(x) )"
        '
        'FrmDefFunz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 467)
        Me.Controls.Add(Me.PulsHelp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DataGridParametri)
        Me.Controls.Add(Me.PulsOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(611, 506)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(611, 506)
        Me.Name = "FrmDefFunz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Funzione f(x)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridParametri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxInput As System.Windows.Forms.TextBox
    Friend WithEvents PulsPi As System.Windows.Forms.Button
    Friend WithEvents PulsSin As System.Windows.Forms.Button
    Friend WithEvents PulsCos As System.Windows.Forms.Button
    Friend WithEvents PulsParentesi As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PulsTan As System.Windows.Forms.Button
    Friend WithEvents PulsE As System.Windows.Forms.Button
    Friend WithEvents PulsPiù As System.Windows.Forms.Button
    Friend WithEvents PulsSqrt As System.Windows.Forms.Button
    Friend WithEvents PulsVirgola As System.Windows.Forms.Button
    Friend WithEvents Puls9 As System.Windows.Forms.Button
    Friend WithEvents Puls8 As System.Windows.Forms.Button
    Friend WithEvents Puls7 As System.Windows.Forms.Button
    Friend WithEvents Puls6 As System.Windows.Forms.Button
    Friend WithEvents Puls5 As System.Windows.Forms.Button
    Friend WithEvents Puls4 As System.Windows.Forms.Button
    Friend WithEvents Puls3 As System.Windows.Forms.Button
    Friend WithEvents Puls2 As System.Windows.Forms.Button
    Friend WithEvents Puls1 As System.Windows.Forms.Button
    Friend WithEvents Puls0 As System.Windows.Forms.Button
    Friend WithEvents PulsParentChiusa As System.Windows.Forms.Button
    Friend WithEvents PulsParentAperta As System.Windows.Forms.Button
    Friend WithEvents PulsASin As System.Windows.Forms.Button
    Friend WithEvents PulsLn As System.Windows.Forms.Button
    Friend WithEvents PulsAbs As System.Windows.Forms.Button
    Friend WithEvents PulsAtan As System.Windows.Forms.Button
    Friend WithEvents PulsAcos As System.Windows.Forms.Button
    Friend WithEvents PulsLog As System.Windows.Forms.Button
    Friend WithEvents PulsSign As System.Windows.Forms.Button
    Friend WithEvents PulsCbrt As System.Windows.Forms.Button
    Friend WithEvents PulsTrunc As System.Windows.Forms.Button
    Friend WithEvents PulsInt As System.Windows.Forms.Button
    Friend WithEvents PulsMeno As System.Windows.Forms.Button
    Friend WithEvents PulsPer As System.Windows.Forms.Button
    Friend WithEvents PulsDiviso As System.Windows.Forms.Button
    Friend WithEvents PulsPotenza As System.Windows.Forms.Button
    Friend WithEvents PulsRound As System.Windows.Forms.Button
    Friend WithEvents PulsX As System.Windows.Forms.Button
    Friend WithEvents PulsClear As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PulsOk As System.Windows.Forms.Button
    Friend WithEvents PulsDefParametro As System.Windows.Forms.Button
    Friend WithEvents DataGridParametri As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton03 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton01 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton00 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton02 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_b As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_a As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PulsTanh As System.Windows.Forms.Button
    Friend WithEvents PulsCosh As System.Windows.Forms.Button
    Friend WithEvents PulsSinh As System.Windows.Forms.Button
    Friend WithEvents PulsFact As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton04 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton07 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton05 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton06 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton08 As System.Windows.Forms.RadioButton
    Friend WithEvents NomeParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValMinParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValMaxParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumIntervalli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PulsHelp As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
