''' <summary>Jobs 34–36: differential equations, systems and basins of attraction.</summary>
Public Class EdoTests

    <Fact>
    Public Sub RisolveEquazioniDifferenzialiDelPrimoEDelSecondoOrdine()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.PerformClick()
                   With F.FrmEqDiffPrimoOrd
                       ' y' = y, y(0) = 1: y = eˣ.
                       .TextBox_a.Text = "y" : .TextBox_x0.Text = "0" : .TextBox_c.Text = "1" : .TextBox_e.Text = "0,1" : .TextBox_f.Text = "100" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("CURVA INTEGRALE (EDO PRIMO ORD.) y'=y; x0=0; y(x0)=1; PASSO=0,1; N=100", g.ListBoxOggetti.Items(0))
                   Assert.Equal("CURVAINT4|y|1", RigaOggetto(0, 3))
                   g.PulsTracciaSel.PerformClick()
                   ' e^0,5 ≈ 1,649, e ≈ 2,718 and e^1,3 ≈ 3,669 must all be drawn.
                   For Each x In {0.5, 1, 1.3}
                       Assert.True(Tracciato(colore_grafico, x, Math.Exp(x)), "e^" & x)
                   Next
                   ' 2 is well below e ≈ 2,718, so (1; 2) stays empty.
                   Assert.False(Tracciato(colore_grafico, 1, 2))

                   g.PulsEdo.PerformClick()
                   g.ToolStripMenuItemEdo2.PerformClick()
                   With F.FrmEqDiffSecondoOrd
                       ' y'' = −y, y(0) = 0, y'(0) = 1: y = sin x.
                       .TextBox_a.Text = "-y" : .TextBox_x0.Text = "0" : .TextBox_c.Text = "0" : .TextBox_d.Text = "1" : .TextBox_e.Text = "0,1" : .TextBox_f.Text = "100" : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                   End With
                   ' y(0) = 0 and y'(0) = 1 from TextBox_c and TextBox_d are stored together as
                   ' "0;1".
                   Assert.Equal("CURVAINT5|-y|0;1|0|0,1|100;0|NOPUNTI", RigaOggetto(1, 7))
                   g.PulsTracciaSel.PerformClick()
                   ' sin 0,5 ≈ 0,479, sin 1,5 ≈ 0,997, sin 2,5 ≈ 0,598 and sin 3,5 ≈ -0,351. The
                   ' last lies past the zero at π, so the curve must follow the solution across
                   ' the axis.
                   For Each x In {0.5, 1.5, 2.5, 3.5}
                       Assert.True(Tracciato(colore_grafico, x, Math.Sin(x)), "sin " & x)
                   Next
                   Assert.False(Tracciato(colore_grafico, 1.5, -1))
                   Assert.Empty(Messaggi)
                   ' The empty step is refused, and the two curves already made remain the only
                   ' objects.
                   F.FrmEqDiffSecondoOrd.TextBox_e.Text = ""
                   F.FrmEqDiffSecondoOrd.PulsOk.PerformClick()
                   Assert.Equal({"Valore non definito"}, Messaggi.ToArray())
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub RisolveSistemiDiEquazioniDifferenziali()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.CurvaIntegrale1ToolStripMenuItem.PerformClick()
                   With F.FrmCurvaIntegrale
                       ' x' = −y, y' = x from (1; 0): the unit circle; Euler's step z ← (1 + 0,1i) z spirals out.
                       .TextBox_a.Text = "-y" : .TextBox_b.Text = "x" : .TextBox_c.Text = "1" : .TextBox_d.Text = "0" : .TextBox_e.Text = "0" : .TextBox_f.Text = "100"
                       .RadioButton1.Checked = True : .RadioButton3.Checked = True : .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       Assert.Equal({"Il passo non può essere nullo"}, Messaggi.ToArray())
                       Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                       Messaggi.Clear()
                       .TextBox_e.Text = "0,1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("CURVA INTEGRALE (SIST. AUTONOMO) x'=-y; y'=x; x0=1; y0=0; PASSO=0,1; N=100; ALGORITMO EULERO; GRAFICO: ORBITA", g.ListBoxOggetti.Items(0))
                   Assert.Equal("CURVAINT1|-y;x|1;0", RigaOggetto(0, 3))
                   g.PulsTracciaSel.PerformClick()
                   ' After 50 steps: 1,01^25 (cos 50 atan 0,1; sin 50 atan 0,1) = (0,3434; −1,2356), off the circle.
                   Assert.True(Tracciato(colore_grafico, 0.3434, -1.2356))
                   ' (cos 5; sin 5) ≈ (0,284; -0,959) lies on the unit circle at t = 5, or 50
                   ' steps. By then the Euler orbit is at radius ≈ 1,28, so nothing is drawn
                   ' there.
                   Assert.False(Tracciato(colore_grafico, Math.Cos(5), Math.Sin(5)))

                   ' The same form keeps the values typed before, and only RadioButton2 changes.
                   ' The object made from this menu entry is tagged CURVAINT2 instead of
                   ' CURVAINT1.
                   g.SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem.PerformClick()
                   With F.FrmCurvaIntegrale
                       .RadioButton2.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("CURVAINT2|-y;x|1;0", RigaOggetto(1, 3))
                   g.PulsTracciaSel.PerformClick()
                   ' With this choice the orbit must stay on the unit circle up to t = 5, where
                   ' the Euler orbit had already left it.
                   For Each t In {0.5, 2, 4, 5}
                       Assert.True(Tracciato(colore_grafico, Math.Cos(t), Math.Sin(t)), "orbita t=" & t)
                   Next
                   g.PulsEdo.PerformClick()
                   ' The entry is found by name in ContextMenuStrip2.
                   g.ContextMenuStrip2.Items("ToolStripMenuItemEdo3").PerformClick()
                   With F.FrmCurvaIntegrale
                       ' The list entry records this choice as "GRAFICO: X(T)". Since x(t) = cos
                       ' t, the points (2; -0,416) and (3; -0,990) are checked.
                       .RadioButton4.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.EndsWith("ALGORITMO RK; GRAFICO: X(T)", g.ListBoxOggetti.Items(2))
                   g.PulsTracciaSel.PerformClick()
                   For Each t In {2, 3}
                       Assert.True(Tracciato(colore_grafico, t, Math.Cos(t)), "x(" & t & ")")
                   Next

                   g.PulsEdo.PerformClick()
                   g.ContextMenuStrip2.Items("ToolStripMenuItemEdo4").PerformClick()
                   With F.FrmCurvaIntegrale1
                       ' x' = 1, y' = cos t from (0; 0) at t0 = 0: y = sin x.
                       .TextBox_a.Text = "1" : .TextBox_b.Text = "cost" : .TextBox_t0.Text = "0" : .TextBox_c.Text = "0" : .TextBox_d.Text = "0" : .TextBox_e.Text = "0,1" : .TextBox_f.Text = "100" : .CheckBox1.Checked = False
                       .RadioButton3.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("CURVA INTEGRALE x'=1; y'=COSt; T0=0; x(T0)=0; y(T0)=0; PASSO=0,1; N=100; ALGORITMO RK; GRAFICO: ORBITA", g.ListBoxOggetti.Items(3))
                   Assert.Equal("CURVAINT3|1;COSt|0;0", RigaOggetto(3, 3))
                   g.PulsTracciaSel.PerformClick()
                   For Each x In {0.5, 1.5, 2.5, 3.5}
                       Assert.True(Tracciato(colore_grafico, x, Math.Sin(x)), "sin " & x)
                   Next
                   Assert.Empty(Messaggi)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrovaIlBacinoDiAttrazioneDiUnEquilibrio()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.PulsEdo.PerformClick()
                   g.ToolStripMenuItemEdo8.PerformClick()
                   With F.FrmBacinoAttrazioneEdo
                       ' x' = x − x³, y' = −y: (1; 0) attracts the half-plane x > 0.
                       .TextBox_f.Text = "x-x^3" : .TextBox_g.Text = "-y" : .TextBox_x_fisso.Text = "1" : .TextBox_y_fisso.Text = "0"
                       .TextBox_d1.Text = "0,01" : .TextBox_d2.Text = "100" : .TextBoxPasso.Text = "0,1" : .TextBox_n.Text = "100"
                       ' The click on Label13 fills the region fields with -4, 4, -4, 4.
                       Clic(.Label13)
                       Assert.Equal("-4|4|-4|4", String.Join("|", { .TextBox_x1.Text, .TextBox_x2.Text, .TextBox_y1.Text, .TextBox_y2.Text}))
                       ' A 9 × 9 grid on [−2; 2]².
                       .TextBox_x1.Text = "2" : .TextBox_x2.Text = "2" : .TextBox_y1.Text = "-2" : .TextBox_y2.Text = "2" : .TextBox_n_celle.Text = "8"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Deve essere x1 < x2"}, Messaggi.ToArray())
                       Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                       Messaggi.Clear()
                       .TextBox_x1.Text = "-2"
                       .PulsOk.PerformClick()
                       Clic(.Label14)
                   End With
                   ' 36 = 4·9: the x values 0,5, 1, 1,5 and 2 times all 9 y values. The 5 grid
                   ' values of x from -2 to 0 are not attracted.
                   Assert.StartsWith("Punti tracciati: 36" & vbCrLf, Messaggi.Single())
                   ' The expected data string is built in the stored order, x outer and y inner.
                   Dim punti = ""
                   For Each x In {"0,5", "1", "1,5", "2"}
                       For Each y In {"-2", "-1,5", "-1", "-0,5", "0", "0,5", "1", "1,5", "2"}
                           punti &= x & "|" & y & ";"
                       Next
                   Next
                   Assert.Equal("GRAFICO A DISPERSIONE [BACINO DI ATTRAZIONE PUNTO EQUILIBRIO (1; 0) SISTEMA EDO x'= x-x^3; y'= -y]; DATI: ...; PUNTI NON COLLEGATI", g.ListBoxOggetti.Items(0))
                   Assert.Equal("DISPERSIONE|" & punti, RigaOggetto(0, 2))
                   ' The QUAD fields list the corners (-2; -2), (2; -2), (2; 2), (-2; 2), with a 0
                   ' after the second corner.
                   Assert.Equal("QUAD|-2;-2|2;-2|0|2;2|-2;2", RigaOggetto(1, 6))
                   ' The basin points are selected so the trace below is of them and not of the
                   ' square.
                   g.ListBoxOggetti.SelectedIndex = 0
                   g.PulsTracciaSel.PerformClick()
                   ' (1; 1) has x > 0 and is drawn, while (-1; 1) moves toward (-1; 0) and is not.
                   Assert.True(Tracciato(colore_grafico, 1, 1))
                   Assert.False(Tracciato(colore_grafico, -1, 1))
               End Sub)
    End Sub
End Class
