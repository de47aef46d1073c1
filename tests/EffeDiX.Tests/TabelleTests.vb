''' <summary>Jobs 25–29: partial sums and Riemann rectangles, and the tables.</summary>
Public Class TabelleTests

    ''' <summary>The shown cells of a table row, joined by "|".</summary>
    Private Shared Function Riga(g As DataGridView, i As Integer, Optional colonne As Integer = 2) As String
        ' Each cell goes through CStr, so a numeric value is formatted with the thread's culture.
        ' Esegui sets that culture to the one the program runs under, which is why the expected
        ' rows use a decimal comma; an empty cell gives an empty string.
        Return String.Join("|", Enumerable.Range(0, colonne).Select(Function(c) CStr(g.Item(c, i).Value)))
    End Function

    ''' <summary>Job 25.</summary>
    <Fact>
    Public Sub TracciaSommeParzialiEPlurirettangolo()
        ' Esegui runs this body on the shared UI thread and clears Messaggi first. Every index
        ' into Messaggi therefore counts only the message boxes opened by this test.
        Esegui(Sub()
                   ' Nuovo empties the object list and resets the drawing colour to DarkBlue
                   ' (colore_grafico). List and grid indices start again at 0, and Tracciato looks
                   ' for that colour.
                   Nuovo()
                   ' Partial sums of 1/2^k from k = 1, first from the menu with a mistake, then from the icon.
                   F.FrmGrafico.SommeParzialiToolStripMenuItem.PerformClick()
                   With F.FrmSommeParziali
                       .TextBox_a.Text = "1/2^x"
                       .TextBoxValoreIniz.Text = "1"
                       .PulsOk.PerformClick()
                       ' The message box is modal, so PerformClick returns only after the Ui timer
                       ' has closed it and stored its text as the first entry.
                       Assert.Contains("Utilizzare k al posto di x", Messaggi(0))
                       ' The refused input adds nothing to the object list.
                       Assert.Equal(0, F.FrmGrafico.ListBoxOggetti.Items.Count)
                       ' The form is hidden first so that the Visible check below proves the
                       ' toolbar icon shows it again.
                       .Hide()
                       F.FrmGrafico.PulsSomma.PerformClick()
                       Assert.True(.Visible)
                       .TextBox_a.Text = "1/2^k"
                       .PulsOk.PerformClick()
                   End With
                   ' The corrected term opened no second box: only the earlier mistake was
                   ' recorded.
                   Assert.Equal(1, Messaggi.Count)
                   ' Column 7 of the object grid holds the object's type tag, the same default
                   ' column that RigaOggetto starts from.
                   Assert.Equal("SOMME PARZIALI", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("SOMME PARZIALI Σ(1/2^k) CON k CHE VA DA 1 A N", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   ' Draws the selected object, the new sums, which is row 0.
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' s(1) = 0,5, s(2) = 0,75, s(3) = 0,875.
                   Assert.True(Tracciato(colore_grafico, 1, 0.5))
                   ' s(2) = 0,5 + 1/4 = 0,75. Tracciato maps the point through Schermo and looks
                   ' for the colour within 3 pixels.
                   Assert.True(Tracciato(colore_grafico, 2, 0.75))
                   ' s(3) = 0,75 + 1/8 = 0,875.
                   Assert.True(Tracciato(colore_grafico, 3, 0.875))
                   ' The link opens the table with the term and j.
                   Clic(F.FrmSommeParziali.Label6)
                   ' The label works as a link. Clic raises its protected OnClick, and the table
                   ' form opens with the dialog's term and start index.
                   Assert.True(F.FrmTabellaSommeParziali.Visible)
                   Assert.Equal("1/2^k", F.FrmTabellaSommeParziali.TextBoxA.Text)
                   Assert.Equal("1", F.FrmTabellaSommeParziali.TextBoxJ.Text)

                   ' Left rectangles of x^2 on [0; 2] with n = 4; f comes from the selected function.
                   DefinisciFunzione("x^2")
                   ' DefinisciFunzione listed x^2 as item 1, after the sums at item 0. The dialog
                   ' reads its f from that selection.
                   F.FrmGrafico.PlurirettangoloToolStripMenuItem.PerformClick()
                   With F.FrmPlurirettangolo
                       Assert.Equal("x^2", .TextBox_a.Text)
                       ' A bound written with x is refused, which checks the error path before the
                       ' valid run.
                       .TextBoxMin.Text = "x"
                       .TextBoxMax.Text = "2"
                       .TextBoxN.Text = "4"
                       .RadioButton1.Checked = True
                       .PulsOk.PerformClick()
                       Assert.Contains("Non utilizzare la lettera x", Messaggi(1))
                       ' Still two objects after the refusal: the sums and x^2.
                       Assert.Equal(2, F.FrmGrafico.ListBoxOggetti.Items.Count)
                       .TextBoxMin.Text = "0"
                       .PulsOk.PerformClick()
                   End With
                   ' Exactly two boxes so far, the two deliberate mistakes.
                   Assert.Equal(2, Messaggi.Count)
                   Assert.Equal("PLURIRETTANGOLO", F.FrmGrafico.DataGridOggetti.Item(7, 2).Value)
                   ' The new object is item 2, and its description repeats the dialog's values,
                   ' with the left choice of RadioButton1.
                   Assert.Equal("PLURIRETTANGOLO SINISTRO CON F(x)=x^2; MIN=0; MAX=2; N=4", F.FrmGrafico.ListBoxOggetti.Items(2).ToString())
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' The top sides of the second and third rectangles: f(0,5) = 0,25 and f(1) = 1.
                   Assert.True(Tracciato(colore_grafico, 0.75, 0.25))
                   ' Width (2 − 0)/4 = 0,5. The second rectangle spans [0,5; 1] with its top
                   ' centred at x = 0,75, and the third spans [1; 1,5] centred at 1,25. This
                   ' checks each top side at its midpoint.
                   Assert.True(Tracciato(colore_grafico, 1.25, 1))
                   ' The Riemann sums table opens prefilled with the rectangle dialog's function,
                   ' bounds and n.
                   Clic(F.FrmPlurirettangolo.Label8)
                   With F.FrmTabellaSommeRiemann
                       Assert.True(.Visible)
                       ' The four fields are joined in the order function, min, max, n.
                       Assert.Equal("x^2|0|2|4", String.Join("|", .TextBox_a.Text, .TextBoxMin.Text, .TextBoxMax.Text, .TextBoxN.Text))
                   End With
               End Sub)
    End Sub

    ''' <summary>Job 26.</summary>
    <Fact>
    Public Sub TabulaFunzioneDerivataEDerivataSeconda()
        ' The list and its indices start fresh for this test.
        Esegui(Sub()
                   Nuovo()
                   ' x^2 becomes item 0 and stays selected, and the table dialogs prefill from it.
                   DefinisciFunzione("x^2")
                   ' Tabella x, f(x) from the list's context menu, prefilled from the selection.
                   F.FrmTabella.Hide()
                   ' The form was hidden, so Visible below shows that the context menu item opened
                   ' it.
                   F.FrmGrafico.TabulaFunzioneContextMenuItem.PerformClick()
                   ' g stays bound to this grid until it is reassigned for the derivative tables.
                   Dim g = F.FrmTabella.DataGridView1
                   With F.FrmTabella
                       Assert.True(.Visible)
                       Assert.Equal("x^2", .TextBoxFunzione.Text)
                       ' A truncated power gives a syntax error and leaves the grid without rows.
                       .TextBoxFunzione.Text = "x^"
                       .PulsOk.PerformClick()
                       Assert.Contains("Errore di sintassi", Messaggi(0))
                       Assert.Equal(0, g.RowCount)
                   End With
                   ' The menu item fills the function again from the selection, overwriting the
                   ' broken text.
                   F.FrmGrafico.TabulaFunzioneToolStripMenuItem.PerformClick()
                   With F.FrmTabella
                       Assert.Equal("x^2", .TextBoxFunzione.Text)
                       .TextBoxMin.Text = "-1"
                       .TextBoxMax.Text = "1"
                       ' The step is typed with a decimal comma, matching the program's culture.
                       .TextBoxPasso.Text = "0,5"
                       .PulsOk.PerformClick()
                   End With
                   ' Both ends are included: from −1 to 1 in steps of 0,5 gives 5 rows, each with
                   ' x and x².
                   Assert.Equal({"-1|1", "-0,5|0,25", "0|0", "0,5|0,25", "1|1"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i)))
                   ' In this case the row colour differs on the falling side (x = −0,5), at the
                   ' stationary x = 0, and on the rising side (x = 0,5).
                   Assert.Equal(Color.LightCyan, g.Rows(1).DefaultCellStyle.BackColor)
                   Assert.Equal(Color.White, g.Rows(2).DefaultCellStyle.BackColor)
                   Assert.Equal(Color.MistyRose, g.Rows(3).DefaultCellStyle.BackColor)
                   ' A double click on a row draws its point, red where f grows.
                   DoppioClic(g, 3)
                   ' Two objects now: the function and the point from the double click.
                   Assert.Equal(2, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   ' Coordinates are separated by "; " because the comma is the decimal mark.
                   Assert.Equal("PUNTO (0,5; 0,25)", F.FrmGrafico.ListBoxOggetti.Items(1).ToString())
                   Assert.Equal("PUNTO", F.FrmGrafico.DataGridOggetti.Item(7, 1).Value)
                   Assert.True(Tracciato(Color.Red, 0.5, 0.25))
                   ' "Intorno": x₀ = 1 gives the range 1 ± 0,01 with step 0,001, and the windows answer again.
                   F.FrmGrafico.BeginInvoke(Sub()
                                                F.FrmPuntoX0.TextBoxX0.Text = "1"
                                                F.FrmPuntoX0.PulsOk.PerformClick()
                                            End Sub)
                   Clic(F.FrmTabella.Label7)
                   ' The range stays as the expressions 1−0,01 and 1+0,01 rather than computed
                   ' numbers.
                   Assert.Equal("1-0,01|1+0,01|0,001", String.Join("|", {F.FrmTabella.TextBoxMin.Text, F.FrmTabella.TextBoxMax.Text, F.FrmTabella.TextBoxPasso.Text}))
                   ' After the dialog closes, neither window is left disabled.
                   Assert.True(F.FrmTabella.Enabled AndAlso F.FrmGrafico.Enabled)
                   ' This time the dialog is cancelled. Only the windows' state is checked
                   ' afterwards.
                   F.FrmGrafico.BeginInvoke(Sub() F.FrmPuntoX0.PulsAnnulla.PerformClick())
                   Clic(F.FrmTabella.Label7)
                   Assert.True(F.FrmTabella.Enabled AndAlso F.FrmGrafico.Enabled)

                   ' Tabella x, f'(x).
                   F.FrmGrafico.ListBoxOggetti.SelectedIndex = 0
                   ' Item 0 is x^2; the derivative table takes its function from the selection.
                   F.FrmGrafico.TabulaDerivataToolStripMenuItem.PerformClick()
                   ' g is rebound so the row checks below read the derivative grid.
                   g = F.FrmTabellaDerivata.DataGridView1
                   With F.FrmTabellaDerivata
                       Assert.Equal("x^2", .TextBoxFunzione.Text)
                       .TextBoxMin.Text = "-1"
                       .TextBoxMax.Text = "1"
                       .TextBoxPasso.Text = "0,5"
                       .PulsOk.PerformClick()
                   End With
                   ' f′(x) = 2x, so the rows run from −1 → −2 up to 1 → 2.
                   Assert.Equal({"-1|-2", "-0,5|-1", "0|0", "0,5|1", "1|2"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i)))
                   ' The first row (f′ < 0) and the last row (f′ > 0) are expected in different
                   ' colours.
                   Assert.Equal(Color.DarkGreen, g.Rows(0).DefaultCellStyle.BackColor)
                   Assert.Equal(Color.DarkOrange, g.Rows(4).DefaultCellStyle.BackColor)
                   ' The point and its tangent vector.
                   DoppioClic(g, 4)
                   ' The double click adds two objects, the point (item 2) and its vector (item
                   ' 3), taking the count from 2 to 4.
                   Assert.Equal(4, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (1; 1)", F.FrmGrafico.ListBoxOggetti.Items(2).ToString())
                   Assert.Equal("VETTORE", F.FrmGrafico.DataGridOggetti.Item(7, 3).Value)
                   ' The point is drawn in the same DarkOrange as its row.
                   Assert.True(Tracciato(Color.DarkOrange, 1, 1))

                   ' Tabella x, f''(x).
                   F.FrmGrafico.ListBoxOggetti.SelectedIndex = 0
                   ' The second-derivative table is prefilled from item 0 as well.
                   F.FrmGrafico.TabulaDerivataSecondaToolStripMenuItem.PerformClick()
                   g = F.FrmTabellaDerivataSeconda.DataGridView1
                   With F.FrmTabellaDerivataSeconda
                       Assert.Equal("x^2", .TextBoxFunzione.Text)
                       .TextBoxMin.Text = "-1"
                       .TextBoxMax.Text = "1"
                       ' A step of 1 on [−1; 1] gives three rows.
                       .TextBoxPasso.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   ' f″ = 2 everywhere, so every row carries the word in its third column; Riga is
                   ' asked for 3 columns.
                   Assert.Equal({"-1|2|convessa", "0|2|convessa", "1|2|convessa"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i, 3)))
                   ' The point of f and its label.
                   DoppioClic(g, 0)
                   ' Point and text are added, taking the count from 4 to 6.
                   Assert.Equal(6, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (-1; 1)", F.FrmGrafico.ListBoxOggetti.Items(4).ToString())
                   Assert.Equal("TESTO", F.FrmGrafico.DataGridOggetti.Item(7, 5).Value)
                   Assert.True(Tracciato(Color.DarkOrange, -1, 1))
                   ' Only the syntax error has been recorded so far in this test.
                   Assert.Single(Messaggi)
                   ' A step that would give more rows than the table takes is refused.
                   With F.FrmTabella
                       ' [0; 1] with a step of 10⁻¹⁰ would need about 10¹⁰ rows, far above the
                       ' 100000 limit. FrmTabella still holds x^2 here.
                       .TextBoxMin.Text = "0" : .TextBoxMax.Text = "1" : .TextBoxPasso.Text = "0,0000000001"
                       .PulsOk.PerformClick()
                   End With
                   ' The refusal is the second recorded message, compared word for word.
                   Assert.Equal("La tabella contiene più di 100000 righe", Messaggi(1))
               End Sub)
    End Sub

    ''' <summary>Job 27.</summary>
    <Fact>
    Public Sub TabulaCurvaParametricaSommeParzialiESommeDiRiemann()
        Esegui(Sub()
                   Nuovo()
                   ' x = t^2, y = 2t for t from 0 to 2.
                   F.FrmGrafico.TabellaCurvaParametricaToolStripMenuItem.PerformClick()
                   ' The grid is bound once and read after each run.
                   Dim g = F.FrmTabellaCurvaParametrica.DataGridView1
                   With F.FrmTabellaCurvaParametrica
                       Assert.True(.Visible)
                       ' x in a curve parametrised by t is refused, and no rows are produced.
                       .TextBox_f.Text = "x^2"
                       .TextBox_g.Text = "2t"
                       .TextBox_a.Text = "0"
                       .TextBox_b.Text = "2"
                       .TextBoxPasso.Text = "0,5"
                       .PulsOk.PerformClick()
                       Assert.Contains("Utilizzare t al posto di x", Messaggi(0))
                       Assert.Equal(0, g.RowCount)
                       .TextBox_f.Text = "t^2"
                       .PulsOk.PerformClick()
                   End With
                   ' Columns t, x = t² and y = 2t. For example, t = 0,5 gives x = 0,25 and y = 1.
                   Assert.Equal({"0|0|0", "0,5|0,25|1", "1|1|2", "1,5|2,25|3", "2|4|4"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i, 3)))
                   ' A double click draws the point (x(t); y(t)).
                   DoppioClic(g, 2)
                   ' The row with t = 1 gives (1; 2). It is item 0 because the list was empty.
                   Assert.Equal("PUNTO (1; 2)", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   Assert.True(Tracciato(colore_grafico, 1, 2))

                   ' Partial sums table, prefilled from the selected SOMME PARZIALI object.
                   F.FrmGrafico.SommeParzialiToolStripMenuItem.PerformClick()
                   F.FrmSommeParziali.TextBox_a.Text = "1/2^k"
                   F.FrmSommeParziali.TextBoxValoreIniz.Text = "1"
                   F.FrmSommeParziali.PulsOk.PerformClick()
                   ' The field is cleared so that the check below proves the menu item refills it
                   ' from the selected object.
                   F.FrmTabellaSommeParziali.TextBoxA.Text = ""
                   F.FrmGrafico.TabellaSommeParzialiToolStripMenuItem.PerformClick()
                   g = F.FrmTabellaSommeParziali.DataGridView1
                   With F.FrmTabellaSommeParziali
                       Assert.True(.Visible)
                       Assert.Equal("1/2^k", .TextBoxA.Text)
                       Assert.Equal("1", .TextBoxJ.Text)
                       ' With NMax = 4 the table has rows n = 1 … 4.
                       .TextBoxNMax.Text = "4"
                       .CheckBox1.Checked = False
                       .PulsOk.PerformClick()
                   End With
                   ' s(4) = 0,875 + 1/16 = 0,9375.
                   Assert.Equal({"1|0,5", "2|0,75", "3|0,875", "4|0,9375"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i)))
                   DoppioClic(g, 3)
                   ' Item 2 follows the curve point (item 0) and the sums (item 1).
                   Assert.Equal("PUNTO (4; 0,9375)", F.FrmGrafico.ListBoxOggetti.Items(2).ToString())

                   ' Riemann sums table, prefilled from the selected PLURIRETTANGOLO object.
                   F.FrmGrafico.PlurirettangoloToolStripMenuItem.PerformClick()
                   With F.FrmPlurirettangolo
                       .TextBox_a.Text = "x^2"
                       .TextBoxMin.Text = "0"
                       .TextBoxMax.Text = "2"
                       .TextBoxN.Text = "4"
                       .PulsOk.PerformClick()
                   End With
                   ' The table takes its values from the rectangles just created, which are the
                   ' selected object.
                   F.FrmGrafico.TabellaSommeRiemannToolStripMenuItem.PerformClick()
                   g = F.FrmTabellaSommeRiemann.DataGridView1
                   With F.FrmTabellaSommeRiemann
                       Assert.True(.Visible)
                       Assert.Equal("x^2|0|2|4", String.Join("|", .TextBox_a.Text, .TextBoxMin.Text, .TextBoxMax.Text, .TextBoxN.Text))
                       .CheckBox1.Checked = False
                       ' Each row gives n followed by the left, right and midpoint sums. For n = 2
                       ' the width is 1: left f(0)+f(1) = 1, right f(1)+f(2) = 5, midpoint
                       ' f(0,5)+f(1,5) = 2,5. Values are shown to four decimals, as in 1,4815.
                       .PulsOk.PerformClick()
                   End With
                   ' Left, right and midpoint sums for n = 1 … 4 rectangles.
                   Assert.Equal({"1|0|8|2", "2|1|5|2,5", "3|1,4815|4,1481|2,5926", "4|1,75|3,75|2,625"},
                                Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i, 4)))
                   ' No box was opened anywhere in this test.
                   Assert.Single(Messaggi)
               End Sub)
    End Sub

    ''' <summary>Job 28.</summary>
    <Fact>
    Public Sub TabulaSoluzioniEquazioniDifferenziali()
        Esegui(Sub()
                   Nuovo()
                   ' y' = y, y(0) = 1: y = e^x.
                   F.FrmGrafico.EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.PerformClick()
                   With F.FrmEqDiffPrimoOrd
                       .TextBox_a.Text = "y"
                       .TextBox_x0.Text = "0"
                       .TextBox_c.Text = "1"
                       .TextBox_e.Text = "0,1"
                       .TextBox_f.Text = "10"
                       ' The step is 0,1 and the last field is 10, which gives the 11 table rows
                       ' checked below.
                       .PulsOk.PerformClick()
                   End With
                   F.FrmGrafico.TabellaCurvaIntegrale1ToolStripMenuItem.PerformClick()
                   Dim g = F.FrmTabellaEDOPrimoOrd.DataGridView1
                   With F.FrmTabellaEDOPrimoOrd
                       Assert.True(.Visible)
                       ' The table uses its own field names for the dialog's values: the equation
                       ' goes in TextBox_b and y(0) in TextBox_d.
                       Assert.Equal("y|0|1|0,1|10", String.Join("|", .TextBox_b.Text, .TextBox_x0.Text, .TextBox_d.Text, .TextBox_e.Text, .TextBox_f.Text))
                       .TextBox_e.Text = "0"
                       .PulsOk.PerformClick()
                       ' A zero step is refused before any row is written.
                       Assert.Contains("Il passo non può essere nullo", Messaggi(0))
                       Assert.Equal(0, g.RowCount)
                       .TextBox_e.Text = "0,1"
                       .PulsOk.PerformClick()
                       Assert.Equal("Nessun problema durante il calcolo", .Label8.Text)
                   End With
                   ' Eleven rows: x₀ = 0 plus 10 steps of 0,1, reaching x = 1.
                   Assert.Equal(11, g.RowCount)
                   Assert.Equal("0|1", Riga(g, 0))
                   ' e^0,1 ≈ 1,1052, rounded to four decimals.
                   Assert.Equal("0,1|1,1052", Riga(g, 1))
                   ' At x = 1 the value is e ≈ 2,7183.
                   Assert.Equal("1|2,7183", Riga(g, 10))

                   ' y'' = -y, y(0) = 0, y'(0) = 1: y = sin x.
                   F.FrmGrafico.EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem.PerformClick()
                   With F.FrmEqDiffSecondoOrd
                       .TextBox_a.Text = "-y"
                       .TextBox_x0.Text = "0"
                       .TextBox_c.Text = "0"
                       .TextBox_d.Text = "1"
                       .TextBox_e.Text = "0,1"
                       .TextBox_f.Text = "10"
                       .PulsOk.PerformClick()
                   End With
                   ' The second-order curve is item 1, with this exact type tag.
                   Assert.Equal("CURVAINT5", F.FrmGrafico.DataGridOggetti.Item(7, 1).Value)
                   ' This time from the Tabula icon's menu.
                   F.FrmGrafico.PulsTabula.PerformClick()
                   ' The Tabula icon opens ContextMenuStrip17 rather than a dialog.
                   Assert.True(F.FrmGrafico.ContextMenuStrip17.Visible)
                   Assert.Equal("Tabella soluzione equazione" & vbCrLf & "differenziale secondo ordine", F.FrmGrafico.Tab8ToolStripMenuItem.Text)
                   F.FrmGrafico.Tab8ToolStripMenuItem.PerformClick()
                   ' The strip is closed after use so that it does not stay open over later steps.
                   F.FrmGrafico.ContextMenuStrip17.Close()
                   g = F.FrmTabellaEdoSecondoOrd.DataGridView1
                   With F.FrmTabellaEdoSecondoOrd
                       Assert.True(.Visible)
                       Assert.Equal("-y|0|0|1|0,1|10", String.Join("|", .TextBox_b.Text, .TextBox_x0.Text, .TextBox_c.Text, .TextBox_d.Text, .TextBox_e.Text, .TextBox_f.Text))
                       ' The prefilled values are used unchanged.
                       .PulsOk.PerformClick()
                       Assert.Equal("Nessun problema durante il calcolo", .Label8.Text)
                   End With
                   Assert.Equal(11, g.RowCount)
                   Assert.Equal("0|0", Riga(g, 0))
                   ' Row 5 is x = 0,5, and sin 0,5 ≈ 0,4794.
                   Assert.Equal("0,5|0,4794", Riga(g, 5))
                   ' sin 1 ≈ 0,8415.
                   Assert.Equal("1|0,8415", Riga(g, 10))

                   ' x' = y, y' = -x, x(0) = 1, y(0) = 0: x = cos t, y = -sin t.
                   F.FrmGrafico.CurvaIntegrale1ToolStripMenuItem.PerformClick()
                   With F.FrmCurvaIntegrale
                       .TextBox_a.Text = "y"
                       .TextBox_b.Text = "-x"
                       .TextBox_c.Text = "1"
                       .TextBox_d.Text = "0"
                       .TextBox_e.Text = "0,1"
                       .TextBox_f.Text = "10"
                       .PulsOk.PerformClick()
                   End With
                   ' Only the tag's prefix is checked for this curve.
                   Assert.StartsWith("CURVAINT", CStr(F.FrmGrafico.DataGridOggetti.Item(7, 2).Value))
                   F.FrmGrafico.TabellaCurvaIntegraleToolStripMenuItem.PerformClick()
                   g = F.FrmTabellaCurvaIntegrale.DataGridView1
                   With F.FrmTabellaCurvaIntegrale
                       Assert.True(.Visible)
                       ' TextBox_t0 shows 0 even though the dialog set no start time.
                       Assert.Equal("y|-x|0|1|0|0,1|10", String.Join("|", .TextBox_a.Text, .TextBox_b.Text, .TextBox_t0.Text, .TextBox_c.Text, .TextBox_d.Text, .TextBox_e.Text, .TextBox_f.Text))
                       .PulsOk.PerformClick()
                       Assert.Equal("Nessun problema durante il calcolo", .Label8.Text)
                   End With
                   Assert.Equal(11, g.RowCount)
                   ' At t = 0 the values are x = 1 and y = 0.
                   Assert.Equal("0|1|0", Riga(g, 0, 3))
                   ' cos 1 ≈ 0,5403 and −sin 1 ≈ −0,8415.
                   Assert.Equal("1|0,5403|-0,8415", Riga(g, 10, 3))
                   DoppioClic(g, 10)
                   ' Items 0–2 are the three curves, so the point is item 3.
                   Assert.Equal("PUNTO (0,5403; -0,8415)", F.FrmGrafico.ListBoxOggetti.Items(3).ToString())
                   Assert.True(Tracciato(Color.Red, 0.5403, -0.8415))
                   ' Only the zero-step refusal was recorded.
                   Assert.Single(Messaggi)
               End Sub)
    End Sub

    ''' <summary>Job 29.</summary>
    <Fact>
    Public Sub TabulaOrbiteDiscrete()
        Esegui(Sub()
                   Nuovo()
                   ' f(x) = 1-x from x0 = 0,3: 0,3; 0,7; 0,3; 0,7.
                   F.FrmGrafico.OrbitaDiscreta1DToolStripMenuItem.PerformClick()
                   With F.FrmOrbitaDiscreta1D
                       .TextBox1.Text = "1-x"
                       .TextBox2.Text = "0,3"
                       ' Three iterations, so the table has rows 0 … 3.
                       .TextBox3.Text = "3"
                       .TextBox4.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   ' The orbit is item 0 in the emptied list.
                   Assert.Equal("ORBITA1D", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   F.FrmGrafico.TabellaOrbita1DToolStripMenuItem.PerformClick()
                   Dim g = F.FrmTabellaOrbita1D.DataGridView1
                   With F.FrmTabellaOrbita1D
                       Assert.True(.Visible)
                       Assert.Equal("1-x|0,3|3|1", String.Join("|", .TextBoxFunzione.Text, .TextBoxX0.Text, .TextBoxN.Text, .TextBoxScala.Text))
                       ' x may not be used as the starting value.
                       .TextBoxX0.Text = "x"
                       .PulsOk.PerformClick()
                       Assert.Contains("Non è lecito utilizzare il simbolo x", Messaggi(0))
                       Assert.Equal(0, g.RowCount)
                       .TextBoxX0.Text = "0,3"
                       .PulsOk.PerformClick()
                       ' 0,3 is the value the orbit returns to, since x₂ = x₀.
                       Assert.Equal("0,3", .TextBoxRipetuto.Text)
                   End With
                   ' 1 − 0,3 = 0,7 and 1 − 0,7 = 0,3, so the orbit alternates between the two.
                   Assert.Equal({"0|0,3", "1|0,7", "2|0,3", "3|0,7"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i)))
                   ' A double click draws the point (x1; x1) on y = x.
                   DoppioClic(g, 1)
                   ' Row 1 holds x₁ = 0,7, drawn as (0,7; 0,7) on the line y = x. It is item 1,
                   ' after the orbit.
                   Assert.Equal("PUNTO (0,7; 0,7)", F.FrmGrafico.ListBoxOggetti.Items(1).ToString())
                   Assert.True(Tracciato(Color.Red, 0.7, 0.7))

                   ' f(x, y) = x+y, g(x, y) = x-y from (1; 1).
                   F.FrmGrafico.OrbitaDiscreta2DToolStripMenuItem.PerformClick()
                   With F.FrmOrbitaDiscreta2D
                       .TextBox_a.Text = "x+y"
                       .TextBox_b.Text = "x-y"
                       .TextBox_c.Text = "1"
                       .TextBox_d.Text = "1"
                       .TextBox_n.Text = "3"
                       .TextBox_m.Text = "0"
                       .RadioButtonOrbita.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   ' The 2D orbit is item 2, after the 1D orbit and its point.
                   Assert.Equal("ORBITA2D", F.FrmGrafico.DataGridOggetti.Item(7, 2).Value)
                   F.FrmGrafico.TabellaOrbita2DToolStripMenuItem.PerformClick()
                   g = F.FrmTabellaOrbita2D.DataGridView1
                   With F.FrmTabellaOrbita2D
                       Assert.True(.Visible)
                       ' TextBox_m is not carried over to the table.
                       Assert.Equal("x+y|x-y|1|1|3", String.Join("|", .TextBox_a.Text, .TextBox_b.Text, .TextBox_c.Text, .TextBox_d.Text, .TextBox_n.Text))
                       .PulsOk.PerformClick()
                   End With
                   ' (1; 1) → (1+1; 1−1) = (2; 0) → (2; 2) → (4; 0).
                   Assert.Equal({"0|1|1", "1|2|0", "2|2|2", "3|4|0"}, Enumerable.Range(0, g.RowCount).Select(Function(i) Riga(g, i, 3)))
                   ' Only the refused x was recorded.
                   Assert.Single(Messaggi)
               End Sub)
    End Sub
End Class
