''' <summary>Jobs 45–48: discrete orbits, orbit diagrams, basin of a fixed point, escaping and
''' filled Julia sets.</summary>
Public Class DinamicaDiscretaTests

    ''' <summary>
    ''' Joins the values of object row k at the listed columns with "|", so one string checks
    ''' several stored fields. For example, Colonne(1, 7, 12, 13, 16) gives "ORBITA1D|2|0|0,1" for
    ''' the time series below.
    ''' </summary>
    Private Shared Function Colonne(k As Integer, ParamArray c As Integer()) As String
        Return String.Join("|", c.Select(Function(j) CStr(F.FrmGrafico.DataGridOggetti.Item(j, k).Value)))
    End Function

    <Fact>
    Public Sub TracciaOrbiteDiscrete()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' Logistic map r = 3,2: the orbit of 0,1 settles on the 2-cycle
                   ' (4,2 ± √0,84)/6,4 = 0,51304 and 0,79946.
                   g.OrbitaDiscreta1DToolStripMenuItem.PerformClick()
                   With F.FrmOrbitaDiscreta1D
                       ' The map is typed with "3.2" and stored as "3,2". TextBox2 becomes x0,
                       ' TextBox3 N and TextBox4 the value stored in column 16, per the list entry
                       ' and fields below.
                       .TextBox1.Text = "3.2*x*(1-x)" : .TextBox2.Text = "0,1" : .TextBox3.Text = "30" : .TextBox4.Text = "1"
                       .RadioButton1.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   ' Column 12 holds 1 for this cobweb and 2 for the time series below. Column 16
                   ' holds the TextBox4 value, 1 here and 0,1 there.
                   Assert.Equal("ORBITA1D|3,2*x*(1-x)|0,1|0|30|1|0|0|0|1", Colonne(0, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16))
                   Assert.Equal("ORBITA DISCRETA 1D CON f(x) = 3,2*x*(1-x); x0=0,1; N=30; GRAFICO: RAGNATELA", g.ListBoxOggetti.Items(0))
                   g.PulsTracciaSel.PerformClick()
                   ' p ≈ (4,2 - 0,9165)/6,4 ≈ 0,5130 and q ≈ 0,7995. In the cobweb the settled
                   ' orbit runs vertical segments between y = p and y = q at x = p and at x = q,
                   ' so both cross y = 0,65.
                   Dim p = (4.2 - Math.Sqrt(0.84)) / 6.4, q = (4.2 + Math.Sqrt(0.84)) / 6.4
                   Assert.True(Tracciato(colore_grafico, p, 0.65))
                   Assert.True(Tracciato(colore_grafico, q, 0.65))
                   Assert.False(Tracciato(colore_grafico, 0.2, 0.45))

                   ' The time series with step 0,1 on the x axis: (n/10; xₙ).
                   With F.FrmOrbitaDiscreta1D
                       ' After switching to the time series the checkbox must be enabled. The
                       ' TextBox4 value 0,1 becomes the x distance between successive iterates.
                       .RadioButton2.Checked = True
                       Assert.True(.CheckBox1.Enabled)
                       .TextBox4.Text = "0,1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("ORBITA1D|2|0|0,1", Colonne(1, 7, 12, 13, 16))
                   g.PulsTracciaSel.PerformClick()
                   Dim x = 0.1
                   ' The orbit is recomputed here with the same map. x is checked before its
                   ' update, so pass i pairs xᵢ with i·0,1; for example x₀ = 0,1 sits at 0. Only i
                   ' = 20 to 30 are checked, the points from x = 2 to x = 3.
                   For i = 0 To 30
                       If i >= 20 Then Assert.True(Tracciato(colore_grafico, i * 0.1, x), "x" & i)
                       x = 3.2 * x * (1 - x)
                   Next

                   ' N = "2,5" is not an integer, and the refusal adds no third object.
                   F.FrmOrbitaDiscreta1D.TextBox3.Text = "2,5"
                   F.FrmOrbitaDiscreta1D.PulsOk.PerformClick()
                   Assert.Equal({"Immettere un numero intero positivo"}, Messaggi.ToArray())
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)

                   ' The rotation (x; y) → (-y; x) takes (3; 2) round a square in 4 steps.
                   Messaggi.Clear()
                   ' The refusal message was cleared just before, so the Assert.Empty below sees
                   ' only what the 2D orbit produces.
                   Nuovo()
                   g.OrbitaDiscreta2DToolStripMenuItem.PerformClick()
                   With F.FrmOrbitaDiscreta2D
                       ' Worked orbit: (3; 2) → (-2; 3) → (-3; -2) → (2; -3) → (3; 2), four steps
                       ' back to the start.
                       .TextBox_a.Text = "-y" : .TextBox_b.Text = "x" : .TextBox_c.Text = "3" : .TextBox_d.Text = "2"
                       .TextBox_n.Text = "4" : .TextBox_m.Text = "0"
                       .RadioButtonOrbita.Checked = True : .CheckBoxSoloPunti.Checked = False : .CheckBoxPuntiPiccoli.Checked = False
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("ORBITA2D|-y;x|3;2|4|; GRAFICO: ORBITA|0;3|0", Colonne(0, 7, 8, 9, 11, 12, 13, 16))
                   Assert.Equal("ORBITA DISCRETA 2D CON f(x,y) = -y; g(x,y) = x; x0=3; y0=2; N=4; GRAFICO: ORBITA; M=0", g.ListBoxOggetti.Items(0))
                   g.PulsTracciaSel.PerformClick()
                   For Each v In {(3, 2), (-2, 3), (-3, -2), (2, -3)}
                       Assert.True(Tracciato(colore_grafico, v.Item1, v.Item2))
                   Next
                   ' The origin is the centre of that square, on none of its vertices or edges, so
                   ' it stays empty.
                   Assert.False(Tracciato(colore_grafico, 0, 0))

                   ' m = 4 equals n = 4, which is refused, and the list keeps the one orbit.
                   F.FrmOrbitaDiscreta2D.TextBox_m.Text = "4"
                   F.FrmOrbitaDiscreta2D.PulsOk.PerformClick()
                   Assert.Equal({"Deve essere m<n"}, Messaggi.ToArray())
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaDiagrammiDelleOrbite()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' r x (1 - x) for 2 ≤ r ≤ 2,8: the orbits settle on the fixed point 1 - 1/r.
                   g.DiagrammaDelleOrbiteToolStripMenuItem.PerformClick()
                   With F.FrmDiagrammaOrbite
                       ' The first attempt leaves out r, so the form refuses it and adds nothing.
                       ' The text is then corrected to r*x*(1-x).
                       .TextBox_a.Text = "x*(1-x)" : .TextBoxX0.Text = "0,5" : .TextBoxMin.Text = "2" : .TextBoxMax.Text = "2,8"
                       .TextBoxPasso.Text = "0,1" : .TextBoxM.Text = "60" : .TextBoxN.Text = "50"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Nella funzione f(x) deve essere presente il parametro r (da non dichiarare)"}, Messaggi.ToArray())
                       Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                       Messaggi.Clear()
                       .TextBox_a.Text = "r*x*(1-x)"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("DIAG ORBITE|r*x*(1-x)|0,5|2;2,8|0,1|60;50", Colonne(0, 7, 8, 9, 11, 12, 13))
                   g.PulsTracciaSel.PerformClick()
                   ' The fixed point 1 - 1/r is 0,5 at r = 2 and 0,6 at r = 2,5.
                   Assert.True(Tracciato(colore_grafico, 2, 0.5))
                   Assert.True(Tracciato(colore_grafico, 2.5, 0.6))
                   ' From 0,5 at r = 2,5 the orbit runs 0,625, 0,5859, 0,6066, ... toward 0,6 and
                   ' never comes near 0,3.
                   Assert.False(Tracciato(colore_grafico, 2.5, 0.3))

                   ' x → -x: from x₀ the kept iterates 3 and 4 are -x₀ and x₀.
                   g.DiagrammaDelleOrbiteX0ToolStripMenuItem.PerformClick()
                   With F.FrmDiagrammaOrbiteX0
                       ' The range -2 to 2 with step 0,5 gives 9 starting values. For x₀ = 1 the
                       ' iterates alternate -1, 1, so iterates 3 and 4 mark (1; -1) and (1; 1).
                       ' For x₀ = -1,5 they mark (-1,5; 1,5) and (-1,5; -1,5).
                       .TextBox_a.Text = "-x" : .TextBoxMin.Text = "-2" : .TextBoxMax.Text = "2" : .TextBoxPasso.Text = "0,5"
                       .TextBoxM.Text = "4" : .TextBoxN.Text = "2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' This diagram stores the map, the range "-2;2", the step and "4;2" for m and
                   ' n, with no x0 field.
                   Assert.Equal("DIAG ORBITE X0|-x|-2;2|0,5|4;2", Colonne(1, 7, 8, 11, 12, 13))
                   g.PulsTracciaSel.PerformClick()
                   For Each v In {(1.0, 1.0), (1.0, -1.0), (-1.5, 1.5), (-1.5, -1.5)}
                       Assert.True(Tracciato(colore_grafico, v.Item1, v.Item2))
                   Next
                   ' 0,3 is neither 1 nor -1, so nothing is drawn at (1; 0,3).
                   Assert.False(Tracciato(colore_grafico, 1, 0.3))

                   ' n = 4 equals m = 4 and is refused, so the list stays at two objects.
                   F.FrmDiagrammaOrbiteX0.TextBoxN.Text = "4"
                   F.FrmDiagrammaOrbiteX0.PulsOk.PerformClick()
                   Assert.Equal({"Deve essere n < m"}, Messaggi.ToArray())
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Nuovo()
               End Sub)
    End Sub

    <Fact>
    Public Sub TrovaIlBacinoDiAttrazione()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' (x², y²) attracts exactly the open square |x|, |y| < 1 to (0; 0): on the
                   ' 9×9 grid of [-2, 2]² that is the 3×3 points with coordinates in {-0,5; 0; 0,5}.
                   g.BacinoToolStripMenuItem.PerformClick()
                   With F.FrmBacinoAttrazione
                       .TextBox_f.Text = "x^2" : .TextBox_g.Text = "y^2" : .TextBox_x.Text = "0" : .TextBox_y.Text = "0"
                       .TextBox_x1.Text = "-2" : .TextBox_y1.Text = "-2" : .TextBox_x2.Text = "2" : .TextBox_y2.Text = "2"
                       ' The empty cell count is refused as not a positive integer, and no object
                       ' is added.
                       .TextBox_d.Text = "0,1" : .TextBox_n.Text = "20" : .TextBox_n_celle.Text = ""
                       .PulsOk.PerformClick()
                       Assert.Equal({"Immettere un numero intero positivo"}, Messaggi.ToArray())
                       Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                       Messaggi.Clear()
                       ' 8 cells per side give 9 grid values per axis, -2 to 2 in steps of 4/8 =
                       ' 0,5, which is 81 starting points. The message reports 9 plotted and the
                       ' iterations spent over the whole grid.
                       .TextBox_n_celle.Text = "8"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Punti tracciati: 9" & vbCrLf & "Totale iterazioni esaminate: 617"}, Messaggi.ToArray())
                       ' After the click on Label14 a second object is listed: the QUAD with the
                       ' region's four corners, starting from (-2; -2).
                       Clic(.Label14)
                   End With
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' Points are stored with x in the outer order and y in the inner one, each
                   ' ascending: (-0,5; -0,5), (-0,5; 0), (-0,5; 0,5), then x = 0 and x = 0,5.
                   Assert.Equal("DISPERSIONE|-0,5|-0,5;-0,5|0;-0,5|0,5;0|-0,5;0|0;0|0,5;0,5|-0,5;0,5|0;0,5|0,5;", Colonne(0, 7, 8))
                   Assert.Contains("BACINO DI ATTRAZIONE MAPPA (x^2; y^2); PUNTO FISSO (0; 0)", g.ListBoxOggetti.Items(0).ToString())
                   Assert.Equal("QUADRILATERO DI VERTICI (-2; -2); (2; -2); (2; 2); (-2; 2)", g.ListBoxOggetti.Items(1))
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 1).Value)
                   ' Object 0 is selected so the trace below is of the basin points and not of the
                   ' square.
                   g.ListBoxOggetti.SelectedIndex = 0
                   g.PulsTracciaSel.PerformClick()
                   ' (0,5; -0,5) maps to (0,25; 0,25) and on toward (0; 0). (1; 0) is fixed by
                   ' (x², y²) and stays 1 away from the origin, so it is absent.
                   Assert.True(Tracciato(colore_grafico, 0.5, -0.5))
                   Assert.False(Tracciato(colore_grafico, 1, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaEscapingSetEFilledJuliaSet()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' (2x; 2y) on the 5×5 grid of [-2, 2]²: a point escapes |z| > 10 within 3 steps
                   ' when |z₀| > 1,25, i.e. all but (0; 0) and its 4 neighbours; the 4 corners
                   ' need 2 steps, the others 3.
                   g.EscapingSetToolStripMenuItem.PerformClick()
                   With F.FrmExcapingSet
                       .TextBox_f.Text = "2*x" : .TextBox_g.Text = "2*y"
                       .TextBox_x1.Text = "-2" : .TextBox_y1.Text = "-2" : .TextBox_x2.Text = "2" : .TextBox_y2.Text = "2"
                       ' 4 cells per axis give the values -2, -1, 0, 1, 2, which is 25 starting
                       ' points.
                       .TextBox_d.Text = "10" : .TextBox_n.Text = "2" : .TextBox_n_celle.Text = "4"
                       .PulsOk.PerformClick()
                   End With
                   ' The totals decompose as follows. The 4 corners have |z₀| = 2√2 and reach
                   ' 4·2√2 ≈ 11,3 after 2 steps. The other 16 plotted points take 3 steps; for
                   ' example (2; 0) reaches 8, then 16. The 5 that stay count 3 each, so 4·2 +
                   ' 16·3 + 5·3 = 71.
                   Assert.Equal({"Punti tracciati: 20" & vbCrLf & "Totale iterazioni esaminate: 71"}, Messaggi.ToArray())
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 0).Value)
                   Dim dati = CStr(g.DataGridOggetti.Item(8, 0).Value)
                   ' The data end with ";", so splitting yields one empty piece more than there
                   ' are points: 21 pieces for 20 points.
                   Assert.Equal(20, dati.Split(";"c).Length - 1)
                   Assert.DoesNotContain("0|0;", dati)
                   ' The order is the same as the basin's, x outer and y inner, so (-2; -2) comes
                   ' before (-2; -1).
                   Assert.StartsWith("-2|-2;-2|-1;", dati)
                   g.PulsTracciaSel.PerformClick()
                   ' (1; 1) has |z₀| = √2 > 1,25 and is drawn, while (1; 0) has |z₀| = 1 and is
                   ' not.
                   Assert.True(Tracciato(colore_grafico, 1, 1))
                   Assert.False(Tracciato(colore_grafico, 1, 0))

                   ' z² (c = 0): the filled Julia set is the closed unit disc.
                   Messaggi.Clear()
                   ' The escaping set stays as object 0, and its message was cleared just before.
                   g.JuliaToolStripMenuItem.PerformClick()
                   With F.FrmFilledJulia
                       .TextBox_f.Text = "x^2-y^2" : .TextBox_g.Text = "2*x*y"
                       .TextBox_x1.Text = "-2" : .TextBox_y1.Text = "-2" : .TextBox_x2.Text = "2" : .TextBox_y2.Text = "2"
                       .TextBox_d.Text = "2" : .TextBox_n.Text = "5" : .TextBox_n_celle.Text = "4"
                       .PulsOk.PerformClick()
                       ' Only the 5 grid points with |z₀| ≤ 1 stay bounded: z² keeps |z| = 1 on
                       ' the unit circle and (0; 0) is fixed. Every other grid point has |z₀| ≥ √2
                       ' and passes 2 within two squarings, √2 → 2 → 4.
                       Assert.Equal({"Punti tracciati: 5" & vbCrLf & "Totale iterazioni esaminate: 150"}, Messaggi.ToArray())
                       Clic(.Label14)
                   End With
                   ' The list now holds the escaping set, the Julia points in row 1 and the QUAD
                   ' added after the click on Label14.
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("DISPERSIONE|-1|0;0|-1;0|0;0|1;1|0;", Colonne(1, 7, 8))
                   Assert.Contains("FILLED JULIA SET MAPPA (x^2-y^2; 2*x*y)", g.ListBoxOggetti.Items(1).ToString())
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 2).Value)

                   Messaggi.Clear()
                   ' The trailing "^" leaves the expression incomplete. Exactly one message is
                   ' expected, with its text not checked, and no object is added.
                   F.FrmFilledJulia.TextBox_f.Text = "x^2-y^"
                   F.FrmFilledJulia.PulsOk.PerformClick()
                   Assert.Single(Messaggi)
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
