''' <summary>
''' Collects a vector from the dialog (the application point x; y, the components Vx; Vy, a
''' normalisation choice and a scale k) and validates each field. It then appends the vector as a
''' "VETTORE" row to FrmGrafico's object grid and object list, and to FrmCronologia's history list.
''' Each of the four coordinate fields goes through the same chain: reject x, run preprocessa,
''' substitute parameter values from FrmDefFunz.DataGridParametri, then test-parse with valuta.
''' ImpostaValoriDefault works the other way, refilling the controls from an existing grid row, and
''' depends on the column layout and the "FLAG; K=value" text that PulsOk_Click writes.
''' </summary>
Public Class FrmVettore

    ''' <summary>
    ''' Stops at the first invalid field, shows a message and focuses that field, so nothing is
    ''' added unless all five inputs pass. The stored strings are the preprocessed forms, not the
    ''' raw text.
    ''' </summary>
    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        Dim Vettoresu_x, Vettoresu_y, Vettoresu_Vx, Vettoresu_Vy, Scala, Descrizione As String

        Vettoresu_x = TextBox_a.Text

        ' An expression must not contain x; any constant part has to come from a declared
        ' parameter instead.
        If InStr(Vettoresu_x, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        Vettoresu_x = preprocessa(Vettoresu_x)
        ' An empty result from preprocessa counts as failure, and MsgPreprocessore reports the
        ' reason held in Errore_Preprocessore.
        If Vettoresu_x = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Substitution works on a copy, so the stored expression keeps the parameter names and
        ' only the copy is test-parsed.
        Dim test_parser As String
        test_parser = Vettoresu_x

        'Tenta la compilazione della formula con i parametri.
        'Lo fa sostituendo il nome al valore del parametro.

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                ' Each name is replaced by its value in parentheses, for example parameter a = 2
                ' turns "3*a" into "3*(2)", which keeps a negative value's sign under operators.
                ' Replacement is plain text, done in grid order.
                test_parser = Replace(test_parser, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With

        valuta(test_parser, "1")
        ' The evaluated value is discarded; only Errore_Parser = 1 rejects the field.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The y coordinate, and Vx and Vy below, repeat the same four checks against their own
        ' text boxes.
        Vettoresu_y = TextBox_b.Text

        If InStr(Vettoresu_y, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        Vettoresu_y = preprocessa(Vettoresu_y)
        If Vettoresu_y = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        test_parser = Vettoresu_y

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                test_parser = Replace(test_parser, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With

        valuta(test_parser, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        Vettoresu_Vx = TextBox_c.Text

        If InStr(Vettoresu_Vx, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        Vettoresu_Vx = preprocessa(Vettoresu_Vx)
        If Vettoresu_Vx = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        test_parser = Vettoresu_Vx

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                test_parser = Replace(test_parser, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With

        valuta(test_parser, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        Vettoresu_Vy = TextBox_d.Text

        If InStr(Vettoresu_Vy, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        Vettoresu_Vy = preprocessa(Vettoresu_Vy)
        If Vettoresu_Vy = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        test_parser = Vettoresu_Vy

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                test_parser = Replace(test_parser, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next i
        End With

        valuta(test_parser, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If


        Scala = TextBoxScala.Text

        If InStr(Scala, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxScala.Focus()
            Exit Sub
        End If

        ' The scale skips parameter substitution, so it must be a plain numeric expression, and
        ' MsgPreprocessore1 words the symbol error to match.
        Scala = preprocessa(Scala)
        If Scala = "" Then
            MsgPreprocessore1()
            TextBoxScala.Focus()
            Exit Sub
        End If


        test_parser = Scala
        ' Unlike the coordinates, the scale keeps its evaluated result for the sign check, and any
        ' nonzero Errore_Parser rejects it.
        test_parser = valuta(test_parser, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxScala.Focus()
            Exit Sub
        End If

        ' k must be strictly positive; zero or a negative value stops here without focusing the
        ' field.
        If test_parser <= 0 Then
            MsgBox("Deve essere k>0", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        With FrmGrafico

            ' The checkbox picks the flag text, "NORM" when checked and "NONORM" otherwise,
            ' followed by "; K=" and the scale, e.g. "NORM; K=2".
            If CheckBox1.Checked = True Then
                Descrizione = "VETTORE (" & Vettoresu_Vx & "; " & Vettoresu_Vy & ") APPLICATO IN (" & Vettoresu_x & "; " & Vettoresu_y & "); NORM.; K=" & Scala
                ' Column positions matter: 8 and 9 hold the point, 11 and 12 the components and 13
                ' the flag text, which ImpostaValoriDefault reads back.
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", Vettoresu_x, Vettoresu_y, 0, Vettoresu_Vx, Vettoresu_Vy, "NORM; K=" & Scala)
            Else
                Descrizione = "VETTORE (" & Vettoresu_Vx & "; " & Vettoresu_Vy & ") APPLICATO IN (" & Vettoresu_x & "; " & Vettoresu_y & "); NON NORM.; K=" & Scala
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", Vettoresu_x, Vettoresu_y, 0, Vettoresu_Vx, Vettoresu_Vy, "NONORM; K=" & Scala)
            End If
            .ListBoxOggetti.Items.Add(Descrizione)
            ' cont_grafici is read before it is incremented, so it selects the row just added as
            ' long as it equals the list's previous count.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With

        cont_grafici = cont_grafici + 1

        FrmCronologia.ListBoxCronologia.Items.Add(Descrizione)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 is the index of the new history
        ' entry.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Maps Errore_Preprocessore codes 1 to 4 to messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Errore_Preprocessore

            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

        End Select

    End Sub

    ''' <summary>
    ''' Same mapping as MsgPreprocessore, except that code 2 tells the user not to use parameters,
    ''' matching the scale field.
    ''' </summary>
    Private Sub MsgPreprocessore1()

        Select Case Errore_Preprocessore

            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(sender As System.Object, e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()

    End Sub

    ''' <summary>
    ''' i is a grid row index, and column 13 of that row must contain both ";" and "=".
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        Dim GrigliaVoceCorrente, Flag, FlagScala As String
        Dim param As Integer

        With FrmGrafico
            TextBox_a.Text = .DataGridOggetti.Item(8, i).Value
            TextBox_b.Text = .DataGridOggetti.Item(9, i).Value
            TextBox_c.Text = .DataGridOggetti.Item(11, i).Value
            TextBox_d.Text = .DataGridOggetti.Item(12, i).Value
            GrigliaVoceCorrente = .DataGridOggetti.Item(13, i).Value
        End With

        param = InStr(GrigliaVoceCorrente, ";")
        ' For "NORM; K=2" the semicolon is at position 5, so Flag is "NORM"; for "NONORM; K=3" it
        ' is at 7, giving "NONORM". With no semicolon, the length becomes -1 and Mid raises an
        ' error.
        Flag = Mid(GrigliaVoceCorrente, 1, param - 1)

        param = InStr(GrigliaVoceCorrente, "=")
        ' Everything after the first "=" becomes the scale text, so "NORM; K=2" gives "2".
        FlagScala = Mid(GrigliaVoceCorrente, param + 1)

        ' Any flag other than exactly "NORM" clears the checkbox.
        If Flag = "NORM" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If


        TextBoxScala.Text = FlagScala


    End Sub

    ''' <summary>
    ''' Opens the help video page in FrmBrowser.
    ''' </summary>
    Private Sub PulsHelp_Click(sender As System.Object, e As System.EventArgs) Handles PulsHelp.Click


        FrmBrowser.Text = "EffeDiX - Videoguida - Video 09"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video009.htm")

    End Sub
End Class
