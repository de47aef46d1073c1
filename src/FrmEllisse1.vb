Public Class FrmEllisse1

    ''' <summary>
    ''' Both coefficients go through the same checks in turn and the first failure stops the
    ''' handler, so nothing is added unless a and b both pass.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        'verifichiamo se utilizza coefficienti non definiti e salviamo la stringa preprocessata
        'per a
        Dim stringa_a As String
        Dim stringa_b As String
        Dim d As String
        Dim w As String
        Dim h As Integer

        stringa_a = TextBox_a.Text
        ' The coefficients must be constants, so a lowercase x, the plot variable, is refused.
        If InStr(stringa_a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        stringa_a = preprocessa(stringa_a)
        ' preprocessa signals failure with an empty string and leaves the reason in
        ' Errore_Preprocessore for MsgPreprocessore.
        If stringa_a = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Parameters are substituted in a copy, so stringa_a keeps the parameter names that are
        ' stored and shown.
        d = stringa_a
        With FrmDefFunz.DataGridParametri
            For h = 0 To NumeroParametri - 1
                ' Each value is wrapped in parentheses so a sign or sum stays grouped, e.g. 2*k
                ' with k=-3 becomes 2*(-3).
                d = Replace(d, .Item(0, h).Value, "(" + .Item(1, h).Value.ToString + ")", 1, -1, vbBinaryCompare)
            Next
        End With
        ' The result is discarded; x=1 is passed only so that Errore_Parser is set on a syntax
        ' error.
        Call Parser.valuta(d, "1")
        'il parser verifica eventuali errori
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If


        'verifichiamo se utilizza coefficienti non definiti e salviamo la stringa preprocessata
        'per b
        stringa_b = TextBox_b.Text
        If InStr(stringa_b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        stringa_b = preprocessa(stringa_b)
        If stringa_b = "" Then
            Call MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        d = stringa_b
        With FrmDefFunz.DataGridParametri
            For h = 0 To NumeroParametri - 1
                d = Replace(d, .Item(0, h).Value, "(" + .Item(1, h).Value.ToString + ")", 1, -1, vbBinaryCompare)
            Next
        End With
        Call Parser.valuta(d, "1")
        'il parser verifica eventuali errori
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'aggiungiamo il grafico di ellisse creata
        With FrmGrafico
            w = "ELLISSE x^2/A^2+y^2/B^2=1 con A=" + stringa_a + "; B=" + stringa_b
            'aggiorniamo la lista dei grafici dentro le finestre di FrmGrafico e FrmCronologia
            .ListBoxOggetti.Items.Add(w)
            ' cont_grafici has not been incremented yet, so this selects the item just added.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Columns 8 and 9 hold the preprocessed a and b that ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "ELLISSE1", stringa_a, stringa_b, 0)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(w)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            .Focus()
        End With

    End Sub
    Private Sub MsgPreprocessore()
        ' Any other code shows no message.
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
        'mostra il dialogo per l'inserimento dei parametri
        DialogNuovoParametro.ShowDialog()
    End Sub

    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        'metodo invocato alla comparsa di FrmEllisse1 per ripristinare le modifiche
        'apportate all'ellisse e in seguito cancellate (undo)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
    End Sub
End Class
