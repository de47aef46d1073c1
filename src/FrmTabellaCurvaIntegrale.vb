''' <summary>
''' Tabulates an approximate solution of a system of two differential equations, x'(t) = first text
''' box and y'(t) = second text box, using the classical fourth-order Runge–Kutta scheme, and fills
''' DataGridView1 with one row of t, x(t), y(t) per step. PulsOk_Click validates every input through
''' the shared Parser module, reading its Errore_Preprocessore and Errore_Parser fields after each
''' call. It then substitutes parameter values from FrmDefFunz.DataGridParametri and iterates,
''' handing every intermediate number back to the parser as text. The finished table can be saved as
''' column pairs, copied one cell at a time, or used to place points, t labels and velocity vectors
''' on FrmGrafico, whose object list and object grid are kept aligned through the shared
''' cont_grafici counter.
''' </summary>
Public Class FrmTabellaCurvaIntegrale


    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Caps the left panel at 208 pixels: any drag that leaves it wider snaps it back to
        ' exactly 208, while narrower positions are kept.
        If SplitContainer1.SplitterDistance > 208 Then SplitContainer1.SplitterDistance = 208
    End Sub

    ''' <summary>
    ''' Runs in three phases: validate each input with test values, substitute the working parameter
    ''' values, then iterate. Any validation failure shows a message, focuses the offending box and
    ''' leaves the table empty, because the grid is cleared first.
    ''' </summary>
    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        ' The two right-hand sides; they keep their x, y and t letters until each Runge–Kutta
        ' stage substitutes numbers into a fresh copy.
        Dim stringaf1, stringaf2 As String   ' stringa funzione
        ' Initial x, initial y and initial t; esph is reused during the loop as the current t,
        ' held as text.
        Dim espx0, espy0, esph As String  ' stringa prima coordinata iniziale, seconda coordinata iniziale e istante iniziale
        Dim stringapassoh, stringanpassi As String ' valore del passo (stringa) e del numero di passi (stringa) forniti dall'utente
        Dim espressione As String
        Dim Comp_espn As Integer
        Dim valoreh, valorex0, valorey0 As String
        ' Stage coordinates passed to the parser as formatted strings, so every stage value is
        ' rounded to 12 or 14 decimals before it is evaluated.
        Dim valorex, valorey, valoret As String  ' valori di x(t), y(t) e t nei punti intermedi
        Dim app1, app2 As String  ' Variabili temporanee
        ' k1..k4 are the four Runge–Kutta increments for each equation, already multiplied by the
        ' step; xn1 and yn1 are their weighted averages.
        Dim k1xn, k2xn, k3xn, k4xn, xn1, k1yn, k2yn, k3yn, k4yn, yn1 As Double  ' Numeri decimali
        Dim formato As String
        Dim numerocifre As Integer
        Dim tnuovo, xnuovo, ynuovo, valorepasso As Double
        Dim i As Integer

        ' Lettura dati (equazione differenziale (in forma f(t, x(t), y(t)) = A(t, x(t), y(t)) e passi) e preprocessore
        ' -------------------------------------------------------------------------------------------------------------

        DataGridView1.Rows.Clear()  ' Cancello la tabella

        ' prima funzione; A aperta
        stringaf1 = TextBox_a.Text
        ' Only the original text is kept in stringaf1; the substituted copy built below in
        ' espressione serves solely as a syntax test and is discarded.
        stringaf1 = Parser.Da_minuscolo_a_maiuscolo(stringaf1)  ' Rende maiuscole eventuali lettere minuscole
        ' ---- preprocessore prima equazione: A aperta (sostituendo parametri con valori numerici)
        espressione = stringaf1
        ' Every x, y and t becomes "(1)" so the expression can be evaluated once as a plain
        ' number, e.g. "2x+t" becomes "2(1)+(1)".
        espressione = Replace(espressione, "x", "(" & "1" & ")")
        espressione = Replace(espressione, "y", "(" & "1" & ")")
        espressione = Replace(espressione, "t", "(" & "1" & ")")

        ' An empty result from preprocessa means rejection; MsgPreprocessore then explains the
        ' cause from Parser.Errore_Preprocessore.
        espressione = Parser.preprocessa(espressione)
        ' Each of the five validated inputs follows the same test: the preprocessor, then
        ' parameter substitution with column 1 values, then evaluation, then a check of
        ' Errore_Parser.
        If espressione = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' --- Prima sostituizione formale (eliminazione parametri)
        With FrmDefFunz.DataGridParametri
            ' Parameter names in column 0 are replaced by the column 1 values, wrapped in brackets
            ' so that signs and precedence survive, e.g. a parameter worth -2 becomes "(-2)".
            For i = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With
        ' ----------------------------------------------------------------------------------------------------------
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        Parser.valuta(espressione, "1")
        ' Only code 1 aborts here; other codes the parser may set while evaluating at the test
        ' point 1 do not block the input.
        If (Parser.Errore_Parser = 1) Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' -------------------------------------------------------------------------------------------------------------
        stringaf1 = Parser.InseriscePer2(stringaf1)  ' Inserisce il segno "*" tra n(x+y) e k(w+z) [es. 2(t)3(t)=>2(t)*3(t)]

        ' seconda funzione; A aperta
        stringaf2 = TextBox_b.Text
        ' The second right-hand side goes through the same test steps as the first, and a failure
        ' focuses TextBox_b.
        stringaf2 = Parser.Da_minuscolo_a_maiuscolo(stringaf2)  ' Rende maiuscole eventuali lettere minuscole
        ' ---- preprocessore seconda equazione: A aperta (sostituendo parametri con valori numerici)
        espressione = stringaf2
        espressione = Replace(espressione, "x", "(" & "1" & ")")
        espressione = Replace(espressione, "y", "(" & "1" & ")")
        espressione = Replace(espressione, "t", "(" & "1" & ")")

        espressione = Parser.preprocessa(espressione)
        If espressione = "" Then
            Call MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        ' --- Prima sostituizione formale (eliminazione parametri)
        With FrmDefFunz.DataGridParametri
            ' Same column 1 substitution as for the first equation.
            For i = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With
        ' ----------------------------------------------------------------------------------------------------------
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        Parser.valuta(espressione, "1")
        ' As before, only a syntax error (code 1) stops the run.
        If (Parser.Errore_Parser = 1) Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        ' -------------------------------------------------------------------------------------------------------------
        stringaf2 = Parser.InseriscePer2(stringaf2)  ' Inserisce il segno "*" tra n(x+y) e k(w+z) [es. (x+y)3(w+z)=>(x+y)*3(w+z)]

        ' ---------------------------
        ' ISTANTE INIZIALE t0

        esph = TextBox_t0.Text
        ' verifica se c'è la lettera x
        If InStr(esph, "x") > 0 Then
            ' The initial instant must not contain x; letting it in would make the constant depend
            ' on a variable.
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            ' Returning focus to the offending box lets the user correct it directly; the same
            ' pattern is used for every input.
            TextBox_t0.Focus()
            Exit Sub
        End If
        ' ----- preprocessore coordinata iniziale (sostituendo parametri con valori numerici)
        esph = Parser.preprocessa(esph)
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If esph = "" Then
            ' MsgPreprocessore is the message set for inputs that may contain parameters.
            MsgPreprocessore()
            TextBox_t0.Focus()
            Exit Sub
        End If
        ' --- Prima sostituizione formale (eliminazione parametri)
        espressione = esph
        ' Column 1 values are used only for this test evaluation.
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With
        ' ----------------------------------------------------------------------------------------------------------
        Parser.valuta(espressione, "1")
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If (Parser.Errore_Parser = 1) Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_t0.Focus()
            Exit Sub
        End If
        '-----------------------------------

        ' PRIMA COORDINATA PUNTO INIZIALE

        espx0 = TextBox_c.Text
        ' verifica se c'è la lettera x
        If InStr(espx0, "x") > 0 Then
            ' Same letter check as for t0; the initial x coordinate must be a constant expression.
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        ' ----- preprocessore coordinata iniziale (sostituendo parametri con valori numerici)
        espx0 = Parser.preprocessa(espx0)
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If espx0 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        ' --- Prima sostituizione formale (eliminazione parametri)
        espressione = espx0
        ' Test substitution on a copy again, with column 1 values.
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With
        ' ----------------------------------------------------------------------------------------------------------
        Parser.valuta(espressione, "1")
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If (Parser.Errore_Parser = 1) Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        ' --------------------------------------------------------------------------------------------------------------

        ' SECONDA COORDINATA PUNTO INIZIALE

        espy0 = TextBox_d.Text
        ' verifica se c'è la lettera x
        If InStr(espy0, "x") > 0 Then
            ' Same letter check for the initial y coordinate.
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        ' ----- preprocessore coordinata iniziale (sostituendo parametri con valori numerici)
        espy0 = Parser.preprocessa(espy0)
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If espy0 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        ' --- Prima sostituizione formale (eliminazione parametri)
        espressione = espy0
        ' Column 1 values for the test evaluation, on the copy in espressione.
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With
        ' ----------------------------------------------------------------------------------------------------------
        Parser.valuta(espressione, "1")
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If (Parser.Errore_Parser = 1) Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        ' --------------------------------------------------------------------------------------------------------------
        ' PASSO
        stringapassoh = TextBox_e.Text
        ' The step is checked for the letter x like the initial values.
        If InStr(stringapassoh, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' preprocessore passo (sostituendo parametri con valori numerici)
        stringapassoh = Parser.preprocessa(stringapassoh)
        ' demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If stringapassoh = "" Then
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        ' From here stringapassoh holds the evaluated number as text, not the expression the user
        ' typed.
        stringapassoh = Parser.valuta(stringapassoh, "1")
        ' ----- demolitore, controllo dati immessi, prevenzione errori di sintassi del supervisore
        If (Parser.Errore_Parser > 0) Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        ' ----- verifica se passo != 0
        If CDbl(stringapassoh) = 0 Then
            MsgBox("Il passo non può essere nullo", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' NUMERO ITERAZIONI
        stringanpassi = TextBox_f.Text
        ' A rejected count returns with focus on the box and no message from this form.
        If (Not utilità.ValidaNumeroInteroPositivo(stringanpassi)) Then
            TextBox_f.Focus()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            ' The combo box gives the number of decimals shown for x and y; for example 3 gives
            ' the format "0.###", which prints 1.5 as "1.5" and 1.23456 as "1.235".
            numerocifre = CInt(ComboBox1.Text)
            formato = "0." & StrDup(numerocifre, "#")
            ' --- Seconda sostituizione formale (eliminazione parametri)
            With FrmDefFunz.DataGridParametri
                ' Second substitution: parameter names become the column 4 values, and this time
                ' the originals are overwritten, because these strings feed the calculation.
                For i = 0 To NumeroParametri - 1
                    stringaf1 = Replace(stringaf1, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                    stringaf2 = Replace(stringaf2, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                    espx0 = Replace(espx0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                    espy0 = Replace(espy0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                    ' t0 is substituted in the same pass, as it also may contain parameters.
                    esph = Replace(esph, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                Next i
            End With
            ' ----------------------------------------------------------------------------------------------------------
            '  Calcolo valori numerici
            ' ------------------------
            valorex0 = Parser.valuta(espx0, "1")
            ' A failure here leaves silently: no message, no table rows, no status text.
            If (Parser.Errore_Parser > 0) Then Exit Sub
            valorey0 = Parser.valuta(espy0, "1")
            If (Parser.Errore_Parser > 0) Then Exit Sub
            ' esph now holds the numeric initial instant as text, and the loop advances it step by
            ' step.
            esph = Parser.valuta(esph, "1")
            If (Parser.Errore_Parser > 0) Then Exit Sub
            valoreh = stringapassoh
            ' Comp_espn steps produce Comp_espn rows in the loop, plus the final row added after
            ' it when no error occurs.
            Comp_espn = CInt(stringanpassi)
            valorepasso = CDbl(valoreh)
            ' calcoli
            ' -------
            For i = 1 To Comp_espn
                ' CALCOLO PENDENZA
                ' 1) k_1 (Prima equazione)
                ' /////////////
                app1 = Replace(stringaf1, "x", "(" & valorex0 & ")")
                app1 = Replace(app1, "y", "(" & valorey0 & ")")
                app1 = Replace(app1, "t", "(" & esph & ")")
                app1 = Parser.valuta(app1, "1")
                ' An evaluation error stops the loop; the rows already added are kept.
                If (Parser.Errore_Parser > 0) Then Exit For
                ' ///////////// 
                ' 1) k_1 (Seconda equazione)
                app2 = Replace(stringaf2, "x", "(" & valorex0 & ")")
                app2 = Replace(app2, "y", "(" & valorey0 & ")")
                app2 = Replace(app2, "t", "(" & esph & ")")
                app2 = Parser.valuta(app2, "1")
                If (Parser.Errore_Parser > 0) Then Exit For
                ' k1 = h·f(t, x, y); the step is multiplied in here, so the later averaging needs
                ' no further factor h.
                k1xn = CDbl(valoreh) * CDbl(app1)
                k1yn = CDbl(valoreh) * CDbl(app2)

                ' Stages 2 and 3 use the midpoint t + h/2; for t = 0 and h = 0.1 that is 0.05.
                valoret = Format(CDbl(esph) + CDbl(valoreh) / 2, "0.##############")
                ' PRIMA COLONNA: prima equazione
                valorex = Format(CDbl(valorex0) + k1xn / 2, "0.############")

                ' SECONDA COLONNA: seconda equazione
                valorey = Format(CDbl(valorey0) + k1yn / 2, "0.############")

                ' 2) k_2 (Prima equazione)
                ' //////////////
                app1 = Replace(stringaf1, "x", "(" & valorex & ")")
                app1 = Replace(app1, "y", "(" & valorey & ")")
                app1 = Replace(app1, "t", "(" & valoret & ")")
                app1 = Parser.valuta(app1, "1")
                If (Parser.Errore_Parser > 0) Then Exit For
                ' 2) k_2 (Seconda equazione)
                app2 = Replace(stringaf2, "x", "(" & valorex & ")")
                app2 = Replace(app2, "y", "(" & valorey & ")")
                app2 = Replace(app2, "t", "(" & valoret & ")")
                app2 = Parser.valuta(app2, "1")
                If (Parser.Errore_Parser > 0) Then Exit For
                ' k2 = h·f at (t + h/2, x + k1/2, y + k1y/2).
                k2xn = CDbl(valoreh) * CDbl(app1)
                k2yn = CDbl(valoreh) * CDbl(app2)

                ' The same midpoint in t, this time paired with the k2 estimates for x and y.
                valoret = Format(CDbl(esph) + CDbl(valoreh) / 2, "0.##############")
                valorex = Format(CDbl(valorex0) + k2xn / 2, "0.##############")
                valorey = Format(CDbl(valorey0) + k2yn / 2, "0.##############")

                ' 3) k_3 (Prima equazione)
                ' ///////////////
                app1 = Replace(stringaf1, "x", "(" & valorex & ")")
                app1 = Replace(app1, "y", "(" & valorey & ")")
                app1 = Replace(app1, "t", "(" & valoret & ")")
                app1 = Parser.valuta(app1, "1")
                If (Parser.Errore_Parser > 0) Then Exit For

                ' 3) k_3 (Seconda equazione)
                app2 = Replace(stringaf2, "x", "(" & valorex & ")")
                app2 = Replace(app2, "y", "(" & valorey & ")")
                app2 = Replace(app2, "t", "(" & valoret & ")")
                app2 = Parser.valuta(app2, "1")
                If (Parser.Errore_Parser > 0) Then Exit For
                ' k3 = h·f at (t + h/2, x + k2/2, y + k2y/2).
                k3xn = CDbl(valoreh) * CDbl(app1)
                k3yn = CDbl(valoreh) * CDbl(app2)

                ' Stage 4 uses the full step: t + h with x + k3 and y + k3y.
                valoret = Format(CDbl(esph) + CDbl(valoreh) / 1, "0.##############")
                valorex = Format(CDbl(valorex0) + k3xn, "0.##############")
                valorey = Format(CDbl(valorey0) + k3yn, "0.##############")

                ' 4) k_4  (Prima equazione)
                ' //////////////
                app1 = Replace(stringaf1, "x", "(" & valorex & ")")
                app1 = Replace(app1, "y", "(" & valorey & ")")
                app1 = Replace(app1, "t", "(" & valoret & ")")
                app1 = Parser.valuta(app1, "1")
                If (Parser.Errore_Parser > 0) Then Exit For

                ' seconda equazione
                app2 = Replace(stringaf2, "x", "(" & valorex & ")")
                app2 = Replace(app2, "y", "(" & valorey & ")")
                app2 = Replace(app2, "t", "(" & valoret & ")")
                app2 = Parser.valuta(app2, "1")
                If (Parser.Errore_Parser > 0) Then Exit For
                ' k4 = h·f at (t + h, x + k3, y + k3y).
                k4xn = CDbl(valoreh) * CDbl(app1)
                k4yn = CDbl(valoreh) * CDbl(app2)

                ' 5) Calcolo valori x_(n+1)
                xn1 = 1 / 6 * (k1xn + 2 * k2xn + 2 * k3xn + k4xn)
                yn1 = 1 / 6 * (k1yn + 2 * k2yn + 2 * k3yn + k4yn)

                ' ------------------------------------------------------
                ' Popolamento tabella
                DataGridView1.Rows.Add(Format(CDbl(esph), "0.##########"), Format(CDbl(valorex0), formato), Format(CDbl(valorey0), formato))
                ' t advances by the numeric step, not by re-evaluating the step text.
                tnuovo = CDbl(esph) + valorepasso
                xnuovo = CDbl(valorex0) + xn1
                ynuovo = CDbl(valorey0) + yn1
                ' The new point is stored back as text rounded to 14 decimals, ready to be
                ' substituted in the next pass.
                esph = Format(tnuovo, "0.##############")
                valorex0 = Format(xnuovo, "0.##############")
                valorey0 = Format(ynuovo, "0.##############")
            Next i

            ' Common prefix for every named error message below.
            espressione = "Il calcolo non può procedere oltre. "

            ' No error means all passes finished, so the final point is added; for t0 = 0, h = 0.1
            ' and 3 steps, the rows are t = 0, 0.1, 0.2, 0.3.
            If Parser.Errore_Parser = 0 Then
                DataGridView1.Rows.Add(Format(CDbl(esph), "0.##########"), Format(CDbl(valorex0), formato), Format(CDbl(valorey0), formato))
                Label8.ForeColor = Color.Gray
                Label8.Text = "Nessun problema durante il calcolo"
                Exit Sub
            Else
                ' Red status text marks an interrupted run; the rows computed before the failure
                ' stay in the table.
                Label8.ForeColor = Color.Red
            End If

            ' Stampa dell'errore
            Select Case Parser.Errore_Parser
                ' Errore_Parser still holds the code that caused the Exit For.
                Case 7
                    Label8.Text = espressione & "Errore parser: 7 [Infinito]."
                    ' For code 7 the last two rows added are also dropped. With i = 5, rows 0 to 3
                    ' exist: row 3 is removed first, then row 2, leaving rows 0 and 1.
                    If i > 1 Then DataGridView1.Rows.RemoveAt(i - 2)
                    If i > 2 Then DataGridView1.Rows.RemoveAt(i - 3)
                Case 2
                    Label8.Text = espressione & "Errore parser: 2 [± infinito o divisione per zero]."
                Case 3
                    Label8.Text = espressione & "Errore parser: 3 [Dominio radice]."
                Case 4
                    Label8.Text = espressione & "Errore parser: 4 [Dominio logaritmo]."
                Case 5
                    Label8.Text = espressione & "Errore parser: 5 [Dominio ASIN]."
                Case 6
                    Label8.Text = espressione & "Errore parser: 6 [Dominio potenza]."
                Case 8
                    Label8.Text = espressione & "Errore parser: 8 [Dominio TAN]."
                Case 9
                    Label8.Text = espressione & "Errore parser: 9 [Dominio ACOS]."
                Case 12
                    Label8.Text = espressione & "Errore parser: 12 [NAN]."
                Case Else
                    ' Codes without a named description show only the number, without the prefix.
                    Label8.Text = "Errore parser: " & Parser.Errore_Parser.ToString
            End Select
        End If

    End Sub

    Private Sub CopiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Copies only the first selected cell, as text.
        Clipboard.SetText(CStr(DataGridView1.SelectedCells(0).Value))
    End Sub

    ''' <summary>
    ''' Reports the preprocessor's rejection for inputs that may contain parameters; codes other
    ''' than 1 to 4 show nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

    ''' <summary>
    ''' Same codes as MsgPreprocessore, with wording for the step value, which may not use
    ''' parameters.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        ' Help text describing the grid's mouse and keyboard actions, which
        ' DataGridView1_CellMouseDoubleClick and the context menu implement.
        MsgBox("Tabella curva integrale (sistema EDO)" & vbCrLf & vbCrLf & "Per modificare l'ampiezza di una colonna trascinarne" & vbCrLf & "il bordo nella prima riga (riga di intestazione)." & vbCrLf & vbCrLf & "Doppio clic sulla riga: viene tracciato il relativo punto (x(t), y(t))" & vbCrLf & vbCrLf & "SHIFT + doppio clic sulla riga: viene tracciato il relativo punto (x(t), y(t)) e visualizzato il valore di t" & vbCrLf & vbCrLf & "CTRL + doppio clic sulla riga: viene tracciato il vettore velocità (x'(t), y'(t)) in scala naturale (applicato in (x(t), y(t))" & vbCrLf & vbCrLf & "Clic col destro: menu contestuale", vbInformation, "Tabella sistema di due equazioni differenziali")
    End Sub

    Private Sub Label5_MouseEnter(sender As Object, e As System.EventArgs) Handles Label5.MouseEnter
        ' Hover color so the label reads as clickable; MouseLeave restores dark blue.
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Writes one line per row with t and x separated by a tab; FileMode.Create overwrites an
    ''' existing file.
    ''' </summary>
    Private Sub Salva1ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Salva1ToolStripMenuItem.Click
        Dim i, k As Integer
        With DataGridView1
            k = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim sw As New System.IO.StreamWriter(fs)
                For i = 0 To k - 1
                    ' A row whose cell is empty would make ToString fail here, so this assumes the
                    ' grid holds only rows filled by PulsOk_Click.
                    sw.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(1, i).Value.ToString)
                Next i
                ' Flushing the writer before closing the stream makes sure the buffered lines
                ' reach the file.
                sw.Flush()
                fs.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as the first save, with t and y columns.
    ''' </summary>
    Private Sub Salva2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim i, k As Integer
        With DataGridView1
            k = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim sw As New System.IO.StreamWriter(fs)
                For i = 0 To k - 1
                    ' Column 0 (t) and column 2 (y), separated by a tab.
                    sw.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)
                Next i
                sw.Flush()
                fs.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as the other saves, with x and y columns, giving the curve in the plane without t.
    ''' </summary>
    Private Sub Salva3ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Salva3ToolStripMenuItem.Click
        Dim i, k As Integer
        With DataGridView1
            k = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim sw As New System.IO.StreamWriter(fs)
                For i = 0 To k - 1
                    ' Column 1 (x) and column 2 (y), separated by a tab.
                    sw.WriteLine(.Item(1, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)
                Next i
                sw.Flush()
                fs.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws on FrmGrafico from the current row: always a point, plus a t label with Shift held and
    ''' a velocity vector with Ctrl held. Each added object appends one list item and one grid row,
    ''' selects it at index cont_grafici and then increments the counter.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Dim x, y, s As String
        Dim mostrapari As String
        Dim stringafunz, stringafunz1 As String
        Dim i As Integer
        Dim MostraParametri As Integer

        ' Verifica se la tabella è vuota
        If DataGridView1.RowCount = 0 Then Exit Sub

        ' The values are taken as the displayed text, so they carry the rounding of the chosen
        ' format.
        x = CStr(DataGridView1.CurrentRow.Cells(1).Value)
        y = CStr(DataGridView1.CurrentRow.Cells(2).Value)
        s = CStr(DataGridView1.CurrentRow.Cells(0).Value)

        ' Verifica se è già presente qualche punto forzato
        ControllaPuntoForzato()

        ' Creazione del punto
        mostrapari = "PUNTO " & "(" & x & "; " & y & ")"
        ' Red is used for the point, the label and the vector alike, and it is also shown in
        ' FrmGrafico.PictureBox2.
        Dim coloreSfondo As Color = Color.Red

        ' Visualizzazione parametri
        If FrmImpostazioni.CheckBoxRendering.Checked = True Then
            MostraParametri = 1
        Else
            MostraParametri = 0
        End If

        ' Scrittura della stringa nella lista degli oggetti
        FrmGrafico.ListBoxOggetti.Items.Add(mostrapari)
        ' Stringa da inserire nella griglia degli oggetti
        ' ------------------------------------------------
        FrmGrafico.DataGridOggetti.Rows.Add(coloreSfondo, 1, 1, 0, 100, 1, 0, "PUNTO", x, y, 3, 0, 0, 0, 20, MostraParametri)

        ' Attribuzione del colore
        FrmGrafico.PictureBox2.BackColor = coloreSfondo
        ' Selezione dell'ultimo oggetto inserito nella lista
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

        cont_grafici = cont_grafici + 1
        ' The point is drawn with size 3, matching the 3 stored in the grid row.
        TracciaPunto(CDbl(x), CDbl(y), 3, coloreSfondo, MostraParametri)

        ' ***********************************************************************

        ' tracciamento del valore di t associato al punto
        ' SHIFT
        If My.Computer.Keyboard.ShiftKeyDown = True Then   ' tracciamento del testo associato (Shift premuto)
            ' Punto 
            mostrapari = "TESTO " & "(" & x & "; " & y & "); " & "ALTO; " & "NORMALE; " & "t= " & s

            ' scrittura della stringa nella lista degli oggetti
            FrmGrafico.ListBoxOggetti.Items.Add(mostrapari)

            ' stringa da inserire nella griglia degli oggetti
            ' -----------------------------------------------
            FrmGrafico.DataGridOggetti.Rows.Add(coloreSfondo, 1, 1, 0, 100, 1, 0, "TESTO", x, y, 3, "t= " & s, "PICCOLO", "ALTO", 20, MostraParametri)

            ' selezione dell'ultimo oggetto inserito nella lista
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

            cont_grafici = cont_grafici + 1
            ' The label is drawn at the point, with the same size and position values stored in
            ' the grid row.
            TracciaTesto(CDbl(x), CDbl(y), "t= " & s, coloreSfondo, "PICCOLO", "ALTO")

        End If

        ' ***********************************************************************

        ' tracciamento del vettore velocità applicato nel punto
        ' CTRL
        If My.Computer.Keyboard.CtrlKeyDown = True Then    ' tracciamento vettore velocità (Ctrl premuto)
            ' Both right-hand sides are read again from the text boxes, so edits made after the
            ' last calculation affect the vector.
            stringafunz = TextBox_a.Text   ' x
            stringafunz1 = TextBox_b.Text  ' y
            stringafunz = Parser.Da_minuscolo_a_maiuscolo(stringafunz)  ' Rende maiuscole eventuali lettere minuscole
            stringafunz1 = Parser.Da_minuscolo_a_maiuscolo(stringafunz1)

            ' Sostituzione dei parametri
            With FrmDefFunz.DataGridParametri
                ' Parameters get the column 4 values, the same ones used by the calculation.
                For i = 0 To NumeroParametri - 1
                    stringafunz = Replace(stringafunz, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                    stringafunz1 = Replace(stringafunz1, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                Next i
            End With

            ' Sostituzione delle variabili nella prima equazione
            stringafunz = Replace(stringafunz, "x", "(" & x & ")")
            stringafunz = Replace(stringafunz, "y", "(" & y & ")")
            stringafunz = Replace(stringafunz, "t", "(" & s & ")")

            ' Sostituzione delle variabili nella seconda equazione
            stringafunz1 = Replace(stringafunz1, "x", "(" & x & ")")
            stringafunz1 = Replace(stringafunz1, "y", "(" & y & ")")
            stringafunz1 = Replace(stringafunz1, "t", "(" & s & ")")

            ' Calcolo delle componenti del vettore
            stringafunz = Parser.InseriscePer2(stringafunz)
            stringafunz1 = Parser.InseriscePer2(stringafunz1)
            stringafunz = Parser.valuta(stringafunz, CStr(1))
            ' An evaluation error leaves without a vector, but the point and any label added above
            ' stay in place.
            If (Parser.Errore_Parser > 0) Then Exit Sub
            stringafunz1 = Parser.valuta(stringafunz1, CStr(1))
            If (Parser.Errore_Parser > 0) Then Exit Sub

            ' Stringa da inserire nella lista degli oggetti
            ' ------------------------------------------------
            mostrapari = "VETTORE " & "(" & stringafunz & "; " & stringafunz1 & ") APPLICATO IN " & "(" & x & "; " & y & ")" & "; " & "NON NORM.; " & "K=1"
            ' scrittura della stringa nella lista degli oggetti
            FrmGrafico.ListBoxOggetti.Items.Add(mostrapari)

            ' stringa da inserire nella griglia degli oggetti
            ' -----------------------------------------------
            FrmGrafico.DataGridOggetti.Rows.Add(coloreSfondo, 1, 1, 0, 100, 0, 0, "VETTORE", x, y, 3, stringafunz, stringafunz1, "NONORM; " & "K=1", 20, MostraParametri)

            ' selezione dell'ultimo oggetto inserito nella lista
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

            cont_grafici = cont_grafici + 1
            ' The vector starts at (x, y) and has components (x'(t), y'(t)) at scale factor 1.
            TracciaVettore(CDbl(x), CDbl(y), CDbl(stringafunz), CDbl(stringafunz1), coloreSfondo, 1, 0, MostraParametri)

        End If

    End Sub

End Class
