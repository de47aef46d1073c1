''' <summary>
''' Estimates the basin of attraction of an equilibrium point of the planar system x' = f(x, y), y'
''' = g(x, y) and passes the result to the main graph form as a scatter plot. The OK handler checks
''' every input with preprocessa and valuta, which report failures through the shared
''' Errore_Preprocessore and Errore_Parser flags. It then lays a grid over the rectangle [x1, x2] ×
''' [y1, y2] and integrates from each grid node with classical fourth-order Runge-Kutta. Nodes whose
''' path comes within radius r of (x*, y*) before moving farther than d are collected in
''' FrmGraficoDispersione's grid, joined into one string and added to FrmGrafico's object list, with
''' cont_grafici as the shared index counter. The field continua, cleared by the Escape handler or
''' by the 15000-point cap, ends the scan early.
''' </summary>
Public Class FrmBacinoAttrazioneEdo

    ''' <summary>
    ''' Gate for the grid scan: set True just before the scan, checked by the inner While, and set
    ''' False either by Escape in the KeyDown handler or when the point cap is reached.
    ''' </summary>
    Private continua As Boolean

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim i As Integer
        ' Most values stay strings because expressions are built by text substitution and valuta
        ' returns its result as text.
        Dim s, tests, final_f, final_g, s6, s7, pippo, X1, Y1, P1, Y_fisso, X_fisso, x2, Y2, testo_d2, par_x, q1, q2, nx, ny As String
        ' k1 and kk1 are reused: first as the f and g slopes of each Runge-Kutta stage, then as
        ' the new coordinates before rounding.
        Dim d1, d3, celle, nxfisso, nyfisso, x_fisso1, y_fisso1, pas, a1, a2, b3, c3, Soglia1, Soglia2, x_fisso2, y_fisso2, x_corr, y_corr, k1, kk1, dx1, dy1, dx2, dy2, dx3, dy3, dx4, dy4, nxf, nxg As Double
        Dim n, k, disc, Sorvegliante As Integer

        s = TextBox_f.Text
        ' The uppercase copy s is the one later turned into final_f. The copy s6 is only a syntax
        ' probe.
        s = Da_minuscolo_a_maiuscolo(s)
        s6 = s

        '------------------------------------------- controlli di errore relativi alla funzione a (x,y) ------------------------------

        '                                'Controllo errori
        s6 = Replace(s6, "x", "(1)")
        s6 = Replace(s6, "y", "(1)")
        s6 = preprocessa(s6)

        If s6 = "" Then
            Msg1Preprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If


        s6 = valuta(s6, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If


        ' final_f is the template that x and y get substituted into at every Runge-Kutta stage.
        final_f = InseriscePer1(s)

        '------------------------------------------- controlli di errore relativi alla funzione b (x,y) ------------------------------


        s = TextBox_g.Text
        ' Same check sequence for g as for f. Its result, final_g, is the second template.
        s = Da_minuscolo_a_maiuscolo(s)
        s6 = s

        '                                'Controllo errori
        s6 = Replace(s6, "x", "(1)")
        s6 = Replace(s6, "y", "(1)")
        s6 = preprocessa(s6)

        If s6 = "" Then
            Msg1Preprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If


        s6 = valuta(s6, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If


        final_g = InseriscePer1(s)

        '------------------------------------------- controlli di errore relativi al punto di equilibrio -------------------------------

        X_fisso = Me.TextBox_x_fisso.Text
        ' The equilibrium coordinates must be constant expressions, so a lowercase x is refused
        ' before preprocessing.
        If InStr(X_fisso, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x)", MsgBoxStyle.Exclamation)
            TextBox_x_fisso.Focus()
            Exit Sub
        End If

        X_fisso = preprocessa(X_fisso)

        If X_fisso = "" Then
            Msg1Preprocessore()
            Me.TextBox_x_fisso.Focus()
            Exit Sub
        End If

        s6 = X_fisso
        ' Only the Errore_Parser flag matters here. The value is discarded and evaluated again
        ' when x_fisso1 is set.
        valuta(s6, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi o errore nei dati (parser)", MsgBoxStyle.Exclamation)
            MsgParser()
            TextBox_x_fisso.Focus()
            Exit Sub
        End If


        Y_fisso = Me.TextBox_y_fisso.Text
        If InStr(Y_fisso, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x)", MsgBoxStyle.Exclamation)
            TextBox_y_fisso.Focus()
            Exit Sub
        End If

        Y_fisso = preprocessa(Y_fisso)

        If Y_fisso = "" Then
            Msg1Preprocessore()
            TextBox_y_fisso.Focus()
            Exit Sub
        End If

        s6 = Y_fisso
        valuta(s6, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi o errore nei dati (parser)", MsgBoxStyle.Exclamation)
            MsgParser()
            TextBox_y_fisso.Focus()
            Exit Sub
        End If

        'legge il raggio r dell'intorno soglia
        P1 = Me.TextBox_d1.Text

        '----------------------------------------------- controlli di errore relativi ai coefficienti r e h ------------------------------------

        If Not ValidaNumeroDecimale(P1) Then
            ' When validation fails, only the focus moves. The nested Else blocks then skip the
            ' rest of the handler, so no Exit Sub is needed.
            Me.TextBox_d1.Focus()
        Else

            'legge il passo
            pippo = Me.TextBoxPasso.Text

            If InStr(pippo, "x") > 0 Then
                MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                TextBoxPasso.Focus()
                Exit Sub
            End If

            pippo = preprocessa(pippo)
            If pippo = "" Then
                Msg1Preprocessore()
                Me.TextBoxPasso.Focus()
                Exit Sub
            End If
            ' pippo now holds the evaluated step size h as text. It becomes pas just before the
            ' scan.
            pippo = valuta(pippo, "1")

            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                MsgParser()
                Me.TextBoxPasso.Focus()
                Exit Sub
            End If

            'legge il numero massimo di passi
            tests = Me.TextBox_n.Text

            '--------------------------------------------------------------- controlli di errore relativi al numero di passi --------------------------------

            If Not ValidaNumeroInteroPositivo(tests) Then
                Me.TextBox_n.Focus()
            Else

                'legge il delta d, distanza dal punto fisso
                testo_d2 = Me.TextBox_d2.Text

                ' The escape distance d must pass the positive-integer check, whereas r only has
                ' to be a valid decimal.
                If Not ValidaNumeroInteroPositivo(testo_d2) Then
                    TextBox_d2.Focus()

                Else

                    '---------------------------------------------- LETTURA DATI relativi alla regione focalizzata(campo visibile) --------------------------------------------


                    X1 = TextBox_x1.Text

                    ' The four bounds of the region R go through the same sequence: refuse x,
                    ' preprocess, evaluate, and on failure show the parser message and focus the
                    ' box.
                    If InStr(X1, "x") > 0 Then
                        MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                        Me.TextBox_x1.Focus()
                        Exit Sub
                    End If

                    X1 = preprocessa(X1)

                    If X1 = "" Then
                        Msg1Preprocessore()
                        Me.TextBox_x1.Focus()
                        Exit Sub
                    End If

                    X1 = valuta(X1, "1")

                    If Errore_Parser > 0 Then
                        MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                        MsgParser()
                        TextBox_x1.Focus()
                        Exit Sub
                    End If


                    Y1 = TextBox_y1.Text

                    If InStr(Y1, "x") > 0 Then
                        MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                        Me.TextBox_y1.Focus()
                        Exit Sub
                    End If

                    Y1 = preprocessa(Y1)

                    If Y1 = "" Then
                        Msg1Preprocessore()
                        Me.TextBox_y1.Focus()
                        Exit Sub
                    End If


                    Y1 = valuta(Y1, "1")

                    If Errore_Parser > 0 Then
                        MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                        MsgParser()
                        TextBox_y1.Focus()
                        Exit Sub
                    End If


                    x2 = TextBox_x2.Text

                    If InStr(x2, "x") > 0 Then
                        MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                        Me.TextBox_x2.Focus()
                        Exit Sub
                    End If

                    x2 = preprocessa(x2)

                    If x2 = "" Then
                        Msg1Preprocessore()
                        Me.TextBox_x2.Focus()
                        Exit Sub
                    End If


                    x2 = valuta(x2, "1")

                    If Errore_Parser > 0 Then
                        MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                        MsgParser()
                        TextBox_x2.Focus()
                        Exit Sub
                    End If


                    Y2 = TextBox_y2.Text

                    If InStr(Y2, "x") > 0 Then
                        MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                        Me.TextBox_y2.Focus()
                        Exit Sub
                    End If

                    Y2 = preprocessa(Y2)

                    If Y2 = "" Then
                        Msg1Preprocessore()
                        Me.TextBox_y2.Focus()
                        Exit Sub
                    End If


                    Y2 = valuta(Y2, "1")

                    If Errore_Parser > 0 Then
                        MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                        MsgParser()
                        TextBox_y2.Focus()
                        Exit Sub
                    End If

                    '-------------------------------- controlli di errore relativi al numero di intervalli in cui viene divisa
                    ' l'intera regione visualizzata

                    par_x = TextBox_n_celle.Text

                    ' The number of intervals per axis must be a positive integer. It sets both
                    ' grid spacings.
                    If Not ValidaNumeroInteroPositivo(par_x) Then
                        TextBox_n_celle.Focus()

                    Else

                        'valuta il sistema nel punto (x*, y*)

                        q1 = Replace(final_f, "x", "(" & X_fisso & ")")
                        q1 = Replace(q1, "y", "(" & Y_fisso & ")")

                        q2 = Replace(final_g, "x", "(" & X_fisso & ")")
                        q2 = Replace(q2, "y", "(" & Y_fisso & ")")


                        q1 = valuta(q1, "1")
                        If Errore_Parser > 0 Then
                            MsgBox("La funzione f(x, y) non è definita in (x*, y*)", MsgBoxStyle.Exclamation)
                            MsgParser()
                            Exit Sub
                        End If

                        q2 = valuta(q2, "1")
                        If Errore_Parser > 0 Then
                            MsgBox("La funzione g(x, y) non è definita in (x*, y*)", MsgBoxStyle.Exclamation)
                            MsgParser()
                            Exit Sub
                        End If


                        ' Rounding to four decimals sets the tolerance for the equilibrium test.
                        ' For example, 0.00003 formats as "0" and is accepted, while 0.0001
                        ' formats as "0.0001" and triggers the warning.
                        q1 = Format(CDbl(q1), "0.####")
                        q2 = Format(CDbl(q2), "0.####")

                        ' The warning does not stop the run. The integration proceeds from any
                        ' (x*, y*).
                        If q1 <> "0" OrElse q2 <> "0" Then
                            MsgBox("Il punto (x*, y*) non sembra essere un punto di equilibrio. Comunque si procede all'elaborazione.", MsgBoxStyle.Exclamation)
                        End If


                        a1 = valuta(X1, "1")
                        a2 = valuta(x2, "1")
                        b3 = valuta(Y1, "1")
                        c3 = valuta(Y2, "1")


                        ' The region must be non-empty on both axes. Otherwise the spacings would
                        ' be zero or negative and the grid loops would misbehave.
                        If a1 >= a2 Then
                            MsgBox("Deve essere x1 < x2", MsgBoxStyle.Exclamation)
                            TextBox_x1.Focus()
                            Exit Sub
                        End If

                        If b3 >= c3 Then
                            MsgBox("Deve essere y1 < y2", MsgBoxStyle.Exclamation)
                            TextBox_y1.Focus()
                            Exit Sub
                        End If


                        ' celle is converted to Double so that the spacings use floating division.
                        ' For example, x1 = -2, x2 = 2 and 4 intervals give d1 = 1 and columns at
                        ' -2, -1, 0, 1, 2.
                        celle = CDbl(par_x)
                        n = CInt(tests)
                        x_fisso1 = CDbl(valuta(X_fisso, "1"))
                        y_fisso1 = CDbl(valuta(Y_fisso, "1"))
                        Soglia1 = CDbl(P1)
                        Soglia2 = CDbl(testo_d2)

                        d1 = (a2 - a1) / celle
                        d3 = (c3 - b3) / celle

                        pas = valuta(pippo, "1")


                        ' Every early Exit Sub comes before this point. The button and control box
                        ' disabled below are therefore always restored after the scan.
                        Cursor.Current = Cursors.WaitCursor

                        disc = 0
                        Sorvegliante = 0
                        ProgressBar1.Visible = True
                        ProgressBar1.Value = 0
                        ' One progress tick per column. The grid has celle + 1 columns because
                        ' both ends of the interval are included.
                        ProgressBar1.Maximum = CInt(celle + 1)
                        Me.PulsOk.Enabled = False
                        FrmGraficoDispersione.ControlBox = False
                        ' The scatter grid is cleared so that its row count always equals disc.
                        ' The string build after the scan relies on this.
                        FrmGraficoDispersione.DataGridView1.Rows.Clear()

                        nxfisso = 0
                        continua = True

                        Dim Test_Parser As Boolean = False

                        ' The outer loop ignores continua. After a stop, the remaining columns
                        ' only advance the progress bar, because the inner loop no longer runs.
                        While (a1 + nxfisso * d1 <= a2)

                            nyfisso = 0

                            While (b3 + nyfisso * d3 <= c3 And continua)

                                ' DoEvents lets the Escape key press and progress bar repaints be
                                ' processed during this long synchronous loop.
                                Application.DoEvents()

                                'se si superano 15000 punti da visualizzare si interrompe il calcolo
                                'per evitare un sovraccarico
                                If disc > 15000 Then
                                    MsgBox("Superato il limite di 15000 punti da tracciare. Ridurre la regione R o ridurre il numero di intervalli", MsgBoxStyle.Exclamation)
                                    ProgressBar1.Visible = False
                                    continua = False
                                End If


                                ' Grid coordinates are computed from the indices, not by repeated
                                ' addition, so rounding error does not build up across a row.
                                x_fisso2 = a1 + nxfisso * d1
                                y_fisso2 = b3 + nyfisso * d3

                                x_corr = x_fisso2
                                y_corr = y_fisso2

                                'applica il metodo di Runge-Kutta classico per passare dal punto (x_corr, y_corr)
                                'al successivo, per al più n passi
                                'ad ogni passo controlla la distanza della curva integrale dal punto fisso
                                For k = 1 To n
                                    ' Sorvegliante counts every Runge-Kutta step started over all
                                    ' nodes. This is the "total examined" figure in the final
                                    ' message.
                                    Sorvegliante = Sorvegliante + 1
                                    ' Stage 1: f and g at the current point, formatted to 12
                                    ' decimals and parsed again by valuta. A parser failure marks
                                    ' Test_Parser and abandons only this node.
                                    s = Replace(final_f, "x", "(" & Format(x_corr, "0.############") & ")")
                                    s = Replace(s, "y", "(" & Format(y_corr, "0.############") & ")")
                                    s = valuta(s, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    k1 = CDbl(s)


                                    tests = Replace(final_g, "x", "(" & Format(x_corr, "0.############") & ")")
                                    tests = Replace(tests, "y", "(" & Format(y_corr, "0.############") & ")")
                                    tests = valuta(tests, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    kk1 = CDbl(tests)

                                    dx1 = pas * k1
                                    dy1 = pas * kk1

                                    ' Stage 2 evaluates at the midpoint x + dx1/2, y + dy1/2.
                                    ' Stage 3 uses dx2/2, and stage 4 uses the full dx3.
                                    nx = Format(x_corr + dx1 / 2, "0.############")
                                    ny = Format(y_corr + dy1 / 2, "0.############")

                                    s = Replace(final_f, "x", "(" & nx & ")")
                                    s = Replace(s, "y", "(" & ny & ")")
                                    s = valuta(s, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    k1 = CDbl(s)

                                    tests = Replace(final_g, "x", "(" & nx & ")")
                                    tests = Replace(tests, "y", "(" & ny & ")")
                                    tests = valuta(tests, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    kk1 = CDbl(tests)


                                    dx2 = pas * k1
                                    dy2 = pas * kk1


                                    nx = Format(x_corr + dx2 / 2, "0.##############")
                                    ny = Format(y_corr + dy2 / 2, "0.##############")

                                    s = Replace(final_f, "x", "(" & nx & ")")
                                    s = Replace(s, "y", "(" & ny & ")")
                                    s = valuta(s, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    k1 = CDbl(s)


                                    tests = Replace(final_g, "x", "(" & nx & ")")
                                    tests = Replace(tests, "y", "(" & ny & ")")
                                    tests = valuta(tests, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    kk1 = CDbl(tests)


                                    dx3 = pas * k1
                                    dy3 = pas * kk1

                                    nx = Format(x_corr + dx3, "0.##############")
                                    ny = Format(y_corr + dy3, "0.##############")

                                    s = Replace(final_f, "x", "(" & nx & ")")
                                    s = Replace(s, "y", "(" & ny & ")")
                                    s = valuta(s, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    k1 = CDbl(s)

                                    tests = Replace(final_g, "x", "(" & nx & ")")
                                    tests = Replace(tests, "y", "(" & ny & ")")
                                    tests = valuta(tests, "1")
                                    If Errore_Parser > 0 Then Test_Parser = True : Exit For
                                    kk1 = CDbl(tests)


                                    dx4 = pas * k1
                                    dy4 = pas * kk1

                                    ' Classical Runge-Kutta weighting. For f = -x, h = 0.1 and x =
                                    ' 1, the stages are -0.1, -0.095, -0.09525 and -0.090475, so
                                    ' the increment is -0.570975 / 6 = -0.0951625.
                                    nxf = 1 / 6 * (dx1 + 2 * dx2 + 2 * dx3 + dx4)
                                    nxg = 1 / 6 * (dy1 + 2 * dy2 + 2 * dy3 + dy4)

                                    ' The distance test uses the point before this step's
                                    ' increment is applied. Moving beyond d abandons the node
                                    ' without plotting it.
                                    If Math.Sqrt((x_fisso1 - x_corr) ^ 2 + (y_fisso1 - y_corr) ^ 2) > Soglia2 Then

                                        ' il punto è a distanza maggiore di d dal punto fisso, interrompe il ciclo k
                                        Exit For

                                    ElseIf Math.Sqrt((x_fisso1 - x_corr) ^ 2 + (y_fisso1 - y_corr) ^ 2) < Soglia1 Then
                                        ' è in prossimità del punto fisso: il punto di partenza viene tracciato

                                        disc = disc + 1
                                        FrmGraficoDispersione.DataGridView1.Rows.Add({Format(x_fisso2, "0.############"), Format(y_fisso2, "0.############")})
                                        Exit For

                                    Else

                                        k1 = x_corr + nxf
                                        kk1 = y_corr + nxg

                                        ' Round-tripping through Format rounds the new point to 14
                                        ' decimals before the next step.
                                        x_corr = CDbl(Format(k1, "0.##############"))
                                        y_corr = CDbl(Format(kk1, "0.##############"))

                                    End If

                                Next


                                ' Each node is independent: x_corr and y_corr are reset from the
                                ' grid at the start of the next pass.
                                nyfisso += 1

                            End While

                            nxfisso += 1

                            ProgressBar1.Value += 1

                        End While

                        ' FrmGrafico is updated only when at least one node was plotted. Otherwise
                        ' only the summary messages appear.
                        If disc > 0 Then

                            FrmGraficoDispersione.RadioButton1.Checked = True


                            With FrmGrafico

                                'trasforma i dati della griglia in una stringa per facilitarne
                                'il trasferimento alla routine che disegna i punti nel grafico bidimensionale
                                s7 = ""
                                ' Builds "x|y;" pairs from the scatter grid, for example
                                ' "0.5|1;0.5|1.25;". Indices 0 to disc - 1 match the rows because
                                ' each disc increment added exactly one row.
                                For i = 0 To disc - 1

                                    s7 = s7 + FrmGraficoDispersione.DataGridView1.Item(0, i).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, i).Value + ";"

                                Next

                                'memorizza il grafico a dispersione tra gli oggetti grafici
                                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [BACINO DI ATTRAZIONE PUNTO EQUILIBRIO (" & X_fisso & "; " & Y_fisso & ") SISTEMA EDO x'= " & final_f & "; y'= " & final_g & "]; DATI: ...; PUNTI NON COLLEGATI")
                                ' Selecting index cont_grafici assumes that the counter equals the
                                ' position of the item just added. It is incremented right after
                                ' this to keep that true.
                                .ListBoxOggetti.SelectedIndex = cont_grafici
                                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", s7, 0, 1)

                            End With

                            ' The flags set on the scatter and settings forms prepare the display
                            ' for plotting unconnected points with point radius 1.
                            cont_grafici += 1
                            FrmGraficoDispersione.CheckBox1.Checked = True
                            FrmGraficoDispersione.RadioButton1.Checked = False
                            raggio_punto = 1
                            FrmImpostazioni.RadioButton7.Checked = True
                            FrmImpostazioni.CheckBoxRendering.Checked = False
                            ProgressBar1.Value = ProgressBar1.Maximum
                            Pausa(0.5)

                        End If

                        ' Restores the controls disabled before the scan, whether or not any point
                        ' was plotted.
                        Me.PulsOk.Enabled = True
                        FrmGraficoDispersione.ControlBox = True


                        ProgressBar1.Visible = False

                        'Visualizza il numero di punti tracciati e il numero totale di punti esaminati
                        'Segnala inoltre se in qualche punto il parser non è riuscito a valutare il sistema
                        MsgBox("Punti tracciati: " & Format(disc, "0.") & vbCrLf & "Totale punti esaminati: " & Format(Sorvegliante, "0."), MsgBoxStyle.Information, "Bacino d'attrazione")
                        ' Test_Parser stays True if the evaluation failed at any stage of any node
                        ' during the whole scan.
                        If Test_Parser Then
                            MsgBox("Ci sono punti della regione R in cui il sistema non è definito oppure si è incontrato un infinito macchina (gestito)", MsgBoxStyle.Exclamation, "Parser")
                        End If

                        FrmGrafico.Focus()

                    End If

                End If

            End If

        End If
    End Sub

    'Il codice che segue fornisce un modo per uscire dal ciclo del metodo di Runge-Kutta,
    'utilizzando il tasto ESC, senza la necessità di aspettare il completamento dell'elaborazione
    Private Sub FrmBacinoAttrazioneEdo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Clearing continua ends the inner grid loop the next time its condition is checked. The
        ' node being integrated still finishes.
        If e.KeyCode = Keys.Escape Then
            continua = False
        End If

    End Sub


    '------------------------------------ Stessa routine normalmente presente in ogni Form (questa volta legata al form in questione)

    Private Sub Msg1Preprocessore()

        ' Maps the code left by the most recent preprocessa call to a message. Codes other than 1
        ' to 4 show nothing.
        Select Case Errore_Preprocessore

            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

        End Select

    End Sub


    '------------------------------------- Routines di gestione legate al mouse nell'area bottoni di bordo ----------------------------------------


    '1) Imposta l'attuale regione di piano visualizzata
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub
    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        ' Copies the x1, x2, y1, y2 values seen from this form into the four region boxes. The
        ' identifiers are case-insensitive, so they refer to those values and not to the text
        ' boxes.
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2

    End Sub

    '2) Traccia la regione rettangolare individuata da x1 <= x <= x2  e  y1 <= y <= y2.
    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub
    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

        Dim X1, Y1, X2, Y2 As String
        Dim s, x1_quad, y1_quad, x2_quad, y2_quad, xa1, ya1, xa2, ya2 As String

        'Legge e controlla i parametri

        X1 = TextBox_x1.Text

        If InStr(X1, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        ' Same validation as in the OK handler, except that no parser detail message is shown and
        ' x1 < x2 is not checked.
        X1 = preprocessa(X1)

        If X1 = "" Then

            Msg1Preprocessore()
            Me.TextBox_x1.Focus()
            Exit Sub
        End If

        X1 = valuta(X1, "1")

        If Errore_Parser > 0 Then

            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub

        End If


        Y1 = TextBox_y1.Text

        If InStr(Y1, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub

        End If

        Y1 = preprocessa(Y1)

        If Y1 = "" Then

            Msg1Preprocessore()
            Me.TextBox_y1.Focus()
            Exit Sub
        End If


        Y1 = valuta(Y1, "1")

        If Errore_Parser > 0 Then

            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If


        x2 = TextBox_x2.Text

        If InStr(x2, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            Me.TextBox_x2.Focus()
            Exit Sub
        End If

        x2 = preprocessa(x2)

        If x2 = "" Then

            Msg1Preprocessore()
            Me.TextBox_x2.Focus()
            Exit Sub
        End If


        x2 = valuta(x2, "1")

        If Errore_Parser > 0 Then

            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub

        End If


        Y2 = TextBox_y2.Text

        If InStr(Y2, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            Me.TextBox_y2.Focus()
            Exit Sub

        End If

        Y2 = preprocessa(Y2)

        If Y2 = "" Then

            Msg1Preprocessore()
            Me.TextBox_y2.Focus()
            Exit Sub
        End If


        Y2 = valuta(Y2, "1")

        If Errore_Parser > 0 Then

            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If


        ' The vertices go (x1, y1), (x2, y1), (x2, y2), (x1, y2), so consecutive pairs are the
        ' rectangle's sides in order around the border.
        x1_quad = X1
        y1_quad = Y1
        x2_quad = X2
        y2_quad = Y1
        xa1 = X2
        ya1 = Y2
        xa2 = X1
        ya2 = Y2

        With FrmGrafico


            'memorizza i vertici della regione, il cui bordo viene poi tracciato
            'nella regione grafica
            s = "QUADRILATERO DI VERTICI " & "(" & x1_quad & "; " & y1_quad & "); " & "(" & x2_quad & "; " & y2_quad & "); " & "(" & xa1 & "; " & ya1 & "); " & "(" & xa2 & "; " & ya2 & ")"

            .ListBoxOggetti.Items.Add(s)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The "QUAD" row stores each vertex as an "x;y" string in the positions the graph form
            ' reads for this object type.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "QUAD", x1_quad & ";" & y1_quad, x2_quad & ";" & y2_quad, 0, xa1 & ";" & ya1, xa2 & ";" & ya2, 0, 0)

        End With

        cont_grafici += 1

        'copia comando in cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1


    End Sub


    '-------------------------------------------------------- Routine di gestione legate al label contenente la Guida-------------------------------------------------------

    'le routine che seguono gestiscono il collegamento ad un file PDF contenente la guida
    'visualizza il file PDF contenente la guida
    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        Dim dp As String
        dp = My.Application.Info.DirectoryPath
        ' Any failure of Process.Start, such as a missing file or no program associated with PDF
        ' files, jumps to ErrManager instead of raising an exception.
        On Error GoTo ErrManager
        Process.Start(dp & "\info_bacino_attrazione_edo.pdf")
        Exit Sub
ErrManager:         ' Se si verifica un errore
        ' Visualizza il messaggio di errore
        MsgBox("File non accessibile." & ControlChars.CrLf + ControlChars.CrLf & "Possibili cause:" & ControlChars.CrLf & "    - Adobe Reader non installato" & ControlChars.CrLf & "    - File non trovato")
        ' Both paths leave through Exit Sub, so the error handler never runs after a successful
        ' launch.
        Exit Sub
    End Sub

    'ripristina il colore del collegamento quando il mouse lascia la label
    Private Sub Label18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.MouseLeave
        Label18.ForeColor = Color.DarkBlue
    End Sub

    'evidenzia il collegamento quando il mouse passa sopra la label
    Private Sub Label18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.MouseEnter
        Label18.ForeColor = Color.DodgerBlue
    End Sub

End Class
