''' <summary>
''' Collects the three coefficient expressions of y=Ax^2+Bx+C, checks each one and, if all three
''' pass, adds the parabola to FrmGrafico's object list and grid and to FrmCronologia's history.
''' Each coefficient goes through the same steps in order: reject any "x", run preprocessa, put in
''' parameter values from FrmDefFunz.DataGridParametri, then test-evaluate with valuta.
''' ImpostaValoriDefault reloads the text boxes from an existing grid row.
''' </summary>
Public Class FrmParabola1

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim espressione_a As String, espressione_b As String, espressione_c As String, c_a As String, c_b As String, c_c As String, i As Integer, a As String

        c_a = TextBox_a.Text
        If InStr(c_a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        espressione_a = preprocessa(c_a)
        ' An empty result from preprocessa means failure, and Errore_Preprocessore then holds the
        ' code that MsgPreprocessore turns into a message.
        If espressione_a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Substitution works on a copy, so espressione_a keeps the parameter names and is what
        ' gets stored. Each name is replaced by its value in parentheses, in grid order. For
        ' example, k=-2 turns "3*k" into "3*(-2)", which keeps the sign and precedence.
        a = espressione_a
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' The value valuta returns is discarded. The call serves only as a syntax check through
        ' Errore_Parser.
        valuta(a, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        c_b = TextBox_b.Text
        If InStr(c_b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        espressione_b = preprocessa(c_b)
        If espressione_b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        a = espressione_b
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(a, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        c_c = TextBox_c.Text
        If InStr(c_c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        espressione_c = preprocessa(c_c)
        If espressione_c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        a = espressione_c
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(a, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        Dim stringa_oggetto_cronologia As String
        With FrmGrafico
            ' The history text records the preprocessed expressions with their parameter names,
            ' not the substituted numbers.
            stringa_oggetto_cronologia = "PARABOLA y=Ax^2+Bx+C CON A=" & espressione_a & "; B=" & espressione_b & "; C=" & espressione_c
            .ListBoxOggetti.Items.Add(stringa_oggetto_cronologia)
            ' cont_grafici is read before it is incremented below, so it indexes the item just
            ' added while it equals the earlier item count.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 7 holds the "PARAB1" tag and columns 8, 9 and 11 hold A, B and C.
            ' ImpostaValoriDefault reads those same columns back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "PARAB1", espressione_a, espressione_b, 0, espressione_c)
        End With
        cont_grafici += 1

        With FrmCronologia
            .ListBoxCronologia.Items.Add(stringa_oggetto_cronologia)
            ' Incrementing first makes num_oggetti - 1 the index of the entry just added.
            .num_oggetti += 1
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With
        FrmGrafico.Focus()
    End Sub

    Private Sub MsgPreprocessore()
        ' Any code other than 1 to 4 shows no message, and the caller still returns.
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
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row index into FrmGrafico.DataGridOggetti. Column 10 is skipped because the click
    ''' handler stores C in column 11.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        With FrmGrafico.DataGridOggetti
            TextBox_a.Text = .Item(8, i).Value
            TextBox_b.Text = .Item(9, i).Value
            TextBox_c.Text = .Item(11, i).Value
        End With
    End Sub

End Class
