''' <summary>
''' Collects the eight coordinate expressions for a quadrilateral's four vertices (a; b), (c; d),
''' (e; f), (g; h), checks each one, and registers the shape with the graph form and the history
''' list. Each expression is rejected if it contains the letter x, then passed through
''' Parser.preprocessa. Parameter values from FrmDefFunz's parameter grid are substituted in, and
''' the result is trial-evaluated with Parser.valuta; the parser's error fields decide which message
''' is shown. Only when all eight pass does FrmGrafico get a description in its object list and a
''' QUAD row in its object grid, and FrmCronologia gets the same description. ImpostaValoriDefault
''' works the other way, refilling the text boxes from an existing grid row, so the column positions
''' written by PulsOk_Click and read there must stay in step.
''' </summary>
Public Class FrmQuadrilatero

    ''' <summary>
    ''' Runs eight identical check blocks in vertex order and stops at the first field that fails,
    ''' focusing that field's text box. Every check comes before the With block, so a rejected input
    ''' leaves the graph grid, the object list and the history untouched.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click

        Dim a, b, c, d, e, f, g, h, temp As String

        a = TextBox_a.Text

        ' Any x anywhere in the text rejects the coordinate, because a vertex must be a fixed
        ' value. A varying quantity has to be written as a declared parameter instead.
        If InStr(a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The preprocessed text replaces the raw input, so this form is what ends up in the
        ' description and in the grid row.
        a = Parser.preprocessa(a)

        ' An empty result from the preprocessor marks a failure; MsgPreprocessore then reads
        ' Parser.Errore_Preprocessore to say why.
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Substitution works on a copy, so a keeps its parameter names and the stored coordinate
        ' stays symbolic. Only the trial evaluation sees numbers.
        temp = a
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            ' Column 0 of each parameter row is the name and column 1 is the value. The value is
            ' wrapped in parentheses to keep its sign and precedence: with a parameter k worth -2,
            ' k^2 becomes (-2)^2 rather than -2^2.
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        ' Any result of the call is ignored; it is made only so that Parser.Errore_Parser is set,
        ' and the next check reads it.
        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        '*****************************************************************************
        b = TextBox_b.Text

        ' b goes through the same four steps as a: the x check, preprocessing, parameter
        ' substitution and trial evaluation.
        If InStr(b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        b = Parser.preprocessa(b)

        If b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        temp = b
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        '*****************************************************************
        c = TextBox_c.Text

        If InStr(c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        c = Parser.preprocessa(c)

        If c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        temp = c
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        '*****************************************************************
        d = TextBox_d.Text

        ' d completes the second vertex (c; d) with the same checks.
        If InStr(d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        d = Parser.preprocessa(d)

        If d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        temp = d
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        '*****************************************************************
        e = TextBox_e.Text

        If InStr(e, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        e = Parser.preprocessa(e)

        If e = "" Then
            MsgPreprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        temp = e
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        '*****************************************************************
        f = TextBox_f.Text

        If InStr(f, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        f = Parser.preprocessa(f)

        If f = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If

        temp = f
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        '*****************************************************************
        g = TextBox_g.Text

        If InStr(g, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If

        g = Parser.preprocessa(g)

        If g = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If

        temp = g
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If

        '*****************************************************************
        h = TextBox_h.Text

        ' h is the last field; once it passes, all eight coordinates have been checked and
        ' registration can start.
        If InStr(h, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_h.Focus()
            Exit Sub
        End If

        h = Parser.preprocessa(h)

        If h = "" Then
            MsgPreprocessore()
            TextBox_h.Focus()
            Exit Sub
        End If

        temp = h
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            temp = Replace(temp, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")  'sostituisco il valore di eventuali parametri
        Next

        Parser.valuta(temp, "1")

        If Parser.Errore_Parser = 1 Then        'in caso di errore sintattico lancio un MsgBox e mi metto sulla TextBox
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_h.Focus()
            Exit Sub
        End If

        '*****************************************************************
        Dim DescrizioneFunzione As String

        ' In the new grid row, column 0 holds the form's BackColor, column 7 holds the text QUAD,
        ' and columns 8, 9, 11 and 12 hold the vertex pairs as a;b, c;d, e;f and g;h.
        ' ImpostaValoriDefault reads exactly these positions back.
        With FrmGrafico

            'aggiungo la descrizione all'elenco degli oggetti
            DescrizioneFunzione = "QUADRILATERO DI VERTICI (" & a & "; " & b & "); (" & c & "; " & d & "); (" & e & "; " & f & "); (" & g & "; " & h & ")"
            ' The description lists the vertices in entry order, for example QUADRILATERO DI
            ' VERTICI (0; 0); (2; 0); (2; 1); (0; 1).
            .ListBoxOggetti.Items.Add(DescrizioneFunzione)
            ' Selecting index cont_grafici picks the item just added only while the counter equals
            ' the list's item count before the add. The counter is raised afterwards to keep that
            ' match for the next object.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici

            'compilo la riga corrispondente per la funzione grafica
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "QUAD", a & ";" & b, c & ";" & d, 0, e & ";" & f, g & ";" & h, 0, 0)

        End With

        ' The counter is raised only after both the list item and the grid row exist, so each
        ' registered shape adds exactly one.
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

        'SCRIVO SULLA LISTBOX DELLA CRONOLOGIA 
        FrmCronologia.ListBoxCronologia.Items.Add(DescrizioneFunzione)
        ' num_oggetti counts the history entries. After the increment, num_oggetti - 1 is the
        ' index of the entry just added: the third entry sets it to 3 and selects index 2.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Maps Parser.Errore_Preprocessore codes 1 to 4 to messages. Any other code shows no message,
    ''' so the caller's focus change is the only feedback.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coordinata non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub


    ''' <summary>
    ''' Opens the parameter dialog modally, so a parameter can be declared without closing this form
    ''' before coordinates that use it are entered.
    ''' </summary>
    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click

        DialogNuovoParametro.ShowDialog()

    End Sub

    ''' <summary>
    ''' Refills the eight text boxes from row i of FrmGrafico.DataGridOggetti, reversing the row
    ''' layout written by PulsOk_Click; i must be a valid row index of that grid.
    ''' </summary>
    Sub ImpostaValoriDefault(ByVal i As Integer)

        'Carico i valori di default

        Dim temp As String
        Dim ind As Integer

        temp = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' ind is the length of the text before the first semicolon. For 2*k;1, InStr gives 4, so
        ' ind is 3, Mid(temp, 1, 3) is 2*k and Mid(temp, 5) is 1. Because the split is at the
        ' first semicolon, the first coordinate must not contain one.
        ind = InStr(temp, ";") - 1
        TextBox_a.Text = Mid(temp, 1, ind)
        TextBox_b.Text = Mid(temp, ind + 2)

        ' Column 9 holds the second vertex (c; d), split the same way.
        temp = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ind = InStr(temp, ";") - 1
        TextBox_c.Text = Mid(temp, 1, ind)
        TextBox_d.Text = Mid(temp, ind + 2)

        ' Column 10 is skipped; the third vertex is in column 11 and the fourth in column 12,
        ' matching the row written on Ok.
        temp = FrmGrafico.DataGridOggetti.Item(11, i).Value
        ind = InStr(temp, ";") - 1
        TextBox_e.Text = Mid(temp, 1, ind)
        TextBox_f.Text = Mid(temp, ind + 2)

        temp = FrmGrafico.DataGridOggetti.Item(12, i).Value
        ind = InStr(temp, ";") - 1
        TextBox_g.Text = Mid(temp, 1, ind)
        TextBox_h.Text = Mid(temp, ind + 2)

    End Sub

End Class
