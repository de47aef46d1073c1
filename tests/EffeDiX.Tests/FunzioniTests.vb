''' <summary>Jobs 1–5: functions, their derivatives, sequences, curves and loci.</summary>
Public Class FunzioniTests

    <Fact>
    Public Sub DefinisceETracciaUnaFunzione()
        Esegui(Sub()
                   Nuovo()
                   ' PulsDefFunz opens the definition window; OK there adds a GRAF object to the
                   ' list without drawing it.
                   F.FrmGrafico.PulsDefFunz.PerformClick()
                   F.FrmDefFunz.TextBoxInput.Text = "x^2-1"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("GRAF", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   Assert.Contains("x^2-1", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   ' Tracciato checks this colour at a point of the plane, so both points must be
                   ' free of it before Traccia.
                   Dim colore = colore_grafico
                   ' Nothing is drawn before Traccia.
                   Assert.False(Tracciato(colore, 0, -1) OrElse Tracciato(colore, 2, 3))
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' The parabola passes through (0; -1) and (2; 3).
                   Assert.True(Tracciato(colore, 0, -1))
                   Assert.True(Tracciato(colore, 2, 3))
                   ' "x^" lacks an operand: the error is the first message and no object is added.
                   F.FrmDefFunz.TextBoxInput.Text = "x^"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   Assert.Contains("Errore di sintassi", Messaggi(0))
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScriveUnaFunzioneConLaTastieraAltreFunzioni()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.GraficoDiFunzioneToolStripMenuItem.PerformClick()
                   Dim d = F.FrmDefFunz
                   ' The input is emptied so the keypad's insertion starts from a known text.
                   d.TextBoxInput.Text = ""
                   ' The link "Altre funzioni" is a Label: its click is raised as the mouse would.
                   Clic(d.Label5)
                   Dim a = F.FrmAltreFunzioni
                   Assert.True(a.Visible)
                   ' The keypad opens beside the function window: its X is that window's right
                   ' edge minus 100.
                   Assert.Equal(d.Location.X + d.Width - 100, a.Location.X)
                   a.PulsSec.PerformClick()
                   ' PulsSec leaves the caret inside the inner parentheses, so typing x yields
                   ' (1/COS(x)).
                   d.TextBoxInput.SelectedText = "x"
                   Assert.Equal("(1/COS(x))", d.TextBoxInput.Text)
                   ' A selection is enclosed and the caret goes after it.
                   d.TextBoxInput.Text = "2/x" : d.TextBoxInput.SelectionStart = 2 : d.TextBoxInput.SelectionLength = 1
                   a.PulsArcCotg.PerformClick()
                   ' Arccotangent is written as PI/2-ATAN(x), and the caret lands at the end of
                   ' the 16-character text.
                   Assert.Equal("2/(PI/2-ATAN(x))", d.TextBoxInput.Text)
                   Assert.Equal(d.TextBoxInput.Text.Length, d.TextBoxInput.SelectionStart)
                   d.TextBoxInput.Text = "(1/COS(x))"
                   d.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal("GRAF", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   ' With no interval given the listing shows x IN (-INF; +INF).
                   Assert.Equal("(1/COS(x)) CON x IN (-INF; +INF)", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' sec 0 = 1, sec 1 = 1,85
                   Assert.True(Tracciato(colore_grafico, 0, 1))
                   ' sec 1 = 1/cos 1 ≈ 1,8508; (0; -1) stays empty since sec never takes values
                   ' between -1 and 1.
                   Assert.True(Tracciato(colore_grafico, 1, 1 / Math.Cos(1)))
                   Assert.False(Tracciato(colore_grafico, 0, -1))
                   ' Closing the function window closes the keypad too.
                   d.Close()
                   ' Closing the definition window disposes the keypad, not just hides it.
                   Assert.True(a.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaDerivataPrimaESeconda()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^3/3")
                   Dim g = F.FrmGrafico
                   ' The derivative of the selected GRAF becomes a new object, selected at index
                   ' 1.
                   g.PulsFPrimo.PerformClick()
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Assert.Equal(1, g.ListBoxOggetti.SelectedIndex)
                   Assert.Equal("FPrimo", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("F'(x) CON F(x)= x^3/3 CON x IN (-INF; +INF)", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' f'(x) = x^2: (1; 1), (-2; 4); f itself is not drawn.
                   Assert.True(Tracciato(colore_grafico, 1, 1))
                   Assert.True(Tracciato(colore_grafico, -2, 4))
                   ' f' of x³/3 is x², through (1; 1) and (-2; 4); f(-1) = -1/3 would show only if
                   ' f itself were traced.
                   Assert.False(Tracciato(colore_grafico, -1, -1 / 3))
                   ' The derivative is not a GRAF: f'' of it is refused.
                   g.PulsFSecondo.PerformClick()
                   Assert.Equal({"Selezionare una funzione f(x)"}, Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' Selecting f again lets FSecondo work, adding row 2.
                   g.ListBoxOggetti.SelectedIndex = 0
                   g.PulsFSecondo.PerformClick()
                   Assert.Equal("FSecondo", g.DataGridOggetti.Item(7, 2).Value)
                   ' The doubled quote in the VB string is one double quote, so the listing reads
                   ' F"(x).
                   Assert.Equal("F""(x) CON F(x)= x^3/3 CON x IN (-INF; +INF)", g.ListBoxOggetti.Items(2).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' f''(x) = 2x: (-1; -2), (1,5; 3).
                   Assert.True(Tracciato(colore_grafico, -1, -2))
                   Assert.True(Tracciato(colore_grafico, 1.5, 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnaSuccessione()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.GraficoSuccessioneToolStripMenuItem.PerformClick()
                   Dim s = F.FrmSuccessione
                   Assert.True(s.Visible)
                   ' A sequence must be written in n: "x/2" is refused and nothing is added.
                   s.TextBoxInput.Text = "x/2"
                   s.PulsOk.PerformClick()
                   Assert.Equal({"Utilizzare n al posto di x"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   s.TextBoxInput.Text = "n/2"
                   s.CheckBoxSoloPunti.Checked = True
                   s.PulsOk.PerformClick()
                   ' The count stays 1 because the earlier message remains and no new one is
                   ' raised.
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal("SUCCESSIONE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("SUCCESSIONE a(n)=n/2; SOLO PUNTI", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' Points (n; n/2) for n = 0…4, and none of their colour between them.
                   Assert.True(Tracciato(colore_grafico, 2, 1))
                   Assert.True(Tracciato(colore_grafico, 3, 1.5))
                   Assert.False(Tracciato(colore_grafico, 2.5, 1.25))
                   ' Reopened from the list's context menu with the object's data.
                   s.TextBoxInput.Text = ""
                   s.CheckBoxSoloPunti.Checked = False
                   g.ApriFinestraOggettoContextMenuItem.PerformClick()
                   Assert.Equal("n/2", s.TextBoxInput.Text)
                   Assert.True(s.CheckBoxSoloPunti.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaCurvaParametricaEPolare()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.CurvaParametricaToolStripMenuItem.PerformClick()
                   Dim c = F.FrmCurvaParametrica
                   c.TextBoxAscissa.Text = "2cos(t)"
                   c.TextBoxOrdinata.Text = "2sin(t)"
                   ' A minimum of 2PI above a maximum of 0 is refused, and nothing is added.
                   c.TextBoxMin.Text = "2PI"
                   c.TextBoxMax.Text = "0"
                   c.PulsOK.PerformClick()
                   Assert.Equal({"Deve essere minimo ≤ massimo"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   c.TextBoxMin.Text = "0"
                   c.TextBoxMax.Text = "PI"
                   c.PulsOK.PerformClick()
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal("CURVA", g.DataGridOggetti.Item(7, 0).Value)
                   ' Implicit products are stored with *, so 2cos(t) becomes 2*COS(t).
                   Assert.Equal("CURVA DI EQUAZIONI x(t)=2*COS(t); y(t)=2*SIN(t) CON 0 ≤ t ≤ PI", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' The upper half of the circle of radius 2.
                   Assert.True(Tracciato(colore_grafico, 0, 2))
                   Assert.True(Tracciato(colore_grafico, -Math.Sqrt(2), Math.Sqrt(2)))
                   Assert.False(Tracciato(colore_grafico, 0, -2))

                   g.CurvaPolareToolStripMenuItem.PerformClick()
                   Dim p = F.FrmCurvaPolare
                   p.TextBoxR.Text = "1"
                   p.TextBox_xpolo.Text = "1"
                   p.TextBox_ypolo.Text = "-2"
                   ' No interval is typed, and the listing shows 0 ≤ t ≤ 2*PI.
                   p.PulsOK.PerformClick()
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal("CURVA POLARE", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("CURVA POLARE R(t)=1 CON 0 ≤ t ≤ 2*PI; POLO= (1; -2)", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' The circle of radius 1 about the pole (1; -2).
                   Assert.True(Tracciato(colore_grafico, 2, -2))
                   Assert.True(Tracciato(colore_grafico, 1, -3))
                   Assert.True(Tracciato(colore_grafico, 0, -2))
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnLuogoDiPunti()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.LuogoToolStripMenuItem.PerformClick()
                   Dim l = F.FrmLuogoPunti
                   ' The trailing minus is caught by the preprocessor, and no object is added.
                   l.TextBox_f.Text = "x^2+y^2-"
                   l.PulsOk.PerformClick()
                   Assert.Equal({"Errore di sintassi (preprocessore)"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   l.TextBox_f.Text = "x^2+y^2-4"
                   l.TextBox_x1.Text = "-3" : l.TextBox_y1.Text = "-3"
                   l.TextBox_x2.Text = "3" : l.TextBox_y2.Text = "3"
                   ' The region is [-3; 3]² with TextBox_n at 60; RadioButton1 picks the points
                   ' where f = 0.
                   l.TextBox_n.Text = "60"
                   l.RadioButton1.Checked = True
                   l.PulsOk.PerformClick()
                   ' Index 1, because the syntax error is still at index 0.
                   Assert.StartsWith("Punti tracciati: ", Messaggi(1))
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("GRAFICO A DISPERSIONE [LUOGO DI PUNTI x^2+y^2-4 = 0]; DATI: ...; PUNTI NON COLLEGATI", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' Points of the circle x² + y² = 4, none at its centre.
                   Assert.True(Tracciato(colore_grafico, 2, 0))
                   Assert.True(Tracciato(colore_grafico, 0, -2))
                   Assert.True(Tracciato(colore_grafico, -Math.Sqrt(2), Math.Sqrt(2)))
                   ' At (0,5; 0,5) f = 0,25+0,25-4 = -3,5, far from 0, so no point there.
                   Assert.False(Tracciato(colore_grafico, 0.5, 0.5))
                   ' The frame of the region R.
                   Clic(l.Label14)
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("QUADRILATERO DI VERTICI (-3; -3); (3; -3); (3; 3); (-3; 3)", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore_grafico, 3, 0))
                   Assert.True(Tracciato(colore_grafico, 0, -3))
                   ' Also the f(x, y) < 0 region.
                   l.RadioButton2.Checked = True
                   l.TextBox_n.Text = "20"
                   l.PulsOk.PerformClick()
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 2).Value)
                   Assert.Contains("< 0", g.ListBoxOggetti.Items(2).ToString())
               End Sub)
    End Sub
End Class
