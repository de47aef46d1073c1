''' <summary>Jobs 22–24: scatter plots, interpolation and regression.</summary>
Public Class DatiTests

    ''' <summary>Empties the form's data table with its own button and types the pairs in.</summary>
    Private Sub Dati(tabella As DataGridView, cancella As Button, ParamArray coppie As String())
        ' Clearing first means only the rows typed below are read when OK is pressed, not whatever
        ' an earlier job left in the same form's table. The pairs come flat, x then y: "-2", "1",
        ' "0", "-1" adds the rows (-2; 1) and (0; -1). An odd count would make coppie(i + 1) run
        ' past the end.
        cancella.PerformClick()
        For i = 0 To coppie.Length - 1 Step 2
            tabella.Rows.Add(coppie(i), coppie(i + 1))
        Next
    End Sub

    <Fact>
    Public Sub TracciaGraficoADispersione()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.PulsDispersione.PerformClick()
                   g.ToolStripMenuItemDisper1.PerformClick()
                   With F.FrmGraficoDispersione
                       ' The third x is typed with a point, "1.5", yet the stored data below hold
                       ' "1,5". So the form accepts the point and writes a comma back.
                       Dati(.DataGridView1, .PulsCancella, "-2", "1", "0", "-1", "1.5", "2")
                       ' "Unisci i punti": No (other jobs fill this dialog with joined points).
                       .RadioButton0.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   ' Column 7 of the object row holds the type tag and column 8 the data, one
                   ' "x|y;" per point in the order typed, with a ";" after the last pair too.
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("-2|1;0|-1;1,5|2;", g.DataGridOggetti.Item(8, 0).Value)
                   Assert.Equal("GRAFICO A DISPERSIONE; DATI: ...;  PUNTI NON COLLEGATI", g.ListBoxOggetti.Items(0).ToString())
                   ' The colour is read once after OK, so every check below looks for the same
                   ' colour. Pixel must return 0 for it before Traccia is pressed, which ties the
                   ' drawing to PulsTracciaSel and not to OK.
                   Dim colore = colore_grafico
                   Assert.Equal(0, Pixel(colore))
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, -2, 1))
                   Assert.True(Tracciato(colore, 0, -1))
                   ' (-1; 0) is the midpoint of (-2; 1) and (0; -1), so a segment joining them
                   ' would cover it.
                   Assert.True(Tracciato(colore, 1.5, 2))
                   ' Not joined: nothing half-way between two points.
                   Assert.False(Tracciato(colore, -1, 0))

                   ' A double click on a row of the table draws that point at once.
                   DoppioClic(F.FrmGraficoDispersione.DataGridView1, 1)
                   ' The double click was on row 1, which holds (0; -1). The new point becomes
                   ' object 1, after the scatter plot, and its label has a semicolon between the
                   ' coordinates.
                   Assert.Equal("PUNTO (0; -1)", g.ListBoxOggetti.Items(1).ToString())
                   Assert.Equal("PUNTO", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal(1, g.DataGridOggetti.Item(1, 1).Value)

                   ' A value that is not a number is refused.
                   F.FrmGraficoDispersione.DataGridView1.Item(1, 2).Value = "2a"
                   ' Cell (1, 2) is the y of the third row, so the data now read "1,5" and "2a".
                   ' The refusal adds no object to the two already listed.
                   F.FrmGraficoDispersione.PulsOk.PerformClick()
                   Assert.Equal({"Caratteri non consentiti nel formato numerico"}, Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub InterpolaPuntiFunzioneESpline()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' The polynomial through (0; 1), (1; 3), (2; 7) is 1+x+x^2.
                   g.Interpola1ToolStripMenuItem.PerformClick()
                   With F.FrmInterpola
                       Dati(.DataGridView1, .PulsCancella, "0", "1", "1", "3", "2", "7")
                       .PulsOk.PerformClick()
                       ' Check: 1+0+0 = 1, 1+1+1 = 3 and 1+2+4 = 7, so the three pairs fit one
                       ' degree-2 polynomial, which TextBox1 shows.
                       Assert.Equal("1+x+x^2", .TextBox1.Text)
                   End With
                   Assert.Empty(Messaggi)
                   ' The result is stored as an ordinary function object, tag GRAF, defined on the
                   ' whole line.
                   Assert.Equal("GRAF", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("1+x+x^2 CON x IN (-INF; +INF)", g.ListBoxOggetti.Items(0).ToString())
                   Dim colore = colore_grafico
                   g.PulsTracciaSel.PerformClick()
                   ' 1 - 1,5 + 2,25 = 1,75 at a point left of every node, so the curve is drawn
                   ' outside the data range as well.
                   Assert.True(Tracciato(colore, -1.5, 1.75))

                   ' With that GRAF selected, "una funzione" is pre-filled with it. The nodes of x^3
                   ' in 4 equidistant points of [0; 3] give back x^3.
                   g.PulsDispersione.PerformClick()
                   g.ToolStripMenuItemInterpolaFunzione.PerformClick()
                   With F.FrmInterpolaFunzione
                       Assert.Equal("1+x+x^2", .TextBoxFunzione.Text)
                       .TextBoxFunzione.Text = "x^3"
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "3"
                       ' With a = 0, b = 3 and 4 equidistant nodes the step is (3 - 0)/3 = 1. The
                       ' nodes are therefore x = 0, 1, 2, 3, and row 2 holds (2; 8). A degree-3
                       ' polynomial through four points of x^3 is x^3 itself.
                       .ComboBox_n.SelectedItem = "4"
                       .RadioButtonEqui.Checked = True
                       .PulsOK.PerformClick()
                       ' The grid's placeholder row for new entries is left out, so only the four
                       ' node rows are counted.
                       Assert.Equal(4, .DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                       Assert.Equal("2", .DataGridView1.Item(0, 2).Value)
                       Assert.Equal("8", .DataGridView1.Item(1, 2).Value)
                   End With
                   Assert.Empty(Messaggi)
                   ' The function from this dialog becomes object 1, after the first GRAF.
                   Assert.Equal("GRAF", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("x^3 CON x IN (-INF; +INF)", g.ListBoxOggetti.Items(1).ToString())
                   ' 1,5^3 = 3,375. The point is absent before Traccia and present after, so OK
                   ' alone does not draw the new function.
                   Assert.False(Tracciato(colore, 1.5, 3.375))
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, 1.5, 3.375))

                   ' Natural cubic spline through four nodes, on an empty plane.
                   Nuovo()
                   g.SplineToolStripMenuItem.PerformClick()
                   With F.FrmSpline
                       ' The nodes are typed out of order: (1; 0), (-3; 0), (-1; 2), (3; 2). After
                       ' OK both the table and the stored data run by increasing x.
                       Dati(.DataGridView1, .PulsCancella, "1", "0", "-3", "0", "-1", "2", "3", "2")
                       .PulsOk.PerformClick()
                       ' The table is sorted along x.
                       Assert.Equal("-3", .DataGridView1.Item(0, 0).Value)
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("SPLINE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("-3|0;-1|2;1|0;3|2;", g.DataGridOggetti.Item(8, 0).Value)
                   Assert.Equal("SPLINE CUBICA NATURALE; DATI: ...; NODI PICCOLI", g.ListBoxOggetti.Items(0).ToString())
                   ' The natural spline (zero curvature at both ends) passes through (-2; 1,5), (0; 1)
                   ' and (2; 0,5), between the nodes, which are marked in red.
                   Assert.Equal(0, Pixel(colore))
                   g.PulsTracciaSel.PerformClick()
                   ' With step h = 2 and end curvatures M0 = M3 = 0, the equations M0 + 4M1 + M2 =
                   ' -6 and M1 + 4M2 + M3 = 6 give M1 = -2 and M2 = 2. Each interval's midpoint is
                   ' (yi + yi+1)/2 - h²(Mi + Mi+1)/16, which gives 1 + 0,5, 1 - 0 and 1 - 0,5.
                   Assert.True(Tracciato(colore, -2, 1.5))
                   Assert.True(Tracciato(colore, 0, 1))
                   Assert.True(Tracciato(colore, 2, 0.5))
                   ' Red marks sit at the nodes themselves: (-1; 2) and (3; 2) are two of the four
                   ' typed pairs.
                   Assert.True(Tracciato(Color.Red, -1, 2))
                   Assert.True(Tracciato(Color.Red, 3, 2))

                   ' Two pairs are too few for a spline.
                   With F.FrmSpline
                       ' The spline form is reused without Nuovo, so the spline drawn above stays
                       ' as the one object. The two pairs are refused with nothing added.
                       Dati(.DataGridView1, .PulsCancella, "0", "1", "1", "2")
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal({"Inserire almeno tre coppie x, y di dati"}, Messaggi)
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>One regression: from the menu entry, the data typed in, OK and Traccia; the equation
    ''' shown, the type tag, and the curve through (x; y), away from the data, in the object colour.</summary>
    Private Sub Regressione(voce As ToolStripMenuItem, tabella As DataGridView, cancella As Button, ok As Button,
                            equazione As TextBox, coppie As String(), attesa As String, tipo As String, x As Double, y As Double)
        ' Nuovo comes first, so the curve made here is object 0, and the checks on row 0 and item
        ' 0 refer to it.
        Nuovo()
        voce.PerformClick()
        Dati(tabella, cancella, coppie)
        ok.PerformClick()
        Assert.Empty(Messaggi)
        ' Only the first line of the text box is compared. For the line, the box also holds the
        ' correlation coefficient and centroid on further lines, which the caller checks in full.
        Assert.Equal(attesa, Split(equazione.Text, vbCrLf)(0))
        Assert.Equal(tipo, F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
        Assert.Contains("; DATI: ", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
        Dim colore = colore_grafico
        Assert.Equal(0, Pixel(colore))
        F.FrmGrafico.PulsTracciaSel.PerformClick()
        Assert.True(Tracciato(colore, x, y), tipo & " curva")
        ' The data points inside the plane are shown in red.
        For i = 0 To coppie.Length - 1 Step 2
            Dim px = CDbl(coppie(i)), py = CDbl(coppie(i + 1))
            ' Pairs with a coordinate of 4 or more in absolute value are skipped, such as (3; 6)
            ' for the line and (2; 8) for the cubic. Each other pair needs a red mark at its exact
            ' coordinates.
            If Math.Abs(px) < 4 AndAlso Math.Abs(py) < 4 Then Assert.True(Tracciato(Color.Red, px, py), tipo & " punti")
        Next
    End Sub

    <Fact>
    Public Sub CalcolaCurveDiRegressione()
        Esegui(Sub()
                   Dim g = F.FrmGrafico
                   With F.FrmRegressioneLineare
                       ' The fit is exact: 2·1 = 2, 2·2 = 4, 2·3 = 6, giving slope 2, intercept 0
                       ' and r = 1. The centroid is (6/3; 12/3) = (2; 4). The curve check at (0,5;
                       ' 1) lies before the first data point.
                       Regressione(g.RettaRegresToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"1", "2", "2", "4", "3", "6"}, "y= 2x", "RETTAREGRES", 0.5, 1)
                       Assert.Equal("y= 2x" & vbCrLf & "Coeff. correlazione lin.= 1" & vbCrLf & "Coord. baricentro punti= (2; 4)", .TextBoxEquazione.Text)
                       Assert.Equal("RETTA DI REGRESSIONE; DATI: 1|2;2|4;3|6; PUNTI VISUALIZZATI", g.ListBoxOggetti.Items(0).ToString())
                   End With
                   With F.FrmParabolaRegressione
                       ' x^2 + 1 gives 2, 1, 2, 5 at x = -1, 0, 1, 2, so least squares reproduces
                       ' it. At 1,5 it gives 2,25 + 1 = 3,25.
                       Regressione(g.ParabolaDiEgressioneToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"-1", "2", "0", "1", "1", "2", "2", "5"}, "y= x^2+1", "PARABREGRES", 1.5, 3.25)
                   End With
                   With F.FrmCubicaRegressione
                       ' The five points lie on x^3, so the fitted cubic is exact, and 1,5^3 =
                       ' 3,375. Of these points only (-1; -1), (0; 0) and (1; 1) get the red
                       ' check.
                       Regressione(g.CubicaRegresToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"-2", "-8", "-1", "-1", "0", "0", "1", "1", "2", "8"}, "y= x^3", "CUBICAREGRES", 1.5, 3.375)
                   End With
                   With F.FrmRegressioneFunzionePotenza
                       ' 2·1² = 2, 2·2² = 8 and 2·3² = 18. At 0,5 the curve gives 2·0,25 = 0,5.
                       Regressione(g.RegressioneFunzionePotenzaToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"1", "2", "2", "8", "3", "18"}, "y= 2x^2", "REGRESFPOT", 0.5, 0.5)
                   End With
                   With F.FrmRegressioneEsponenziale
                       ' The values 1, 2, 4 double at each step, so the exponent is ln 2, shown as
                       ' 0,69314718. At x = -1 the curve gives e^(-ln 2) = 0,5.
                       Regressione(g.RegresEspToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"0", "1", "1", "2", "2", "4"}, "y= E^(0,69314718x)", "REGRESESP", -1, 0.5)
                   End With
                   ' The points of y = 10 - 7ln(x) at x = 1, 2, 4.
                   With F.FrmRegressioneLogaritmica
                       ' 10 - 7 ln 2 = 5,147969736 and 10 - 7 ln 4 = 0,295939472. At x = 3 the
                       ' curve gives 10 - 7·1,0986 ≈ 2,31. The pair at x = 4 skips the red check.
                       Regressione(g.RegressioneLogaritmicaToolStripMenuItem, .DataGridView1, .PulsCancella, .PulsOk, .TextBoxEquazione,
                                   {"1", "10", "2", "5,147969736", "4", "0,295939472"}, "y= 10-7ln(x)", "REGRESLOG", 3, 2.31)
                   End With

                   ' One pair is too few for a regression line.
                   g.PulsDispersione.PerformClick()
                   ' This entry, in the menu the dispersion button opens, fills the same
                   ' FrmRegressioneLineare. The last Regressione call left one object, the
                   ' logarithmic curve, and the refused pair adds nothing to it.
                   g.RettaDiRegressioneToolStripMenuItem.PerformClick()
                   With F.FrmRegressioneLineare
                       Dati(.DataGridView1, .PulsCancella, "1", "2")
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal({"Inserire almeno due coppie x, y di dati"}, Messaggi)
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
