''' <summary>
''' Computes and plots an escaping set of the planar map (x, y) → (f(x, y), g(x, y)) over a
''' rectangular region R. PulsOk_Click checks both formulas and every numeric field with the shared
''' preprocessa/valuta parser. It then fills the class fields with the bounds, steps, iteration
''' count and threshold, and walks the grid, calling test for each cell. test iterates the map from
''' that cell and records the starting point once it leaves the disc of radius soglia. The points
''' become a DISPERSIONE object in FrmGrafico. Other handlers add R's rectangle as a QUAD object,
''' open a help PDF, or stop the scan on Escape.
''' </summary>
Public Class FrmExcapingSet

    ''' <summary>
    ''' State shared by PulsOk_Click and test: region bounds, grid steps, current column i and row j
    ''' (kept as Double because they multiply dx and dy), and the escape radius soglia.
    ''' </summary>
    Dim xx1, xx2, yy1, yy2, dx, dy, i, j, soglia As Double
    Dim n_celle As Double
    Dim f_str, g_str As String
    Dim n_iteraz As Integer

    ''' <summary>
    ''' contatore_tracciati counts recorded (escaping) starting points and equals the number of rows
    ''' added to the scatter grid since it was cleared; contatore_esaminati counts every single map
    ''' iteration performed.
    ''' </summary>
    Dim contatore_tracciati, contatore_esaminati As Integer
    ''' <summary>
    ''' NonDef is raised by test when the parser fails on some point; continua is cleared by the
    ''' 15000-point limit or by Escape to end the inner scan loop.
    ''' </summary>
    Dim NonDef, continua As Boolean

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim x1, y1, x2, y2, nc, n, d As String

        f_str = TextBox_f.Text
        f_str = Da_minuscolo_a_maiuscolo(f_str)
        '*Controlli della stringa
        Dim S As String = f_str
        ' Trial parse only: each variable becomes "(1)", so the formula can be checked as a pure
        ' numeric expression before it is ever used with real coordinates.
        S = Replace(S, "x", "(" + CStr(1) + ")") 'sostituisce la x con un numero (pari a 1) a titolo di prova
        S = Replace(S, "y", "(" + CStr(1) + ")") 'sostituisce la y con un numero (pari a 1) a titolo di prova

        S = preprocessa(S)
        If S = "" Then 'errore di preprocessore
            MsgPreprocessore() 'visualizza il messaggio di errore appropriato
            TextBox_f.Focus() 'posiziona il focus sulla textbox errata. Questo causa la selezione del contenuto della textbox
            Exit Sub
        End If

        ' Only Errore_Parser is inspected here; the numeric result of the trial evaluation is
        ' discarded.
        valuta(S, 1)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' The formula kept for iteration is the processed f_str, not the trial string S, so x and
        ' y remain available for substitution in test.
        f_str = InseriscePer1(f_str) ' calcolata f_str aggiunge un segno di moltiplicazione ogni volta che c'è una x o una y immediatamente preceduta da )
        '-----------------------------------------

        g_str = TextBox_g.Text
        g_str = Da_minuscolo_a_maiuscolo(g_str)
        '*Controlli della stringa
        S = g_str
        S = Replace(S, "x", "(" + CStr(1) + ")") 'sostituisce la x con un numero (pari a 1) a titolo di prova
        S = Replace(S, "y", "(" + CStr(1) + ")") 'sostituisce la y con un numero (pari a 1) a titolo di prova

        S = preprocessa(S)
        If S = "" Then 'errore di preprocessore
            MsgPreprocessore() 'visualizza il messaggio di errore appropriato
            TextBox_g.Focus() 'posiziona il focus sulla textbox errata. Questo causa la selezione del contenuto della textbox
            Exit Sub
        End If

        valuta(S, 1)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If
        g_str = InseriscePer1(g_str)
        '-----------------------------------------

        '*CONTROLLI SUL PARSER E SULL'INTERO INSERITO
        'Prosegue solo se non ci sono errori

        '***controlli x1 e y1
        x1 = TextBox_x1.Text
        ' The bounds must be constant expressions, so any lowercase x is refused before parsing.
        If InStr(x1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1 = preprocessa(x1)
        If x1 = "" Then 'errore di preprocessore
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        ' valuta returns the evaluated value as text; it replaces the expression so that CDbl
        ' later converts a plain number.
        x1 = valuta(x1, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        '***controlli y1 e y1
        y1 = TextBox_y1.Text
        If InStr(y1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If

        y1 = preprocessa(y1)
        If y1 = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1 = valuta(y1, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        '***
        '***controlli su x2 e y2
        x2 = TextBox_x2.Text
        If InStr(x2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2 = preprocessa(x2)
        If x2 = "" Then 'errore di preprocessore
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2 = valuta(x2, 1)

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        '***
        '***controlli su x2 e y2
        y2 = TextBox_y2.Text
        If InStr(y2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If

        y2 = preprocessa(y2)
        If y2 = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2 = valuta(y2, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        '***
        '***controllo raggio soglia
        d = TextBox_d.Text
        If InStr(d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d = preprocessa(d)
        If d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        d = valuta(d, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        '***
        '***CONTROLLO N CELLE
        nc = TextBox_n_celle.Text
        nc = TextBox_n_celle.Text
        ' The cell count must pass ValidaNumeroInteroPositivo, which also shows its own message,
        ' so only focus is moved here.
        If Not ValidaNumeroInteroPositivo(nc) Then
            TextBox_n_celle.Focus()
            Exit Sub
        End If
        '***

        '***CONTROLLO N (NUMERO ITERAZIONI)
        n = TextBox_n.Text
        If Not ValidaNumeroInteroPositivo(n) Then
            TextBox_n.Focus()
            Exit Sub
        End If
        '***

        '*Tutto il codice sopra contiene i controlli e i parsing
        xx1 = CDbl(x1)
        xx2 = CDbl(x2)
        yy1 = CDbl(y1)
        yy2 = CDbl(y2)
        n_celle = CDbl(nc)
        ' Each axis is cut into n_celle steps and sampled at n_celle + 1 points. Example: x1 = -2,
        ' x2 = 2, n_celle = 4 gives dx = 1 and columns at -2, -1, 0, 1, 2.
        dx = (xx2 - xx1) / n_celle
        dy = (yy2 - yy1) / n_celle
        n_iteraz = CInt(n)
        soglia = CDbl(d)


        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        contatore_tracciati = 0
        contatore_esaminati = 0

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' One progress step per column, matching the n_celle + 1 passes of the outer loop (5 in
        ' the example above).
        ProgressBar1.Maximum = CInt(n_celle + 1)

        PulsOk.Enabled = False
        ' Button and close box stay disabled during the scan, because DoEvents below lets the UI
        ' run while the loop is in progress.
        FrmGraficoDispersione.ControlBox = False

        FrmGraficoDispersione.DataGridView1.Rows.Clear()
        i = 0
        continua = True 'serve a terminare (consente anche di aspettare i click col mouse) nel caso le coordinate superino la soglia
        NonDef = False
        ' The i <= n_celle cap stops the loop when rounding of xx1 + i*dx would drift, or when dx
        ' is 0 (x1 = x2). If x2 < x1, then dx is negative, the first test fails and no column is
        ' scanned. The same holds for y in the inner loop.
        Do While xx1 + i * dx <= xx2 And i <= n_celle
            j = 0
            ' continua ends only the inner loop; after it is cleared the outer loop still runs to
            ' the end, advancing the progress bar without scanning any cell.
            Do While yy1 + j * dy <= yy2 And j <= n_celle And continua
                ' Lets pending events run, including the KeyDown handler that clears continua on
                ' Escape.
                Application.DoEvents()
                ' When the limit is passed, test is still called once more for the current cell
                ' before the inner loop ends.
                If contatore_tracciati > 15000 Then
                    MsgBox("Superato il limite di 15000 punti da tracciare. Ridurre la regione R o ridurre il numero di intervalli. Sarà tracciata solo una parte della regione R.", MsgBoxStyle.Exclamation)
                    ProgressBar1.Visible = False
                    continua = False
                End If
                test() 'Le coordinate su cui iterare sono: xx1+i*dx; yy1+j*dy
                j = j + 1
            Loop
            i = i + 1
            ProgressBar1.Value = ProgressBar1.Value + 1
        Loop

        ' Nothing is added to FrmGrafico when no starting point escaped.
        If contatore_tracciati > 0 Then
            '*Traccia il grafico a dispersione
            FrmGraficoDispersione.RadioButton1.Checked = True

            '***Conserva il contenuto del DataGridView (con i dati da tracciare) in una stringa. Costruisce la stringa da associare al DataGridView
            With FrmGrafico
                Dim dati_mem As String = ""
                ' Joins every recorded point as "x|y;". Two points (-2, 1) and (0.5, 2) give
                ' "-2|1;0.5|2;".
                For riga As Integer = 0 To contatore_tracciati - 1
                    dati_mem = dati_mem + FrmGraficoDispersione.DataGridView1.Item(0, riga).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, riga).Value + ";"
                Next
                '***
                '***Aggiunge descrizione alla ListBoxOggetti e il grafico al DataGridOggetti
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [ESCAPING SET MAPPA (" & f_str & "; " & g_str & ")]; DATI: ...; PUNTI NON COLLEGATI")
                ' The new item's index equals cont_grafici before the increment below, so the
                ' counter must stay in step with the list's item count.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", dati_mem, 0, 1)
                '***
            End With
            '***

            cont_grafici = cont_grafici + 1 'incrementa il contatore dei grafici
            FrmGraficoDispersione.CheckBox1.Checked = True 'disegna direttamente gli assi
            FrmGraficoDispersione.RadioButton1.Checked = False 'modalità collega punti

            raggio_punto = 1
            FrmImpostazioni.RadioButton7.Checked = True

            FrmImpostazioni.CheckBoxRendering.Checked = False

            ProgressBar1.Value = ProgressBar1.Maximum
            Pausa(0.5)
        End If

        ' Reached on every path that got past validation, so the form is re-enabled whether or not
        ' points were found.
        PulsOk.Enabled = True
        FrmGraficoDispersione.ControlBox = True


        ProgressBar1.Visible = False
        MsgBox("Punti tracciati: " & Format(contatore_tracciati, "0.") & vbCrLf & "Totale iterazioni esaminate: " & Format(contatore_esaminati, "0."), MsgBoxStyle.Information, "Escaping set")
        If NonDef = True Then MsgBox("Ci sono punti della regione R in cui la mappa non è definita oppure si è verificato un overflow", MsgBoxStyle.Exclamation, "Parser")
    End Sub

    ''' <summary>
    ''' Iterates the map from the current cell (xx1 + i*dx, yy1 + j*dy) up to n_iteraz + 1 times and
    ''' records the cell if the distance from the origin exceeds soglia at any step. Points that
    ''' never escape are not recorded.
    ''' </summary>
    Sub test()
        Dim x, y As Double
        Dim contatore As Integer
        Dim t, x_b, res As String
        Dim z As Double
        x = xx1 + i * dx
        y = yy1 + j * dy

        For contatore = 1 To n_iteraz + 1 'esegue n_iterazioni +1
            contatore_esaminati = contatore_esaminati + 1
            ' Both substitution strings are built from the old x and y before either is updated,
            ' so f and g see the same previous point (a simultaneous update).
            t = Replace(Replace(f_str, "x", "(" + Format(x, "0.############") + ")"), "y", "(" + Format(y, "0.############") + ")")
            x_b = Replace(Replace(g_str, "x", "(" + Format(x, "0.############") + ")"), "y", "(" + Format(y, "0.############") + ")")
            res = valuta(t, 1) 'calcola nuova x
            ' On a parser error the point is abandoned without being recorded; only NonDef reports
            ' it afterwards.
            If Errore_Parser = 0 Then x = CDbl(res) Else NonDef = True : Exit Sub
            res = valuta(x_b, 1) 'calcola nuova y
            If Errore_Parser = 0 Then y = CDbl(res) Else NonDef = True : Exit Sub
            '****
            z = Math.Sqrt((x ^ 2) + (y ^ 2))

            ' Distance from the origin after this iteration. Example: with soglia = 2, the point
            ' (1.5, 1.5) has z ≈ 2.12 and counts as escaped.
            If z > soglia Then
                contatore_tracciati = contatore_tracciati + 1
                ' The recorded coordinates are the starting cell, not the escaped iterate, in the
                ' same 12-decimal format used for substitution.
                FrmGraficoDispersione.DataGridView1.Rows.Add(Format(xx1 + i * dx, "0.############"), Format(yy1 + j * dy, "0.############"))
                Exit Sub
            End If
        Next

    End Sub
    ''' <summary>
    ''' Turns the preprocessor's error code 1 to 4 into a message; any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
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


    ''' <summary>
    ''' Label13, Label14 and Label16 act as links: hovering turns them DodgerBlue and leaving
    ''' restores DarkBlue.
    ''' </summary>
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click
        ' Writes the values x1, x2, y1, y2 visible at class scope into the four region boxes; the
        ' locals of the other handlers are not used here.
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2
    End Sub

    ''' <summary>
    ''' Checks the four bounds in the same way as PulsOk_Click and adds R's outline to FrmGrafico
    ''' and to the history list as a QUAD object.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click
        Dim x1, y1, x2, y2 As String
        Dim ax1, ax2, ay1, ay2, bx1, by1, bx2, by2 As String
        x1 = TextBox_x1.Text
        If InStr(x1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1 = preprocessa(x1)
        If x1 = "" Then 'errore di preprocessore
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1 = valuta(x1, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        '***

        '***controlli y1 e y1
        y1 = TextBox_y1.Text
        If InStr(y1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1 = preprocessa(y1)
        If y1 = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1 = valuta(y1, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        '***

        '***controlli su x2 e y2
        x2 = TextBox_x2.Text
        If InStr(x2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2 = preprocessa(x2)
        If x2 = "" Then 'errore di preprocessore
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2 = valuta(x2, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        '***
        '***controlli su x2 e y2
        y2 = TextBox_y2.Text
        If InStr(y2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2 = preprocessa(y2)
        If y2 = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2 = valuta(y2, 1)
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        '***
        ax1 = x1 : ay1 = y1
        ' Corners are taken in order around the rectangle: (x1; y1), (x2; y1), (x2; y2), (x1; y2).
        ' With x from 0 to 2 and y from 0 to 1 this gives (0;0), (2;0), (2;1), (0;1).
        ax2 = x2 : ay2 = y1
        bx1 = x2 : by1 = y2
        bx2 = x1 : by2 = y2

        Dim descrizione As String
        With FrmGrafico
            descrizione = "QUADRILATERO " & "DI VERTICI (" & ax1 & "; " & ay1 & "); " & "(" & ax2 & "; " & ay2 & "); " & "(" & bx1 & "; " & by1 & "); " & "(" & bx2 & "; " & by2 & ")"
            .ListBoxOggetti.Items.Add(descrizione)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "QUAD", ax1 & ";" & ay1, ax2 & ";" & ay2, 0, bx1 & ";" & by1, bx2 & ";" & by2, 0, 0)
        End With
        cont_grafici += 1

        With FrmCronologia
            .ListBoxCronologia.Items.Add(descrizione)
            .num_oggetti += 1
            ' Selects the entry just added, assuming num_oggetti counts the items in
            ' ListBoxCronologia.
            .ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        End With
    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub FrmExcapingSet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Stops only the current inner loop of a running scan (see the Do While that tests
            ' continua); it has no effect when no scan is running.
            continua = False
        End If
    End Sub

    Private Sub Label16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.Click
        Dim percorsoApp As String = My.Application.Info.DirectoryPath
        On Error GoTo Errore

        ' The path is wrapped in quotes so that an application folder containing spaces still
        ' resolves; any failure to start the file jumps to Errore.
        Process.Start("""" & percorsoApp & "\Info_FJuliaSet_EscSet.pdf" & """")

        Exit Sub

Errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf & "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato", vbOKOnly)
        Exit Sub
    End Sub

    Private Sub Label16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.MouseLeave
        Label16.ForeColor = Color.DarkBlue
    End Sub
    Private Sub Label16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label16.MouseEnter
        Label16.ForeColor = Color.DodgerBlue
    End Sub

End Class
