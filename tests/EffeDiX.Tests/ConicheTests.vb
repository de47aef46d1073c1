''' <summary>Jobs 15–19: circles, ellipses, parabolas, hyperbolas and the conic through 5 points.</summary>
Public Class ConicheTests

    ''' <summary>Traccia, then the object's line at each data point.</summary>
    Private Shared Sub TracciaPassaPer(ParamArray punti As Double())
        ' Values come as flat x, y pairs, so their count must be even. Each pair gets its own
        ' assertion message naming the point.
        F.FrmGrafico.PulsTracciaSel.PerformClick()
        For i = 0 To punti.Length - 1 Step 2
            Assert.True(Tracciato(colore_grafico, punti(i), punti(i + 1)), $"({punti(i)}; {punti(i + 1)})")
        Next
    End Sub

    ''' <summary>
    ''' This reads the grid row at the list's selected index, which relies on the list and the grid
    ''' keeping their rows in one order.
    ''' </summary>
    Private Shared Function Riga(colonna As Integer) As Object
        With F.FrmGrafico
            Return .DataGridOggetti.Item(colonna, .ListBoxOggetti.SelectedIndex).Value
        End With
    End Function

    ''' <summary>
    ''' This returns the text of the selected list entry. The tests rely on each OK leaving the new
    ''' object selected.
    ''' </summary>
    Private Shared Function Voce() As String
        Return F.FrmGrafico.ListBoxOggetti.SelectedItem.ToString()
    End Function

    <Fact>
    Public Sub TracciaUnaCirconferenza()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.DatoIlCentroEIlRaggioToolStripMenuItem.PerformClick()
                   With F.FrmCircCentroRaggio
                       ' Centre (1; 2) and radius 3 give x² + y² − 2x − 4y + (1 + 4 − 9) = 0. (1;
                       ' −1) and (−2; 2) are the bottom and leftmost points.
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "2"
                       .TextBox_c.Text = "3"
                       .PulsOk.PerformClick()
                       Assert.Equal("x^2+y^2-2x-4y-4=0", .TextBoxEquazione.Text)
                   End With
                   Assert.Equal("CIRCONFERENZA DI CENTRO (1; 2); RAGGIO R=3", Voce())
                   Assert.Equal("CIRC1", Riga(7))
                   ' Column 1 of the new row is compared with the Integer 0.
                   Assert.Equal(0, Riga(1))
                   TracciaPassaPer(1, -1, -2, 2)

                   F.FrmGrafico.ToolStripMenuItemCirc2.PerformClick()
                   With F.FrmCircCentroPunto
                       ' Centre (−1; 1) through (−1; 3) gives radius 2 and constant 1 + 1 − 4 =
                       ' −2. CheckBox1 adds the PUNTO suffix, and (1; 1) and (−3; 1) are the ends
                       ' of the horizontal diameter.
                       .TextBox_a.Text = "-1"
                       .TextBox_b.Text = "1"
                       .TextBox_c.Text = "-1"
                       .TextBox_d.Text = "3"
                       .CheckBox1.Checked = True
                       .PulsOk.PerformClick()
                       Assert.Equal("x^2+y^2+2x-2y-2=0", .TextBoxEquazione.Text)
                   End With
                   Assert.Equal("CIRCONFERENZA DI CENTRO (-1; 1); PASSANTE PER (-1; 3); PUNTO", Voce())
                   Assert.Equal("CIRC4", Riga(7))
                   TracciaPassaPer(1, 1, -3, 1)

                   F.FrmGrafico.PerTrePuntiToolStripMenuItem.PerformClick()
                   With F.FrmCircPerTrePunti
                       ' For (1; 0), (−1; 0) and (0; 2) the centre is (0; k) with 1 + k² = (2 −
                       ' k)², so k = 0,75, r = 1,25 and the constant is 0,5625 − 1,5625 = −1.
                       ' (−1,25; 0,75) is the leftmost point, and (0,75; 1,75) lies at distance
                       ' 1,25 from the centre.
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "0"
                       .TextBox_c.Text = "-1"
                       .TextBox_d.Text = "0"
                       .TextBox_e.Text = "0"
                       .TextBox_f.Text = "2"
                       .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                       Assert.Equal("x^2+y^2-1,5y-1=0", .TextBoxEquazione.Text)
                   End With
                   Assert.Equal("CIRCONFERENZA PER (1; 0); (-1; 0); (0; 2)", Voce())
                   Assert.Equal("CIRC2", Riga(7))
                   TracciaPassaPer(-1.25, 0.75, 0.75, 1.75)

                   F.FrmGrafico.DataLequazioneToolStripMenuItem.PerformClick()
                   With F.FrmEqCirconf
                       ' A = 2, B = 0, C = −3 is (x + 1)² + y² = 4, so (−1; ±2) are the top and
                       ' bottom points.
                       .TextBox_a.Text = "2"
                       .TextBox_b.Text = "0"
                       .TextBox_c.Text = "-3"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("CIRCONFERENZA x^2+y^2+Ax+By+C=0 con A=2; B=0; C=-3", Voce())
                   Assert.Equal("CIRC3", Riga(7))
                   TracciaPassaPer(-1, 2, -1, -2)
                   Assert.Empty(Messaggi)
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)

                   ' A blank radius is refused with one message, the equation box is emptied and
                   ' the list stays at four objects.
                   F.FrmCircCentroRaggio.TextBox_c.Text = ""
                   F.FrmCircCentroRaggio.PulsOk.PerformClick()
                   Assert.Equal("Coefficiente non definito", Messaggi(0))
                   Assert.Equal("", F.FrmCircCentroRaggio.TextBoxEquazione.Text)
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnEllisse()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.Ellisse1ToolStripMenuItem.PerformClick()
                   With F.FrmEllisse1
                       ' (3/√2; √2) gives 4,5/9 + 2/4 = 1, so it lies on the ellipse.
                       .TextBox_a.Text = "3"
                       .TextBox_b.Text = "2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("ELLISSE x^2/A^2+y^2/B^2=1 con A=3; B=2", Voce())
                   Assert.Equal("ELLISSE1", Riga(7))
                   TracciaPassaPer(3 / Math.Sqrt(2), Math.Sqrt(2))

                   ' x² + 4y² - 4 = 0: semi-axes 2 along x and 1 along y.
                   F.FrmGrafico.Ellisse_2ToolStripMenuItem.PerformClick()
                   With F.FrmEllisse2
                       ' The boxes are A–F of Ax² + Bxy + Cy² + Dx + Ey + F = 0. The dialog
                       ' derives the centre, semi-axes and angle, and it lists a parametric CURVA
                       ' rather than the equation. (√2; √½) gives 2/4 + 0,5 = 1.
                       .TextBoxA.Text = "1"
                       .TextBoxB.Text = "0"
                       .TextBoxC.Text = "4"
                       .TextBoxD.Text = "0"
                       .TextBoxE.Text = "0"
                       .TextBoxF.Text = "-4"
                       .PulsOK.PerformClick()
                       Assert.Equal("0", .TextBoxCX.Text)
                       Assert.Equal("0", .TextBoxCY.Text)
                       Assert.Equal("2", .TextBox_a.Text)
                       Assert.Equal("1", .TextBox_b.Text)
                       Assert.Equal("0", .TextBoxTeta.Text)
                   End With
                   Assert.StartsWith("CURVA DI EQUAZIONI x(t)=", Voce())
                   Assert.Equal("CURVA", Riga(7))
                   TracciaPassaPer(Math.Sqrt(2), Math.Sqrt(0.5), -Math.Sqrt(2), -Math.Sqrt(0.5))

                   ' Centre (1; 0), semi-axes 2 and 1, turned by π/2.
                   F.FrmGrafico.Ellisse3ToolStripMenuItem.PerformClick()
                   With F.FrmEllisse3
                       ' With the major axis turned vertical, (x − 1)² + y²/4 = 1 expands to x² +
                       ' 0,25y² − 2x = 0, and the tooltip shows θ in degrees. (1; ±2) and (2; 0)
                       ' are vertices.
                       .TextBoxCX.Text = "1"
                       .TextBoxCY.Text = "0"
                       .TextBox_a.Text = "2"
                       .TextBox_b.Text = "1"
                       .TextBoxTeta.Text = "pi/2"
                       .PulsOK.PerformClick()
                       Assert.Equal("x^2+0,25y^2-2x=0", .TextBoxEqImplicita.Text)
                       Assert.Equal("90°", .ToolTip1.GetToolTip(.TextBoxTeta))
                   End With
                   Assert.Equal("CURVA", Riga(7))
                   TracciaPassaPer(1, 2, 1, -2, 2, 0)
                   Assert.Empty(Messaggi)
                   Assert.Equal(3, F.FrmGrafico.ListBoxOggetti.Items.Count)

                   ' B = 5 makes B² − 4AC = 25 − 16 = 9 > 0, which is refused with a message and
                   ' adds nothing.
                   F.FrmEllisse2.TextBoxB.Text = "5"
                   F.FrmEllisse2.PulsOK.PerformClick()
                   Assert.Equal("Non è un'ellisse, deve essere B^2-4AC<0", Messaggi(0))
                   Assert.Equal(3, F.FrmGrafico.ListBoxOggetti.Items.Count)

                   ' 0,1x² + y² - 4 = 0: the major axis stays on x although rounding leaves λmin ≠ A.
                   With F.FrmEllisse2
                       ' D, E and F keep 0, 0 and −4 from before, so this is x²/40 + y²/4 = 1.
                       .TextBoxA.Text = "0,1" : .TextBoxB.Text = "0" : .TextBoxC.Text = "1"
                       .PulsOK.PerformClick()
                       Assert.Equal("0", .TextBoxTeta.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnaParabola()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.Parabola1ToolStripMenuItem.PerformClick()
                   With F.FrmParabola1
                       ' y = x² − 2x − 1 passes through (3; 2), (−1; 2) and the vertex (1; −2).
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "-2"
                       .TextBox_c.Text = "-1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("PARABOLA y=Ax^2+Bx+C CON A=1; B=-2; C=-1", Voce())
                   Assert.Equal("PARAB1", Riga(7))
                   TracciaPassaPer(3, 2, -1, 2, 1, -2)

                   F.FrmGrafico.ToolStripMenuItemParab2.PerformClick()
                   With F.FrmParabola2
                       ' x = y² − 2 passes through (2; 2), since 4 − 2 = 2, and through (−1; −1),
                       ' since 1 − 2 = −1.
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "0"
                       .TextBox_c.Text = "-2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("PARABOLA x=Ay^2+By+C con A=1; B=0; C=-2", Voce())
                   Assert.Equal("PARAB2", Riga(7))
                   TracciaPassaPer(2, 2, -1, -1)

                   F.FrmGrafico.PerTrePuntiToolStripMenuItem1.PerformClick()
                   With F.FrmParabolaPerTrePunti
                       ' The three points fit y = x² − 2x + 1, since x = −1 gives 1 + 2 + 1 = 4.
                       ' The equation text puts each term on its own CRLF line, and CheckBox1 adds
                       ' PUNTI. (3; 4) and (2; 1) also satisfy the equation.
                       .TextBox_a.Text = "0"
                       .TextBox_b.Text = "1"
                       .TextBox_c.Text = "1"
                       .TextBox_d.Text = "0"
                       .TextBox_e.Text = "-1"
                       .TextBox_f.Text = "4"
                       .CheckBox1.Checked = True
                       .PulsOk.PerformClick()
                       Assert.Equal("y = x^2" & vbCrLf & "-2x" & vbCrLf & "+1", .TextBoxEquazione.Text)
                   End With
                   Assert.Equal("PARABOLA PER (0; 1); (1; 0); (-1; 4); PUNTI", Voce())
                   Assert.Equal("PARAB3", Riga(7))
                   TracciaPassaPer(3, 4, 2, 1)
                   Assert.Empty(Messaggi)
                   Assert.Equal(3, F.FrmGrafico.ListBoxOggetti.Items.Count)

                   ' A coefficient containing the letter x is refused, and the list stays at three
                   ' objects.
                   F.FrmParabola1.TextBox_b.Text = "2x"
                   F.FrmParabola1.PulsOk.PerformClick()
                   Assert.Contains("Non utilizzare la lettera x", Messaggi(0))
                   Assert.Equal(3, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaUnIperbole()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.Iperbole1ToolStripMenuItem.PerformClick()
                   With F.FrmIperbole1
                       ' x²/4 − y² = 1 at (3; √1,25) gives 9/4 − 1,25 = 1, and the opposite point
                       ' follows by symmetry.
                       .TextBox_a.Text = "2"
                       .TextBox_b.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("IPERBOLE x^2/A^2-y^2/B^2=1 CON A=2; B=1", Voce())
                   Assert.Equal("IPER1", Riga(7))
                   TracciaPassaPer(3, Math.Sqrt(1.25), -3, -Math.Sqrt(1.25))

                   F.FrmGrafico.ToolStripMenuItemIper2.PerformClick()
                   With F.FrmIperbole2
                       ' x² − y²/4 = −1 at (1; √8) gives 1 − 2 = −1.
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("IPERBOLE x^2/A^2-y^2/B^2=-1 CON A=1; B=2", Voce())
                   Assert.Equal("IPER2", Riga(7))
                   TracciaPassaPer(1, Math.Sqrt(8), -1, -Math.Sqrt(8))
                   Assert.Empty(Messaggi)

                   ' An unbalanced parenthesis is refused with a message, and the list stays at
                   ' two objects.
                   F.FrmIperbole2.TextBox_a.Text = "(1"
                   F.FrmIperbole2.PulsOk.PerformClick()
                   Assert.Equal("Parentesi non bilanciate", Messaggi(0))
                   Assert.Equal(2, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrovaLaConicaPerCinquePunti()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.ConicaToolStripMenuItem.PerformClick()
                   With F.FrmConica
                       ' Boxes and values are paired by index, giving the points (0; 0), (±1; 1)
                       ' and (±2; 4), all on y = x².
                       Dim caselle = {.TBx1, .TBy1, .TBx2, .TBy2, .TBx3, .TBy3, .TBx4, .TBy4, .TBx5, .TBy5}
                       Dim valori = {"0", "0", "1", "1", "-1", "1", "2", "4", "-2", "4"}
                       For i = 0 To 9
                           caselle(i).Text = valori(i)
                       Next
                       .PulsOK.PerformClick()
                       ' The minus in the expected equation is the Unicode minus sign, not a
                       ' hyphen. For x² − y, the matrix [[1, 0, 0], [0, 0, −1/2], [0, −1/2, 0]]
                       ' has determinant −0,25 (I3), and its quadratic block [[1, 0], [0, 0]]
                       ' gives I2 = 0, so the conic is non-degenerate and a parabola.
                       Assert.Equal("x^2 −y = 0", .TBeq.Text)
                       Assert.Equal("5", .TBrank.Text)
                       Assert.Equal("0", .TBi2.Text)
                       Assert.Equal("-0,25", .TBi3.Text)
                       Assert.Equal({"Conica non degenere: parabola"}, Messaggi)

                       ' A blank coordinate raises a second message and empties the equation box.
                       .TBy5.Text = ""
                       .PulsOK.PerformClick()
                       Assert.Equal("Dato non definito", Messaggi(1))
                       Assert.Equal("", .TBeq.Text)
                   End With
                   ' The conic dialog adds no object to the list.
                   Assert.Equal(0, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
