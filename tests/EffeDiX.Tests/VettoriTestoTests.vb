''' <summary>Jobs 20–21: vectors and text labels.</summary>
Public Class VettoriTestoTests

    ''' <summary>
    ''' Each object added gets a row in DataGridOggetti and a line in ListBoxOggetti, in insertion
    ''' order, so rows 0, 1 and 2 below are the vector, the projection p and the component q.
    ''' </summary>
    <Fact>
    Public Sub TracciaVettoriEProiezioni()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' The vector (2; 1) applied at (1; 1) ends at (3; 2).
                   g.VetToolStripMenuItem.PerformClick()
                   With F.FrmVettore
                       ' Unchecked, the vector stays unnormalised and its description reads "NON
                       ' NORM."; the scale 1 shows as "K=1".
                       .CheckBox1.Checked = False
                       .TextBox_a.Text = "1" : .TextBox_b.Text = "1"
                       .TextBox_c.Text = "2" : .TextBox_d.Text = "1"
                       .TextBoxScala.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   ' An empty Messaggi means the form raised no error message.
                   Assert.Empty(Messaggi)
                   Assert.Equal("VETTORE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("VETTORE (2; 1) APPLICATO IN (1; 1); NON NORM.; K=1", g.ListBoxOggetti.Items(0).ToString())
                   Dim colore = colore_grafico
                   ' Adding the vector draws nothing. Only PulsTracciaSel draws the selected
                   ' object, so the count stays zero until then.
                   Assert.Equal(0, Pixel(colore))
                   g.PulsTracciaSel.PerformClick()
                   ' (2; 1.5) is the midpoint of the segment from (1; 1) to (3; 2): ((1+3)/2;
                   ' (1+2)/2).
                   Assert.True(Tracciato(colore, 2, 1.5))

                   ' p, the projection of u = (3; 1) on v = (1; 1), is (2; 2): applied at (0; -3) it ends at (2; -1).
                   g.PulsVet.PerformClick()
                   g.ToolStripMenuItemVet3.PerformClick()
                   ' Worked: u·v = 3·1 + 1·1 = 4 and |v|² = 2, so p = (4/2)·(1; 1) = (2; 2).
                   ' TextBox_e and TextBox_f hold the point of application.
                   With F.FrmVettoreProiezione
                       .TextBox_a.Text = "3" : .TextBox_b.Text = "1"
                       .TextBox_c.Text = "1" : .TextBox_d.Text = "1"
                       .TextBox_e.Text = "0" : .TextBox_f.Text = "-3"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("VETPROIEZ", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("VETTORE P PROIEZIONE DI (3; 1) SU (1; 1) APPLICATO IN (0; -3)", g.ListBoxOggetti.Items(1).ToString())
                   ' (1; -2) is the midpoint from (0; -3) to (2; -1). It is blank before drawing,
                   ' so the hit after tracing comes from p.
                   Assert.False(Tracciato(colore, 1, -2))
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, 1, -2))
                   ' Not u itself, which would end at (3; -2).
                   Assert.False(Tracciato(colore, 2.5, -2.2))

                   ' q = u − p = (1; -1): applied at (-3; 2) it ends at (-2; 1).
                   g.VetQToolStripMenuItem.PerformClick()
                   With F.FrmVettoreQ
                       .TextBox_a.Text = "3" : .TextBox_b.Text = "1"
                       .TextBox_c.Text = "1" : .TextBox_d.Text = "1"
                       .TextBox_e.Text = "-3" : .TextBox_f.Text = "2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Equal("VETQ", g.DataGridOggetti.Item(7, 2).Value)
                   Assert.Equal("VETTORE Q PROIEZIONE DI (3; 1) SU UNA RETTA ORTOGONALE A (1; 1) APPLICATO IN (-3; 2)", g.ListBoxOggetti.Items(2).ToString())
                   ' (-2.5; 1.5) is the midpoint from (-3; 2) to (-2; 1), checked blank before and
                   ' drawn after tracing.
                   Assert.False(Tracciato(colore, -2.5, 1.5))
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore, -2.5, 1.5))

                   ' A component in x is refused.
                   g.PulsVet.PerformClick()
                   g.ToolStripMenuItemVet1.PerformClick()
                   ' FrmVettore keeps the fields from the first vector, so only the x component is
                   ' changed.
                   F.FrmVettore.TextBox_c.Text = "2x"
                   F.FrmVettore.PulsOk.PerformClick()
                   Assert.Equal({"Non utilizzare la lettera x (utilizzare, se necessario, un parametro)"}, Messaggi)
                   ' The refused vector adds no object, so the list still holds the three earlier
                   ' ones.
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PosizionaTestoEdEspressione()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' A point (1; 2); with it selected, Testo is pre-filled with its coordinates.
                   g.PuntoxyToolStripMenuItem.PerformClick()
                   F.FrmDefPunto.CheckBoxOrdinata.Checked = False
                   F.FrmDefPunto.TextBoxAscissa.Text = "1"
                   F.FrmDefPunto.TextBoxOrdinata.Text = "2"
                   F.FrmDefPunto.OK_Button.PerformClick()
                   g.PulsTracciaSel.PerformClick()
                   Dim colore = colore_grafico
                   ' This baseline is the pixel count with only the point drawn; drawing the label
                   ' must raise it.
                   Dim soloPunto = Pixel(colore)
                   g.PulsTesto.PerformClick()
                   g.ToolStripMenuItemTesto1.PerformClick()
                   With F.FrmTesto
                       Assert.Equal("1", .TextBoxAscissa.Text)
                       Assert.Equal("2", .TextBoxOrdinata.Text)
                       .TextBoxTesto.Text = "P"
                       ' PulsAlfa appends α to the text, which gives "Pα" in the description.
                       .PulsAlfa.PerformClick()
                       .OK_Button.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   ' The label is row 1 because the point occupies row 0.
                   Assert.Equal("TESTO", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("TESTO (1; 2); BASSO; NORMALE; Pα", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Pixel(colore) > soloPunto)

                   ' Espressione: F8 on the main window copies the cursor's coordinates, shown in
                   ' LabelCoord (which the mouse moving over the plot sets), into it and into Testo.
                   g.EspressioneToolStripMenuItem.PerformClick()
                   ' No real mouse moves here, so LabelCoord is set by hand. It uses a comma as
                   ' the decimal separator, and that text is copied verbatim as "-1,5".
                   g.LabelCoord.Text = "-3; -1,5"
                   ' The F8 press is simulated by invoking the main window's OnKeyDown with a
                   ' KeyEventArgs.
                   Evento(g, "OnKeyDown", New KeyEventArgs(Keys.F8))
                   With F.FrmEspressione
                       Assert.Equal("-3", .TextBoxAscissa.Text)
                       Assert.Equal("-1,5", .TextBoxOrdinata.Text)
                       ' One key press fills both FrmEspressione and FrmTesto.
                       Assert.Equal("-3", F.FrmTesto.TextBoxAscissa.Text)
                       .TextBoxDicitura.Text = "A ="
                       .TextBoxEspressione.Text = "2^3+1"
                       .OK_Button.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("ESPRESSIONE", g.DataGridOggetti.Item(7, 2).Value)
                   Assert.Equal("ESPRESSIONE (-3; -1,5); NORMALE; 2^3+1; A =", g.ListBoxOggetti.Items(2).ToString())
                   ' Schermo maps the plane point (-3; -1.5) to a pixel. zona is a 60×20 box
                   ' starting there, where the expression's text is expected to be drawn.
                   Dim p = Schermo(-3, -1.5)
                   Dim zona = New Rectangle(p.X, p.Y, 60, 20)
                   Assert.Equal(0, Pixel(colore, zona))
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Pixel(colore, zona) > 0)

                   ' An expression in x is refused.
                   F.FrmEspressione.TextBoxEspressione.Text = "x+1"
                   F.FrmEspressione.OK_Button.PerformClick()
                   Assert.Equal({"Non utilizzare la lettera x (utilizzare, se necessario, un parametro)"}, Messaggi)
                   ' Nothing is added on refusal, and three objects remain.
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
