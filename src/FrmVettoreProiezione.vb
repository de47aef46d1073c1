''' <summary>
''' Collects six expressions from the form: the two components of vector u, the two components of
''' vector v, and the x and y of an application point. It checks each one and, if all pass, records
''' a projection-vector object in the shared graph and history lists. Each input goes through the
''' same chain: it must not contain the letter x, it is passed through preprocessa, declared
''' parameter names are replaced by their parenthesised values from FrmDefFunz.DataGridParametri,
''' and valuta does a trial evaluation that reports failure through the shared Errore_Parser flag.
''' The first failure shows a message, focuses the offending box and stops, so nothing is added
''' unless all six pass. ImpostaValoriDefault does the reverse: it splits the stored "left;right"
''' cells back into the boxes.
''' </summary>
Public Class FrmVettoreProiezione

    ''' <summary>
    ''' Checks the inputs in the fixed order a to f. The graph and history are changed only after
    ''' the last check succeeds.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click

        ' Dichiarazioni
        Dim a, b, c, d, e, f, stringa_c, stringa_log As String
        Dim i As Integer

        ' 1a componente del vettore u
        a = TextBox_a.Text
        ' controllo che non ci sia la variabile x
        If InStr(a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' chiamo il preprocessore e controllo eventuali errori
        a = preprocessa(a)
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' sostituisco eventuali parametri al loro nome
        stringa_c = a
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' This is plain substring replacement done in grid row order, with column 0
                ' holding the name and column 1 the value. Only the first NumeroParametri rows are
                ' read.
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        ' chiamo il parser e controllo eventuali errori
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' 2a componente del vettore u
        b = TextBox_b.Text
        ' The second component goes through the same four checks. Focus returns to its own box on
        ' failure.
        If InStr(b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b = preprocessa(b)
        If b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        stringa_c = b
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' 1a componente del vettore v
        c = TextBox_c.Text
        ' The first component of v is checked the same way.
        If InStr(c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c = preprocessa(c)
        If c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        stringa_c = c
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' 2a componente del vettore v
        d = TextBox_d.Text
        ' The second component of v is checked the same way.
        If InStr(d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d = preprocessa(d)
        If d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        stringa_c = d
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        ' Componente x punto di applicazione
        e = TextBox_e.Text
        ' The application point's x coordinate is checked the same way.
        If InStr(e, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        e = preprocessa(e)
        If e = "" Then
            MsgPreprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        stringa_c = e
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        ' Componente y punto di applicazione
        f = TextBox_f.Text
        ' The application point's y coordinate is checked last.
        If InStr(f, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        f = preprocessa(f)
        If f = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        stringa_c = f
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                stringa_c = Replace(stringa_c, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With
        valuta(stringa_c, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' Aggiornamento degli oggetti di FrmGrafico e FrmCronologia
        With FrmGrafico
            ' stringa per le liste
            stringa_log = "VETTORE P PROIEZIONE DI (" + a + "; " + b + ") SU (" + c + "; " + d + ") APPLICATO IN (" + e + "; " + f + ")"
            ' lista degli oggetti
            .ListBoxOggetti.Items.Add(stringa_log)
            ' Selecting index cont_grafici highlights the item just added. This relies on
            ' cont_grafici equalling the number of items that were already in the list.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' tabella degli oggetti creati
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, _
                                      "VETPROIEZ", a + ";" + b, c + ";" + d, 0, e + ";" + f, 0, 0, 0)
        End With
        ' tutto ok: aumento il contatore di quante cose sono state disegnate
        cont_grafici = cont_grafici + 1

        ' Aggiornamento delle liste di FrmCronologia
        With FrmCronologia
            ' The history gets the same descriptive text as the object list.
            .ListBoxCronologia.Items.Add(stringa_log)
            ' lista degli oggetti
            .num_oggetti += 1
            ' num_oggetti has just been incremented, so num_oggetti - 1 is the index of the item
            ' just added.
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With

        ' fine: riporto il focus su FrmGrafico
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Maps Errore_Preprocessore codes 1 to 4 to messages. Any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        ' stampa nei msgbox gli errori del preprocessore
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler returns only after the parameter dialog closes.
    ''' </summary>
    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' Richiama la finestra per definire i parametri
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the six boxes from row i of FrmGrafico.DataGridOggetti, undoing the "left;right"
    ''' joining done when the object was stored.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        ' Variabile temporanea
        Dim z As String
        Dim k As Integer

        ' Vettore u
        z = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' k is the number of characters before the first ';'. Mid(z, 1, k) takes the left part and
        ' Mid(z, k + 2) takes everything after the separator. Example: for "3*k;-1", InStr gives 4
        ' and k is 3, so the boxes get "3*k" and "-1".
        k = InStr(z, ";") - 1
        TextBox_a.Text = Mid(z, 1, k)
        TextBox_b.Text = Mid(z, k + 2)
        ' Vettore v
        z = FrmGrafico.DataGridOggetti.Item(9, i).Value
        k = InStr(z, ";") - 1
        TextBox_c.Text = Mid(z, 1, k)
        TextBox_d.Text = Mid(z, k + 2)
        ' Punto di applicazione
        z = FrmGrafico.DataGridOggetti.Item(11, i).Value
        k = InStr(z, ";") - 1
        TextBox_e.Text = Mid(z, 1, k)
        TextBox_f.Text = Mid(z, k + 2)
    End Sub

    Private Sub PulsHelp_Click(sender As System.Object, e As System.EventArgs) Handles PulsHelp.Click
        ' Sets the browser form's caption, shows it and loads the help page for this dialog.
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 09"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video009.htm")
    End Sub

End Class
