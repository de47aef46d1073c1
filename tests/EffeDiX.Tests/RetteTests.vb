''' <summary>Jobs 11–14: segments, straight lines, half-planes and polygons.</summary>
Public Class RetteTests

    <Fact>
    Public Sub TracciaUnSegmento()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.SegmentoToolStripMenuItem.PerformClick()
                   Dim s = F.FrmSegmento
                   ' The endpoints are (a; b) and (c; d), so the boxes describe (x; -1) and (2;
                   ' 3). The "x" in the first box is the bad input, and the other three values are
                   ' the ones that end up in the accepted segment.
                   s.TextBox_a.Text = "x" : s.TextBox_b.Text = "-1" : s.TextBox_c.Text = "2" : s.TextBox_d.Text = "3"
                   s.PulsOk.PerformClick()
                   ' Comparing with a one-element array checks the whole message collection, so it
                   ' also proves that exactly one message was raised and that the rejected input
                   ' added no object.
                   Assert.Equal({"Non utilizzare la lettera x (utilizzare, se necessario, un parametro)"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   s.TextBox_a.Text = "-2"
                   s.PulsOk.PerformClick()
                   ' Messaggi is not cleared between the two clicks, so a count still of 1 means
                   ' the accepted segment raised no message of its own.
                   Assert.Equal(1, Messaggi.Count)
                   ' Column 7 of the objects grid holds the object's type code, and row 0 is the
                   ' first object added.
                   Assert.Equal("SEG", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("SEGMENTO DI ESTREMI (-2; -1); (2; 3)", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' From (-2; -1) to (2; 3), not beyond.
                   Assert.True(Tracciato(colore_grafico, 0, 1))
                   ' Both endpoints lie on y = x + 1. The points (0; 1) and (-1,5; -0,5) lie on
                   ' that line inside the segment, while (3; 4) and (-3; -2) lie on the same line
                   ' outside it, so only those two must stay unpainted.
                   Assert.True(Tracciato(colore_grafico, -1.5, -0.5))
                   Assert.False(Tracciato(colore_grafico, 3, 4))
                   Assert.False(Tracciato(colore_grafico, -3, -2))
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaLeRetteNeiCinqueModi()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   Dim c = colore_grafico
                   ' x = k
                   g.VerticaleToolStripMenuItem.PerformClick()
                   ' The two checks at (-3; -3) and (-3; 3) are both on the vertical line x = -3.
                   F.FrmRettaVert.TextBox_k.Text = "-3"
                   F.FrmRettaVert.PulsOk.PerformClick()
                   ' The type codes do not follow the order of creation: this form is RETTA1, y =
                   ' mx + q is RETTA4, ax + by + c = 0 is RETTA2, the two-point form is RETTA3 and
                   ' the slope form is RETTA5.
                   Assert.Equal("RETTA1", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("RETTA x=K CON K=-3", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(c, -3, -3))
                   Assert.True(Tracciato(c, -3, 3))
                   ' y = mx + q, from the lines' pop-up button
                   g.ToolStripMenuItemRetta2.PerformClick()
                   ' "(1" has an unmatched bracket, so the expected "Parentesi non bilanciate"
                   ' message must leave the list with only the vertical line.
                   F.FrmRetta.TextBox_a.Text = "2" : F.FrmRetta.TextBox_b.Text = "(1"
                   F.FrmRetta.PulsOk.PerformClick()
                   Assert.Equal({"Parentesi non bilanciate"}, Messaggi)
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                   F.FrmRetta.TextBox_b.Text = "-1"
                   F.FrmRetta.PulsOk.PerformClick()
                   ' The new line goes in row 1, not 2, because the rejected attempt added no row.
                   Assert.Equal("RETTA4", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("RETTA y=Mx+Q CON M=2; Q=-1", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' For y = 2x - 1 the intercept is (0; -1), and 2·2 - 1 = 3 gives the second
                   ' point.
                   Assert.True(Tracciato(c, 0, -1))
                   Assert.True(Tracciato(c, 2, 3))
                   ' ax + by + c = 0: x + 2y - 2 = 0
                   g.DiEquazioneAxbyc0ToolStripMenuItem.PerformClick()
                   F.FrmRettaGenerica.TextBox_a.Text = "1" : F.FrmRettaGenerica.TextBox_b.Text = "2" : F.FrmRettaGenerica.TextBox_c.Text = "-2"
                   F.FrmRettaGenerica.PulsOk.PerformClick()
                   Assert.Equal("RETTA2", g.DataGridOggetti.Item(7, 2).Value)
                   Assert.Equal("RETTA Ax+By+C=0 CON A=1; B=2; C=-2", g.ListBoxOggetti.Items(2).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' Both checks satisfy x + 2y - 2 = 0: -2 + 2·2 - 2 = 0 and 3 + 2·(-0,5) - 2 =
                   ' 0.
                   Assert.True(Tracciato(c, -2, 2))
                   Assert.True(Tracciato(c, 3, -0.5))
                   ' through (-3; 3) and (3; 0): y = -x/2 + 3/2
                   g.PerDuePuntiToolStripMenuItem.PerformClick()
                   Dim d = F.FrmRettaPerDuePunti
                   ' Slope (0 - 3)/(3 - (-3)) = -0,5, and 0 = -0,5·3 + q gives q = 1,5.
                   d.TextBox_a.Text = "-3" : d.TextBox_b.Text = "3" : d.TextBox_c.Text = "3" : d.TextBox_d.Text = "0"
                   d.PulsOk.PerformClick()
                   Assert.Equal("RETTA3", g.DataGridOggetti.Item(7, 3).Value)
                   Assert.Equal("RETTA PER (-3; 3); (3; 0); PUNTI", g.ListBoxOggetti.Items(3).ToString())
                   ' The expected equation text writes decimals with a comma, not as the fractions
                   ' of the comment above.
                   Assert.Equal("y=-0,5x+1,5", d.TextBoxEquazione.Text)
                   g.PulsTracciaSel.PerformClick()
                   ' -0,5·1 + 1,5 = 1 and -0,5·(-1) + 1,5 = 2.
                   Assert.True(Tracciato(c, 1, 1))
                   Assert.True(Tracciato(c, -1, 2))
                   ' slope m = -3 through (1; -1): y = -3x + 2
                   g.PendenzaToolStripMenuItem.PerformClick()
                   Dim p = F.FrmRettaPendenza
                   ' q = y - m·x = -1 - (-3)·1 = 2, which gives the expected text "y=-3x+2".
                   p.TextBoxM.Text = "-3" : p.TextBoxX.Text = "1" : p.TextBoxY.Text = "-1"
                   p.PulsOk.PerformClick()
                   Assert.Equal("RETTA5", g.DataGridOggetti.Item(7, 4).Value)
                   Assert.Equal("RETTA DI PENDENZA M=-3; PASSANTE PER (1; -1)", g.ListBoxOggetti.Items(4).ToString())
                   Assert.Equal("y=-3x+2", p.TextBoxEquazione.Text)
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(c, 0, 2))
                   ' At x = 2 the line gives y = -3·2 + 2 = -4. The point checked is 0,1 above
                   ' that value.
                   Assert.True(Tracciato(c, 2, -4 + 0.1))
                   ' The single message is the bracket error from the rejected y = mx + q attempt,
                   ' so none of the five accepted forms raised one.
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal(5, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnSemipiano()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.SemipianoMenuItem.PerformClick()
                   Dim s = F.FrmSemipiano
                   Assert.True(s.Visible)
                   ' y > x/2 + 1
                   s.RadioButton1.Checked = True
                   ' A slope given as the fraction "1/2" is accepted and later listed as typed
                   ' ("M=1/2"). The empty Q box is the one that raises "Coefficiente non
                   ' definito".
                   s.TextBox_a.Text = "1/2" : s.TextBox_b.Text = ""
                   s.PulsOk.PerformClick()
                   Assert.Equal({"Coefficiente non definito"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   s.TextBox_b.Text = "1"
                   s.PulsOk.PerformClick()
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal("SEMIPIANO", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("SEMIPIANO y>Mx+Q CON M=1/2; Q=1", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' The border, and the hatching above it only.
                   Dim c = colore_grafico
                   ' velato is the hatching tint: each channel keeps 60/255 of its distance below
                   ' 255, truncated by integer division. A 0 channel becomes 255 - 255·60 \ 255 =
                   ' 195, and a 255 channel stays 255.
                   Dim velato = Color.FromArgb(255 - (255 - c.R) * 60 \ 255, 255 - (255 - c.G) * 60 \ 255, 255 - (255 - c.B) * 60 \ 255)
                   ' y = x/2 + 1 gives 0 at x = -2 and 2 at x = 2, so both points are on the
                   ' border. OrElse accepts either one.
                   Assert.True(Tracciato(c, -2, 0) OrElse Tracciato(c, 2, 2))
                   ' For -1,9 ≤ x ≤ -1,1 (clear of the grid lines) the border runs between y = 0,05 and
                   ' y = 0,45, and the hatches rise 2/3 above it.
                   Dim zona = Function(ya As Double, yb As Double)
                                  ' The screen point of (-1,9; yb) is taken as the top-left
                                  ' corner, with (-1,1; ya) opposite. For a positive height this
                                  ' needs screen y to grow as graph y falls, and ya to be below
                                  ' yb.
                                  Dim a = Schermo(-1.9, yb), b = Schermo(-1.1, ya)
                                  Return New Rectangle(a.X, a.Y, b.X - a.X, b.Y - a.Y)
                              End Function
                   ' The band 0,5–0,7 lies just above the border's highest point 0,45 and must
                   ' show some tint. The band -0,45 to -0,15 lies below its lowest point 0,05 and
                   ' must show none.
                   Assert.True(Pixel(velato, zona(0.5, 0.7)) > 0)
                   Assert.Equal(0, Pixel(velato, zona(-0.45, -0.15)))
                   ' x ≤ k: the slope box is disabled.
                   s.RadioButton8.Checked = True
                   Assert.False(s.TextBox_a.Enabled)
                   s.TextBox_b.Text = "-2"
                   s.PulsOk.PerformClick()
                   Assert.Equal("SEMIPIANO x<=K CON K=-2", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' Both points are on the vertical border x = -2, at opposite ends of the
                   ' checked range.
                   Assert.True(Tracciato(c, -2, -3))
                   Assert.True(Tracciato(c, -2, 3))
                   ' The first one reopened from the list's context menu.
                   g.ListBoxOggetti.SelectedIndex = 0
                   ' The boxes are blanked first, so the later asserts prove that reopening
                   ' refills them. TextBox_a must also be re-enabled, since the x ≤ K choice had
                   ' disabled it.
                   s.TextBox_a.Text = "" : s.TextBox_b.Text = ""
                   g.ApriFinestraOggettoContextMenuItem.PerformClick()
                   Assert.Equal("1/2", s.TextBox_a.Text)
                   Assert.Equal("1", s.TextBox_b.Text)
                   Assert.True(s.RadioButton1.Checked)
                   Assert.True(s.TextBox_a.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaIPoligoni()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   Dim c = colore_grafico
                   g.TriangoloToolStripMenuItem.PerformClick()
                   Dim t = F.FrmTriangolo
                   ' The vertices are (a; b), (c; d) and (e; f): a base from (-3; -3) to (3; -3)
                   ' and an apex at (0; 3).
                   t.TextBox_a.Text = "-3" : t.TextBox_b.Text = "-3" : t.TextBox_c.Text = "3" : t.TextBox_d.Text = "-3" : t.TextBox_e.Text = "0" : t.TextBox_f.Text = "3"
                   t.PulsOk.PerformClick()
                   Assert.Equal("TRIANG", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("TRIANGOLO DI VERTICI (-3; -3); (3; -3); (0; 3)", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' (0; -3) is on the base, and (±1,5; 0) are the midpoints of the two slanted
                   ' sides. (0; 0,5) is inside the triangle and on no side, so it must stay
                   ' unpainted.
                   Assert.True(Tracciato(c, 0, -3))
                   Assert.True(Tracciato(c, -1.5, 0))
                   Assert.True(Tracciato(c, 1.5, 0))
                   Assert.False(Tracciato(c, 0, 0.5))

                   ' Nuovo before each shape makes every new object row 0 and clears the previous
                   ' drawing, so its pixels cannot satisfy the next checks.
                   Nuovo()
                   g.QuadToolStripMenuItem.PerformClick()
                   Dim q = F.FrmQuadrilatero
                   ' The vertices are given in order as (a; b), (c; d), (e; f), (g; h).
                   q.TextBox_a.Text = "-2" : q.TextBox_b.Text = "-1" : q.TextBox_c.Text = "2" : q.TextBox_d.Text = "-1"
                   q.TextBox_e.Text = "3" : q.TextBox_f.Text = "2" : q.TextBox_g.Text = "-1" : q.TextBox_h.Text = "2"
                   q.PulsOk.PerformClick()
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("QUADRILATERO DI VERTICI (-2; -1); (2; -1); (3; 2); (-1; 2)", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' The four checks are the side midpoints: (0; -1) of the bottom, (2,5; 0,5) of
                   ' (2; -1)–(3; 2), (1; 2) of the top and (-1,5; 0,5) of (-2; -1)–(-1; 2).
                   Assert.True(Tracciato(c, 0, -1))
                   Assert.True(Tracciato(c, 2.5, 0.5))
                   Assert.True(Tracciato(c, 1, 2))
                   Assert.True(Tracciato(c, -1.5, 0.5))

                   Nuovo()
                   g.PoliRegToolStripMenuItem.PerformClick()
                   Dim r = F.FrmPoliReg
                   ' (a; b) is the centre, (c; d) a vertex and e the number of sides. The value 2
                   ' falls below the allowed 3 ≤ n ≤ 100.
                   r.TextBox_a.Text = "0" : r.TextBox_b.Text = "0" : r.TextBox_c.Text = "2" : r.TextBox_d.Text = "0" : r.TextBox_e.Text = "2"
                   r.PulsOk.PerformClick()
                   Assert.Equal({"Deve essere 3 ≤ n ≤ 100"}, Messaggi)
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   r.TextBox_e.Text = "4"
                   r.PulsOk.PerformClick()
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal("POLIREG", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("N-AGONO REGOLARE CON N=4, CENTRO=(0; 0), VERTICE=(2; 0)", g.ListBoxOggetti.Items(0).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' The square with vertices (±2; 0), (0; ±2).
                   Assert.True(Tracciato(c, 1, 1))
                   Assert.True(Tracciato(c, -1, -1))
                   Assert.True(Tracciato(c, 1, -1))
                   Assert.False(Tracciato(c, 2, 2))
               End Sub)
    End Sub
End Class
