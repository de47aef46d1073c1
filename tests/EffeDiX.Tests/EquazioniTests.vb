''' <summary>Jobs 42–44: zeros of f, non-linear systems, linear systems.</summary>
Public Class EquazioniTests

    <Fact>
    Public Sub TrovaGliZeriDiUnaFunzione()
        Esegui(Sub()
                   ' The counts asserted below (2, then 4) are the function plus what each solve
                   ' adds, starting from the drawing that Nuovo leaves empty.
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' x²-2 changes sign on both intervals used here (f(0) = -2, f(2) = 2, f(-2) =
                   ' 2), so each holds one root, ±√2 ≈ ±1,414214.
                   DefinisciFunzione("x^2-2")
                   ' f comes from the selected graph; bisection on [0; 2] gives √2.
                   g.ZeriDiUnaFunzioneToolStripMenuItem.PerformClick()
                   With F.FrmRisolviEquazione
                       ' The dialog is expected to pick up the text of the function just defined,
                       ' so TextBoxF needs no typing.
                       Assert.Equal("x^2-2", .TextBoxF.Text)
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "2"
                       ' RadioButton1 with CheckBox1 unticked adds only a PUNTO row; the Newton
                       ' run below ticks CheckBox1 and gets a TESTO row as well.
                       .RadioButton1.Checked = True : .CheckBox1.Checked = False
                       .PulsOK.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' Values use a comma as decimal separator and six decimals: √2 = 1,41421356… is
                   ' shown as 1,414214.
                   Assert.StartsWith("PUNTO (1,414214; ", g.ListBoxOggetti.Items(1).ToString())
                   Assert.Equal("PUNTO", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("1,414214", g.DataGridOggetti.Item(8, 1).Value)
                   ' Column 9 of the point's row holds its y, which must be f(√2) = 0 within 10⁻⁶.
                   Assert.True(Math.Abs(CDbl(g.DataGridOggetti.Item(9, 1).Value)) < 0.000001)
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore_grafico, Math.Sqrt(2), 0))

                   ' Newton on [-2; 0], with the coordinate label: -√2.
                   With F.FrmRisolviEquazione
                       .TextBox_a.Text = "-2" : .TextBox_b.Text = "0"
                       .RadioButton2.Checked = True : .CheckBox1.Checked = True
                       .PulsOK.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   ' Two rows more than before: the point -√2 at index 2 and its coordinate label
                   ' at index 3, marked COORDINATE in column 13.
                   Assert.Equal(4, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("-1,414214", g.DataGridOggetti.Item(8, 2).Value)
                   Assert.Equal("TESTO", g.DataGridOggetti.Item(7, 3).Value)
                   Assert.Equal("COORDINATE", g.DataGridOggetti.Item(13, 3).Value)

                   ' With a = 2 and b still 0 the interval is reversed; the solve is refused and
                   ' the list keeps its 4 rows.
                   F.FrmRisolviEquazione.TextBox_a.Text = "2"
                   F.FrmRisolviEquazione.PulsOK.PerformClick()
                   Assert.Equal({"Deve essere a < b"}, Messaggi.ToArray())
                   Assert.Equal(4, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub RisolveUnSistemaNonLineare()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' The circle x² + y² = 4 meets y = x at ±(√2; √2).
                   g.SistemaEqToolStripMenuItem.PerformClick()
                   With F.FrmSistemaAlgebrico
                       ' Solving x²+y²-4 = 0 with x-y = 0 gives 2x² = 4, so x = y = ±√2 ≈
                       ' ±1,41421356.
                       .TextBox_f.Text = "x^2+y^2-4" : .TextBox_g.Text = "x-y"
                       .TextBox_x1.Text = "-3" : .TextBox_y1.Text = "-3" : .TextBox_x2.Text = "3" : .TextBox_y2.Text = "3"
                       ' The search covers [-3; 3]² with TextBox_n_celle set to 6, which finds
                       ' both roots here.
                       .TextBox_n_celle.Text = "6"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Trovate 2 soluzioni"}, Messaggi.ToArray())
                       ' Solutions are listed with eight decimals, the negative one in row 0;
                       ' finding them adds nothing to the graph list, hence the count of 0 below.
                       Assert.Equal("-1,41421356|-1,41421356", .DataGridView1.Item(0, 0).Value & "|" & .DataGridView1.Item(1, 0).Value)
                       Assert.Equal("1,41421356|1,41421356", .DataGridView1.Item(0, 1).Value & "|" & .DataGridView1.Item(1, 1).Value)
                       Assert.Equal(0, g.ListBoxOggetti.Items.Count)

                       ' A double click on a solution draws it at once; the link lists the region.
                       DoppioClic(.DataGridView1, 1)
                       Clic(.Label14)
                   End With
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (1,41421356; 1,41421356)", g.ListBoxOggetti.Items(0))
                   ' The point's row holds 1 in column 1, checked together with Tracciato, which
                   ' shows the point already drawn.
                   Assert.Equal(1, g.DataGridOggetti.Item(1, 0).Value)
                   Assert.True(Tracciato(colore_grafico, Math.Sqrt(2), Math.Sqrt(2)))
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("QUADRILATERO DI VERTICI (-3; -3); (3; -3); (3; 3); (-3; 3)", g.ListBoxOggetti.Items(1))

                   ' Clearing drops "Trovate 2 soluzioni", so the next assert sees only the new
                   ' message.
                   Messaggi.Clear()
                   ' Zero cells is refused with a message and leaves both graph objects in place.
                   F.FrmSistemaAlgebrico.TextBox_n_celle.Text = "0"
                   F.FrmSistemaAlgebrico.PulsOk.PerformClick()
                   Assert.Equal({"Immettere un numero intero positivo"}, Messaggi.ToArray())
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub RisolveUnSistemaLineare()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.SistemaLinToolStripMenuItem.PerformClick()
                   Dim d = F.FrmSistemaLineare
                   ' The size is set to 3 before filling, so the grid has the three rows and four
                   ' columns that Riempi writes.
                   d.ComboBox1.Text = "3"
                   ' Riempi writes row i, column j through DGV1(j, i), since the indexer takes the
                   ' column first; the fourth value of each row is the constant term. It then
                   ' presses OK, so each call is one full solve.
                   Dim Riempi = Sub(righe As String()())
                                    For i = 0 To 2
                                        For j = 0 To 3
                                            d.DGV1(j, i).Value = righe(i)(j)
                                        Next
                                    Next
                                    d.PulsOK.PerformClick()
                                End Sub
                   ' Esito joins the rank of the coefficients, the rank of the augmented matrix,
                   ' the kernel size, the number of parameters and the three values in column 1 of
                   ' DGV2, in that order.
                   Dim Esito = Function() String.Join("|", {d.TextBoxRango1.Text, d.TextBoxRango2.Text, d.TextBoxKer.Text, d.TextBoxParam.Text,
                                                             CStr(d.DGV2(1, 0).Value), CStr(d.DGV2(1, 1).Value), CStr(d.DGV2(1, 2).Value)})
                   ' x + y + z = 6, 2x - y + z = 3, x + 2y - z = 2: (1; 2; 3).
                   Riempi({({"1", "1", "1", "6"}), ({"2", "-1", "1", "3"}), ({"1", "2", "-1", "2"})})
                   ' Check: 1+2+3 = 6, 2-2+3 = 3, 1+4-3 = 2; both ranks are 3, so kernel and
                   ' parameters are 0.
                   Assert.Equal("3|3|0|0|1|2|3", Esito())
                   Assert.Equal("Il sistema ha un'unica soluzione", d.Label3.Text)
                   ' The third equation is the sum of the first two: one free parameter.
                   Riempi({({"1", "1", "1", "6"}), ({"2", "-1", "1", "3"}), ({"3", "0", "2", "9"})})
                   ' Row 3 = row 1 + row 2 = (3, 0, 2, 9), so both ranks drop to 2 and 3 - 2 = 1
                   ' parameter is left.
                   Assert.Equal("2|2|1|1|inf. sol.|inf. sol.|inf. sol.", Esito())
                   Assert.Equal("Il sistema ha infinite soluzioni.", d.Label3.Text)
                   ' The same left-hand side with another constant: incompatible.
                   Riempi({({"1", "1", "1", "6"}), ({"2", "-1", "1", "3"}), ({"3", "0", "2", "10"})})
                   ' With 10 in place of 9 the augmented rank is 3 against 2 for the coefficients,
                   ' so every solution field reads "no sol.".
                   Assert.Equal("2|3|1|no sol.|no sol.|no sol.|no sol.", Esito())
                   Assert.Empty(Messaggi)

                   ' A cell holding "-x" is rejected with a message; none of these solves has
                   ' added an object to the graph list, which is still at 0.
                   Riempi({({"1", "1", "1", "6"}), ({"2", "-x", "1", "3"}), ({"3", "0", "2", "10"})})
                   Assert.Equal({"Non utilizzare la lettera x"}, Messaggi.ToArray())
                   Assert.Equal(0, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
