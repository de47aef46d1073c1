''' <summary>
''' Computes the divergence ∂f/∂x + ∂g/∂y of a plane vector field (f, g) entered as text, either at
''' a single point or over a grid on a rectangular region, and sends the results to the main graph
''' form as drawable objects. PulsOk_Click first checks every input through the shared parser
''' routines (preprocessa, valuta and the Errore_Parser / Errore_Preprocessore codes). It then
''' either places a point with a text label showing the value, or scans the grid and fills the
''' scatter-plot form with the points that meet the chosen condition: div &lt; 0, div &gt; 0, or a
''' &lt; div &lt; b. div does the numeric differentiation and is the only place the math happens.
''' The fields f_str and g_str keep the last accepted field for the vector-field link, and continua
''' lets the Escape key stop a running scan. The region and vector-field links add entries both to
''' the graph object list and to the history list.
''' </summary>
Public Class FrmDivergenza
    ''' <summary>
    ''' Loop guard for the region scan. It is set True before the scan starts and cleared by Escape
    ''' or by the 15000-point limit.
    ''' </summary>
    Dim continua As Boolean
    ''' <summary>
    ''' f and g as last accepted by PulsOk_Click, kept with their variables. Label7_Click reuses
    ''' them, so they mean something only after a successful click.
    ''' </summary>
    Dim f_str As String
    Dim g_str As String

    ''' <summary>
    ''' Checks inputs in screen order and stops at the first bad box, which gets focus, so nothing
    ''' reaches the graph until every required input has passed. Point mode (RadioButton1) needs x0
    ''' and y0. Interval mode (RadioButton5) needs a and b plus the region. The sign modes
    ''' (RadioButton2, RadioButton4) need only the region corners and n.
    ''' </summary>
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        Dim x0_str As String
        Dim y0_str As String
        Dim x1_str As String
        Dim y1_str As String
        Dim x2_str As String
        Dim y2_str As String
        Dim DivValore As String
        Dim Dati As String

        Dim x1 As Double
        Dim y1 As Double

        f_str = TextBox_f.Text
        f_str = Da_minuscolo_a_maiuscolo(f_str)

        'Controllo espressione f(x,y) 
        Dim StrNewline As String = f_str
        ' This copy is for testing only: both variables become (1) so the expression can be
        ' preprocessed and evaluated as a plain number. An empty result from preprocessa means an
        ' error, whose code MsgPreprocessore reports.
        StrNewline = Replace(StrNewline, "x", "(1)")
        StrNewline = Replace(StrNewline, "y", "(1)")
        StrNewline = preprocessa(StrNewline)
        If StrNewline = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        valuta(StrNewline, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        ' The (1) substitution was applied only to the test copy, so f_str still holds x and y for
        ' div.
        f_str = InseriscePer1(f_str)

        g_str = TextBox_g.Text
        g_str = Da_minuscolo_a_maiuscolo(g_str)

        'Controllo espressione g(x,y) 
        StrNewline = g_str
        StrNewline = Replace(StrNewline, "x", "(1)")
        StrNewline = Replace(StrNewline, "y", "(1)")
        StrNewline = preprocessa(StrNewline)
        If StrNewline = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If
        valuta(StrNewline, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If
        g_str = InseriscePer1(g_str)

        ' x0 and y0 are read in point mode and in interval mode; in interval mode the same boxes
        ' hold the bounds a and b.
        If RadioButton1.Checked Or RadioButton5.Checked Then

            x0_str = TextBox_x0.Text
            ' The letter x is refused because these boxes must hold constants, which preprocessa
            ' and valuta then check.
            If InStr(x0_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x0.Focus()
                Exit Sub
            End If
            x0_str = preprocessa(x0_str)
            If x0_str = "" Then
                MsgPreprocessore()
                TextBox_x0.Focus()
                Exit Sub
            End If
            ' Only a copy is evaluated. x0_str keeps the preprocessed text, which later appears in
            ' labels and is evaluated again into x1.
            StrNewline = x0_str
            Parser.valuta(StrNewline, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x0.Focus()
                Exit Sub
            End If

            y0_str = TextBox_y0.Text
            If InStr(y0_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_y0.Focus()
                Exit Sub
            End If
            y0_str = preprocessa(y0_str)
            If y0_str = "" Then
                MsgPreprocessore()
                TextBox_y0.Focus()
                Exit Sub
            End If
            StrNewline = y0_str
            Parser.valuta(StrNewline, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y0.Focus()
                Exit Sub
            End If

        End If

        ' Region corners and n are needed in every mode except point mode. Unlike x0 and y0, these
        ' strings are replaced by their evaluated values, which CDbl reads further down.
        If Not RadioButton1.Checked Then
            x1_str = TextBox_x1.Text
            If InStr(x1_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x1.Focus()
                Exit Sub
            End If
            x1_str = preprocessa(x1_str)
            If x1_str = "" Then
                MsgPreprocessore()
                TextBox_x1.Focus()
                Exit Sub
            End If
            x1_str = valuta(x1_str, "1")

            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x1.Focus()
                Exit Sub
            End If
            y1_str = TextBox_y1.Text
            If InStr(y1_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)

                TextBox_y1.Focus()
                Exit Sub
            End If
            y1_str = preprocessa(y1_str)
            If y1_str = "" Then
                MsgPreprocessore()
                TextBox_y1.Focus()
                Exit Sub
            End If
            y1_str = valuta(y1_str, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y1.Focus()
                Exit Sub
            End If

            x2_str = TextBox_x2.Text
            If InStr(x2_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x2.Focus()
                Exit Sub
            End If
            x2_str = preprocessa(x2_str)
            If x2_str = "" Then
                MsgPreprocessore()
                TextBox_x2.Focus()
                Exit Sub
            End If
            x2_str = valuta(x2_str, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x2.Focus()
                Exit Sub
            End If
            y2_str = TextBox_y2.Text
            If InStr(y2_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_y2.Focus()
                Exit Sub
            End If
            y2_str = preprocessa(y2_str)
            If y2_str = "" Then
                MsgPreprocessore()
                TextBox_y2.Focus()
                Exit Sub
            End If
            y2_str = valuta(y2_str, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y2.Focus()
                Exit Sub
            End If

            ' n is the number of intervals per side, not the number of points.
            If ValidaNumeroInteroPositivo(TextBox_n.Text) = False Then TextBox_n.Focus() : Exit Sub

        End If

        ' Enabling Label7 lets the user draw the vector field of the f and g just accepted.
        Label7.Enabled = True

        ' x1 and y1 are reused here. In point mode they hold P0's coordinates for drawing; in
        ' interval mode they hold the bounds a and b used by the filter.
        If RadioButton1.Checked Or RadioButton5.Checked Then
            x1 = valuta(x0_str, "1")
            y1 = valuta(y0_str, "1")
        End If

        If RadioButton1.Checked = True Then 'CASO: Stampa la divergenza nel punto P0

            ' An empty result means a derivative could not be evaluated; in this mode div has
            ' already shown the message.
            DivValore = div(f_str, g_str, x0_str, y0_str)
            If DivValore = "" Then Exit Sub

            Dati = "PUNTO (" & x0_str & "; " & y0_str & ")"
            Dim Colore_punto As Color = colore_grafico
            Dim Rendering As Integer
            ' The current rendering setting is copied into both grid rows and into the drawing
            ' calls as 1 or 0.
            If FrmImpostazioni.CheckBoxRendering.Checked = True Then
                Rendering = 1
            Else
                Rendering = 0
            End If
            With FrmGrafico
                .ListBoxOggetti.Items.Add(Dati)
                ' The point row and the text row below share colour and position, so both objects
                ' appear at P0. Each row is paired with a ListBox entry and a cont_grafici
                ' increment, which keeps the two lists aligned.
                .DataGridOggetti.Rows.Add(Colore_punto, 1, 1, 0, 100, 1, 0, "PUNTO", x0_str, y0_str, 3, 0, 0, 0, 20, Rendering)
                .PictureBox2.BackColor = Colore_punto
                ' cont_grafici serves as the index of the item just added; this holds while it
                ' equals the list count before the Add.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                cont_grafici = cont_grafici + 1
                TracciaPunto(x1, y1, 3, Colore_punto, Rendering)
            End With
            Dati = "TESTO (" & x0_str & "; " & y0_str & "); ALTO; NORMALE; " & DivValore
            With FrmGrafico
                .ListBoxOggetti.Items.Add(Dati)
                .DataGridOggetti.Rows.Add(Colore_punto, 1, 1, 0, 100, 1, 0, "TESTO", x0_str, y0_str, 3, DivValore, "PICCOLO", "ALTO", 20, Rendering)
                .ListBoxOggetti.SelectedIndex = cont_grafici
                cont_grafici = cont_grafici + 1
                TracciaTesto(x1, y1, DivValore, Colore_punto, "PICCOLO", "ALTO")
            End With

        Else    'CASI: Stampa i punti della regione R che soddisfano la condizione scelta

            Dim x1d As Double 'Rispettivamente ascissa (x) e ordinata (y) vertice basso a sx
            Dim y1d As Double
            Dim x2d As Double 'Rispettivamente ascissa (x) e ordinata (y) vertice alto a dx
            Dim y2d As Double
            Dim nd As Integer 'Numero di intervalli
            Dim delta_xd As Double
            Dim delta_yd As Double
            Dim i As Integer
            Dim j As Integer

            Dim xstr As Double
            Dim ystr As Double
            Dim x_formattato As String
            Dim y_formattato As String
            Dim DivStr As Double
            Dim DatiAssociati As String

            ' These read the numeric values that valuta returned for the corners.
            x1d = CDbl(x1_str)
            x2d = CDbl(x2_str)
            y1d = CDbl(y1_str)
            y2d = CDbl(y2_str)
            nd = CInt(TextBox_n.Text)

            ' Example: x from 0 to 2 with n = 4 gives a step of 0.5 and abscissas 0, 0.5, 1, 1.5,
            ' 2. Each axis gets n + 1 samples, so the progress maximum is (n + 1)^2 = 25. Corners
            ' given in reverse order give a negative step over the same region.
            delta_xd = (x2d - x1d) / nd
            delta_yd = (y2d - y1d) / nd

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = (nd + 1) ^ 2

            continua = True
            ' The scatter form's close box stays hidden while its grid is filled and comes back
            ' after the scan.
            FrmGraficoDispersione.ControlBox = False
            FrmGraficoDispersione.DataGridView1.Rows.Clear()

            ' Records whether any grid point had an undefined divergence, so the user gets a
            ' single notice at the end instead of one per point.
            Dim ControllaTestoVuoto As Boolean
            ControllaTestoVuoto = False

            ' Escape clears continua during DoEvents, and this check ends the outer loop at the
            ' next column. The Exit For in the limit check leaves only the inner loop, which is
            ' why that branch also clears continua.
            For i = 0 To nd
                If Not continua Then
                    Exit For
                End If
                For j = 0 To nd
                    xstr = x1d + i * delta_xd
                    ystr = y1d + j * delta_yd
                    ' The Double coordinates are converted implicitly to div's String parameters,
                    ' so the substituted text follows the current number format.
                    DivValore = div(f_str, g_str, xstr, ystr)
                    If DivValore = "" Then
                        ControllaTestoVuoto = True
                        ' An undefined point skips the filter and the progress step and jumps
                        ' straight to the limit check at label 10. In these modes div shows no
                        ' message.
                        GoTo 10
                    Else
                        DivStr = CDbl(DivValore)
                    End If
                    ' Formats to at most ten decimals with trailing zeros dropped, so 0.5 stays
                    ' 0.5 and 2 becomes 2.
                    x_formattato = Format(xstr, "0.##########")
                    y_formattato = Format(ystr, "0.##########")
                    ' The ±0.00001 margin stops values that the numeric derivative leaves slightly
                    ' off zero from counting as signed; for example, -0.000003 passes neither sign
                    ' test. The interval test is strict at both ends.
                    If RadioButton2.Checked And DivStr < -0.00001 Then
                        FrmGraficoDispersione.DataGridView1.Rows.Add(x_formattato, y_formattato)
                    ElseIf RadioButton4.Checked And DivStr > 0.00001 Then
                        FrmGraficoDispersione.DataGridView1.Rows.Add(x_formattato, y_formattato)
                    ElseIf RadioButton5.Checked And x1 < DivStr And DivStr < y1 Then
                        FrmGraficoDispersione.DataGridView1.Rows.Add(x_formattato, y_formattato)
                    End If
                    ProgressBar1.Value += 1
                    ' DoEvents lets the form repaint and process keystrokes between points, which
                    ' is how Escape can reach continua mid-scan.
                    System.Windows.Forms.Application.DoEvents() 'Risponde anche ad ESC
10:                 If FrmGraficoDispersione.DataGridView1.RowCount > 15000 Then
                        MsgBox("Superato il limite di 15000 punti da tracciare. Ridurre la regione R o ridurre il numero di intervalli.", MsgBoxStyle.Exclamation)

                        ProgressBar1.Visible = False
                        continua = False
                        Exit For
                    End If
                Next
            Next

            ' Only one of these applies; it becomes the condition suffix in the list description.
            If RadioButton2.Checked = True Then DivValore = " < 0"
            If RadioButton4.Checked = True Then DivValore = " > 0"
            If RadioButton5.Checked = True Then DivValore = " є (" & x0_str & ", " & y0_str & ")"

            With FrmGrafico
                DatiAssociati = ""
                ' The loop stops at RowCount - 2, leaving out the grid's last row, just as the
                ' final count uses RowCount - 1. The result looks like x|y;x|y; with one pair per
                ' kept point.
                For i = 0 To FrmGraficoDispersione.DataGridView1.RowCount - 2
                    DatiAssociati = DatiAssociati + FrmGraficoDispersione.DataGridView1.Item(0, i).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, i).Value + ";"
                Next
                'Appende al listbox il datagridview di frmGraficoDispersione
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [DIV(" & f_str & ", " & g_str & ")" & DivValore & " ]; DATI: ...; PUNTI NON COLLEGATI")

                .ListBoxOggetti.SelectedIndex = cont_grafici
                ' One DISPERSIONE row carries all the points in DatiAssociati, whereas point mode
                ' adds one row per object.
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", DatiAssociati, 0, 1)
                cont_grafici = cont_grafici + 1
            End With
            FrmGraficoDispersione.ControlBox = True
            FrmGraficoDispersione.CheckBox1.Checked = True
            FrmGraficoDispersione.RadioButton1.Checked = False

            ' These settings changes stay in effect after this form closes and apply to later
            ' drawings.
            raggio_punto = 1
            FrmImpostazioni.RadioButton7.Checked = True
            FrmImpostazioni.CheckBoxRendering.Checked = False
            ProgressBar1.Visible = False

            If ControllaTestoVuoto Then
                MsgBox("Ci sono punti della regione R in cui la divergenza non è definita", MsgBoxStyle.Information)
            End If
            MsgBox("Punti tracciati: " + (FrmGraficoDispersione.DataGridView1.RowCount - 1).ToString, MsgBoxStyle.Information)

        End If
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Returns ∂f/∂x + ∂g/∂y at (x0, y0) by central differences with h = 0.0000001 (written with a
    ''' decimal comma), formatted to at most six decimals. It returns an empty string when the
    ''' parser fails, and shows messages only in point mode. Example: f = x^2, g = y at (1, 2) gives
    ''' ((1.0000001)^2 - (0.9999999)^2)/0.0000002 = 2 and dg/dy = 1, so the result is "3".
    ''' </summary>
    Public Function div(f_str As String, g_str As String, x0_str As String, y0_str As String) As String
        Dim g_x As String
        g_x = g_str
        ' x is fixed first, so the y substitutions below vary only the second variable.
        g_x = Replace(g_x, "x", ("(" & x0_str & ")"))

        ' gx1 and gx2 are g at y0 + h and y0 - h. Their difference over 2h approximates ∂g/∂y.
        Dim gx1 = Replace(g_x, "y", ("(" & y0_str & "+0,0000001)"))
        Dim gx2 = Replace(g_x, "y", ("(" & y0_str & "-0,0000001)"))
        Dim gx1_meno_gx2 = "(" & gx1 & "-(" & gx2 & "))/0,0000002"
        gx1_meno_gx2 = Parser.valuta(gx1_meno_gx2, "1")
        If Errore_Parser > 0 Then
            If RadioButton1.Checked = True Then
                MsgBox("La funzione g(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
                MsgParser()
                TextBox_g.Focus()
            End If
            Return ""
        End If
        Dim gy = CDbl(gx1_meno_gx2)

        Dim f_x As String
        f_x = f_str
        ' Mirrors the g step: y is fixed at y0, and x is shifted by ±h to approximate ∂f/∂x.
        f_x = Replace(f_x, "y", ("(" & y0_str & ")"))

        Dim fy1 = Replace(f_x, "x", ("(" & x0_str & "+0,0000001)"))
        Dim fy2 = Replace(f_x, "x", ("(" & x0_str & "-0,0000001)"))
        Dim fy1_meno_fy2 = "(" & fy1 & "-(" & fy2 & "))/0,0000002"
        fy1_meno_fy2 = Parser.valuta(fy1_meno_fy2, "1")
        If Errore_Parser > 0 Then
            If RadioButton1.Checked = True Then
                MsgBox("La funzione f(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
                MsgParser()
                TextBox_f.Focus()
            End If
            Return ""
        End If
        ' Both partials are summed before formatting, so rounding happens only once.
        Return Format(CDbl(fy1_meno_fy2) + gy, "0.######")
    End Function
    ''' <summary>
    ''' Point mode enables only the point group. Interval mode enables both groups and relabels the
    ''' point boxes as bounds a and b. The sign modes enable only the region group. Every mode
    ''' switch clears x0 and y0.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            GroupBox3.Enabled = False : GroupBox2.Enabled = True : GroupBox2.Text = "Punto (x₀, y₀)" : TextBox_x0.Text = "" : TextBox_y0.Text = "" : Label5.Text = "x₀ =" : Label4.Text = "y₀ ="
        End If
        If RadioButton5.Checked Then
            GroupBox3.Enabled = True : GroupBox2.Enabled = True : GroupBox2.Text = "Intervallo [a, b]" : TextBox_x0.Text = "" : TextBox_y0.Text = "" : Label5.Text = "a =" : Label4.Text = "b ="
        End If
        If RadioButton2.Checked Or RadioButton4.Checked Then
            TextBox_x0.Text = "" : TextBox_y0.Text = "" : GroupBox3.Enabled = True : GroupBox2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the preprocessor error code into a message; any code other than 1 to 4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri.", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' Clearing continua is the only effect; the running scan reads it at its next column.
    ''' </summary>
    Private Sub FrmDivergenza_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            continua = False
        End If
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Fills the region boxes from the variables x1, x2, y1, y2 visible to this form, not from
    ''' PulsOk_Click's locals.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        'VISUALIZZA LA REGIONE INDIVIDUATA DAGLI ESTREMI (x1, y1), (x2, y2)'
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2
    End Sub

    ''' <summary>
    ''' Checks the four corner boxes like PulsOk_Click, then adds the axis-aligned rectangle they
    ''' span as a QUAD object and as a history entry.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

        'DISEGNA COME QUADRILATERO LA REGIONE dalla corrente coppia (x1, y1), (x2, y2)'
        Dim Dati As String

        Dim x1s As String
        Dim y1s As String
        Dim x2s As String
        Dim y2s As String
        Dim x3s As String
        Dim y3s As String
        Dim x4s As String
        Dim y4s As String

        x1s = TextBox_x1.Text
        If InStr(x1s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1s = preprocessa(x1s)
        If x1s = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1s = valuta(x1s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If


        y1s = TextBox_y1.Text
        If InStr(y1s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1s = preprocessa(y1s)
        If y1s = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1s = valuta(y1s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If

        x2s = TextBox_x2.Text
        If InStr(x2s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2s = preprocessa(x2s)
        If x2s = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2s = valuta(x2s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If

        y2s = TextBox_y2.Text
        If InStr(y2s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2s = preprocessa(y2s)
        If y2s = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2s = valuta(y2s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If

        ' The vertices run (x1,y1), (x2,y1), (x2,y2), (x1,y2). For corners (0,0) and (2,1) that
        ' gives (0;0), (2;0), (2;1), (0;1).
        x3s = x2s
        y3s = y2s
        x4s = x1s
        y4s = y2s

        Dim z As Integer
        If z > 0 Then
            MsgBox("Errore nella definizione della regione R", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        With FrmGrafico
            Dati = "QUADRILATERO DI VERTICI (" & x1s & "; " & y1s & "); (" & x2s & "; " & y1s & "); (" & x3s _
                            & "; " & y3s & "); (" & x4s & "; " & y4s & ")"

            .ListBoxOggetti.Items.Add(Dati)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Each vertex is stored as x;y in its own column, with the second vertex built from x2
            ' and y1.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "QUAD", x1s & ";" & y1s, x2s & ";" _
                                     & y1s, 0, x3s & ";" & y3s, x4s & ";" & y4s, 0, 0)
            cont_grafici = cont_grafici + 1
        End With

        'Aggiunge l'istruzione alla ListBox della Cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(Dati)
        ' num_oggetti counts history entries, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Draws the field stored in f_str and g_str with a fixed step of 1/2, scale 1/4 and normalized
    ''' vectors. It is recorded in both the graph list and the history list.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

        Dim Dati9 As String

        With FrmGrafico
            'Aggiunge l'istruzione alla ListBox
            Dati9 = "CAMPO DI VETTORI (" & f_str & "; " & g_str & "); PASSO=1/2; K=1/4; VETTORI NORM."

            'Aggiunge l'istruzione al DataGrid
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", f_str, g_str, 0, "1/2", "1/4", "NORM")

            .ListBoxOggetti.Items.Add(Dati9)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici = cont_grafici + 1
        End With

        'Aggiunge l'istruzione alla ListBox della Cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(Dati9)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    Private Sub Label7_MouseLeave(sender As Object, e As EventArgs) Handles Label7.MouseLeave
        Label7.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label7_MouseEnter(sender As Object, e As EventArgs) Handles Label7.MouseEnter
        Label7.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        ' The help PDF is expected next to the executable.
        Dim FilePath As String = My.Application.Info.DirectoryPath & "\info_divergenza.pdf"
        ' Any failure to start the file jumps to NoPDF, which shows a single generic message.
        On Error GoTo NoPDF
        System.Diagnostics.Process.Start(FilePath)
        Exit Sub
NoPDF:
        MsgBox("File non accessibile." & vbNewLine & vbNewLine &
                   "Possibili cause:" & vbNewLine &
                   "    - Adobe Reader non installato" & vbNewLine &
                   "    - File non trovato")
    End Sub

    Private Sub Label12_MouseLeave(sender As Object, e As EventArgs) Handles Label12.MouseLeave
        Label12.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label12_MouseEnter(sender As Object, e As EventArgs) Handles Label12.MouseEnter
        Label12.ForeColor = Color.DodgerBlue
    End Sub

End Class
