''' <summary>
''' Scans a rectangular grid of starting points, iterates a user-defined two-dimensional map (x, y)
''' -&gt; (f(x, y), g(x, y)) from each one, and plots as a scatter graph the starting points whose
''' orbit ends within a chosen distance of the origin. PulsOk_Click validates every input through
''' Parser and fills the shared fields with the region, step sizes and limits. It then walks the
''' grid and calls test once per cell; test reads the current cell from the fields i and j and
''' appends kept points to FrmGraficoDispersione.DataGridView1. After the scan those rows are packed
''' into one string and registered as an object on FrmGrafico. Esc or a 15000-point limit clears
''' continua to stop the scan early, and the Label handlers fill in the region, draw its outline or
''' open a help document.
''' </summary>
Public Class FrmFilledJulia

    ''' <summary>
    ''' State shared between PulsOk_Click and test: the region bounds, the grid steps, the current
    ''' grid indices i and j, the escape threshold and the number of intervals per side. i and j are
    ''' Doubles so that xx1 + i * dx needs no conversion.
    ''' </summary>
    Dim xx1, xx2, yy1, yy2, dx, dy, i, j, soglia, n_celle As Double
    Dim f_str, g_str As String
    ''' <summary>
    ''' n_iteraz is the iteration count typed by the user. The two counters are reset on each run
    ''' and reported at its end: plotted points, and map iterations performed across all cells.
    ''' </summary>
    Dim n_iteraz, contatore_tracciati, contatore_esaminati As Integer
    ''' <summary>
    ''' test sets NonDef when any evaluation fails, and it is never cleared inside test, so one
    ''' failing cell is enough to trigger the final warning. continua is cleared by Esc or by the
    ''' point limit.
    ''' </summary>
    Dim NonDef, continua As Boolean

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim x1_str, y1_str, x2_str, y2_str, d_str, n_str, n_celle_str, temp_x As String

        f_str = TextBox_f.Text
        f_str = Parser.Da_minuscolo_a_maiuscolo(f_str)
        ' Each expression is first test-evaluated with x and y both replaced by (1), so syntax
        ' errors are caught once here instead of inside the grid loop; the value returned by
        ' valuta is discarded and only the error flag matters.
        temp_x = f_str
        temp_x = Replace(temp_x, "x", "(1)")
        temp_x = Replace(temp_x, "y", "(1)")
        temp_x = Parser.preprocessa(temp_x)
        If temp_x = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        Parser.valuta(temp_x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' f_str is stored only after the trial evaluation succeeds; test later substitutes the
        ' actual coordinates into this stored form.
        f_str = Parser.InseriscePer1(f_str)

        g_str = TextBox_g.Text
        g_str = Parser.Da_minuscolo_a_maiuscolo(g_str)
        temp_x = g_str
        temp_x = Replace(temp_x, "x", "(1)")
        temp_x = Replace(temp_x, "y", "(1)")
        temp_x = Parser.preprocessa(temp_x)
        If temp_x = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If
        Parser.valuta(temp_x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If

        g_str = Parser.InseriscePer1(g_str)

        x1_str = TextBox_x1.Text
        ' Bounds and threshold must be plain values. Any lowercase x is rejected before
        ' evaluation, and the string returned by valuta is what CDbl later converts.
        If InStr(x1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.preprocessa(x1_str)
        If x1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.valuta(x1_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        y1_str = Parser.preprocessa(y1_str)
        If y1_str = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1_str = Parser.valuta(y1_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        x2_str = Parser.preprocessa(x2_str)
        If x2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2_str = Parser.valuta(x2_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        y2_str = Parser.preprocessa(y2_str)
        If y2_str = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2_str = Parser.valuta(y2_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If

        d_str = TextBox_d.Text
        If InStr(d_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d_str = Parser.preprocessa(d_str)
        If d_str = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        d_str = Parser.valuta(d_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If


        n_celle_str = TextBox_n_celle.Text
        ' n_celle and n are validated by utilità but are not passed through Parser, so they cannot
        ' be expressions.
        If Not utilità.ValidaNumeroInteroPositivo(n_celle_str) Then
            TextBox_n_celle.Focus()
            Exit Sub
        End If

        n_str = TextBox_n.Text
        If Not utilità.ValidaNumeroInteroPositivo(n_str) Then
            TextBox_n.Focus()
            Exit Sub
        End If

        xx1 = CDbl(x1_str)
        xx2 = CDbl(x2_str)
        yy1 = CDbl(y1_str)
        yy2 = CDbl(y2_str)
        n_celle = CDbl(n_celle_str)
        ' Step per interval. Example: xx1 = -2, xx2 = 2, n_celle = 100 gives dx = 0.04 and indices
        ' 0..100, i.e. 101 columns, which is why the progress bar maximum is n_celle + 1.
        dx = (xx2 - xx1) / n_celle
        dy = (yy2 - yy1) / n_celle

        n_iteraz = CInt(n_str)
        soglia = CDbl(d_str)

        ' Resets counters and UI for a new run; the OK button stays disabled until the scan ends
        ' so the shared fields are not overwritten mid-scan.
        Cursor.Current = Cursors.WaitCursor

        contatore_tracciati = 0
        contatore_esaminati = 0
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = CInt(n_celle + 1)
        PulsOk.Enabled = False

        FrmGraficoDispersione.ControlBox = False
        ' Clearing the scatter grid matters because after the scan its row indices
        ' 0..contatore_tracciati-1 are read back as exactly this run's points.
        FrmGraficoDispersione.DataGridView1.Rows.Clear()

        i = 0
        continua = True
        NonDef = False

        ' Both the coordinate test and the index bound limit the scan. If x2 < x1 the step is
        ' negative and the coordinate test fails at once, so no cell is examined. If rounding
        ' pushes xx1 + n_celle * dx just above xx2, the last column is skipped.
        Do While xx1 + i * dx <= xx2 And i <= n_celle
            j = 0
            ' Only the inner loop checks continua, so after a stop the outer loop still runs
            ' through the remaining columns doing no work, which advances the progress bar to the
            ' end.
            Do While yy1 + j * dy <= yy2 And j <= n_celle And continua
                ' DoEvents lets the form process key presses during the scan, so the KeyDown
                ' handler can clear continua.
                Application.DoEvents()
                ' The limit is checked before test, so the cell being visited when the limit is
                ' passed is still tested. Because continua then ends the inner loop and blocks it
                ' for every later column, the message appears once.
                If contatore_tracciati > 15000 Then
                    MsgBox("Superato il limite di 15000 punti da tracciare." + _
                           " Ridurre la regione R o ridurre il numero di intervalli." + _
                           " Sarà tracciata solo una parte della regione R.", MsgBoxStyle.Exclamation)
                    ProgressBar1.Visible = False
                    continua = False
                End If
                test()
                j += 1
            Loop
            i += 1
            ProgressBar1.Value += 1
        Loop

        ' Nothing is registered on FrmGrafico when no point was kept, but the summary below is
        ' shown either way.
        If contatore_tracciati > 0 Then
            FrmGraficoDispersione.RadioButton1.Checked = True
            With FrmGrafico
                Dim dati As String = ""
                ' Packs every kept point as "x|y;" from the grid's first two columns. Example:
                ' points (0.1, 0.2) and (0.3, 0.4) give "0.1|0.2;0.3|0.4;".
                For r As Integer = 0 To contatore_tracciati - 1
                    dati = dati + FrmGraficoDispersione.DataGridView1.Item(0, r).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, r).Value + ";"
                Next
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [FILLED JULIA SET MAPPA (" + f_str + "; " + g_str + ")]; DATI: ...; PUNTI NON COLLEGATI")
                ' The selection uses cont_grafici before it is incremented, so it selects the new
                ' item only while cont_grafici equals the list's item count before the Add.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", dati, 0, 1)
            End With
            cont_grafici += 1
            FrmGraficoDispersione.CheckBox1.Checked = True
            FrmGraficoDispersione.RadioButton1.Checked = False

            raggio_punto = 1
            FrmImpostazioni.RadioButton7.Checked = True

            FrmImpostazioni.CheckBoxRendering.Checked = False

            ' Fills the bar and pauses briefly so the finished state is visible before the bar is
            ' hidden.
            ProgressBar1.Value = ProgressBar1.Maximum
            Pausa(0.5)

        End If

        PulsOk.Enabled = True
        FrmGraficoDispersione.ControlBox = True
        ProgressBar1.Visible = False
        MsgBox("Punti tracciati: " + Format(contatore_tracciati, "0.") + vbCrLf + "Totale iterazioni esaminate: " + Format(contatore_esaminati, "0."), MsgBoxStyle.Information, "Escaping set")

        If NonDef = True Then
            MsgBox("Ci sono punti della regione R" + _
                   " in cui la mappa non è definita" + _
                   " oppure si è verificato un overflow", MsgBoxStyle.Exclamation, "Parser")
        End If

    End Sub

    ''' <summary>
    ''' Tests the cell at (xx1 + i * dx, yy1 + j * dy) using the shared fields, so it must only be
    ''' called from the scan loop after those fields are set. It applies the map n_iteraz + 1 times
    ''' and keeps the starting point if the final point lies strictly inside the circle of radius
    ''' soglia.
    ''' </summary>
    Sub test()
        Dim x, y As Double
        x = xx1 + i * dx
        y = yy1 + j * dy
        Dim ris As String
        Dim LeX As String
        Dim LeY As String
        Dim k As Integer

        ' Example: n = 10 gives 11 applications of the map, and contatore_esaminati grows by 11
        ' for a cell that never fails.
        For k = 1 To n_iteraz + 1
            contatore_esaminati += 1
            ' Both new expressions are built from the same old x and y before either is updated,
            ' so each step is simultaneous: the new x does not feed into g within the same step.
            ' Parentheses keep negative values intact, e.g. x = -0.5 turns x*x into (-0.5)*(-0.5);
            ' values are written with at most 12 decimals.
            LeX = Replace(Replace(f_str, "x", "(" + Format(x, "0.############") + ")"), "y", "(" + Format(y, "0.############") + ")")
            LeY = Replace(Replace(g_str, "x", "(" + Format(x, "0.############") + ")"), "y", "(" + Format(y, "0.############") + ")")
            ris = Parser.valuta(LeX, "1")
            ' On an evaluation error, for example an undefined value or overflow as the orbit
            ' grows, the cell is abandoned without plotting and NonDef is set for the final
            ' warning.
            If Parser.Errore_Parser = 0 Then x = CDbl(ris) Else NonDef = True : Exit Sub
            ris = Parser.valuta(LeY, "1")
            If Parser.Errore_Parser = 0 Then y = CDbl(ris) Else NonDef = True : Exit Sub
        Next

        ' Example: soglia = 2 and final point (1.2, 1.5) give sqrt(1.44 + 2.25) ≈ 1.92 < 2, so the
        ' starting cell, not the final point, is added.
        If Math.Sqrt(x ^ 2 + y ^ 2) < soglia Then
            contatore_tracciati += 1
            FrmGraficoDispersione.DataGridView1.Rows.Add(Format(xx1 + i * dx, "0.############"), Format(yy1 + j * dy, "0.############"))
        End If


    End Sub

    ''' <summary>
    ''' Turns Parser.Errore_Preprocessore into a message for codes 1 to 4; any other code shows
    ''' nothing, and the caller still refocuses its box and exits.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)

            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)

            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click
        ' Fills the four region boxes from x1, x2, y1 and y2; no validation happens until OK or
        ' Label14 is used.
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2
    End Sub

    ''' <summary>
    ''' Validates the region bounds exactly as PulsOk_Click does, then registers the region's
    ''' outline on FrmGrafico and in the FrmCronologia history.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click
        Dim x1_str, y1_str, x2_str, y2_str As String

        x1_str = TextBox_x1.Text
        If InStr(x1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.preprocessa(x1_str)
        If x1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.valuta(x1_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        y1_str = Parser.preprocessa(y1_str)
        If y1_str = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1_str = Parser.valuta(y1_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        x2_str = Parser.preprocessa(x2_str)
        If x2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2_str = Parser.valuta(x2_str, "1")
        If Parser.Errore_Parser > 0 Then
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
        y2_str = Parser.preprocessa(y2_str)
        If y2_str = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2_str = Parser.valuta(y2_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        ' Corners go round the rectangle in order: (x1, y1), (x2, y1), (x2, y2), (x1, y2), so the
        ' second vertex reuses y1 and the fourth reuses x1.
        Dim Vertice1x As String = x1_str
        Dim Vertice1y As String = y1_str
        Dim Vertice2x As String = x2_str
        Dim Vertice2y As String = y1_str
        Dim Vertice3x As String = x2_str
        Dim Vertice3y As String = y2_str
        Dim Vertice4x As String = x1_str
        Dim Vertice4y As String = y2_str

        Dim testo As String
        With FrmGrafico
            testo = "QUADRILATERO DI VERTICI (" + Vertice1x + "; " + Vertice1y + "); (" + Vertice2x + "; " + Vertice2y + "); (" + Vertice3x + "; " + Vertice3y + "); (" + Vertice4x + "; " + Vertice4y + ")"
            .ListBoxOggetti.Items.Add(testo)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "QUAD", Vertice1x + ";" + Vertice1y, Vertice2x + ";" + Vertice2y, 0, Vertice3x + ";" + Vertice3y, Vertice4x + ";" + Vertice4y, 0, 0)
        End With
        cont_grafici += 1
        'cronologia:
        FrmCronologia.ListBoxCronologia.Items.Add(testo)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub FrmFilledJulia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Clearing continua stops the scan after the current inner iteration; points already found
        ' are still registered and summarized.
        If e.KeyCode = Keys.Escape Then
            continua = False
        End If
    End Sub

    Private Sub Label16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.Click

        Dim dirEsecutabile As String = My.Application.Info.DirectoryPath

        ' Any failure from Process.Start, such as a missing file or no program registered for PDF,
        ' jumps to the message below instead of raising.
        On Error GoTo Err_Gestione
        Process.Start(dirEsecutabile & "\Info_FJuliaSet_EscSet.pdf")
        Exit Sub

Err_Gestione:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Label16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.MouseLeave
        Label16.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.MouseEnter
        Label16.ForeColor = Color.DodgerBlue
    End Sub

End Class
