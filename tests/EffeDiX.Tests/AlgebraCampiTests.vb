''' <summary>Jobs 37–41: eigen-data and Jacobian, vector fields, gradient and directional derivative,
''' divergence and curl, affine transformation.</summary>
Public Class AlgebraCampiTests

    <Fact>
    Public Sub CalcolaAutovaloriEMatriceJacobiana()
        ' Each test runs its steps through Esegui and starts from Nuovo, so every Items.Count
        ' below counts only objects that this test added.
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem.PerformClick()
                   With F.FrmAutospazi
                       ' [[1, 1], [1, -1]]: λ = ±√2, eigenvectors (1 ∓ √2; 1).
                       .TextBox_a.Text = "1" : .TextBox_b.Text = "1" : .TextBox_c.Text = "1" : .TextBox_d.Text = "-1"
                       ' The characteristic equation is λ² − (a + d)λ + (ad − bc) = λ² − 2 = 0.
                       ' Each eigenvector comes from (a − λ)x + b·y = 0 with y = 1: λ = −√2 gives
                       ' x = −1/(1 + √2) = 1 − √2 ≈ −0,41421356, and λ = √2 gives x = 1 + √2. The
                       ' results use a decimal comma and eight decimals, with the smaller
                       ' eigenvalue first.
                       .PulsOK.PerformClick()
                       Assert.Equal("-1,41421356", .TextBoxL1.Text)
                       Assert.Equal("1,41421356", .TextBoxL2.Text)
                       Assert.Equal("(-0,41421356; 1)", .TextBox_v1.Text)
                       Assert.Equal("(2,41421356; 1)", .TextBox_v2.Text)
                       ' Clicking Label17 must add one list entry per eigenspace and raise exactly
                       ' one message, whose text must contain both SELLA and NODO INSTABILE.
                       Clic(.Label17)
                   End With
                   Assert.Single(Messaggi)
                   Assert.Contains("SELLA", Messaggi(0))
                   Assert.Contains("NODO INSTABILE", Messaggi(0))
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   ' Each real eigenvector becomes a line through the origin along it, in the same
                   ' order as the eigenvalues. Column 7 of the object grid holds the type code,
                   ' which is RETTA3 for both rows.
                   Assert.Equal("RETTA PER (0; 0); (-0,41421356; 1)", g.ListBoxOggetti.Items(0))
                   Assert.Equal("RETTA PER (0; 0); (2,41421356; 1)", g.ListBoxOggetti.Items(1))
                   Assert.Equal("RETTA3", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("RETTA3", g.DataGridOggetti.Item(7, 1).Value)
                   ' Traccia draws only the selected row, so each line must be selected and traced
                   ' in turn before the on-line checks.
                   For k = 0 To 1
                       g.ListBoxOggetti.SelectedIndex = k
                       g.PulsTracciaSel.PerformClick()
                   Next
                   Dim r = Math.Sqrt(2)
                   ' Points at ±2 along (1 − √2; 1) and at ±1 along (1 + √2; 1) lie on the two
                   ' eigenlines. (2; 2) has slope 1, which matches neither line, so it must stay
                   ' undrawn.
                   Assert.True(Tracciato(colore_grafico, 2 * (1 - r), 2))
                   Assert.True(Tracciato(colore_grafico, -2 * (1 - r), -2))
                   Assert.True(Tracciato(colore_grafico, 1 + r, 1))
                   Assert.True(Tracciato(colore_grafico, -1 - r, -1))
                   Assert.False(Tracciato(colore_grafico, 2, 2))
                   ' The link lists the linear field of the matrix.
                   Clic(F.FrmAutospazi.Label11)
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   ' Columns 7–9 hold the type and the components a·x + (b)·y and c·x + (d)·y,
                   ' which are the matrix rows. b and d are wrapped in parentheses, so a negative
                   ' entry reads +(-1) rather than +-1.
                   Assert.Equal("CAMPO|1*x+(1)*y|1*x+(-1)*y", String.Join("|", {7, 8, 9}.Select(Function(j) CStr(g.DataGridOggetti.Item(j, 2).Value))))

                   ' A rotation: complex eigenvalues ±i, nothing listed.
                   Messaggi.Clear()
                   With F.FrmAutospazi
                       ' The matrix [[0, −1], [1, 0]] gives λ² + 1 = 0. From (a − λ)x + b·y = 0
                       ' with y = 1, λ = −i gives x = −i and λ = i gives x = i. Both eigenvalues
                       ' have modulus 1, as Label15 reports.
                       .TextBox_a.Text = "0" : .TextBox_b.Text = "-1" : .TextBox_c.Text = "1" : .TextBox_d.Text = "0"
                       .PulsOK.PerformClick()
                       Assert.Equal("0-1i", .TextBoxL1.Text)
                       Assert.Equal("0+1i", .TextBoxL2.Text)
                       Assert.Equal("| λ1 | = | λ2 | = 1", .Label15.Text)
                       Assert.Equal("(0-1i; 1)", .TextBox_v1.Text)
                       Assert.Equal("(0+1i; 1)", .TextBox_v2.Text)
                       ' An entry containing the letter x is refused with a single message. The
                       ' list stays at three objects, so neither the complex case nor the refused
                       ' input adds anything.
                       .TextBox_a.Text = "2x"
                       .PulsOK.PerformClick()
                   End With
                   Assert.Equal({"Non utilizzare la lettera x"}, Messaggi.ToArray())
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)

                   ' Jacobian of (x²y, x + y³) at (1; 2) is [[4, 1], [1, 12]]; the link sends it on.
                   Messaggi.Clear()
                   g.MatriceJacobianaToolStripMenuItem.PerformClick()
                   With F.FrmJacobiana
                       ' The partial derivatives at (1; 2) are ∂(x²y)/∂x = 2xy = 4, ∂(x²y)/∂y = x²
                       ' = 1, ∂(x + y³)/∂x = 1 and ∂(x + y³)/∂y = 3y² = 12, filled row by row into
                       ' a, b, c and d.
                       .TextBox_f.Text = "x^2*y" : .TextBox_g.Text = "x+y^3" : .TextBox_x0.Text = "1" : .TextBox_y0.Text = "2"
                       .PulsOk.PerformClick()
                       Assert.Equal("4|1|1|12", String.Join("|", { .TextBox_a.Text, .TextBox_b.Text, .TextBox_c.Text, .TextBox_d.Text}))
                       ' Label9 copies the four Jacobian entries into the a–d boxes of the
                       ' eigen-data dialog and raises no message.
                       Clic(.Label9)
                   End With
                   Assert.Empty(Messaggi)
                   With F.FrmAutospazi
                       Assert.Equal("4|1|1|12", String.Join("|", { .TextBox_a.Text, .TextBox_b.Text, .TextBox_c.Text, .TextBox_d.Text}))
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaCampiVettoriali()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.CampoToolStripMenuItem.PerformClick()
                   With F.FrmCampoVet
                       ' a and b are the field components, c is the grid step and d is the arrow
                       ' factor K. CheckBox1 normalizes the arrows, which shows as VETTORI NORM.
                       ' in the list text and as NORM in column 13.
                       .TextBox_a.Text = "-y" : .TextBox_b.Text = "x" : .TextBox_c.Text = "1" : .TextBox_d.Text = "1/2"
                       .CheckBox1.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("CAMPO DI VETTORI (-y; x); PASSO=1; K=1/2; VETTORI NORM.", g.ListBoxOggetti.Items(0))
                   ' Column 10 is skipped. The checked columns are the type, the two components,
                   ' the step, K and the normalization flag.
                   Assert.Equal("CAMPO|-y|x|1|1/2|NORM", String.Join("|", {7, 8, 9, 11, 12, 13}.Select(Function(j) CStr(g.DataGridOggetti.Item(j, 0).Value))))
                   g.PulsTracciaSel.PerformClick()
                   ' Unit grid; at (2; 0) the arrow of length 1/2 points up, at (0; 2) to the left.
                   Assert.True(Tracciato(colore_grafico, 2, 0.25))
                   Assert.True(Tracciato(colore_grafico, -0.25, 2))
                   Assert.False(Tracciato(colore_grafico, 2.5, 0.25))

                   ' A zero step is refused with a message and adds no object. The form keeps its
                   ' other boxes, so only c has to change.
                   F.FrmCampoVet.TextBox_c.Text = "0"
                   F.FrmCampoVet.PulsOk.PerformClick()
                   Assert.Equal({"Il passo non può essere nullo o negativo"}, Messaggi.ToArray())
                   Assert.Equal(1, g.ListBoxOggetti.Items.Count)

                   ' The radial field (x; y) along the unit circle, 8 intervals: arrows from the
                   ' circle out to radius 2.
                   Messaggi.Clear()
                   ' Nuovo empties the object list, so the count below starts again from the curve
                   ' and its field alone.
                   Nuovo()
                   g.Campo1ToolStripMenuItem.PerformClick()
                   With F.FrmCampoVet1
                       ' The curve (cos t; sin t) for t from 0 to 2π is split into n = 8
                       ' intervals, so arrows start at t = kπ/4. Since the field at a curve point
                       ' P is P itself, with k = 1 each arrow ends at 2P.
                       .TextBoxAscissa.Text = "cos(t)" : .TextBoxOrdinata.Text = "sin(t)"
                       .TextBoxMin.Text = "0" : .TextBoxMax.Text = "2*pi"
                       .TextBox_a.Text = "x" : .TextBox_b.Text = "y" : .TextBox_k.Text = "1" : .TextBox_n.Text = "8"
                       .CheckBox1.Checked = False : .RadioButton1.Checked = True
                       .PulsOK.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("CURVA", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("CAMPO1", g.DataGridOggetti.Item(7, 1).Value)
                   ' The curve (row 0) and its arrows (row 1) are separate objects, so each is
                   ' traced on its own.
                   For k = 0 To 1
                       g.ListBoxOggetti.SelectedIndex = k
                       g.PulsTracciaSel.PerformClick()
                   Next
                   Dim s = Math.Sqrt(0.5)
                   ' (0,6; 0,8) lies on the unit circle, since 0,36 + 0,64 = 1. (1,5; 0), (0; 1,5)
                   ' and 1,5·(−√½; −√½) are the midpoints of the arrows at t = 0, π/2 and 5π/4.
                   ' (1,5; 0,7) lies at radius about 1,66 and in no arrow direction.
                   Assert.True(Tracciato(colore_grafico, 0.6, 0.8))
                   Assert.True(Tracciato(colore_grafico, 1.5, 0))
                   Assert.True(Tracciato(colore_grafico, 0, 1.5))
                   Assert.True(Tracciato(colore_grafico, -1.5 * s, -1.5 * s))
                   Assert.False(Tracciato(colore_grafico, 1.5, 0.7))
               End Sub)
    End Sub

    <Fact>
    Public Sub TracciaGradienteEDerivataDirezionale()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' grad(x² + y²) at (1; 1) is (2; 2): the arrow ends at (3; 3).
                   g.GradienteToolStripMenuItem.PerformClick()
                   With F.FrmGradiente
                       ' The gradient of x² + y² is (2x; 2y), which is (2; 2) at (1; 1), so with k
                       ' = 1 the arrow spans (1; 1) to (3; 3).
                       .TextBox_f.Text = "x^2+y^2" : .TextBox_x0.Text = "1" : .TextBox_y0.Text = "1" : .TextBox_k.Text = "1"
                       .RadioButton1.Checked = True : .CheckBox1.Checked = True
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal("GRADIENTE DI x^2+y^2 IN (1; 1); k=1", g.ListBoxOggetti.Items(0))
                   Assert.Equal("GRADIENTE", g.DataGridOggetti.Item(7, 0).Value)
                   g.PulsTracciaSel.PerformClick()
                   ' (1,5; 1,5) and (2,7; 2,7) lie on the arrow. (3,4; 3,4) is on the same line
                   ' but past the tip, and (2,5; 1,5) is off the line.
                   Assert.True(Tracciato(colore_grafico, 1.5, 1.5))
                   Assert.True(Tracciato(colore_grafico, 2.7, 2.7))
                   Assert.False(Tracciato(colore_grafico, 3.4, 3.4))
                   Assert.False(Tracciato(colore_grafico, 2.5, 1.5))

                   ' Along u = (3; 4)/5 from (1; 2), k = 1: the arrow ends at (1,6; 2,8).
                   g.Operatore3ToolStripMenuItem.PerformClick()
                   With F.FrmDerivataDirezionale
                       ' u is entered unnormalized: (3; 4)/5 = (0,6; 0,8), so from (1; 2) with k =
                       ' 1 the arrow ends at (1,6; 2,8). The list text keeps u as typed.
                       .TextBox_f.Text = "x^2+y^2" : .TextBox_x0.Text = "1" : .TextBox_y0.Text = "2"
                       .TextBox_ux.Text = "3" : .TextBox_uy.Text = "4" : .TextBox_k.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("DERIVATA DIREZIONALE DI x^2+y^2 IN (1; 2); u=(3; 4); k=1", g.ListBoxOggetti.Items(1))
                   Assert.Equal("DERIVATADIR", g.DataGridOggetti.Item(7, 1).Value)
                   g.PulsTracciaSel.PerformClick()
                   ' (1,3; 2,4) is the arrow's midpoint. (1,9; 3,2) is (1; 2) + 1,5·u, on the same
                   ' line but beyond the tip, so the arrow has length k rather than the derivative
                   ' value (2; 4)·u = 4,4.
                   Assert.True(Tracciato(colore_grafico, 1.3, 2.4))
                   Assert.False(Tracciato(colore_grafico, 1.9, 3.2))

                   ' A negative k is refused with one message and nothing is added.
                   F.FrmDerivataDirezionale.TextBox_k.Text = "-1"
                   F.FrmDerivataDirezionale.PulsOk.PerformClick()
                   Assert.Equal({"k non può essere negativo"}, Messaggi.ToArray())
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CalcolaDivergenzaERotore()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' Field (x² - y; x + y³): div = 2x + 3y², rot = 2.
                   g.CampoToolStripMenuItem.PerformClick()
                   With F.FrmCampoVet
                       ' For this field div = ∂(x² − y)/∂x + ∂(x + y³)/∂y = 2x + 3y², which is 2 +
                       ' 12 = 14 at (1; 2). rot = ∂(x + y³)/∂x − ∂(x² − y)/∂y = 1 + 1 = 2
                       ' everywhere.
                       .TextBox_a.Text = "x^2-y" : .TextBox_b.Text = "x+y^3" : .TextBox_c.Text = "1" : .TextBox_d.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   ' The dialog is opened right after the field was added, and it fills f and g
                   ' from that field.
                   g.DivergenzaToolStripMenuItem.PerformClick()
                   With F.FrmDivergenza
                       Assert.Equal("x^2-y", .TextBox_f.Text)
                       Assert.Equal("x+y^3", .TextBox_g.Text)
                       ' RadioButton1 evaluates at one point. OK adds the point and a text object
                       ' whose column 11 holds the value 14, and the point is drawn at once
                       ' without Traccia.
                       .RadioButton1.Checked = True
                       .TextBox_x0.Text = "1" : .TextBox_y0.Text = "2"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (1; 2)", g.ListBoxOggetti.Items(1))
                   Assert.Equal("PUNTO", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("TESTO", g.DataGridOggetti.Item(7, 2).Value)
                   Assert.Equal("14", g.DataGridOggetti.Item(11, 2).Value)
                   ' Column 1 of the text row is compared with the Integer 1, not with a string.
                   Assert.Equal(1, g.DataGridOggetti.Item(1, 2).Value)
                   Assert.True(Tracciato(colore_grafico, 1, 2))

                   ' div > 0 on the 3×3 grid of [-1, 1]²: all but (-1; 0) and (0; 0).
                   With F.FrmDivergenza
                       ' With n = 2 the square [−1; 1]² is sampled at spacing 1, which gives nine
                       ' points. 2x + 3y² is −2 at (−1; 0) and 0 at (0; 0), so the strict
                       ' positivity test keeps the other 7.
                       .RadioButton4.Checked = True
                       .TextBox_x1.Text = "-1" : .TextBox_y1.Text = "-1" : .TextBox_x2.Text = "1" : .TextBox_y2.Text = "1" : .TextBox_n.Text = "2"
                       .PulsOk.PerformClick()
                       Assert.Equal({"Punti tracciati: 7"}, Messaggi.ToArray())
                       ' Together with OK, Label14 brings the list to five objects: the 7-point
                       ' dispersion (row 3) and the square's border as a quadrilateral (row 4).
                       Clic(.Label14)
                   End With
                   Assert.Equal(5, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 3).Value)
                   ' Points are stored as x|y; pairs, ordered by x and, within each x, by
                   ' ascending y.
                   Assert.Equal("-1|-1;-1|1;0|-1;0|1;1|-1;1|0;1|1;", g.DataGridOggetti.Item(8, 3).Value)
                   Assert.Equal("QUAD", g.DataGridOggetti.Item(7, 4).Value)
                   Assert.Equal("QUADRILATERO DI VERTICI (-1; -1); (1; -1); (1; 1); (-1; 1)", g.ListBoxOggetti.Items(4))
                   g.ListBoxOggetti.SelectedIndex = 3
                   g.PulsTracciaSel.PerformClick()
                   ' (1; 0) is in the dispersion and is drawn, while (−1; 0) was filtered out.
                   Assert.True(Tracciato(colore_grafico, 1, 0))
                   Assert.False(Tracciato(colore_grafico, -1, 0))

                   ' The curl at (1; 2), with f and g taken from the selected field.
                   Messaggi.Clear()
                   ' The field row is selected first because the last added object is now the
                   ' quadrilateral, and the curl dialog takes f and g from the selection.
                   g.ListBoxOggetti.SelectedIndex = 0
                   g.RotoreToolStripMenuItem.PerformClick()
                   With F.FrmRotore
                       Assert.Equal("x^2-y", .TextBox_f.Text)
                       Assert.Equal("x+y^3", .TextBox_g.Text)
                       .RadioButton1.Checked = True
                       .TextBox_x0.Text = "-2" : .TextBox_y0.Text = "1"
                       .PulsOk.PerformClick()
                   End With
                   Assert.Empty(Messaggi)
                   ' The single-point curl adds a point (row 5) and a text (row 6) holding 2, the
                   ' constant curl.
                   Assert.Equal(7, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("PUNTO (-2; 1)", g.ListBoxOggetti.Items(5))
                   Assert.Equal("2", g.DataGridOggetti.Item(11, 6).Value)
                   ' Label7 adds, as row 7, a normalized field with the same components, step 1/2
                   ' and K = 1/4.
                   Clic(F.FrmRotore.Label7)
                   Assert.Equal("CAMPO DI VETTORI (x^2-y; x+y^3); PASSO=1/2; K=1/4; VETTORI NORM.", g.ListBoxOggetti.Items(7))

                   ' A blank y0 is refused with one message, and the count stays at eight.
                   F.FrmRotore.TextBox_y0.Text = ""
                   F.FrmRotore.PulsOk.PerformClick()
                   Assert.Equal({"Valore non definito"}, Messaggi.ToArray())
                   Assert.Equal(8, g.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrasformaUnInsiemeDiPunti()
        ' The file holds three tab-separated x, y rows, one per CRLF line: (1; 0), (0; 1) and (1;
        ' 1).
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "effedix_punti_affine.txt")
        IO.File.WriteAllText(file, "1" & vbTab & "0" & vbCrLf & "0" & vbTab & "1" & vbCrLf & "1" & vbTab & "1" & vbCrLf)
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   g.TrasformazioneToolStripMenuItem.PerformClick()
                   Dim d = F.FrmTrasformazioneLineare
                   ' A rotation by 90° followed by the translation (1; 0).
                   d.TextBox_a.Text = "0" : d.TextBox_b.Text = "-1" : d.TextBox_c.Text = "1" : d.TextBox_d.Text = "0"
                   d.TextBox_vx.Text = "1" : d.TextBox_vy.Text = "0"
                   ' OK before any import is refused with a message and adds nothing.
                   d.PulsOk.PerformClick()
                   Assert.Equal({"Importare un file .txt di dati (x, y)"}, Messaggi.ToArray())
                   Assert.Equal(0, g.ListBoxOggetti.Items.Count)
                   Messaggi.Clear()
                   ' The answer is armed before the import click because the open dialog is modal
                   ' and blocks until it closes.
                   ScegliFile(d.OpenFileDialog1, file)
                   d.PulsImporta.PerformClick()
                   Assert.Empty(Messaggi)
                   ' RowCount includes the grid's blank new-row line, hence the − 1.
                   Assert.Equal(3, d.DataGridView1.RowCount - 1)
                   d.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   ' OK lists the imported set S_0 (row 0) and its image S_1 (row 1), both as
                   ' dispersions.
                   Assert.Equal(2, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal("1|0;0|1;1|1;", g.DataGridOggetti.Item(8, 0).Value)
                   Assert.Equal("DISPERSIONE", g.DataGridOggetti.Item(7, 1).Value)
                   Assert.Equal("1|1;0|0;0|1;", g.DataGridOggetti.Item(8, 1).Value)
                   Assert.Contains("S_1 DI S_0", g.ListBoxOggetti.Items(1).ToString())
                   g.PulsTracciaSel.PerformClick()
                   ' Only the selected image is traced: (1; 0) belongs to S_0 alone, so it stays
                   ' undrawn.
                   Assert.True(Tracciato(colore_grafico, 1, 1))
                   Assert.True(Tracciato(colore_grafico, 0, 1))
                   Assert.False(Tracciato(colore_grafico, 1, 0))

                   ' Applied again to the last image S_1.
                   d.CheckBox3.Checked = True
                   d.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   Assert.Equal("0|1;1|0;0|0;", g.DataGridOggetti.Item(8, 2).Value)
                   Assert.Contains("S_2 DI S_1", g.ListBoxOggetti.Items(2).ToString())
                   ' Label11 must report a direct isometry, since the linear part [[0, −1], [1,
                   ' 0]] is orthogonal with determinant 1.
                   Clic(d.Label11)
                   Assert.Single(Messaggi)
                   Assert.Contains("isometria diretta", Messaggi(0))
               End Sub)
        IO.File.Delete(file)
    End Sub

    ''' <summary>Answers the next open-file dialog (Mono's own form) with the given file.</summary>
    Private Shared Sub ScegliFile(dialogo As FileDialog, file As String)
        ' A Windows Forms timer ticks on the UI thread, so it keeps running inside the modal
        ' dialog's message loop while the dialog blocks the test.
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim tipo = GetType(FileDialog)
                               ' This reads the dialog's non-public form field. Until the form
                               ' exists and is visible, the tick does nothing and the timer
                               ' retries every 200 ms.
                               Dim forma = CType(GetType(CommonDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogo), Form)
                               If forma Is Nothing OrElse Not forma.Visible Then Exit Sub
                               ' The timer stops before the name is filled in, so a later tick
                               ' cannot answer the dialog a second time.
                               t.Stop()
                               ' The path is typed into the non-public file-name box and the open
                               ' button is clicked, which accepts the file as if it had been
                               ' chosen by hand.
                               CType(tipo.GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogo), Control).Text = file
                               CType(tipo.GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogo), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub
End Class
