''' <summary>Jobs 61–67: parameters and sliders, the calculator and the object list.</summary>
Public Class StrumentiListaTests

    ''' <summary>Fills DialogNuovoParametro while it is shown, presses OK and, if it stays open, Annulla.</summary>
    Private Sub NuovoParametro(nome As String, min As String, max As String, n As String)
        ' The click on PulsDefParametro does not return until the dialog is closed, so the dialog
        ' is filled from a timer started beforehand. Each tick returns at once until the dialog is
        ' visible.
        Dim d = F.DialogNuovoParametro
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not d.Visible Then Exit Sub
                               ' The timer is stopped before filling, so a later tick cannot fill
                               ' or click the dialog a second time.
                               t.Stop()
                               d.TextBoxNomeParametro.Text = nome
                               d.TextBoxMinimo.Text = min
                               d.TextBoxMassimo.Text = max
                               d.TextBoxNumIntervalli.Text = n
                               d.OK_Button.PerformClick()
                               ' When OK rejects the input, as with a duplicate or empty name, the
                               ' dialog stays visible. Annulla then closes it, letting the click
                               ' on PulsDefParametro return.
                               If d.Visible Then d.Cancel_Button.PerformClick()
                           End Sub
        t.Start()
        ' The button belongs to FrmDefFunz, so callers open that form first, as the test does with
        ' PulsDefFunz.
        F.FrmDefFunz.PulsDefParametro.PerformClick()
    End Sub

    <Fact>
    Public Sub UsaParametriESlider()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.PulsDefFunz.PerformClick()
                   ' A range from -4 to 4 over 40 intervals gives a step of 8/40 = 0,2, and the
                   ' slider starts at the minimum.
                   NuovoParametro("a", "-4", "4", "40")
                   Assert.Empty(Messaggi)
                   Assert.Equal(1, NumeroParametri)
                   Assert.True(F.FrmSliderBar1.Visible)
                   Assert.Equal("a= -4", F.FrmSliderBar1.Label1.Text)
                   F.FrmDefFunz.TextBoxInput.Text = "a*x"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   Dim colore = colore_grafico
                   ' y = -4x passes through (0,5; -2), not through (1; 2).
                   Assert.True(Tracciato(colore, 0.5, -2))
                   Assert.False(Tracciato(colore, 1, 2))
                   ' Slider at 30/40: a = 2, redrawn as y = 2x.
                   F.FrmSliderBar1.TrackBar1.Value = 30
                   Assert.Equal("a= 2", F.FrmSliderBar1.Label1.Text)
                   ' Column 4 of the parameter grid shows the parameter's current value.
                   Assert.Equal("2", F.FrmDefFunz.DataGridParametri.Item(4, 0).Value)
                   Assert.True(Tracciato(colore, 1, 2))
                   Assert.False(Tracciato(colore, 0.5, -2))

                   ' A name already used, and no name: a message and no new parameter.
                   NuovoParametro("a", "0", "1", "10")
                   ' Messaggi was empty before, so index 0 is the duplicate name and index 1 the
                   ' empty one. The helper presses Annulla after each rejection.
                   Assert.Contains("già definito", Messaggi(0))
                   NuovoParametro("", "0", "1", "10")
                   Assert.Equal("Immettere il nome del parametro", Messaggi(1))
                   Assert.Equal(1, NumeroParametri)

                   ' "Modifica" opens DialogModificaParametro with the parameter's data.
                   Dim m = F.DialogModificaParametro
                   ' visto records the fields as the dialog opened, before the tick overwrites
                   ' them, so the assert checks what Modifica filled in.
                   Dim visto = ""
                   Dim t As New Windows.Forms.Timer With {.Interval = 50}
                   AddHandler t.Tick, Sub()
                                          If Not m.Visible Then Exit Sub
                                          t.Stop()
                                          visto = m.TextBoxNomeParametro.Text & "|" & m.TextBoxMinimo.Text & "|" & m.TextBoxMassimo.Text & "|" & m.TextBoxNumIntervalli.Text
                                          m.TextBoxMinimo.Text = "-2"
                                          m.TextBoxMassimo.Text = "2"
                                          m.TextBoxNumIntervalli.Text = "20"
                                          m.OK_Button.PerformClick()
                                      End Sub
                   t.Start()
                   F.FrmSliderBar1.PulsModifica.PerformClick()
                   Assert.Equal("a|-4|4|40", visto)
                   ' The new range -2 to 2 over 20 intervals keeps a step of 0,2. The slider shows
                   ' the new minimum, and position 15 gives -2 + 15·0,2 = 1.
                   Assert.Equal("a= -2", F.FrmSliderBar1.Label1.Text)
                   Assert.Equal(20, F.FrmSliderBar1.TrackBar1.Maximum)
                   F.FrmSliderBar1.TrackBar1.Value = 15
                   Assert.Equal("a= 1", F.FrmSliderBar1.Label1.Text)

                   ' A second parameter takes the second slider; both are saved and restored.
                   NuovoParametro("b", "0", "1", "10")
                   Assert.Equal(2, NumeroParametri)
                   ' The second slider's Tag holds the name of the parameter it drives.
                   Assert.Equal("b", F.FrmSliderBar2.Tag)
                   ' The file goes to the temp folder and is deleted at the end of the test.
                   Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "parametri_t8.fdx")
                   F.FrmGrafico.Salva(file)
                   Nuovo()
                   Assert.Equal(0, NumeroParametri)
                   Assert.False(F.FrmSliderBar1.Visible)
                   F.FrmGrafico.ApriFileFDX(file)
                   ' The parameter and slider checks run only after this pause.
                   Attendi(0.3)
                   Assert.Equal(2, NumeroParametri)
                   Assert.True(F.FrmSliderBar1.Visible And F.FrmSliderBar2.Visible)
                   ' The restored slider shows the minimum -2, not the value 1 set before saving.
                   Assert.Equal("a= -2", F.FrmSliderBar1.Label1.Text)
                   Assert.Equal("Parametro: b", F.FrmSliderBar2.Text)
                   ' Closing a slider removes its parameter.
                   F.FrmSliderBar1.Close()
                   Assert.Equal(1, NumeroParametri)
                   ' With a removed, b moves up to row 0 of the parameter grid.
                   Assert.Equal("b", F.FrmDefFunz.DataGridParametri.Item(0, 0).Value)
                   ' FrmIntorno's "Nuovo parametro" names the parameter after the ε of its radius.
                   F.FrmGrafico.IntornoToolStripMenuItem.PerformClick()
                   F.FrmIntorno.TextBoxRaggio.Text = "2ε"
                   ' nome starts as "?", so if the dialog never appears the assert on ε fails.
                   Dim nome = "?"
                   Dim t2 As New Windows.Forms.Timer With {.Interval = 50}
                   AddHandler t2.Tick, Sub()
                                           If Not F.DialogNuovoParametro.Visible Then Exit Sub
                                           t2.Stop()
                                           nome = F.DialogNuovoParametro.TextBoxNomeParametro.Text
                                           F.DialogNuovoParametro.OK_Button.PerformClick()
                                       End Sub
                   t2.Start()
                   ' The tick reads the name the dialog was opened with before pressing OK, and
                   ' the assert expects it to be the ε taken from the radius "2ε".
                   F.FrmIntorno.PulsNuovoParametro.PerformClick()
                   Assert.Equal("ε", nome)
                   ' ε is appended after b, in row 1.
                   Assert.Equal("ε", F.FrmDefFunz.DataGridParametri.Item(0, 1).Value)
                   F.FrmIntorno.Close()
                   Nuovo()
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub UsaLaCalcolatrice()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.CalcolatriceToolStripMenuItem.PerformClick()
                   Dim c = F.FrmCalcolatrice
                   Assert.True(c.Visible)
                   ' With the default "8", the decimal row shows eight decimals, as in 0,58333333.
                   Assert.Equal("8", c.ComboBox1.Text)
                   c.PulsCancellaRisultati.PerformClick()
                   ' CheckBox1 adds a fraction row after the decimal one: 1/3 + 1/4 = 4/12 + 3/12
                   ' = 7/12.
                   c.CheckBox1.Checked = True
                   c.TextBoxFunzione.Text = "1/3+1/4"
                   c.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   Dim righe = Enumerable.Range(0, c.DataGridView1.Rows.Count).Select(Function(i) CStr(c.DataGridView1.Item(0, i).Value)).ToList()
                   ' Each evaluation writes the expression followed by " =", then the decimal
                   ' value, then, when the box is checked, the fraction.
                   Assert.Equal({"1/3+1/4 =", "0,58333333", "7/12"}, righe)
                   ' The last row is selected: copy it, then delete it.
                   c.PulsCopia.PerformClick()
                   Assert.Equal("7/12", Clipboard.GetText())
                   ' Deleting the selected last row leaves the expression and its decimal value,
                   ' so 2 rows.
                   c.PulsCancellaRiga.PerformClick()
                   Assert.Equal(2, c.DataGridView1.Rows.Count)
                   c.TextBoxFunzione.Text = "x+1"
                   c.PulsOk.PerformClick()
                   Assert.Equal("Non è lecito utilizzare il simbolo x", Messaggi(0))
                   ' A rejected expression adds no row.
                   Assert.Equal(2, c.DataGridView1.Rows.Count)
                   ' A power of a bracketed power, then a value past the 64-bit range: no fraction.
                   Messaggi.Clear()
                   For Each t In {"2^(1+1)^2", "10^20"}
                       c.TextBoxFunzione.Text = t
                       c.PulsOk.PerformClick()
                   Next
                   Assert.Empty(Messaggi)
                   ' 2^(1+1)^2 gives 16, with a fraction row 16/1. 10^20 exceeds the largest
                   ' 64-bit integer, about 9,22·10^18, so it gets no fraction row. Rows 2–6 hold
                   ' both results.
                   Assert.Equal({"2^(1+1)^2 =", "16", "16/1", "10^20 =", "100000000000000000000"}, Enumerable.Range(2, 5).Select(Function(i) CStr(c.DataGridView1.Item(0, i).Value)))
                   c.CheckBox1.Checked = False
                   c.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaLOggettoSelezionato()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x")
                   DefinisciFunzione("-x")
                   Dim colore = colore_grafico
                   Dim lista = F.FrmGrafico.ListBoxOggetti
                   Dim griglia = F.FrmGrafico.DataGridOggetti
                   ' Defining the functions draws nothing, so no pixel has the drawing colour yet.
                   Assert.Equal(0, Pixel(colore))
                   ' "Traccia" draws the selected y = x only.
                   lista.SelectedIndex = 0
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' Column 1 of the objects grid flags drawn objects: 1 for y = x and 0 for y =
                   ' -x.
                   Assert.Equal(1, CInt(griglia.Item(1, 0).Value))
                   Assert.Equal(0, CInt(griglia.Item(1, 1).Value))
                   Assert.True(Tracciato(colore, 2, 2))
                   Assert.False(Tracciato(colore, 2, -2))
                   ' PictureBox2 takes the colour of the drawn object.
                   Assert.Equal(colore.ToArgb(), F.FrmGrafico.PictureBox2.BackColor.ToArgb())
                   ' A double-click on the list draws y = -x too.
                   lista.SelectedIndex = 1
                   ' The double-click is raised with a left button, two clicks, at (5; 20). It
                   ' must draw y = -x while leaving y = x drawn.
                   Evento(lista, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 20, 0))
                   Assert.Equal(1, CInt(griglia.Item(1, 1).Value))
                   Assert.True(Tracciato(colore, 2, -2))
                   Assert.True(Tracciato(colore, 2, 2))
                   ' With nothing selected "Traccia" does nothing.
                   lista.SelectedIndex = -1
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' y = -x stays flagged as drawn, and nothing else changes.
                   Assert.Equal(1, CInt(griglia.Item(1, 1).Value))
               End Sub)
    End Sub

    <Fact>
    Public Sub CambiaLoStileDellOggetto()
        Esegui(Sub()
                   Nuovo()
                   ' traccia:=True draws the function as soon as it is defined.
                   DefinisciFunzione("x", traccia:=True)
                   Dim g = F.FrmGrafico
                   Dim blu = colore_grafico
                   ' prima is the pixel count in the default colour, used at the end to show that
                   ' the style was fully restored.
                   Dim prima = Pixel(blu)
                   Assert.True(prima > 0)
                   g.RossoToolStripMenuItem.PerformClick()
                   Dim rosso = Color.FromArgb(255, 40, 40)
                   Assert.Equal(rosso.ToArgb(), CType(g.DataGridOggetti.Item(0, 0).Value, Color).ToArgb())
                   ' No blue pixel remains, so the whole curve was redrawn in red.
                   Assert.Equal(0, Pixel(blu))
                   Dim sottile = Pixel(rosso)
                   Assert.True(Tracciato(rosso, 1, 1))
                   g.TratteggioContextMenuItem.PerformClick()
                   Assert.Equal(1, CInt(g.DataGridOggetti.Item(3, 0).Value))
                   Dim tratteggiato = Pixel(rosso)
                   ' sottile is the solid thin line. Dashing must leave fewer than 90% of its
                   ' pixels.
                   Assert.True(tratteggiato < sottile * 0.9)
                   g.Spessore6MenuItem.PerformClick()
                   Assert.Equal(6, CInt(g.DataGridOggetti.Item(2, 0).Value))
                   ' Thickness 6, still dashed, must give more than three times the pixels of the
                   ' thin solid line.
                   Assert.True(Pixel(rosso) > 3 * sottile)
                   g.RenderingContextMenuItem.PerformClick()
                   ' Column 15 of the objects grid flags rendering, which still has to leave (1;
                   ' 1) painted.
                   Assert.Equal(1, CInt(g.DataGridOggetti.Item(15, 0).Value))
                   Assert.True(Tracciato(rosso, 1, 1))
                   ' Back to the default style: the first picture again.
                   If g.RenderingContextMenuItem.Checked Then g.RenderingContextMenuItem.PerformClick()
                   If g.TratteggioContextMenuItem.Checked Then g.TratteggioContextMenuItem.PerformClick()
                   g.Spessore1MenuItem.PerformClick()
                   g.BluToolStripMenuItem.PerformClick()
                   Assert.Equal(prima, Pixel(blu))
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminaLOggettoSelezionato()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x")
                   DefinisciFunzione("-x")
                   DefinisciFunzione("x^2-3")
                   Dim g = F.FrmGrafico
                   For i = 0 To 2
                       ' Every object is selected and drawn in turn, since Traccia draws only the
                       ' selected one.
                       g.ListBoxOggetti.SelectedIndex = i
                       g.PulsTracciaSel.PerformClick()
                   Next
                   Dim colore = colore_grafico
                   ' (2; -2) lies on y = -x, and (2; 1) on y = x^2 - 3, since 4 - 3 = 1.
                   Assert.True(Tracciato(colore, 2, -2))
                   Assert.True(Tracciato(colore, 2, 1))
                   ' "Elimina" removes y = -x from the list and the drawing; the selection moves up.
                   g.ListBoxOggetti.SelectedIndex = 1
                   g.PulsCancSel.PerformClick()
                   ' cont_grafici falls from 3 to 2 with the deletion.
                   Assert.Equal(2, cont_grafici)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' Column 11 holds each object's expression, and the remaining rows keep their
                   ' order.
                   Assert.Equal({"x", "x^2-3"}, {CStr(g.DataGridOggetti.Item(11, 0).Value), CStr(g.DataGridOggetti.Item(11, 1).Value)})
                   Assert.Equal(0, g.ListBoxOggetti.SelectedIndex)
                   Assert.False(Tracciato(colore, 2, -2))
                   Assert.True(Tracciato(colore, 2, 2))
                   ' The context menu's "Elimina oggetto" removes the selected y = x.
                   g.EliminaContextMenuItem.PerformClick()
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                   ' The list text starts with the expression, followed by " CON x IN" and the
                   ' domain.
                   Assert.StartsWith("x^2-3 CON x IN", CStr(g.ListBoxOggetti.Items(0)))
                   Assert.False(Tracciato(colore, 2, 2))
                   Assert.True(Tracciato(colore, 2, 1))
                   ' With nothing selected "Elimina" deletes nothing.
                   g.ListBoxOggetti.SelectedIndex = -1
                   g.PulsCancSel.PerformClick()
                   ' With no selection the count stays at 1, and the remaining curve stays drawn.
                   Assert.Equal(1, cont_grafici)
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                   Assert.True(Tracciato(colore, 2, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub RiapreLaFinestraDellOggetto()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' A function on [-1; 2] ...
                   g.PulsDefFunz.PerformClick()
                   ' RadioButton05 is the option whose limits come from TextBox_a and TextBox_b,
                   ' reopened later as [-1; 2].
                   F.FrmDefFunz.RadioButton05.Checked = True
                   F.FrmDefFunz.TextBox_a.Text = "-1"
                   F.FrmDefFunz.TextBox_b.Text = "2"
                   F.FrmDefFunz.TextBoxInput.Text = "x^2"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   F.FrmDefFunz.Close()
                   ' ... and a circle of centre (1; 2) and radius 3.
                   g.DatoIlCentroEIlRaggioToolStripMenuItem.PerformClick()
                   F.FrmCircCentroRaggio.TextBox_a.Text = "1"
                   F.FrmCircCentroRaggio.TextBox_b.Text = "2"
                   F.FrmCircCentroRaggio.TextBox_c.Text = "3"
                   F.FrmCircCentroRaggio.PulsOk.PerformClick()
                   F.FrmCircCentroRaggio.Close()
                   Assert.Empty(Messaggi)

                   g.ListBoxOggetti.SelectedIndex = 0
                   ' Reopening row 0 brings back FrmDefFunz with the expression, both limits and
                   ' the radio choice of that function.
                   g.ApriFinestraOggettoContextMenuItem.PerformClick()
                   Dim d = F.FrmDefFunz
                   Assert.True(d.Visible)
                   Assert.Equal("x^2", d.TextBoxInput.Text)
                   Assert.Equal("-1", d.TextBox_a.Text)
                   Assert.Equal("2", d.TextBox_b.Text)
                   Assert.True(d.RadioButton05.Checked)
                   ' OK adds a new object with the same domain.
                   d.TextBoxInput.Text = "x^3"
                   ' OK on the reopened form adds a third object instead of changing row 0, and
                   ' the new object keeps the domain [-1; 2].
                   d.PulsOk.PerformClick()
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("x^3 CON x IN [-1; 2]", CStr(g.ListBoxOggetti.Items(2)))
                   d.Close()

                   g.ListBoxOggetti.SelectedIndex = 1
                   ' Row 1 is the circle, so its own form reopens with centre (1; 2) and radius 3.
                   g.ApriFinestraOggettoContextMenuItem.PerformClick()
                   Dim c = F.FrmCircCentroRaggio
                   Assert.True(c.Visible)
                   Assert.Equal({"1", "2", "3"}, {c.TextBox_a.Text, c.TextBox_b.Text, c.TextBox_c.Text})
                   c.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiaLaFunzioneEDimensionaLaLista()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("2*x+1")
                   Dim g = F.FrmGrafico
                   ' The clipboard is set to "-" first, so the assert cannot pass on text left
                   ' there earlier.
                   Clipboard.SetText("-")
                   g.CopiaFunzioneContextMenuItem.PerformClick()
                   Assert.Equal("2*x+1", Clipboard.GetText())
                   ' The arrows enlarge and shrink the list by 198 pixels.
                   Dim altezza = g.ListBoxOggetti.Height
                   Assert.True(g.Label2.Visible)
                   ' Label2 enlarges the list by 198 and hides itself, showing Label3. Label3
                   ' restores the height and brings Label2 back.
                   Clic(g.Label2)
                   Assert.Equal(altezza + 198, g.ListBoxOggetti.Height)
                   Assert.True(g.Label3.Visible And Not g.Label2.Visible)
                   Clic(g.Label3)
                   Assert.Equal(altezza, g.ListBoxOggetti.Height)
                   Assert.True(g.Label2.Visible)
               End Sub)
    End Sub
End Class
