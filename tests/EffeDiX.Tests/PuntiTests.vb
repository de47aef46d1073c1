''' <summary>Jobs 6–10: points, intersections, extrema, neighbourhoods and measurements.</summary>
Public Class PuntiTests

    ''' <summary>
    ''' Places a point on the function's graph, with its ordinate computed, and then a point with
    ''' both coordinates typed. Each is drawn only after Traccia, and an abscissa written with the
    ''' letter x is rejected.
    ''' </summary>
    <Fact>
    Public Sub PosizionaUnPunto()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2-1")
                   F.FrmGrafico.PuntoxyToolStripMenuItem.PerformClick()
                   With F.FrmDefPunto
                       Assert.Equal("f(x) = x^2-1", .TextBoxFunzSel.Text)
                       Assert.True(.CheckBoxOrdinata.Enabled)
                       .TextBoxAscissa.Text = "2"
                       ' With the ordinate box ticked, y comes from the function: f(2) = 4 − 1 =
                       ' 3. The listed text keeps F(2) rather than the number.
                       .CheckBoxOrdinata.Checked = True
                       .OK_Button.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (2; F(2)) CON F(x)=x^2-1", F.FrmGrafico.ListBoxOggetti.Items(1))
                   Assert.Equal("PUNTO", F.FrmGrafico.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal(0, F.FrmGrafico.DataGridOggetti.Item(1, 1).Value)
                   Dim colore = colore_grafico
                   ' Adding the point does not draw it: (2, 3) stays blank until the selected row
                   ' is drawn.
                   Assert.False(Tracciato(colore, 2, 3))
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, 2, 3))

                   ' A point of given coordinates, from the PulsPunto pop-up.
                   F.FrmGrafico.ToolStripMenuItemPunto1.PerformClick()
                   With F.FrmDefPunto
                       ' The pop-up item opens the dialog with the ordinate box unticked, so the
                       ' typed 2,5 is used as y.
                       Assert.False(.CheckBoxOrdinata.Checked)
                       .TextBoxAscissa.Text = "-1"
                       .TextBoxOrdinata.Text = "2,5"
                       .OK_Button.PerformClick()
                   End With
                   Assert.Equal("PUNTO (-1; 2,5)", F.FrmGrafico.ListBoxOggetti.Items(2))
                   ' Column 9 keeps y as typed text, comma included.
                   Assert.Equal("2,5", F.FrmGrafico.DataGridOggetti.Item(9, 2).Value)
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, -1, 2.5))

                   F.FrmDefPunto.TextBoxAscissa.Text = "x"
                   ' The letter x is refused as an abscissa, and the row count stays at 3.
                   F.FrmDefPunto.OK_Button.PerformClick()
                   Assert.Contains("Non utilizzare la lettera x", Messaggi(0))
                   Assert.Equal(3, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Finds where two graphs meet, by two methods. With the coordinate box ticked, a TESTO row is
    ''' added beside the point, and a zero-width interval is rejected.
    ''' </summary>
    <Fact>
    Public Sub TrovaIlPuntoDiIntersezioneDiDueGrafici()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2")
                   F.FrmGrafico.PuntoIntersezioneToolStripMenuItem.PerformClick()
                   With F.FrmPuntoIntersezione
                       Assert.Equal("x^2", .TextBoxF.Text)
                       ' f = x² and g = 2 meet in [0, 3] at x = √2 ≈ 1,414214, which the listed
                       ' text shows with six decimals.
                       .TextBoxG.Text = "2"
                       .TextBox_a.Text = "0"
                       .TextBox_b.Text = "3"
                       .RadioButton1.Checked = True
                       .CheckBox1.Checked = False
                       .PulsOK.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (1,414214; 2)", F.FrmGrafico.ListBoxOggetti.Items(1))
                   Assert.Equal("PUNTO", F.FrmGrafico.DataGridOggetti.Item(7, 1).Value)
                   Dim colore = colore_grafico
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, Math.Sqrt(2), 2))

                   ' Newton, from the PulsPunto pop-up, with the coordinate label.
                   F.FrmGrafico.ToolStripMenuItemPunto2.PerformClick()
                   With F.FrmPuntoIntersezione
                       ' x³ = x + 6 holds at x = 2, since 8 = 8, so the point is (2; 8).
                       ' RadioButton2 selects Newton.
                       .TextBoxF.Text = "x^3"
                       .TextBoxG.Text = "x+6"
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "3"
                       .RadioButton2.Checked = True
                       .CheckBox1.Checked = True
                       .PulsOK.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (2; 8)", F.FrmGrafico.ListBoxOggetti.Items(2))
                   ' The ticked box adds a second row, a TESTO with COORDINATE in column 13, so
                   ' the count goes from 2 to 4.
                   Assert.Equal("TESTO", F.FrmGrafico.DataGridOggetti.Item(7, 3).Value)
                   Assert.Equal("COORDINATE", F.FrmGrafico.DataGridOggetti.Item(13, 3).Value)

                   ' With a = b = 3 the interval is rejected, because a must be strictly less than
                   ' b; the count stays at 4.
                   F.FrmPuntoIntersezione.TextBox_a.Text = "3"
                   F.FrmPuntoIntersezione.PulsOK.PerformClick()
                   Assert.Equal("Deve essere a < b", Messaggi(0))
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Finds a relative minimum and a relative maximum on an interval. The dialog shows the
    ''' extremum, and the point row is placed on the x axis at its abscissa; an empty bound is
    ''' rejected.
    ''' </summary>
    <Fact>
    Public Sub TrovaMinimoEMassimoRelativo()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2-2*x")
                   F.FrmGrafico.PuntoDiMinimoToolStripMenuItem.PerformClick()
                   With F.FrmMinimo
                       Assert.Equal("x^2-2*x", .TextBoxF.Text)
                       .TextBox_a.Text = "-1"
                       .TextBox_b.Text = "3"
                       .CheckBox1.Checked = False
                       ' For x² − 2x on [−1, 3] the vertex is at x = 1, with f(1) = −1.
                       .PulsOK.PerformClick()
                       Assert.Empty(Messaggi)
                       Assert.Equal("1", .TextBoxPuntoMin.Text)
                       Assert.Equal("-1", .TextBoxMin.Text)
                   End With
                   ' The listed point is (1; 0), on the x axis, not (1; −1), and the trace check
                   ' at (1, 0) matches that.
                   Assert.Equal("PUNTO (1; 0)", F.FrmGrafico.ListBoxOggetti.Items(1))
                   Assert.Equal("PUNTO", F.FrmGrafico.DataGridOggetti.Item(7, 1).Value)
                   Dim colore = colore_grafico
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, 1, 0))

                   ' The maximum, from the "max" button's pop-up, with the coordinate label.
                   F.FrmGrafico.ToolStripMenuItemMax.PerformClick()
                   With F.FrmMassimo
                       ' For 4x − x² on [0, 3] the maximum is at x = 2 with value 4. The point is
                       ' again listed at (2; 0), and the ticked box adds a TESTO row.
                       .TextBoxF.Text = "4*x-x^2"
                       .TextBox_a.Text = "0"
                       .TextBox_b.Text = "3"
                       .CheckBox1.Checked = True
                       .PulsOK.PerformClick()
                       Assert.Empty(Messaggi)
                       Assert.Equal("2", .TextBoxPuntoMax.Text)
                       Assert.Equal("4", .TextBoxMax.Text)
                   End With
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (2; 0)", F.FrmGrafico.ListBoxOggetti.Items(2))
                   Assert.Equal("TESTO", F.FrmGrafico.DataGridOggetti.Item(7, 3).Value)

                   F.FrmMassimo.TextBox_b.Text = ""
                   F.FrmMassimo.PulsOK.PerformClick()
                   ' An empty b gives the undefined-data message, and no row is added.
                   Assert.Equal("Dato non definito", Messaggi(0))
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Draws a neighbourhood of a point on the x axis, rejects a negative radius, and checks that
    ''' reopening the object keeps the strip box unticked.
    ''' </summary>
    <Fact>
    Public Sub TracciaUnIntorno()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.IntornoToolStripMenuItem.PerformClick()
                   With F.FrmIntorno
                       .TextBoxP.Text = "1"
                       .TextBoxRaggio.Text = "0,5"
                       ' RadioButton1 gives the x variant, stored as "x" in column 11. The ticked
                       ' box appears as VISUALIZZA STRISCIA in the listed text.
                       .RadioButton1.Checked = True
                       .CheckBox1.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("INTORNO DI x=1; RAGGIO=0,5; VISUALIZZA STRISCIA", F.FrmGrafico.ListBoxOggetti.Items(0))
                   Assert.Equal("INTORNO", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("x", F.FrmGrafico.DataGridOggetti.Item(11, 0).Value)
                   Dim colore = colore_grafico
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' The interval is marked on the x axis from 0,5 to 1,5.
                   Assert.True(Tracciato(colore, 0.75, 0))
                   Assert.True(Tracciato(colore, 1.25, 0))
                   Assert.False(Tracciato(colore, 2, 0))

                   F.FrmIntorno.TextBoxRaggio.Text = "-1"
                   F.FrmIntorno.PulsOk.PerformClick()
                   ' A negative radius is refused, and the count stays at 1.
                   Assert.Equal("Immettere un numero reale positivo", Messaggi(0))
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   ' One drawn without its strip reopens ("Apri finestra oggetto") with the box unticked.
                   F.FrmIntorno.TextBoxRaggio.Text = "1"
                   F.FrmIntorno.CheckBox1.Checked = False
                   F.FrmIntorno.PulsOk.PerformClick()
                   F.FrmGrafico.ApriFinestraOggettoContextMenuItem.PerformClick()
                   ' The box was already unticked before OK, so this shows that reopening does not
                   ' tick it again.
                   Assert.False(F.FrmIntorno.CheckBox1.Checked)
               End Sub)
    End Sub

    ''' <summary>
    ''' Measures a distance, the modulus of a vector and an angle. These measurements only fill
    ''' result boxes and add no rows.
    ''' </summary>
    <Fact>
    Public Sub MisuraDistanzaModuloEAngolo()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.DistanzaToolStripMenuItem.PerformClick()
                   With F.FrmDistanza
                       .RadioButton1.Checked = True
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "2"
                       .TextBox_c.Text = "4"
                       .TextBox_d.Text = "6"
                       ' From (1, 2) to (4, 6) the differences are 3 and 4, so the distance is √(9
                       ' + 16) = 5.
                       .PulsOk.PerformClick()
                       Assert.Equal("5", .TextBoxDist.Text)
                   End With
                   ' Modulo di un vettore: the first point is the origin.
                   F.FrmGrafico.ModuloToolStripMenuItem.PerformClick()
                   With F.FrmDistanza
                       .RadioButton2.Checked = True
                       ' RadioButton2 fixes the first point at the origin and disables its box.
                       ' (1, √3) then gives √(1 + 3) = 2, and the expression sqrt(3) is accepted
                       ' as input.
                       Assert.Equal("0", .TextBox_a.Text)
                       Assert.False(.TextBox_a.Enabled)
                       .TextBox_c.Text = "1"
                       .TextBox_d.Text = "sqrt(3)"
                       .PulsOk.PerformClick()
                       Assert.Equal("2", .TextBoxDist.Text)
                       .TextBox_d.Text = ""
                       .PulsOk.PerformClick()
                       Assert.Equal("Dato non definito", Messaggi(0))
                       .RadioButton1.Checked = True
                   End With

                   F.FrmGrafico.AngoloToolStripMenuItem.PerformClick()
                   With F.FrmAngolo
                       .TextBox_a.Text = "1"
                       .TextBox_b.Text = "0"
                       .TextBox_c.Text = "0"
                       .TextBox_d.Text = "2"
                       .PulsOk.PerformClick()
                       ' (1, 0) and (0, 2) are at a right angle: π/2 ≈ 1,57079633, with eight
                       ' decimals, and the tooltip gives 90°.
                       Assert.Equal("1,57079633", .TextBoxTeta.Text)
                       Assert.Equal("90°", .ToolTip1.GetToolTip(.TextBoxTeta))
                   End With
                   ' The only message is the one from the empty field, and the list stays empty.
                   Assert.Equal(1, Messaggi.Count)
                   Assert.Equal(0, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
