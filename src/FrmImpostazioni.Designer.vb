<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImpostazioni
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxTratteggio = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPuntiVisibili = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxNumPunti = New System.Windows.Forms.TextBox()
        Me.CheckBoxContinuità = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxRendering = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxY1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxY2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxNGraduazioniX = New System.Windows.Forms.TextBox()
        Me.TextBoxNGraduazioniY = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonEtichettePiccole = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEtichetteMedie = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEtichetteGrandi = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxEtichettaX = New System.Windows.Forms.TextBox()
        Me.TextBoxEtichettaY = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxNumIntervalliScorr = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxNumSottoIntervalli = New System.Windows.Forms.TextBox()
        Me.CheckBoxAuto = New System.Windows.Forms.CheckBox()
        Me.PulsOK = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxRendering)
        Me.GroupBox1.Controls.Add(Me.TrackBar2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBoxContinuità)
        Me.GroupBox1.Controls.Add(Me.TextBoxNumPunti)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBoxPuntiVisibili)
        Me.GroupBox1.Controls.Add(Me.CheckBoxTratteggio)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 300)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Oggetto da tracciare"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Colore"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkBlue
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(130, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Spessore"
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(125, 45)
        Me.TrackBar1.Maximum = 6
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(125, 30)
        Me.TrackBar1.TabIndex = 1
        Me.TrackBar1.TickFrequency = 1
        Me.TrackBar1.Value = 1
        '
        'CheckBoxTratteggio
        '
        Me.CheckBoxTratteggio.AutoSize = True
        Me.CheckBoxTratteggio.Location = New System.Drawing.Point(10, 82)
        Me.CheckBoxTratteggio.Name = "CheckBoxTratteggio"
        Me.CheckBoxTratteggio.TabIndex = 2
        Me.CheckBoxTratteggio.Text = "Tratteggio"
        '
        'CheckBoxPuntiVisibili
        '
        Me.CheckBoxPuntiVisibili.AutoSize = True
        Me.CheckBoxPuntiVisibili.Location = New System.Drawing.Point(130, 82)
        Me.CheckBoxPuntiVisibili.Name = "CheckBoxPuntiVisibili"
        Me.CheckBoxPuntiVisibili.TabIndex = 3
        Me.CheckBoxPuntiVisibili.Text = "Punti visibili"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Numero di punti"
        '
        'TextBoxNumPunti
        '
        Me.TextBoxNumPunti.Location = New System.Drawing.Point(130, 107)
        Me.TextBoxNumPunti.Name = "TextBoxNumPunti"
        Me.TextBoxNumPunti.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxNumPunti.TabIndex = 4
        Me.TextBoxNumPunti.Text = "200"
        '
        'CheckBoxContinuità
        '
        Me.CheckBoxContinuità.AutoSize = True
        Me.CheckBoxContinuità.Checked = True
        Me.CheckBoxContinuità.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxContinuità.Location = New System.Drawing.Point(10, 134)
        Me.CheckBoxContinuità.Name = "CheckBoxContinuità"
        Me.CheckBoxContinuità.TabIndex = 5
        Me.CheckBoxContinuità.Text = "Test di continuità"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 158)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 45)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Raggio punto"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "1"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(50, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "3"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(90, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "5"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(130, 18)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.Text = "7"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(170, 18)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.Text = "vuoto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Opacità riempimento"
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(125, 215)
        Me.TrackBar2.Maximum = 255
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(125, 30)
        Me.TrackBar2.TabIndex = 7
        Me.TrackBar2.TickFrequency = 15
        Me.TrackBar2.Value = 20
        '
        'CheckBoxRendering
        '
        Me.CheckBoxRendering.AutoSize = True
        Me.CheckBoxRendering.Location = New System.Drawing.Point(10, 260)
        Me.CheckBoxRendering.Name = "CheckBoxRendering"
        Me.CheckBoxRendering.TabIndex = 8
        Me.CheckBoxRendering.Text = "Rendering 3D"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TextBoxEtichettaY)
        Me.GroupBox3.Controls.Add(Me.TextBoxEtichettaX)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.TextBoxNGraduazioniY)
        Me.GroupBox3.Controls.Add(Me.TextBoxNGraduazioniX)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TextBoxY2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxY1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBoxX2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TextBoxX1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(260, 300)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Piano cartesiano"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "x1"
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(30, 19)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxX1.TabIndex = 0
        Me.TextBoxX1.Text = "-4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(130, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "x2"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(150, 19)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxX2.TabIndex = 1
        Me.TextBoxX2.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "y1"
        '
        'TextBoxY1
        '
        Me.TextBoxY1.Location = New System.Drawing.Point(30, 45)
        Me.TextBoxY1.Name = "TextBoxY1"
        Me.TextBoxY1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxY1.TabIndex = 2
        Me.TextBoxY1.Text = "-4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(130, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "y2"
        '
        'TextBoxY2
        '
        Me.TextBoxY2.Location = New System.Drawing.Point(150, 45)
        Me.TextBoxY2.Name = "TextBoxY2"
        Me.TextBoxY2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxY2.TabIndex = 3
        Me.TextBoxY2.Text = "4"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Graduazioni x, y"
        '
        'TextBoxNGraduazioniX
        '
        Me.TextBoxNGraduazioniX.Location = New System.Drawing.Point(130, 71)
        Me.TextBoxNGraduazioniX.Name = "TextBoxNGraduazioniX"
        Me.TextBoxNGraduazioniX.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNGraduazioniX.TabIndex = 4
        Me.TextBoxNGraduazioniX.Text = "8"
        '
        'TextBoxNGraduazioniY
        '
        Me.TextBoxNGraduazioniY.Location = New System.Drawing.Point(180, 71)
        Me.TextBoxNGraduazioniY.Name = "TextBoxNGraduazioniY"
        Me.TextBoxNGraduazioniY.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNGraduazioniY.TabIndex = 5
        Me.TextBoxNGraduazioniY.Text = "8"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 100)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 42)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Rapporto di aspetto"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Libero"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(120, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "1:1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButtonEtichetteGrandi)
        Me.GroupBox5.Controls.Add(Me.RadioButtonEtichetteMedie)
        Me.GroupBox5.Controls.Add(Me.RadioButtonEtichettePiccole)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 148)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(240, 42)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Etichette graduazioni"
        '
        'RadioButtonEtichettePiccole
        '
        Me.RadioButtonEtichettePiccole.AutoSize = True
        Me.RadioButtonEtichettePiccole.Location = New System.Drawing.Point(10, 17)
        Me.RadioButtonEtichettePiccole.Name = "RadioButtonEtichettePiccole"
        Me.RadioButtonEtichettePiccole.TabIndex = 0
        Me.RadioButtonEtichettePiccole.Text = "Piccole"
        '
        'RadioButtonEtichetteMedie
        '
        Me.RadioButtonEtichetteMedie.AutoSize = True
        Me.RadioButtonEtichetteMedie.Checked = True
        Me.RadioButtonEtichetteMedie.Location = New System.Drawing.Point(85, 17)
        Me.RadioButtonEtichetteMedie.Name = "RadioButtonEtichetteMedie"
        Me.RadioButtonEtichetteMedie.TabIndex = 1
        Me.RadioButtonEtichetteMedie.Text = "Medie"
        '
        'RadioButtonEtichetteGrandi
        '
        Me.RadioButtonEtichetteGrandi.AutoSize = True
        Me.RadioButtonEtichetteGrandi.Location = New System.Drawing.Point(160, 17)
        Me.RadioButtonEtichetteGrandi.Name = "RadioButtonEtichetteGrandi"
        Me.RadioButtonEtichetteGrandi.TabIndex = 2
        Me.RadioButtonEtichetteGrandi.Text = "Grandi"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 202)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Nomi assi x, y"
        '
        'TextBoxEtichettaX
        '
        Me.TextBoxEtichettaX.Location = New System.Drawing.Point(130, 199)
        Me.TextBoxEtichettaX.Name = "TextBoxEtichettaX"
        Me.TextBoxEtichettaX.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxEtichettaX.TabIndex = 8
        Me.TextBoxEtichettaX.Text = "x"
        '
        'TextBoxEtichettaY
        '
        Me.TextBoxEtichettaY.Location = New System.Drawing.Point(180, 199)
        Me.TextBoxEtichettaY.Name = "TextBoxEtichettaY"
        Me.TextBoxEtichettaY.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxEtichettaY.TabIndex = 9
        Me.TextBoxEtichettaY.Text = "y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 230)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Colore griglia"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(130, 227)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBoxAuto)
        Me.GroupBox6.Controls.Add(Me.TextBoxNumSottoIntervalli)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.TextBoxNumIntervalliScorr)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 312)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(526, 48)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Scorrimento veloce"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Intervalli"
        '
        'TextBoxNumIntervalliScorr
        '
        Me.TextBoxNumIntervalliScorr.Location = New System.Drawing.Point(70, 18)
        Me.TextBoxNumIntervalliScorr.Name = "TextBoxNumIntervalliScorr"
        Me.TextBoxNumIntervalliScorr.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNumIntervalliScorr.TabIndex = 0
        Me.TextBoxNumIntervalliScorr.Text = "5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(130, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Sottointervalli"
        '
        'TextBoxNumSottoIntervalli
        '
        Me.TextBoxNumSottoIntervalli.Location = New System.Drawing.Point(215, 18)
        Me.TextBoxNumSottoIntervalli.Name = "TextBoxNumSottoIntervalli"
        Me.TextBoxNumSottoIntervalli.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNumSottoIntervalli.TabIndex = 1
        Me.TextBoxNumSottoIntervalli.Text = "4"
        '
        'CheckBoxAuto
        '
        Me.CheckBoxAuto.AutoSize = True
        Me.CheckBoxAuto.Location = New System.Drawing.Point(280, 20)
        Me.CheckBoxAuto.Name = "CheckBoxAuto"
        Me.CheckBoxAuto.TabIndex = 2
        Me.CheckBoxAuto.Text = "Adatta y automaticamente"
        '
        'PulsOK
        '
        Me.PulsOK.Location = New System.Drawing.Point(457, 368)
        Me.PulsOK.Name = "PulsOK"
        Me.PulsOK.Size = New System.Drawing.Size(75, 23)
        Me.PulsOK.TabIndex = 3
        Me.PulsOK.Text = "OK"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.DarkBlue
        '
        'ColorDialog2
        '
        Me.ColorDialog2.Color = System.Drawing.Color.LightGray
        '
        'FrmImpostazioni
        '
        Me.AcceptButton = Me.PulsOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 398)
        Me.Controls.Add(Me.PulsOK)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImpostazioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBoxTratteggio As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPuntiVisibili As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNumPunti As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxContinuità As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBoxRendering As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxY2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNGraduazioniX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNGraduazioniY As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonEtichettePiccole As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEtichetteMedie As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEtichetteGrandi As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEtichettaX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEtichettaY As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNumIntervalliScorr As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNumSottoIntervalli As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxAuto As System.Windows.Forms.CheckBox
    Friend WithEvents PulsOK As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
End Class
