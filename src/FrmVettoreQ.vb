''' <summary>
''' Reads six expressions from the text boxes: two components for vector u, two for vector v, and
''' two coordinates for the application point. Each passes the same checks in turn: no letter x,
''' then preprocessa, then the parser. The parser runs on a copy where declared parameters are
''' replaced by their values. Once all six pass, the preprocessed strings go into a "VETQ" row on
''' the graph form and into the history. ImpostaValoriDefault reverses this by reading such a row
''' back into the boxes.
''' </summary>
Public Class FrmVettoreQ
    Private Sub PulsOk_Click(sender As Object, ee As EventArgs) Handles PulsOk.Click
        Dim a1, a2, b1, b2, e1, e2 As String
        'Componenti del vettore u
        a1 = TextBox_a.Text
        ' The check runs on the raw text before preprocessa, and any lowercase x stops the whole
        ' procedure.
        If InStr(a1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' An empty result from preprocessa is the only failure signal here, and MsgPreprocessore
        ' reads Errore_Preprocessore to explain it.
        a1 = preprocessa(a1)
        If a1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' A copy is substituted so a1 keeps its parameter names, and a1 is what gets stored and
        ' shown.
        Dim stringa_da_valutare As String = a1
        Dim i As Integer
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' Each parameter name in column 0 is replaced by its column-1 value in
                ' parentheses; for example, with k = 2, "3*k" becomes "3*(2)".
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        ' The value valuta produces is not used here; only the Errore_Parser flag it leaves behind
        ' is checked.
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        '
        a2 = TextBox_b.Text
        ' The same four steps repeat for each remaining box, and the first failure focuses that
        ' box and returns, so later boxes are never checked.
        If InStr(a2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        a2 = preprocessa(a2)
        If a2 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        '
        stringa_da_valutare = a2
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        'Componenti del vettore v
        b1 = TextBox_c.Text
        If InStr(b1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        b1 = preprocessa(b1)
        If b1 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        '
        stringa_da_valutare = b1
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        '
        b2 = TextBox_d.Text
        If InStr(b2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        b2 = preprocessa(b2)
        If b2 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        '
        stringa_da_valutare = b2
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        ' punto di applicazione del vettore q
        e1 = TextBox_e.Text
        If InStr(e1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        e1 = preprocessa(e1)
        If e1 = "" Then
            MsgPreprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        '
        stringa_da_valutare = e1
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        '
        e2 = TextBox_f.Text
        If InStr(e2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        e2 = preprocessa(e2)
        If e2 = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        '
        stringa_da_valutare = e2
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_da_valutare = Replace(stringa_da_valutare, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        '
        'genero il grafico
        Dim stringa_grafico As String
        With FrmGrafico
            ' The description uses the preprocessed strings, so parameter names appear rather than
            ' their current values.
            stringa_grafico = "VETTORE Q PROIEZIONE DI (" + a1 + "; " + a2 + ") SU UNA RETTA ORTOGONALE A (" + b1 + "; " + b2 + ") APPLICATO IN (" + e1 + "; " + e2 + ")"
            .ListBoxOggetti.Items.Add(stringa_grafico)
            ' This points at the new item only while cont_grafici equals the item count before the
            ' Add, which is why the counter is incremented afterwards.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Index 7 holds the "VETQ" tag, and indexes 8, 9 and 11 hold u, v and the point as
            ' "first;second", the layout ImpostaValoriDefault splits.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "VETQ", a1 + ";" + a2, b1 + ";" + b2, 0, e1 + ";" + e2, 0, 0, 0)
        End With
        cont_grafici += 1
        'salvo nella cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(stringa_grafico)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so subtracting one selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
        Exit Sub
    End Sub
    Private Sub MsgPreprocessore()
        ' Only codes 1 to 4 produce a message; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub
    ''' <summary>
    ''' i is a row of FrmGrafico.DataGridOggetti, and each read cell is expected to contain a
    ''' semicolon as the Ok handler writes it.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)
        Dim s As String
        Dim j As Integer
        'componenti di u
        s = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' For "2;k+1", InStr gives 2 and j is 1, so Mid(s, 1, 1) is "2" and Mid(s, 3) is "k+1".
        j = InStr(s, ";") - 1
        TextBox_a.Text = Mid(s, 1, j)
        TextBox_b.Text = Mid(s, j + 2)
        'componenti di v
        s = FrmGrafico.DataGridOggetti.Item(9, i).Value
        j = InStr(s, ";") - 1
        TextBox_c.Text = Mid(s, 1, j)
        TextBox_d.Text = Mid(s, j + 2)
        'punto di applicazione di q
        s = FrmGrafico.DataGridOggetti.Item(11, i).Value
        j = InStr(s, ";") - 1
        TextBox_e.Text = Mid(s, 1, j)
        TextBox_f.Text = Mid(s, j + 2)
    End Sub
    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        ' Sets the browser form's title, then shows it and loads the help video page.
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 09"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video009.htm")
    End Sub
End Class
