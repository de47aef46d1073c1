''' <summary>
''' Collects a text label's position, size, placement and content, checks both coordinates, and on
''' OK adds the label as a TESTO entry to FrmGrafico's object list and grid and to FrmCronologia's
''' history list. Each coordinate goes through Parser.preprocessa. It then has parameter values from
''' FrmDefFunz.DataGridParametri substituted and is test-evaluated with Parser.valuta. Any failure
''' shows a message, focuses the offending box and adds nothing. ImpostaValoriDefault does the
''' reverse, filling the form from a DataGridOggetti row, so the column order written on OK and read
''' there must match. The remaining handlers edit the text box or keep the placement controls
''' consistent.
''' </summary>
Public Class FrmTesto
    ''' <summary>
    ''' Checks run in a fixed order, abscissa then ordinate, and the first failure returns before
    ''' any list or grid is touched, so a rejected entry leaves nothing behind.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Aggiunge un oggetto testo alla lista

        'CONTROLLO ASCISSA

        Dim stringa_preproc, c, final, stringa_elab, pos, dimensione, str_ritorno As String
        Dim i As Integer

        ' For the abscissa the x check runs on the raw text, before preprocessing; for the
        ' ordinate it runs on the preprocessed text.
        stringa_preproc = TextBoxAscissa.Text

        'PRETRATTAMENTO (x) ASCISSA
        'Controllo che non ci sia la lettera x
        If InStr(stringa_preproc, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        End If

        ' An empty result from preprocessa is treated as failure, and MsgPreprocessore then reads
        ' the reason from Parser.Errore_Preprocessore.
        stringa_preproc = Parser.preprocessa(stringa_preproc)

        If stringa_preproc = "" Then
            'Compare un messaggio di avvertimento (errori di sintassi)
            MsgPreprocessore()
            TextBoxAscissa.Focus()
            Exit Sub
        End If

        ' Substitution works on a copy: stringa_preproc keeps the parameter names so the stored
        ' entry stays symbolic, while final gets concrete values only for the trial evaluation.
        final = stringa_preproc
        'Parametri
        With FrmDefFunz.DataGridParametri
            ' Plain substring replacement over the first MotoreGrafico.NumeroParametri grid rows,
            ' in row order: with a row holding name a and value 2, the text a+1 becomes (2)+1. The
            ' parentheses keep a negative value such as -3 whole inside 2*a.
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                final = Replace(final, .Item(0, i).Value, "(" & (.Item(1, i).Value).ToString & ")")
            Next i
        End With
        ' The result is discarded; the call only sets Parser.Errore_Parser, where 1 means a syntax
        ' error.
        Call Parser.valuta(final, "1")

        'Analisi sintattica con Parser
        If Parser.Errore_Parser = 1 Then
            'Compare un messaggio d'avviso
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        End If


        'CONTROLLO ORDINATA

        c = TextBoxOrdinata.Text

        'PRETRATTAMENTO (y) ORDINATA
        c = Parser.preprocessa(c)

        ' As for the abscissa, an empty string means preprocessing failed.
        If c = "" Then
            'Compare un messaggio di avvertimento (errori di sintassi)
            MsgPreprocessore()
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        'Controllo che non ci sia la lettera x
        If InStr(c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        final = c
        'Parametri
        With FrmDefFunz.DataGridParametri
            ' Same substitution as for the abscissa; c itself keeps the parameter names for
            ' storage.
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                final = Replace(final, .Item(0, i).Value, "(" & (.Item(1, i).Value).ToString & ")")
            Next i
        End With
        Call Parser.valuta(final, "1")

        'Analisi sintattica con Parser
        If Parser.Errore_Parser = 1 Then
            'Compare un messaggio d'avviso
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        End If


        'ELABORAZIONE VARIABILI

        'Posizione testo
        If Me.RadioButton1.Checked = True Then
            pos = "BASSO"
        Else
            pos = "ALTO"
        End If

        ' Ticking CheckBox1 overrides the radio choice, so pos ends up as BASSO, ALTO or
        ' COORDINATE, the three values ImpostaValoriDefault maps back to the controls.
        If Me.CheckBox1.Checked = True Then
            'Se si visualizzano le coordinate allora la posizione è sul basso
            pos = "COORDINATE"
        End If

        'Dimensione testo
        If Me.RadioButton3.Checked = True Then
            ' Any state other than RadioButton3 checked is stored as PICCOLO.
            dimensione = "NORMALE"
        Else
            dimensione = "PICCOLO"
        End If


        'Testo
        stringa_elab = TextBoxTesto.Text
        ' Each CR LF pair becomes a single |, keeping the entry on one line in the list and grid,
        ' and ImpostaValoriDefault turns | back into CR LF. Two typed lines Ciao and mondo are
        ' stored as Ciao|mondo.
        stringa_elab = Replace(stringa_elab, Chr(13) & Chr(10), "|")


        'Stringa di ritorno
        str_ritorno = "TESTO (" & stringa_preproc & "; " & c & ")" & "; " & pos & "; " & dimensione & "; " & stringa_elab

        ' The summary reads like TESTO (1; 2*a); BASSO; NORMALE; Ciao|mondo, and the same string
        ' also goes into the history list below.
        FrmGrafico.ListBoxOggetti.Items.Add(str_ritorno)
        ' The new item's index comes from cont_grafici before it is incremented, so this relies on
        ' cont_grafici equaling the item count before the add. With 3 items, the new one sits at
        ' index 3 and cont_grafici becomes 4.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

        ' Column positions matter: 7 holds TESTO, 8 and 9 the preprocessed coordinates, 11 the
        ' text, 12 the size and 13 the placement. These are the cells ImpostaValoriDefault reads;
        ' 0 gets the form's back color and the other numbers are fixed.
        FrmGrafico.DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "TESTO", stringa_preproc, c, 0, stringa_elab, dimensione, pos)

        cont_grafici += 1

        'crea l'elemento nella cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(str_ritorno)
        ' Incrementing before selecting makes num_oggetti - 1 the index of the item just added, as
        ' long as num_oggetti tracked the list count.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' F8 copies the coordinates shown in FrmGrafico.LabelCoord, split at the first "; ": the text
    ''' 1.5; -2 gives abscissa 1.5 and ordinate -2. Without that separator nothing changes.
    ''' </summary>
    Private Sub FrmTesto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Se si preme F8 inserisce le coordinate del punto nelle caselle
        Dim punto As String
        Dim pos As Integer

        If e.KeyCode = Keys.F8 Then
            punto = FrmGrafico.LabelCoord.Text
            pos = InStr(punto, "; ")
            If pos > 0 Then
                TextBoxAscissa.Text = Mid(punto, 1, pos - 1)
                TextBoxOrdinata.Text = Mid(punto, pos + 2)
                ' Both coordinates are now filled, so focus moves on to the label text.
                TextBoxTesto.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps Parser.Errore_Preprocessore to a message, one for each of the codes 1 to 4. Any other
    ''' value shows nothing, though the caller still focuses the box and aborts.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coordinate del punto non definite", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' ShowDialog is modal, so this form stays blocked until the dialog closes.
        Call DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each of these button handlers appends one fixed character at the end of the text, whatever
    ''' the caret position. It then moves the caret to the end and refocuses the box, so typing
    ''' continues after the new character.
    ''' </summary>
    Private Sub PulsAlfa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAlfa.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B1)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsBeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsBeta.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B2)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsDeltaM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsDeltaM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H394)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsSigmaM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSigmaM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3A3)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsGamma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsGamma.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B3)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsDelta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsDelta.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B4)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsEpsilon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsEpsilon.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B5)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsZeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsZeta.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B6)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsEta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsEta.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B7)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsTheta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTheta.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3B8)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsLamda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsLamda.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3BB)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsMi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsMi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3BC)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsNi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3BD)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsXi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsXi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3BE)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsPi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C0)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsRo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsRo.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C1)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsSigma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSigma.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C3)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsTau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTau.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C4)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsFi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsFi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C6)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsPsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPsi.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C8)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsOmega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOmega.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3C9)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsGammaM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsGammaM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H393)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsLamdaM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsLamdaM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H39B)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsFiM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsFiM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3A6)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsPsiM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPsiM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3A8)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    Private Sub PulsOmegaM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOmegaM.Click
        TextBoxTesto.Text = TextBoxTesto.Text & ChrW(&H3A9)
        TextBoxTesto.SelectionStart = Len(TextBoxTesto.Text)
        TextBoxTesto.Focus()
    End Sub

    ''' <summary>
    ''' Clears the whole text, not just a selection.
    ''' </summary>
    Private Sub PulsCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCanc.Click
        TextBoxTesto.Text = ""
        TextBoxTesto.Focus()
    End Sub

    ''' <summary>
    ''' With coordinates shown, placement is forced to RadioButton1 and both radios are locked,
    ''' matching the OK handler, which stores COORDINATE whatever the radios say. Unticking only
    ''' re-enables them and keeps the current choice.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Me.RadioButton1.Checked = True
            Me.RadioButton2.Enabled = False
            Me.RadioButton1.Enabled = False
        Else
            Me.RadioButton2.Enabled = True
            Me.RadioButton1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Refills the form from row i of FrmGrafico.DataGridOggetti using the column layout written by
    ''' OK_Button_Click, so i must be a valid row index.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        Me.TextBoxAscissa.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        Me.TextBoxOrdinata.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        Me.TextBoxTesto.Text = Replace(FrmGrafico.DataGridOggetti.Item(11, i).Value, "|", Chr(13) & Chr(10))

        ' Anything other than NORMALE selects RadioButton4.
        If FrmGrafico.DataGridOggetti.Item(12, i).Value = "NORMALE" Then
            Me.RadioButton3.Checked = True
        Else
            Me.RadioButton4.Checked = True
        End If

        ' Any placement other than BASSO or ALTO, including COORDINATE, ticks CheckBox1. Setting
        ' CheckBox1 fires CheckBox1_CheckedChanged, which locks or re-enables the radios to match.
        If FrmGrafico.DataGridOggetti.Item(13, i).Value = "BASSO" Then
            Me.RadioButton1.Checked = True
            Me.CheckBox1.Checked = False
        ElseIf FrmGrafico.DataGridOggetti.Item(13, i).Value = "ALTO" Then
            Me.RadioButton2.Checked = True
            Me.CheckBox1.Checked = False
        Else
            Me.RadioButton1.Checked = True
            Me.CheckBox1.Checked = True
        End If
    End Sub

End Class
