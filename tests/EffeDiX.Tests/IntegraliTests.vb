''' <summary>Jobs 30–33: definite, double and curve integrals, antiderivatives.</summary>
Public Class IntegraliTests

    ''' <summary>
    ''' Drives the single-variable definite integral dialog. The function typed on the graph is
    ''' passed to the dialog, and three rules are compared on the same interval. An interval with a
    ''' greater than b is rejected, and the two link labels hand the function and the interval on to
    ''' the rectangle form and the Riemann sum form.
    ''' </summary>
    <Fact>
    Public Sub CalcolaUnIntegraleDefinito()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2")
                   F.FrmGrafico.PulsIntegrale.PerformClick()
                   With F.FrmIntegrale
                       Assert.True(.Visible)
                       Assert.Equal("x^2", .TextBoxFunzione.Text)
                       ' With f = x² on [0, 1] the exact value is 1/3. The first two rules print
                       ' five decimals (0,33333) and the third prints eight, and every expected
                       ' text uses a comma as the decimal separator.
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "1"
                       ' ∫₀¹ x² dx = 1/3 by each of the three rules.
                       For Each r In {(.RadioButton1, "0,33333"), (.RadioButton2, "0,33333"), (.RadioButton3, "0,33333333")}
                           ' Each pass overwrites the result box before the assertion, so a result
                           ' left over from the previous rule cannot pass the check.
                           r.Item1.Checked = True
                           .PulsOk.PerformClick()
                           Assert.Equal(r.Item2, .TextBoxIntegrale.Text)
                       Next
                   End With
                   ' TextBox_a is not set again in the next block, so the 0 typed earlier is still
                   ' in the reopened form; the expected result 2 depends on that carried-over
                   ' value.
                   F.FrmGrafico.IntegraleToolStripMenuItem.PerformClick()
                   With F.FrmIntegrale
                       ' ∫₀^π sin x dx = 2
                       .TextBoxFunzione.Text = "sinx" : .TextBox_b.Text = "pi"
                       ' With this rule the result for sin x on [0, π] prints as a bare "2", with
                       ' no decimals.
                       .RadioButton1.Checked = True
                       .PulsOk.PerformClick()
                       Assert.Equal("2", .TextBoxIntegrale.Text)
                       Assert.Empty(Messaggi)
                       ' With a = 4 and b = π ≈ 3,14 the check fails. Exactly one message is
                       ' raised, and the result box keeps the previous "2", so the rejected input
                       ' does not clear the last result.
                       .TextBox_a.Text = "4"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Deve essere a ≤ b"}, Messaggi.ToArray())
                       Assert.Equal("2", .TextBoxIntegrale.Text)
                       ' Restores a valid interval [0, π] before the links copy it.
                       .TextBox_a.Text = "0"
                       ' The links pass the function and the interval on.
                       Clic(.Label5)
                       ' The three fields are joined with "|" so that one assertion checks the
                       ' function and both bounds. "pi" arrives as it was typed, not as a number.
                       Assert.Equal("sinx|0|pi", String.Join("|", {F.FrmPlurirettangolo.TextBox_a.Text, F.FrmPlurirettangolo.TextBoxMin.Text, F.FrmPlurirettangolo.TextBoxMax.Text}))
                       F.FrmPlurirettangolo.Hide()
                       Clic(.Label6)
                       Assert.Equal("sinx|0|pi", String.Join("|", {F.FrmTabellaSommeRiemann.TextBox_a.Text, F.FrmTabellaSommeRiemann.TextBoxMin.Text, F.FrmTabellaSommeRiemann.TextBoxMax.Text}))
                       F.FrmTabellaSommeRiemann.Hide()
                   End With
                   ' Computing the integrals and following both links added no row: the object
                   ' list still holds only the function defined at the start.
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Covers five kinds of domain: normal to x, normal to y, polar, elliptic and parametric. Each
    ''' domain is computed first, and then its link labels add the domain and its boundary curves as
    ''' rows, which are checked in order from row 0 to row 8.
    ''' </summary>
    <Fact>
    Public Sub CalcolaIntegraliDoppiSuCinqueDomini()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.SuDominioNormaleRispettoAXToolStripMenuItem.PerformClick()
                   With F.FrmIntegraleDoppioX
                       ' D: 0 ≤ x ≤ 1, x² ≤ y ≤ x; area 1/6.
                       .TextBox_x1.Text = "0" : .TextBox_x2.Text = "1" : .TextBox1.Text = "x" : .TextBox2.Text = "x^2" : .TextBoxFunz.Text = "1" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       ' The rejection leaves the result box empty, and Messaggi is cleared so
                       ' that the next message check starts from zero.
                       Assert.Equal("Deve essere f(x) ≤ g(x) per ogni x compreso" & vbCrLf & "nell'intervallo [x1, x2]", Messaggi.Single())
                       Assert.Equal("", .TextBoxIntegrale.Text)
                       Messaggi.Clear()
                       ' In the right order, ∫₀¹ (x − x²) dx = 1/2 − 1/3 = 1/6 ≈ 0,1667, shown
                       ' with four decimals.
                       .TextBox1.Text = "x^2" : .TextBox2.Text = "x"
                       .PulsOk.PerformClick()
                       Assert.Equal("0,1667", .TextBoxIntegrale.Text)
                       ' The three labels add three rows: the domain (row 0) and the two boundary
                       ' curves y = x² and y = x (rows 1 and 2), which the next assertions check.
                       Clic(.Label6) : Clic(.Label9) : Clic(.Label10)
                   End With
                   Assert.Equal("DOMINIO NORMALE RISPETTO A x CON 0 ≤ x ≤ 1  AND  x^2 ≤ y ≤ x", g.ListBoxOggetti.Items(0))
                   ' The row stores the bounds and then the lower and upper functions in the order
                   ' of the listed text. The field after the bounds is 3 in every domain row of
                   ' this test.
                   Assert.Equal("DOMINIOX|0|1|3|x^2|x", RigaOggetto(0, 6))
                   ' Each boundary is stored as a parametric curve in t over 0 to 1, with x = t
                   ' and y taken from the function.
                   Assert.Equal("CURVA|t|t^2|0|0|1", RigaOggetto(1, 6))
                   Assert.Equal("CURVA|t|t|0|0|1", RigaOggetto(2, 6))
                   ' Traccia acts on the selected row, so the domain row is selected before it is
                   ' drawn.
                   g.ListBoxOggetti.SelectedIndex = 0
                   g.PulsTracciaSel.PerformClick()
                   ' The domain is filled between y = x² and y = x.
                   Assert.True(Tracciato(colore_grafico, 0.5, 0.37))
                   Assert.False(Tracciato(colore_grafico, 0.5, 0.8))
                   Assert.False(Tracciato(colore_grafico, 0.5, -0.3))

                   ' The button opens a pop-up. The text of its second item spans two lines,
                   ' joined by vbCrLf, and is checked before the item is clicked.
                   g.PulsIntDoppio.PerformClick()
                   Assert.Equal("Integrale doppio su dominio D" & vbCrLf & "normale rispetto a y", g.ToolStripMenuItemIntDoppio2.Text)
                   g.ToolStripMenuItemIntDoppio2.PerformClick()
                   With F.FrmIntegraleDoppioY
                       ' D: 0 ≤ y ≤ 1, 0 ≤ x ≤ y; ∫∫ xy = 1/8.
                       .TextBox_y1.Text = "0" : .TextBox_y2.Text = "1" : .TextBox1.Text = "0" : .TextBox2.Text = "y" : .TextBoxFunz.Text = "x*y" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       Assert.Equal("0,125", .TextBoxIntegrale.Text)
                       Clic(.Label6)
                   End With
                   ' Only Label6 was clicked, so a single row is added, at index 3 after the three
                   ' rows from the first domain.
                   Assert.Equal("DOMINIOY|0|1|3|0|y", RigaOggetto(3, 6))

                   g.PulsIntDoppio.PerformClick()
                   g.ToolStripMenuItemIntDoppio3.PerformClick()
                   With F.FrmIntegraleDoppioPolare
                       ' Unit disc: ∫∫ (x² + y²) = π/2.
                       .TextBox_xpolo.Text = "0" : .TextBox_ypolo.Text = "0" : .CheckBox1.Checked = False
                       .TextBox_x1.Text = "0" : .TextBox_x2.Text = "2pi" : .TextBox1.Text = "0" : .TextBox2.Text = "1" : .TextBoxFunz.Text = "x^2+y^2"
                       .PulsOk.PerformClick()
                       Assert.Equal("1,5708", .TextBoxIntegrale.Text)
                       Clic(.Label6) : Clic(.Label10)
                   End With
                   ' "2pi" as typed is stored as "2*PI": the stored text is upper-cased and the
                   ' multiplication is made explicit, just as "cost" becomes "COSt" in the curve
                   ' rows.
                   Assert.Equal("DOMINIOPOLARE|0|2*PI|3|0|1|0|0|0|0", RigaOggetto(4, 10))
                   ' Label10 adds the boundary as a polar curve of radius 1 over 0 to 2*PI, at row
                   ' 5.
                   Assert.Equal("CURVA POLARE|1|0|0|0|2*PI|0", RigaOggetto(5, 7))

                   g.SuDominioEllitticoToolStripMenuItem.PerformClick()
                   With F.FrmIntegraleDoppioDomEllittico
                       ' Ellipse of semi-axes 2 and 1: area 2π.
                       .TextBox_m.Text = "0" : .TextBox_n.Text = "0" : .TextBox_t1.Text = "0" : .TextBox_t2.Text = "2pi" : .CheckBox1.Checked = False
                       .TextBox_a.Text = "2" : .TextBox_b.Text = "1" : .TextBoxFunz.Text = "1"
                       .PulsOk.PerformClick()
                       Assert.Equal("6,2832", .TextBoxIntegrale.Text)
                       Clic(.Label6) : Clic(.Label13)
                   End With
                   Assert.Equal("DOMINIOELLITTICO|0|0|3|2|1|0|0|0|2*PI", RigaOggetto(6, 10))
                   ' The boundary row substitutes the centre and the semi-axes into the text: x =
                   ' 0+(2)*COSt, y = 0+(1)*SINt.
                   Assert.Equal("CURVA|0+(2)*COSt|0+(1)*SINt|0|0|2*PI", RigaOggetto(7, 6))

                   g.PulsIntDoppio.PerformClick()
                   g.ToolStripMenuItemIntDoppio5.PerformClick()
                   With F.FrmIntegraleDoppioParametrico
                       ' Inside the unit circle: area π.
                       .TextBox_x1.Text = "0" : .TextBox_x2.Text = "2pi" : .TextBox1.Text = "cost" : .TextBox2.Text = "sint" : .TextBoxFunz.Text = "1" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       Assert.Equal("3,14159", .TextBoxIntegrale.Text)
                       ' 10⁷π has more integer digits than the six shown: it is rounded to an integer.
                       .TextBoxFunz.Text = "10000000"
                       .PulsOk.PerformClick()
                       ' The text is compared as a number within ±10 of 10⁷π ≈ 31415926,5, so the
                       ' check does not depend on the exact rounding digit.
                       Assert.InRange(CDbl(.TextBoxIntegrale.Text), 10000000 * Math.PI - 10, 10000000 * Math.PI + 10)
                       Clic(.Label6)
                   End With
                   ' For the parametric domain Label6 adds only the boundary curve, at row 8.
                   Assert.Equal("CURVA|COSt|SINt|0|0|2*PI", RigaOggetto(8, 6))
                   Assert.Empty(Messaggi)
                   ' Nine rows in all: 3 + 1 + 2 + 2 + 1 from the five domains, with no message
                   ' raised anywhere in the test.
                   Assert.Equal(9, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Covers four curve-integral dialogs: a scalar line integral, the work of a differential form,
    ''' a flux with both orientations, and a complex integral along a segment that a second dialog
    ''' fills in. Each result is checked as text, together with the rows its labels add.
    ''' </summary>
    <Fact>
    Public Sub CalcolaIntegraliLungoUnaCurva()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.IntegraleCurvilineoToolStripMenuItem.PerformClick()
                   With F.FrmIntegraleCurvilineo
                       ' TextBox_h is left empty first, so the only message is the undefined-data
                       ' one, and Messaggi is then cleared.
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "2pi" : .TextBox1.Text = "cost" : .TextBox2.Text = "sint" : .TextBox_h.Text = "" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       Assert.Equal({"Dato non definito"}, Messaggi.ToArray())
                       Messaggi.Clear()
                       ' ∮ x² ds on the unit circle = π.
                       .TextBox_h.Text = "x^2"
                       ' On the unit circle ds = dt, and ∫₀^{2π} cos²t dt = π, shown with two
                       ' decimals as 3,14.
                       .PulsOk.PerformClick()
                       Assert.Equal("3,14", .TextBoxIntegrale.Text)
                       ' The three labels add the curve and its start and end points as rows 0 to
                       ' 2.
                       Clic(.Label5) : Clic(.Label7) : Clic(.Label8)
                   End With
                   Assert.Equal("CURVA|COSt|SINt|0|0|2*PI", RigaOggetto(0, 6))
                   ' The points are stored as expressions with t replaced by each bound, such as
                   ' COS(0) and SIN(2*PI), not as evaluated numbers.
                   Assert.Equal("PUNTO|COS(0)|SIN(0)", RigaOggetto(1, 3))
                   Assert.Equal("PUNTO|COS(2*PI)|SIN(2*PI)", RigaOggetto(2, 3))

                   g.PulsIntCurv.PerformClick()
                   g.ToolStripMenuItemIntCurv2.PerformClick()
                   With F.FrmIntegraleFormaDiff
                       ' Work of (−y, x) around the unit circle = 2π.
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "2pi" : .TextBox1.Text = "cost" : .TextBox2.Text = "sint" : .TextBoxA.Text = "-y" : .TextBoxB.Text = "x" : .CheckBox1.Checked = False
                       ' Along x = cos t, y = sin t the integrand is (−sin t)(−sin t) + cos t·cos
                       ' t = 1, so the result is 2π ≈ 6,28.
                       .PulsOk.PerformClick()
                       Assert.Equal("6,28", .TextBoxIntegrale.Text)
                       Clic(.Label11)
                   End With
                   ' The fields after −y and x are not typed in this test, so they are the values
                   ' the form already holds.
                   Assert.Equal("CAMPO|-y|x|0|1/2|1/4|NORM", RigaOggetto(3, 7))

                   g.IntegraleDiFlussoToolStripMenuItem.PerformClick()
                   With F.FrmIntegraleFlusso
                       ' Flux of (x, y) through the unit circle = 2π, outwards with the standard orientation.
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "2pi" : .TextBox1.Text = "cost" : .TextBox2.Text = "sint" : .TextBoxA.Text = "x" : .TextBoxB.Text = "y" : .CheckBox1.Checked = False
                       .RadioButton1.Checked = True
                       ' On the unit circle, (x, y) dotted with the outward normal is 1, giving
                       ' 2π. The other radio button reverses the orientation, and the same value
                       ' prints as −6,28.
                       .PulsOk.PerformClick()
                       Assert.Equal("6,28", .TextBoxIntegrale.Text)
                       .RadioButton2.Checked = True
                       .PulsOk.PerformClick()
                       Assert.Equal("-6,28", .TextBoxIntegrale.Text)
                       Clic(.Label6)
                   End With
                   ' Label6 adds a VETTORE row that holds the curve's components.
                   Assert.Equal("VETTORE|COSt|SINt", RigaOggetto(4, 3))

                   g.PulsIntCurv.PerformClick()
                   g.ToolStripMenuItemIntCurv4.PerformClick()
                   With F.FrmIntegraleComplesso
                       ' Here Label11 opens the segment form, whose OK fills this form's bounds
                       ' and curve fields, as the next assertion shows.
                       Clic(.Label11)
                       With F.FrmEqSegmento
                           .TextBox_z1x.Text = "0" : .TextBox_z1y.Text = "0" : .TextBox_z2x.Text = "1" : .TextBox_z2y.Text = "1"
                           .PulsOK.PerformClick()
                       End With
                       ' The segment from z1 = (0, 0) to z2 = (1, 1) uses t from 0 to 1, with each
                       ' component written as z1 + t(z2 − z1) in text form.
                       Assert.Equal("0|1|0+t(1-(0))|0+t(1-(0))", String.Join("|", { .TextBox_a.Text, .TextBox_b.Text, .TextBox1.Text, .TextBox2.Text}))
                       ' ∫ z dz from 0 to 1 + i = (1 + i)²/2 = i.
                       .TextBoxA.Text = "x" : .TextBoxB.Text = "y" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       ' The result prints as the real part, then a signed imaginary part with a
                       ' trailing i; a zero real part still appears as "0".
                       Assert.Equal("0+1i", .TextBoxIntegrale.Text)
                   End With
                   Assert.Empty(Messaggi)
                   ' Five rows: curve and two points (3), the field (1) and the vector (1); the
                   ' complex integral added none.
                   Assert.Equal(5, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Draws an antiderivative through a given point, then tabulates an integral function at nodes
    ''' and adds it as scatter points and as a cubic spline. Both the listed texts and the drawn
    ''' pixels are checked.
    ''' </summary>
    <Fact>
    Public Sub TracciaPrimitivaEFunzioneIntegrale()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.PulsIntegraleIndef.PerformClick()
                   With F.FrmPrimitiva
                       ' F' = 2x, F(0) = 0: F(x) = x².
                       .TextBox_a.Text = "2x" : .TextBox_x0.Text = "0" : .TextBox_c.Text = "0" : .TextBox_e.Text = "0,1" : .TextBox_f.Text = "100" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("PRIMITIVA F(x) DELLA FUNZIONE y=2*x TALE CHE F(x0)=0 CON x0=0; PASSO=0,1; N=100", g.ListBoxOggetti.Items(0))
                   Assert.Equal("CURVAINT4|2*x|0", RigaOggetto(0, 3))
                   ' Further along, the same row carries the step and the count typed above.
                   Assert.Equal("0,1|100;0|NOPUNTI", RigaOggetto(0, 3, 11))
                   g.PulsTracciaSel.PerformClick()
                   ' Sample points at x = 0,5 to 1,9 must lie on y = x²; the point (1, −1) lies
                   ' off the curve and must stay undrawn.
                   For Each x In {0.5, 1, 1.5, 1.9}
                       Assert.True(Tracciato(colore_grafico, x, x * x), "F(" & x & ")")
                   Next
                   Assert.False(Tracciato(colore_grafico, 1, -1))

                   g.PulsEdo.PerformClick()
                   g.ToolStripMenuItemEdo7.PerformClick()
                   With F.FrmFunzIntegrale
                       ' 1 + ∫₀ᵗ 2x dx = t² + 1 at 5 nodes of [0, 2].
                       .TextBox_t1.Text = "0" : .TextBox_t2.Text = "2" : .TextBox_n.Text = "2001" : .TextBox_c.Text = "1" : .TextBoxFunz.Text = "2x"
                       .PulsOk.PerformClick()
                       Assert.Equal({"E' stato superato il valore massimo per n (n=2000)"}, Messaggi.ToArray())
                       Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                       .TextBox_n.Text = "0"
                       .PulsOk.PerformClick()
                       ' Messaggi was not cleared after the first error, so the second message
                       ' sits at index 1.
                       Assert.Equal("Il valore minimo per n è 1", Messaggi(1))
                       Messaggi.Clear()
                       ' With n = 5 on [0, 2] the nodes are 0, 0,5, 1, 1,5 and 2, and the values
                       ' t² + 1 are 1, 1,25, 2, 3,25 and 5. RadioButton1 adds the scatter row and
                       ' RadioButton2 the spline row.
                       .TextBox_n.Text = "5"
                       .RadioButton1.Checked = True
                       .PulsOk.PerformClick()
                       .RadioButton2.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.StartsWith("GRAFICO A DISPERSIONE [integrale(2*x; 0; t) + c con 0 ≤ t ≤ 2 e c= 1]", g.ListBoxOggetti.Items(1))
                   ' The points are stored as x|y pairs separated by ";", with a trailing ";"
                   ' after the last pair.
                   Assert.Equal("DISPERSIONE|0|1;0,5|1,25;1|2;1,5|3,25;2|5;", RigaOggetto(1, 2))
                   Assert.StartsWith("SPLINE CUBICA [integrale(2*x; 0; t) + c con 0 ≤ t ≤ 2 e c= 1]", g.ListBoxOggetti.Items(2))
                   Assert.Equal("SPLINE|0|1;0,5|1,25;1|2;1,5|3,25;2|5;", RigaOggetto(2, 2))
                   g.PulsTracciaSel.PerformClick()
                   ' These points lie between the nodes, so they check that the spline itself
                   ' follows t² + 1 there and not only at the nodes.
                   For Each x In {0.25, 0.75, 1.25, 1.6}
                       Assert.True(Tracciato(colore_grafico, x, x * x + 1), "spline(" & x & ")")
                   Next
               End Sub)
    End Sub
End Class
