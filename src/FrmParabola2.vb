''' <summary>
''' Validates three coefficient expressions for a sideways parabola x=Ay^2+By+C and, if all pass,
''' adds the parabola as a new plotted object. Each coefficient goes through the same chain: reject
''' the letter x, normalise with Preprocessa, swap parameter names from FrmDefFunz's parameter grid
''' for their values, then test-parse with valuta. The first failure shows a message, focuses that
''' text box and stops, so nothing is added. On success the object is appended to FrmGrafico's list
''' and grid, the shared counter cont_grafici advances, and the history on FrmCronologia gets the
''' same text. ImpostaValoriDefault reads a grid row back into the text boxes.
''' </summary>
Public Class FrmParabola2

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim Stringa_a, Stringa_b, Stringa_c, Stringa_risultato, Stringa_appoggio As String

        'Coeff. a
        Stringa_a = TextBox_a.Text
        ' InStr returns 0 when the letter is absent, so any x at all rejects the coefficient.
        If InStr(Stringa_a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        'preprocessa la stringa
        Stringa_a = Preprocessa(Stringa_a)
        ' An empty result from Preprocessa signals failure; the reason is left in
        ' Errore_Preprocessore for MsgPreprocessore.
        If Stringa_a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        'verifica dichiarazione parametri
        Stringa_appoggio = Stringa_a
        'sostituisci i nomi dei parametri con il loro valore numerico!
        With FrmDefFunz.DataGridParametri
            ' Replace matches names as plain substrings, in grid row order. The brackets keep a
            ' negative value whole: with a=-3, a^2 becomes (-3)^2 rather than -3^2.
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                'racchiudi tra parentesi, per evitare ogni problema
                Stringa_appoggio = Replace(Stringa_appoggio, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        'esegui parsing
        valuta(Stringa_appoggio, "1")
        ' valuta is run only to set Errore_Parser. The substituted copy is then dropped, and the
        ' preprocessed text with parameter names is what gets stored.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        'Coeff. b
        Stringa_b = TextBox_b.Text
        If InStr(Stringa_b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'preprocessa la stringa
        Stringa_b = Preprocessa(Stringa_b)
        If Stringa_b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        'verifica dichiarazione parametri
        Stringa_appoggio = Stringa_b
        'sostituisci i nomi dei parametri con il loro valore numerico!
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                'racchiudi tra parentesi, per evitare ogni problema
                Stringa_appoggio = Replace(Stringa_appoggio, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        'esegui parsing
        valuta(Stringa_appoggio, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'Coeff. c
        Stringa_c = TextBox_c.Text
        If InStr(Stringa_c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        'preprocessa la stringa
        Stringa_c = Preprocessa(Stringa_c)
        If Stringa_c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        'verifica dichiarazione parametri
        Stringa_appoggio = Stringa_c
        'sostituisci i nomi dei parametri con il loro valore numerico!
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                'racchiudi tra parentesi, per evitare ogni problema
                Stringa_appoggio = Replace(Stringa_appoggio, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        'esegui parsing
        valuta(Stringa_appoggio, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        'AGGIUNGI NUOVO OGGETTO

        With FrmGrafico

            ' The stored coefficients still hold parameter names, not their current values.
            Stringa_risultato = "PARABOLA x=Ay^2+By+C con A=" & Stringa_a & "; B=" & Stringa_b & "; C=" & Stringa_c

            'aggiungi elemento alla lista grafici
            .ListBoxOggetti.Items.Add(Stringa_risultato)

            'Seleziona il grafico appena aggiunto
            .ListBoxOggetti.SelectedIndex = cont_grafici

            'aggiungi fila a DataGridView
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "PARAB2", Stringa_a, Stringa_b, 0, Stringa_c)

        End With

        ' The increment comes after the selection, because the new item's index equals the
        ' counter's old value.
        cont_grafici = cont_grafici + 1

        'Aggiorna intestazione cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(Stringa_risultato)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so subtracting 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Only codes 1 to 4 produce a message; any other value of Errore_Preprocessore shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Coefficiente non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' ShowDialog is modal, so this form waits until the parameter dialog closes.
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Columns 8, 9 and 11 match where PulsOk_Click puts A, B and C in the row it adds; column 10
    ''' is the 0 written between them.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        With FrmGrafico.DataGridOggetti
            TextBox_a.Text = .Item(8, i).Value
            TextBox_b.Text = .Item(9, i).Value
            TextBox_c.Text = .Item(11, i).Value
        End With
    End Sub

End Class
