''' <summary>
''' Validates the curve and form fields into private fields, integrates numerically, and posts
''' curve, point, vector and field objects to FrmGrafico and FrmCronologia.
''' </summary>
Public Class FrmIntegraleFormaDiff
    '''Variabili private per la gestione dei campi input
    Dim a_str As String  'x minore
    ''' <summary>
    ''' controllo rewrites a_str to yt_str and controllo1 rewrites Axy and Bxy on every call; the
    ''' handlers read these fields only after a True return.
    ''' </summary>
    Dim b_str As String  'x maggiore
    Dim xt_str As String  '=x(t)
    Dim yt_str As String  '=y(t)
    Dim Axy As String  'A(x,y)
    Dim Bxy As String  'B(x,y)

    ''' <summary> 
    ''' Calcola l'integrale della forma differenziale lungo la curva
    ''' </summary> 
    ''' <remarks></remarks>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        ' On success a_str and b_str hold evaluated numbers for CDbl below, and xt_str and yt_str
        ' hold the curve with t already renamed to x.
        If Not controllo() Then
            Exit Sub
        End If
        ' Cleared first so that a run aborted by ErrParser leaves the box empty instead of showing
        ' an earlier result.
        TextBoxIntegrale.Text = ""
        Dim a As Double = CDbl(a_str)
        Dim b As Double = CDbl(b_str)
        ' Because t is already renamed to x, the second argument of valuta below supplies the
        ' value of t.
        Dim xt_conv As String = xt_str  ''conversioni per il parser
        Dim yt_conv As String = yt_str
        If Not controllo1() Then
            Exit Sub
        End If

        ' Each subinterval costs 8 parser calls, so one run makes 80,000 or 320,000 evaluations.
        Dim n As Integer   ''''numero intervallini
        If CheckBox1.Checked Then
            n = 40000  'più accuratezza
        Else
            n = 10000
        End If

        ' Maximum equals the n increments made in the loop, so the bar ends exactly full.
        With ProgressBar1
            .Maximum = n
            .Value = 0
            .Visible = True
        End With

        'Disabilita i comandi
        PulsOk.Enabled = False
        ' DoEvents in the loop would otherwise let a second click re-enter this handler, or let
        ' Label9 and Label11 call controllo1 and rewrite Axy and Bxy mid-run.
        Label5.Enabled = False
        Label6.Enabled = False
        Label10.Enabled = False
        Label9.Enabled = False
        Label11.Enabled = False
        CheckBox1.Enabled = False

        'Calcolo dell'integrale con la formula del punto medio
        Dim ampiezza As Double = (b - a) / n
        ' ampiezza = (b - a) / n; for a=0, b=1, n=10000 it is 0.0001. With a = b it is 0 and the
        ' result is 0.
        Dim tj, tjg, tjm, xj, yj, xjg, yjg, xjm, yjm, dx, dy, valA, valB, dz, integrale As Double

        Dim temp_str As String  ''''temporaneo
        Dim formato_str As String  ''''''formato stringa della formattazione finale
        integrale = 0
        ' Midpoint rule for the integral of A dx + B dy: dx and dy are exact differences of the
        ' curve between the subinterval ends, while A and B are sampled at γ(tjm).
        For i As Integer = 0 To n - 1
            'estremi del sottointervallo
            tj = a + i * ampiezza
            ' Each endpoint is computed from i instead of by adding ampiezza repeatedly, so
            ' rounding does not accumulate. The last tjg is a + n·ampiezza, which lands on b up to
            ' rounding.
            tjg = a + (i + 1) * ampiezza
            tjm = (tj + tjg) / 2  'tjm è il punto medio del sottointervallo

            ' The format never uses exponent notation, and values smaller than about 5e-15 in
            ' magnitude become "0". The parentheses keep a negative t grouped.
            temp_str = Parser.valuta(xt_conv, "(" & Format(tj, "0.##############") & ")")
            ' ErrParser re-enables the controls itself. On True the handler must leave at once,
            ' and the result box stays empty.
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            ' The parser returns text; this assignment converts it to Double implicitly.
            xj = temp_str

            temp_str = Parser.valuta(yt_conv, "(" & Format(tj, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            yj = temp_str

            temp_str = Parser.valuta(xt_conv, "(" & Format(tjg, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            xjg = temp_str

            temp_str = Parser.valuta(yt_conv, "(" & Format(tjg, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            yjg = temp_str

            temp_str = Parser.valuta(xt_conv, "(" & Format(tjm, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            xjm = temp_str

            temp_str = Parser.valuta(yt_conv, "(" & Format(tjm, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            yjm = temp_str

            dx = xjg - xj
            dy = yjg - yj

            'Calcola A(xjm,yjm) B(xjm,yjm)
            temp_str = Replace(Axy, "x", "(" & Format(xjm, "0.##############") & ")")
            ' x is replaced before y. The inserted number text holds only digits, sign and
            ' separator, so this second Replace touches only the form's own y.
            temp_str = Replace(temp_str, "y", "(" & Format(yjm, "0.##############") & ")")
            ' No variable is left in the text, so "1" has nothing to bind.
            temp_str = Parser.valuta(temp_str, "1")
            If ErrParser(TextBoxA, "A( x(t), y(t) )") Then Exit Sub
            valA = temp_str

            temp_str = Replace(Bxy, "x", "(" & Format(xjm, "0.##############") & ")")
            temp_str = Replace(temp_str, "y", "(" & Format(yjm, "0.##############") & ")")
            temp_str = Parser.valuta(temp_str, "1")
            If ErrParser(TextBoxB, "B( x(t), y(t) )") Then Exit Sub
            valB = temp_str

            ' For example, A=2, B=-1, dx=0.001 and dy=0.002 give dz=0.
            dz = dx * valA + dy * valB
            integrale = integrale + dz
            'Avanza la progress bar
            With ProgressBar1
                .Value += 1
            End With

            ' Repaints the bar and keeps the window responsive. The disabled controls are what
            ' stop a second run from starting meanwhile.
            Application.DoEvents()
        Next i

        'formattazione stringa finale
        If CheckBox1.Checked Then
            ' Fewer decimals are shown as the magnitude grows. 123.456 shows as "123.46" in
            ' accurate mode and "123.5" otherwise; 0.123456 shows as "0.12346" and "0.12".
            Select Case Math.Abs(integrale)
                Case Is > 99
                    formato_str = "0.##"
                Case Is > 10
                    formato_str = "0.####"
                Case Else
                    formato_str = "0.#####"
            End Select
        Else
            Select Case Math.Abs(integrale)
                Case Is > 10
                    formato_str = "0.#"
                Case Else
                    formato_str = "0.##"
            End Select

        End If

        TextBoxIntegrale.Text = Format(integrale, formato_str)

        'Abilita i comandi
        ProgressBar1.Visible = False
        ' Mirrors the re-enable sequence in ErrParser; keep the two lists in step.
        PulsOk.Enabled = True
        Label5.Enabled = True
        Label6.Enabled = True
        Label10.Enabled = True
        Label9.Enabled = True
        Label11.Enabled = True
        CheckBox1.Enabled = True

        PulsOk.Focus()

        Exit Sub

    End Sub


    ''' <summary>
    ''' Traccia la curva in RxR di equazioni parametriche x=x(t) e y=y(t) con t nell'intervallo [a, b]
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Only the curve is needed here; the form fields are not checked.
        If Not controllo() Then
            Exit Sub
        End If
        Dim XT, YT As String
        'Preprocessa gli estremi a e b trasformandoli in una stringa normalizzata SEMPLIFICATA (per il grafico)
        Dim TextParamtetroA As String = Parser.preprocessa(TextBox_a.Text)
        Dim TextParamtetroB As String = Parser.preprocessa(TextBox_b.Text)

        'Acquisisce le espressioni di x(t) e y(t) dalle caselle di testo e le preprocessa trasformandole in stringhe normalizzate SEMPLIFICATE (per il grafico)
        XT = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)
        ' controllo rejects any x in x(t), so every x here stands for t, and the reverse Replace
        ' turns it back.
        XT = Replace(XT, "t", "x")
        XT = Parser.preprocessa(XT)
        XT = Replace(XT, "x", "t")

        YT = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        YT = Replace(YT, "t", "x")
        YT = Parser.preprocessa(YT)
        YT = Replace(YT, "x", "t")

        Dim stringa As String
        ' The new item lands at index cont_grafici, so cont_grafici must equal the ListBoxOggetti
        ' item count before Add; it is incremented only afterwards. For CURVA, columns 8 and 9
        ' take x(t) and y(t), and columns 11 and 12 take the bounds a and b.
        With FrmGrafico
            'Crea la stringa dell'oggetto da inserire nalla listbox della storia del grafico
            stringa = "CURVA DI EQUAZIONI x(t)=" & XT & "; y(t)=" & YT & " CON " & TextParamtetroA & " ≤ t ≤ " & TextParamtetroB
            ' Aggiunge l'oggetto alla fine della lista di oggetti disegnati da listbox che è anche una collection interna + rende la listbox visibile
            .ListBoxOggetti.Items.Add(stringa)
            'Seleziona l'oggetto nella collection
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            'Aggiunge la riga alla datagridview delle proprietà che hanno queste colonne:
            '<0=Colore, 1=LarghezzaLinea, 2=Riempimento, 3=OpacitàRiempimento, 4=PuntoAncoradellIcona, 5=Congelato, 6=Invisibile, 
            '7=Tipo, 8=x, 9=y, 10=z, 11=,x(t),12=y(t)>''(colonne in base di dati reale add row)
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", XT, YT, 0, TextParamtetroA, TextParamtetroB)
        End With
        'Aggiorna il contatore dei grafici 
        MotoreGrafico.cont_grafici += 1

        'Aggiorna la listbox della Cronologia e il contatore degli oggetti
        FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        ' num_oggetti counts the ListBoxCronologia items, so after the increment it is the last
        ' index plus one.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1  'Indici base zero

        'Disattiva la continuità dinamica totale
        FrmImpostazioni.CheckBoxContinuità.Checked = False

        FrmGrafico.Focus()
    End Sub
    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds the velocity vector along the curve. The derivative is a forward difference, and the
    ''' vector is drawn normalised, so only its direction counts.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        If Not controllo() Then
            Exit Sub
        End If
        Dim XT, YT, derX, derY As String
        Dim temp_str, Frz_str As String
        Dim xy_str, yt_loc, xyder_str, yder_str As String
        Dim K_str As String
        Dim stringa As String

        ''' Acquisisce gli estremi e li converte in stringhe pre-processate 
        ' Inglobando le parentesi e rimuovendo gli eventuali spazi tra i fattori e trasformando il "per" in "*"
        Dim a As String = Parser.preprocessa(TextBox_a.Text)
        Dim a_val As String = Parser.valuta(a, "1")
        Dim b As String = Parser.preprocessa(TextBox_b.Text)
        Dim b_val As String = Parser.valuta(b, "1")
        If Not utilità.CreaParametro_t(a_val, b_val, a, b) Then
            Exit Sub
        End If

        XT = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)
        YT = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)

        'Derivata X'(t)
        temp_str = Replace(XT, "t", "(t+0.0001)")
        ' (x(t+h) - x(t)) / h with h = 0.0001. For x(t)=t^2 this gives 2t + 0.0001. The
        ' parentheses turn t^2 into (t+0.0001)^2 and not t+0.0001^2.
        Frz_str = "-(" & XT & ")"
        derX = "(" & temp_str & Frz_str & ")/0.0001"

        'Derivata Y'(t)
        temp_str = Replace(YT, "t", "(t+0.0001)")
        Frz_str = "-(" & YT & ")"
        derY = "(" & temp_str & Frz_str & ")/0.0001"

        'Crea la stringa dell'oggetto da inserire nalla listbox della storia del grafico: per il grafico
        xy_str = Parser.preprocessa(XT)  'dovrebbe già esserlo
        yt_loc = Parser.preprocessa(YT)
        xyder_str = Parser.preprocessa(derX)
        yder_str = Parser.preprocessa(derY)
        K_str = "1"
        'Imposta la checkbox normalizzato 
        FrmVettore.CheckBox1.Checked = True
        With FrmGrafico
            stringa = "VETTORE (" & xyder_str & "; " & yder_str & ") APPLICATO IN (" & xy_str & "; " & yt_loc & "); NORM.; K=" & K_str
            ' Column 13 carries the normalisation flag and K. Label9 writes NONORM in the same
            ' column.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", xy_str, yt_loc, 0, xyder_str, yder_str, "NORM; K=" & K_str)
            .ListBoxOggetti.Items.Add(stringa)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With

        'Aggiorna il contatore dei grafici 
        MotoreGrafico.cont_grafici += 1
        'Aggiorna la listbox della Cronologia e il contatore degli oggetti
        FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1  'Indici base zero
        FrmGrafico.Focus()
    End Sub
    Private Sub Label6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        ' Both checks are required, since A and B are composed with x(t) and y(t).
        If Not controllo() OrElse Not controllo1() Then
            Exit Sub
        End If
        Dim stringa As String
        ''' Acquisisce gli estremi e li converte in stringhe pre-processate 
        ' Inglobando le parentesi e rimuovendo gli eventuali spazi tra i fattori e trasformando il "per" in "*"
        Dim a As String = Parser.preprocessa(TextBox_a.Text)
        Dim a_val As String = Parser.valuta(a, "1")
        Dim b As String = Parser.preprocessa(TextBox_b.Text)
        Dim b_val As String = Parser.valuta(b, "1")
        If Not utilità.CreaParametro_t(a_val, b_val, a, b) Then
            Exit Sub
        End If

        Dim XT, YT As String
        XT = TextBox1.Text
        YT = TextBox2.Text
        XT = Parser.preprocessa(XT)
        YT = Parser.preprocessa(YT)
        Dim AXY_str, BXY_str, K_str As String
        ' A(x(t), y(t)) is built as text. The parentheses keep each coordinate grouped, so x^2
        ' with x(t)=t-1 becomes (t-1)^2.
        AXY_str = Replace(Replace(Axy, "x", "(" & XT & ")"), "y", "(" & YT & ")")
        BXY_str = Replace(Replace(Bxy, "x", "(" & XT & ")"), "y", "(" & YT & ")")
        K_str = "1"

        'Imposta la checkbox normalizzato
        FrmVettore.CheckBox1.Checked = True

        'Crea la stringa dell'oggetto da inserire nalla listbox della storia del grafico
        With FrmGrafico
            stringa = "VETTORE (" & AXY_str & "; " & BXY_str & ") APPLICATO IN (" & XT & "; " & YT & "); NON NORM.; K=" & K_str
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", XT, YT, 0, AXY_str, BXY_str, "NONORM; K=" & K_str)
            .ListBoxOggetti.Items.Add(stringa)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With
        'Aggiorna il contatore dei grafici 
        MotoreGrafico.cont_grafici += 1
        'Aggiorna la listbox della Cronologia e il contatore degli oggetti
        FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1  'Indici base zero
        FrmGrafico.Focus()
    End Sub
    Private Sub Label9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        If Not controllo() Then
            Exit Sub
        End If
        ' Adds a point whose coordinates are expressions in t. Column 5 is 1 here and 0 in the
        ' other rows this form adds.
        Dim a As String = Parser.preprocessa(TextBox_a.Text)
        Dim a_val As String = Parser.valuta(a, "1")
        Dim b As String = Parser.preprocessa(TextBox_b.Text)
        Dim b_val As String = Parser.valuta(b, "1")
        If Not utilità.CreaParametro_t(a_val, b_val, a, b) Then
            Exit Sub
        End If
        Dim xy_str, yt_str As String
        xy_str = TextBox1.Text
        yt_str = TextBox2.Text
        xy_str = Parser.preprocessa(xy_str)
        yt_str = Parser.preprocessa(yt_str)
        MotoreGrafico.ControllaPuntoForzato()
        'Crea la stringa dell'oggetto da inserire nalla listbox della storia del grafico
        Dim stringa As String = "PUNTO (" & xy_str & "; " & yt_str & ")"

        ' Aggiunge l'oggetto alla fine della lista di oggetti disegnati da listbox che è anche una collection interna + rende la listbox visibile
        FrmGrafico.ListBoxOggetti.Items.Add(stringa)
        'Seleziona l'oggetto nella collection
        FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici

        ' Aggiunge la riga alla datagridview delle proprietà che ha queste colonne:
        '<0=Colore, 1=LarghezzaLinea, 2=Riempimento, 3=OpacitàRiempimento, 4=PuntoAncoradellIcona, 5=Congelato, 6=Invisibile, 
        '7=Tipo, 8=x, 9=y, 10=z, 11=,x(t),12=y(t)>''(colonne in base di dati reale add row)
        FrmGrafico.DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", xy_str, yt_str, 0)
        MotoreGrafico.cont_grafici += 1

        'Aggiorna la listbox della Cronologia e il contatore degli oggetti
        FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1  'Indici base zero

        FrmGrafico.Focus()
    End Sub
    Private Sub Label10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        ' Only the form is needed, because the field is drawn over the plane independently of the
        ' curve.
        If Not controllo1() Then
            Exit Sub
        End If
        Dim stringa As String
        'Converte il testo in stringhe varX e varKatex
        Dim varX_str As String = TextBoxA.Text
        varX_str = Parser.Da_minuscolo_a_maiuscolo(varX_str)
        ' This is the same normalisation controllo1 applies to Axy and Bxy.
        varX_str = Parser.InseriscePer1(varX_str)
        Dim varKatex As String = TextBoxB.Text
        varKatex = Parser.Da_minuscolo_a_maiuscolo(varKatex)
        varKatex = Parser.InseriscePer1(varKatex)
        With FrmGrafico
            'Crea la stringa dell'oggetto da inserire nalla listbox della storia del grafico
            stringa = "CAMPO DI VETTORI (" & varX_str & "; " & varKatex & "); PASSO=1/2; K=1/4; VETTORI NORM."
            ' Aggiunge la riga alla datagridview delle proprietà che ha queste colonne:
            '<0=Colore, 1=LarghezzaLinea, 2=Riempimento, 3=OpacitàRiempimento, 4=PuntoAncoradellIcona, 5=Congelato, 6=Invisibile, 
            '7=Tipo, 8=x, 9=y, 10=z, 11=,x(t),12=y(t)>''(colonne in base di dati reale add row)

            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", varX_str, varKatex, 0, "1/2", "1/4", "NORM")

            .ListBoxOggetti.Items.Add(stringa)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With

        'Aggiorna il contatore dei grafici 
        MotoreGrafico.cont_grafici += 1

        'Aggiorna la listbox della Cronologia e il contatore degli oggetti
        FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1  'Indici base zero

        FrmGrafico.Focus()
    End Sub
    Private Sub Label11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Acquisisce l'help in formato pdf
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        Dim path_str As String = My.Application.Info.DirectoryPath
        'Acquisisce l'Help dal file Info_integrali_forme_diff.pdf nella directory principale dell'applicazione
        On Error GoTo L0
        Process.Start(path_str & "\Info_integrali_forme_diff.pdf")
        Exit Sub
L0:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato", MsgBoxStyle.OkOnly)
        Exit Sub
    End Sub
    Private Sub Label14_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub


    ''' <summary>
    ''' Controlla la validità e la correttezza dei parametri di x e y e del range di a e b
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function controllo() As Boolean
        'Controlla che in a non compaia il simbolo x
        a_str = TextBox_a.Text
        ' x is reserved. t is later renamed to x for the parser, so an x already present would be
        ' indistinguishable from it. In a bound, valuta with "1" would quietly give x the value 1.
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If

        'Preprocessa a
        a_str = Parser.preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Return (False)
        End If

        'Valuta a
        a_str = Parser.valuta(a_str, "1")
        ' a and b must evaluate with no error code at all. x(t) and y(t) below fail only on code
        ' 1.
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If

        'Controlla che in b non compaia il simbolo x
        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return (False)
        End If

        'Preprocessa b
        b_str = Parser.preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Return (False)
        End If

        'Valuta b
        b_str = Parser.valuta(b_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return (False)
        End If
        'Controlla che a sia minore o uguale a b
        If Not (CDbl(a_str) <= CDbl(b_str)) Then
            MsgBox("Deve essere a ≤ b." & vbCrLf & "Se si vuole cambiare l'orientamento " & _
            "della curva, scambiare i valori di a e b e porre nelle espressioni" & _
            " di x(t) e y(t), a+b-t al posto di t", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If

        'controllo x(t)
        xt_str = TextBox1.Text
        If InStr(xt_str, "x") > 0 Then  'Deve esserci la sola variabile t
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return (False)
        End If

        xt_str = Parser.Da_minuscolo_a_maiuscolo(xt_str)
        xt_str = Replace(xt_str, "t", "x")
        xt_str = Parser.preprocessa(xt_str)
        If xt_str = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return (False)
        End If

        'Controlla sintassi comandi x(t)
        Parser.valuta(xt_str, "1")
        ' Only code 1 stops here. Other nonzero codes at the sample value 1 pass, because the
        ' function may be undefined there yet defined on [a, b]. ErrParser catches any nonzero
        ' code during the integration.
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return (False)
        End If

        'controllo y(t)
        yt_str = TextBox2.Text
        If InStr(yt_str, "x") > 0 Then  'Deve esserci la sola variabile t
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return (False)
        End If

        yt_str = Parser.Da_minuscolo_a_maiuscolo(yt_str)
        yt_str = Replace(yt_str, "t", "x")
        yt_str = Parser.preprocessa(yt_str)
        If yt_str = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return (False)
        End If

        'Controlla sintassi comandi y(t)
        Parser.valuta(yt_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return (False)
        End If

        Return (True)

    End Function


    ''' <summary>
    ''' Controlla la definizione delle espressioni della forma differenziale A(x,y)*dx + B(x,y)*dy
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function controllo1() As Boolean
        'Controlla che A(x,y) sia definita
        Axy = TextBoxA.Text
        ' An empty field is rejected here, before preprocessa sees it.
        If Axy = "" Then
            MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Return (False)
        End If
        Axy = Parser.Da_minuscolo_a_maiuscolo(Axy)
        Axy = Parser.InseriscePer1(Axy)
        Dim A_str As String = Axy
        'Campionamento della definizione di A(x,y) nel punto (1, 1)
        A_str = Replace(A_str, "x", "(1)")
        A_str = Replace(A_str, "y", "(1)")
        A_str = Parser.preprocessa(A_str)
        If A_str = "" Then
            MsgPreprocessore()
            TextBoxA.Focus()
            Return (False)
        End If

        'Controlla sintassi comandi A(x,y) valutata in (1,1)
        Parser.valuta(A_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Return (False)
        End If

        'Controlla che B(x,y) sia definita
        Bxy = TextBoxB.Text
        If Bxy = "" Then
            MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            TextBoxB.Focus()
            Return (False)
        End If
        Bxy = Parser.Da_minuscolo_a_maiuscolo(Bxy)
        Bxy = Parser.InseriscePer1(Bxy)
        A_str = Bxy
        'Campionamento della definizione di B(x,y) nel punto (1, 1)
        A_str = Replace(A_str, "x", "(1)")
        A_str = Replace(A_str, "y", "(1)")
        A_str = Parser.preprocessa(A_str)
        If A_str = "" Then
            MsgPreprocessore()
            TextBoxB.Focus()
            Return (False)
        End If

        'Controlla sintassi comandi B(x,y) valutata in (1,1)
        Parser.valuta(A_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxB.Focus()
            Return (False)
        End If

        Return (True)

    End Function

    ''' <summary>
    ''' Controlla e intercetta gli errori durante l'esecuzione con conseguente terminazione controllata e uscita. A differenza dei
    ''' controlli iniziali qui si fa riferimento a range (x,y) che non sono presumibilmente separati dal range [a,b] o lo sono
    ''' solo in parte
    ''' </summary>
    ''' <param name="tbox"></param>
    ''' <param name="funz"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ErrParser(ByVal tbox As TextBox, ByVal funz As String) As Boolean
        'Controlla che tutta la funzione sia calcolabile in [a, b]
        If Parser.Errore_Parser > 0 Then
            ' Reads the error left by the most recent valuta call, so it must be called right
            ' after each one. On True it re-enables the controls, and the caller must exit.
            MsgBox("Nell'intervallo impostato sono presenti punti in cui la funzione " & funz & " non è definita. " & _
            "Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            tbox.Focus()
            'Sequenza di uscita dalla funzione con abilitazione dei comandi
            ProgressBar1.Visible = False
            PulsOk.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            Label10.Enabled = True
            Label9.Enabled = True
            Label11.Enabled = True
            CheckBox1.Enabled = True
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Wraps message boxes containing descriptions of error codes 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MsgPreprocessore()
        ' Codes outside 1 to 4 show no message, though the callers still return False.
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
                Exit Sub
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
                Exit Sub
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                Exit Sub
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                Exit Sub
        End Select
    End Sub

End Class
