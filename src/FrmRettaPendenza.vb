''' <summary>
''' Creates a straight line from a slope and a point it passes through. The slope m and the
''' coordinates Px and Py are read from three text boxes. Each one is rejected if it contains the
''' letter x, then preprocessed, then test-parsed with every parameter from the parameter grid
''' replaced by its value. The line is then recorded as a "RETTA5" row in the graph form's object
''' list and grid, and in the history list. If none of the three inputs uses a parameter, the
''' explicit equation y = mx + q is shown; ImpostaValoriDefault reloads the inputs from a stored
''' grid row.
''' </summary>
Public Class FrmRettaPendenza

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim equazione, coordinataX, coordinataY, stringa_da_inviare, descrizione As String
        Dim m, Px, Py, q As Double
        Dim c As Boolean = False

        ' Cleared first so that an early exit on bad input never leaves the equation of an earlier
        ' line on screen.
        TextBoxEquazione.Text = ""

        'Preprocessa e valuta m
        equazione = TextBoxM.Text
        If InStr(equazione, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxM.Focus()
            Exit Sub
        End If
        equazione = preprocessa(equazione)
        If equazione = "" Then
            MsgPreprocessore()
            TextBoxM.Focus()
            Exit Sub
        End If
        stringa_da_inviare = equazione
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' A parameter name found anywhere in the text, even inside a longer word, sets c,
                ' and that suppresses the explicit equation at the end.
                If InStr(stringa_da_inviare, CStr(.Item(0, i).Value)) > 0 Then
                    c = True
                End If
                ' Each value is wrapped in parentheses so a negative value keeps its sign, e.g. a
                ' parameter of -2 in "k^2" becomes "(-2)^2".
                stringa_da_inviare = Replace(stringa_da_inviare, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        ' The result is used only to check Errore_Parser; the stored form of m keeps its parameter
        ' names, not their values.
        stringa_da_inviare = valuta(stringa_da_inviare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxM.Focus()
            Exit Sub
        End If

        'Preprocessa e valuta ascissa Px
        coordinataX = TextBoxX.Text
        If InStr(coordinataX, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxX.Focus()
            Exit Sub
        End If
        coordinataX = preprocessa(coordinataX)
        If coordinataX = "" Then
            MsgPreprocessore()
            TextBoxX.Focus()
            Exit Sub
        End If

        stringa_da_inviare = coordinataX
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                If InStr(stringa_da_inviare, CStr(.Item(0, i).Value)) > 0 Then
                    c = True
                End If
                stringa_da_inviare = Replace(stringa_da_inviare, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        stringa_da_inviare = valuta(stringa_da_inviare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxX.Focus()
            Exit Sub
        End If

        'Preprocessa e valuta ordinata Py
        coordinataY = TextBoxY.Text
        If InStr(coordinataY, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxY.Focus()
            Exit Sub
        End If
        coordinataY = preprocessa(coordinataY)
        If coordinataY = "" Then
            MsgPreprocessore()
            TextBoxY.Focus()
            Exit Sub
        End If

        stringa_da_inviare = coordinataY
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                If InStr(stringa_da_inviare, CStr(.Item(0, i).Value)) > 0 Then
                    c = True
                End If
                stringa_da_inviare = Replace(stringa_da_inviare, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        stringa_da_inviare = valuta(stringa_da_inviare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxY.Focus()
            Exit Sub
        End If

        'Registra oggetto
        With FrmGrafico
            descrizione = "RETTA DI PENDENZA M=" & equazione & "; PASSANTE PER (" & coordinataX & "; " & coordinataY & ")"
            .ListBoxOggetti.Items.Add(descrizione)
            ' Selects the new item by index before cont_grafici is incremented, which relies on
            ' the list count and the counter staying equal.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' Column 8 holds m, column 9 Px and column 11 Py, the same columns
            ' ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "RETTA5", equazione, coordinataX, 0, coordinataY)
        End With
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(descrizione)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        'Calcola e visualizza equazione del grafico se m, Px e Py non contengono parametri
        If c = False Then
            ' The strings are evaluated without parameter substitution, which works here only
            ' because c is False, so none of them contains a parameter name.
            stringa_da_inviare = valuta(equazione, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            Else
                m = CDbl(stringa_da_inviare)
            End If
            stringa_da_inviare = valuta(coordinataX, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            Else
                Px = CDbl(stringa_da_inviare)
            End If
            stringa_da_inviare = valuta(coordinataY, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            Else
                Py = CDbl(stringa_da_inviare)
            End If

            ' q is the intercept from Py = m*Px + q; e.g. m=2 through (1; 5) gives q = -2*1 + 5 =
            ' 3.
            q = -m * Px + Py
            ' Format keeps at most eight decimals; the descrizione variable is reused here to hold
            ' the right-hand side of the equation.
            descrizione = TermineMonomiale("x", Format(m, "0.########"), True) & TermineMonomiale("", Format(q, "0.########"), False)
            If descrizione = "" Then descrizione = "0"
            ' Drops a leading plus sign, which would otherwise give "y=+...".
            If Mid(descrizione, 1, 1) = "+" Then descrizione = Mid(descrizione, 2)
            TextBoxEquazione.Text = "y=" & descrizione
        Else
            TextBoxEquazione.Text = ""
        End If

        FrmGrafico.Focus()
    End Sub
    ''' <summary>
    ''' Shows the message for codes 1 to 4 of Errore_Preprocessore; any other value shows nothing.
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
    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub
    ''' <summary>
    ''' i is a row index into FrmGrafico.DataGridOggetti; the computed equation is cleared because
    ''' it is produced only by pressing OK.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)
        TextBoxM.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBoxX.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBoxY.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBoxEquazione.Text = ""
    End Sub
End Class
