''' <summary>
''' Form that validates the three coefficients A, B and C of a circle x^2+y^2+Ax+By+C=0 and, if all
''' are valid, adds the circle to the plot's object list and grid and to the history list. Each
''' coefficient goes through the same steps: it is rejected if it contains "x", it is normalised by
''' Parser.preprocessa, its parameter names are replaced by their values from FrmDefFunz's grid, and
''' the result is test-evaluated. The first failure shows a message, focuses that box and stops, so
''' nothing is added. ImpostaValoriDefault refills the boxes from a stored grid row.
''' </summary>
Public Class FrmEqCirconf

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim c1 As String
        Dim c2 As String
        Dim c3 As String
        Dim nome As String
        Dim t As String
        Dim p As Integer

        c1 = TextBox_a.Text
        If InStr(c1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' An empty result means preprocessing failed, and Parser.Errore_Preprocessore holds the
        ' reason that MsgPreprocessore reports.
        c1 = Parser.preprocessa(c1)
        If c1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        t = c1
        ' Each parameter name in column 0 is replaced by its column 1 value in parentheses, so
        ' with a = 2 the text "-a" becomes "-(2)". Only t is substituted; c1 keeps the parameter
        ' names for storage.
        With FrmDefFunz.DataGridParametri
            For p = 0 To MotoreGrafico.NumeroParametri - 1
                t = Replace(t, .Item(0, p).Value, "(" & .Item(1, p).Value.ToString & ")")
            Next p
        End With
        ' The evaluation is done only to check the syntax, and its value is not used.
        Parser.valuta(t, "1")
        If Parser.Errore_Parser = 1 Then       'se c'è un errore di sintassi
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        c2 = TextBox_b.Text
        If InStr(c2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        c2 = Parser.preprocessa(c2)
        If c2 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        t = c2
        With FrmDefFunz.DataGridParametri
            For p = 0 To MotoreGrafico.NumeroParametri - 1
                t = Replace(t, .Item(0, p).Value, "(" & .Item(1, p).Value.ToString & ")")
            Next p
        End With
        Parser.valuta(t, "1")
        If Parser.Errore_Parser = 1 Then       'se c'è un errore di sintassi
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'coefficiente termine noto
        c3 = TextBox_c.Text
        If InStr(c3, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c3 = Parser.preprocessa(c3)
        If c3 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        t = c3
        With FrmDefFunz.DataGridParametri
            For p = 0 To MotoreGrafico.NumeroParametri - 1
                t = Replace(t, .Item(0, p).Value, "(" & .Item(1, p).Value.ToString & ")")
            Next p
        End With
        Parser.valuta(t, "1")
        If Parser.Errore_Parser = 1 Then       'se c'è un errore di sintassi
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        With FrmGrafico
            nome = "CIRCONFERENZA x^2+y^2+Ax+By+C=0 con A=" & c1 & "; B=" & c2 & "; C=" & c3
            .ListBoxOggetti.Items.Add(nome)
            ' The selection is set before cont_grafici is incremented on the next lines, so the
            ' counter is used as the index of the item just added.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' The coefficients go in columns 8, 9 and 11, with 0 in column 10.
            ' ImpostaValoriDefault reads them back from the same columns, so the two must stay in
            ' step.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CIRC3", c1, c2, 0, c3)
        End With
        MotoreGrafico.cont_grafici += 1
        MotoreGrafico.ControllaPuntoForzato()
        FrmCronologia.ListBoxCronologia.Items.Add(nome)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti has just been incremented, so subtracting 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub MsgPreprocessore()
        ' An error code outside 1 to 4 shows no message.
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

    Sub ImpostaValoriDefault(ByVal i As Integer)
        With FrmGrafico.DataGridOggetti
            TextBox_a.Text = .Item(8, i).Value
            TextBox_b.Text = .Item(9, i).Value
            TextBox_c.Text = .Item(11, i).Value
        End With
    End Sub

End Class
