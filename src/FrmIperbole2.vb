Public Class FrmIperbole2

    ''' <summary>
    ''' Any failure focuses the faulty box and exits before the plot or history is changed.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim i As Integer
        Dim nuova_funzione1, nuova_funzione2, as1, as2, eq As String

        'coefficiente 1
        as1 = TextBox_a.Text
        'controllare che TextBox 1 non contenga la lettera x
        If (InStr(as1, "x") > 0) Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        'preprocessa->rende compatibile con il parser->3*sin(mu*x)+k -> 3*sin((4.5)*x)+(-2)
        nuova_funzione1 = Parser.preprocessa(as1)
        ' An empty result signals failure, with the reason left in Errore_Preprocessore.
        If (nuova_funzione1 = "") Then
            'errore da preprocessa
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        'sostituisce ai parametri i loro valori numerici
        eq = nuova_funzione1
        With FrmDefFunz.DataGridParametri
            'per ciascun parametro
            For i = 0 To NumeroParametri - 1
                ' Each value is wrapped in parentheses so signs and precedence survive, e.g. with
                ' k = -2, 3*k becomes 3*(-2) and not 3*-2.
                eq = Replace(eq, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        'richiama il parser
        Parser.valuta(eq, "1")
        If (Parser.Errore_Parser = 1) Then
            'errore da parser
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If


        'coefficiente 2
        as2 = TextBox_b.Text
        'controllare che TextBox 2 non contenga la lettera x
        If (InStr(as2, "x") > 0) Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        'preprocessa->rende compatibile con il parser->3*sin(mu*x)+k -> 3*sin((4.5)*x)+(-2)
        nuova_funzione2 = Parser.preprocessa(as2)
        If (nuova_funzione2 = "") Then
            'errore da preprocessa
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        'sostituisce ai parametri i loro valori numerici
        eq = nuova_funzione2
        With FrmDefFunz.DataGridParametri
            'per ciascun parametro
            For i = 0 To NumeroParametri - 1
                eq = Replace(eq, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        'richiama il parser
        Parser.valuta(eq, "1")
        If (Parser.Errore_Parser = 1) Then
            'errore da parser
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'tutto ok: scrive nel Grafico, nella Cronologia e attiva
        With FrmGrafico
            ' The stored text keeps the preprocessed coefficients with parameter names, not the
            ' substituted values checked above.
            Dim funzione As String = "IPERBOLE x^2/A^2-y^2/B^2=-1 CON A=" & nuova_funzione1 & "; B=" & nuova_funzione2
            .ListBoxOggetti.Items.Add(funzione)
            ' The new item's index equals cont_grafici before the increment, so the counter must
            ' match the list length.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Columns 8 and 9 hold the two coefficients; ImpostaValoriDefault reads them back from
            ' there.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "IPER2", nuova_funzione1, nuova_funzione2, 0)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(funzione)
            FrmCronologia.num_oggetti += 1
            ' Selects the entry just added, assuming num_oggetti matches the history list length.
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            FrmGrafico.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Only codes 1 to 4 give a message; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        'messaggio di errore da preprocessa
        Select Case Parser.Errore_Preprocessore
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
        DialogNuovoParametro.ShowDialog()
    End Sub

    'scrive i valori di default
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
    End Sub

End Class
